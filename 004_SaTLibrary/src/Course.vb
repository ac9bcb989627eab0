''' <summary>
''' Plain data for one class section. SectionNumber is the key CourseDB uses to find rows and the
''' text ToString returns.
''' </summary>
Public Class Course
    Implements IComparable, ICloneable

#Region "Fields"

    Private mSectionNumber As String
    Private mName As String
    Private mInstructor As String
    Private mAssignments As New AssignmentList

#End Region

#Region "Constructors"

    Public Sub New()

    End Sub

#End Region

#Region "Properties"

    Public ReadOnly Property Assignments() As AssignmentList
        Get
            Return mAssignments
        End Get
    End Property

    Public Property SectionNumber() As String
        Get
            Return (mSectionNumber)
        End Get
        Set(ByVal value As String)
            mSectionNumber = value
        End Set
    End Property

    Public Property Name() As String
        Get
            Return (mName)
        End Get
        Set(ByVal value As String)
            mName = value
        End Set
    End Property

    Public Property Instructor() As String
        Get
            Return (mInstructor)
        End Get
        Set(ByVal value As String)
            mInstructor = value
        End Set
    End Property

#End Region

#Region "Methods"

    ' Return current course section number
    Public Overrides Function ToString() As String
        ' A course displays as its section number wherever it is converted to text.
        Return SectionNumber
    End Function
    ' Updates the values in the course
    Public Overridable Sub Update(ByVal newCourse As Course)
        ' Copies the three fields onto this instance instead of replacing it, so every holder of
        ' this object sees the new values.
        With newCourse
            Me.SectionNumber = .SectionNumber
            Me.Name = .Name
            Me.Instructor = .Instructor
        End With
    End Sub

#End Region

#Region "Interface members"

    ''' <summary>
    ''' A copy of the three string fields only. The Assignments list is not carried over to the
    ''' clone.
    ''' </summary>
    Public Function Clone() As Object Implements ICloneable.Clone

        Dim newCourse As New Course
        With newCourse
            .SectionNumber = Me.SectionNumber
            .Name = Me.Name
            .Instructor = Me.Instructor
        End With

        Return newCourse

    End Function

    ''' <summary>
    ''' Orders by SectionNumber using String.Compare, which is culture-sensitive. Equal section
    ''' numbers fall back to the runtime type name, so two plain Course objects with the same number
    ''' compare as 0. Any course sorts after Nothing, and a non-Course argument throws
    ''' ArgumentException.
    ''' </summary>
    Public Function CompareTo(ByVal obj As Object) As Integer _
               Implements IComparable.CompareTo

        ' If the object is null return 1
        If obj Is Nothing Then
            Return 1
        End If

        ' Convert object to course
        Dim course As Course = TryCast(obj, Course)

        ' If the course conversion is successful
        If Not course Is Nothing Then

            ' Then compare objects
            If (Me.SectionNumber = course.SectionNumber) Then
                ' If section numbers are the same then the object types are compared by name
                Return (Me.GetType().Name.CompareTo(course.GetType.Name))
            Else
                ' Otherwise return the course section number based on a string comparison
                Return (String.Compare(Me.SectionNumber, course.SectionNumber))
            End If

        Else
            ' Throw invalid argument exception if object is not of type Course
            Throw New ArgumentException("Object is not a Course")
        End If

    End Function

#End Region

End Class
