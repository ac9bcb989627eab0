Public Class Assignment
    Implements IComparable
    Implements ICloneable

    Private mID As Integer
    Private mTitle As String
    Private mDescription As String
    ''' <summary>
    ''' This stays Date's default, midnight 1 January 0001, until DueDate is set.
    ''' </summary>
    Private mDueDate As Date
    Private mType As String
    Private mPointsRecieved As Double
    Private mPointsPossible As Double
    Private mStatus As String
    Private mSectionNumber As Course

    ''' <summary>
    ''' Gets or sets the Assignment's ID
    ''' </summary>
    Public Property ID() As Integer
        Get
            Return mID
        End Get
        Set(ByVal value As Integer)
            mID = value
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets the title of the Assignment
    ''' </summary>
    ''' <value>Assignment's title</value>
    Public Property Title() As String
        Get
            Return mTitle
        End Get
        Set(ByVal Value As String)
            mTitle = Value
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets the description of the Assignment
    ''' </summary>
    ''' <value>Assignment's description</value>
    Public Property Description() As String
        Get
            Return mDescription
        End Get
        Set(ByVal Value As String)
            mDescription = Value
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets the DueDate of the Assignment
    ''' </summary>
    ''' <value>Assignment's due date</value>
    Public Property DueDate() As Date
        Get
            Return mDueDate
        End Get
        Set(ByVal Value As Date)
            mDueDate = Value
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets the Assignment's type
    ''' </summary>
    Public Property Type() As String
        Get
            Return mType
        End Get
        Set(ByVal value As String)
            mType = value
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets the amount of points recieved for the Assignment
    ''' </summary>
    Public Property PointsRecieved() As Double
        Get
            Return mPointsRecieved
        End Get
        Set(ByVal value As Double)
            mPointsRecieved = value
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets the amount of points possible for the Assignment
    ''' </summary>
    Public Property PointsPossible() As Double
        Get
            ' There is no range check, so PointsPossible may be 0 or negative, and any ratio of
            ' received to possible must handle that.
            Return mPointsPossible
        End Get
        Set(ByVal value As Double)
            mPointsPossible = value
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets the Assignment's status
    ''' </summary>
    Public Property Status() As String
        Get
            Return mStatus
        End Get
        Set(ByVal value As String)
            mStatus = value
        End Set
    End Property

    Public Property SectionNumber() As Course
        Get
            Return mSectionNumber
        End Get
        Set(ByVal value As Course)
            mSectionNumber = value
        End Set
    End Property

    ''' <summary>
    ''' Basic Constructor for the Assignment Class
    ''' </summary>
    ''' <remarks>All fields are set to null/0</remarks>
    Public Sub New()

    End Sub

    ''' <summary>
    ''' Constructor for the Assignment Class
    ''' </summary>
    ''' <param name="sectionNumber">Assignment's  Section Number is Assigned to the object,
    ''' the ID is set to -1 and all other fields are set to 0 or nothing, these can be reset later using properties.</param>
    Public Sub New(ByVal sectionNumber As Course)
        ' The parameterless constructor leaves ID at 0, but this one sets it to -1.
        mID = -1

        Me.SectionNumber = sectionNumber
    End Sub

    ''' <summary>
    ''' Constructor for Assignment Class
    ''' </summary>
    ''' <param name="ID">Assignment's ID number</param>
    ''' <param name="sectionNumber">Assignment's Section Number</param>
    ''' <param name="title">Assignment's Title</param>
    ''' <param name="description">Assignment's Description</param>
    ''' <param name="dueDate">Assignment's Due Date</param>
    ''' <param name="type">Assignment's Type</param>
    ''' <param name="PointsRecieved">Assignment's Points Recieved</param>
    ''' <param name="pointsPossible">Assignment's Points Possible</param>
    ''' <param name="status">Assignment's Status</param>
    Public Sub New(ByRef ID As Integer, ByRef sectionNumber As Course, ByRef title As String, ByRef description As String, ByRef dueDate As Date, ByRef type As String, ByRef PointsRecieved As Double, ByRef pointsPossible As Double, ByRef status As String)
        ' The ByRef parameters are only read, so callers' variables are never changed. Fields are
        ' assigned directly and bypass the property setters.
        Me.mID = ID
        Me.mSectionNumber = sectionNumber
        Me.mTitle = title
        Me.mDescription = description
        Me.mDueDate = dueDate
        Me.mType = type
        Me.mPointsRecieved = PointsRecieved
        Me.mPointsPossible = pointsPossible
        Me.mStatus = status
    End Sub

    ''' <summary>
    ''' ToString Method for the Assignment
    ''' </summary>
    Public Overrides Function ToString() As String
        ' Title is Nothing after the parameterless constructor until it is set; that shows as empty.
        Return If(Title, String.Empty)
    End Function

    ''' <summary>
    ''' Update an Assignment
    ''' </summary>
    ''' <param name="newAssignment">New Assignment object to update an existing one</param>
    Public Overridable Sub Update(ByVal newAssignment As Assignment)
        ' set the new values.
        With newAssignment
            ' Every field except ID is copied, so this object keeps its own identity while taking
            ' the other's values.
            PointsPossible = .PointsPossible
            PointsRecieved = .PointsRecieved
            SectionNumber = .SectionNumber
            Status = .Status
            Title = .Title
            Type = .Type
            Description = .Description
            DueDate = .DueDate
        End With
    End Sub

    ''' <summary>
    ''' Create a copy of the Assignment
    ''' </summary>
    Public Function Clone() As Object Implements ICloneable.Clone
        Dim assignment As New Assignment()
        With assignment
            ' ID is copied as well, so the clone and the original share an ID, unlike with Update.
            .ID = ID
            .SectionNumber = SectionNumber
            .Title = Title
            .Description = Description
            .DueDate = DueDate
            .Type = Type
            .PointsRecieved = PointsRecieved
            .PointsPossible = PointsPossible
            .Status = Status
        End With
        Return assignment
    End Function

    ''' <summary>
    ''' Compares two objects
    ''' </summary>
    ''' <param name="obj">Assignment to compare this one to</param>
    ''' <returns>1 if obj is nothing, else a CompareTo</returns>
    ''' <remarks>Compares by Title</remarks>
    Public Function CompareTo(ByVal obj As Object) As Integer Implements IComparable.CompareTo
        ' Nothing sorts before every assignment, so this instance compares as greater.
        If obj Is Nothing Then
            Return 1
        End If

        Dim assignment As Assignment = TryCast(obj, Assignment)
        If Not assignment Is Nothing Then
            If Me.Title = assignment.Title Then
                ' Equal titles fall back to comparing runtime type names, so a subclass and an
                ' Assignment with the same title still get a stable order, while two of the same
                ' type return 0.
                Return Me.GetType().Name.CompareTo(assignment.GetType.Name)
            End If
            Return String.Compare(Me.Title, assignment.Title)
        Else
            ' Sorting a list that mixes Assignments with other types fails here.
            Throw New ArgumentException("Object is not an Assignment")
        End If
    End Function
End Class
