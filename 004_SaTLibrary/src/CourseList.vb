''' <summary>
''' A list of courses whose Add, Remove and Edit also write to the database. Fill only reads, and it
''' appends rows without clearing what the list already holds.
''' </summary>
Public Class CourseList
    Inherits List(Of Course)


    ' Fills the list with values from DB
    Public Sub Fill()
        ' Create Course
        Dim Course As Course

        ' Loop through each course list and add to courselist
        For Each Course In CourseDB.GetCourses()
            MyBase.Add(Course)
        Next

    End Sub

    Public Sub Save()

        ' Add each course the database lacks and write the others over their stored rows
        For Each course As Course In Me
            Dim stored As Course = CourseDB.GetCourse(course.SectionNumber)
            If stored Is Nothing Then
                CourseDB.AddCourse(course)
            Else
                CourseDB.EditCourse(stored, course)
            End If
        Next

    End Sub

    Public Overloads Sub Add(ByVal course As Course)

        CourseDB.AddCourse(course)

        MyBase.Add(course)

    End Sub

    Public Overloads Sub Remove(ByVal course As Course)

        ' delete course from the db, and from coursess once the row is gone
        If (CourseDB.DeleteCourse(course)) Then
            MyBase.Remove(course)
        End If

    End Sub

    Public Overloads Sub Edit(ByVal oldCourse As Course, ByVal newCourse As Course)

        ' Memory changes only when the update matched a row, so a False result leaves oldCourse as
        ' it was.
        If (CourseDB.EditCourse(oldCourse, newCourse)) Then
            oldCourse.Update(newCourse)
        End If
    End Sub


    ''' <summary>
    ''' Changes and returns the same list rather than a copy, so a + c alters a and inserts c into
    ''' the database.
    ''' </summary>
    Public Shared Operator +(ByVal al As CourseList, ByVal a As Course) As CourseList
        al.Add(a)
        Return al
    End Operator

    Public Shared Operator -(ByVal al As CourseList, ByVal a As Course) As CourseList
        al.Remove(a)
        Return al
    End Operator


End Class
