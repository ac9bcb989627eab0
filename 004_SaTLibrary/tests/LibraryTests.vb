' Every test gets its own database, made from the schema in a new DataDirectory; DataDirectory is
' one setting for the process, so tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Checks that CourseList and AssignmentList write each change through to the database, and that
''' CourseDB, AssignmentDB, comparison, Clone and Update behave as those lists need.
''' </summary>
Public Class LibraryTests

    ''' <summary>
    ''' Not stored until a test adds it; NewAssignment builds every assignment for this course.
    ''' </summary>
    Private ReadOnly mCourse As New Course With {.SectionNumber = "MIS139", .Name = "Visual Basic I", .Instructor = "Smith"}

    Public Sub New()
        ' CreateTempSubdirectory makes a unique folder, so no test sees rows that another one
        ' left.
        AppDomain.CurrentDomain.SetData("DataDirectory", IO.Directory.CreateTempSubdirectory().FullName)
    End Sub

    ''' <summary>
    ''' Every field is filled, with 8.5 of 10 points and status Open. ID stays at the -1 a new
    ''' Assignment has until an add stores the row.
    ''' </summary>
    Private Function NewAssignment(ByVal title As String, ByVal dueDate As Date, Optional ByVal type As String = "Quiz") As Assignment
        Return New Assignment(mCourse) With {.Title = title, .Description = "Notes", .DueDate = dueDate,
            .Type = type, .PointsRecieved = 8.5, .PointsPossible = 10, .Status = "Open"}
    End Function

    Private Shared Function Titles(ByVal assignments As IEnumerable(Of Assignment)) As String()
        Return assignments.Select(Function(a) a.Title).ToArray()
    End Function

    <Fact>
    Public Sub CourseListAddFillEditRemove()
        Dim courses As New CourseList
        ' The + operator also stores the course, since a separate list filled from the database
        ' finds it.
        courses = courses + mCourse
        Dim other As New CourseList
        other.Fill()
        Assert.Equal({"MIS139 Visual Basic I Smith"}, other.Select(Function(c) c.SectionNumber & " " & c.Name & " " & c.Instructor))

        ' Edit copies the new values into the object passed in and updates the stored row, which
        ' is found by the old key MIS139 and then holds MIS140.
        courses.Edit(mCourse, New Course With {.SectionNumber = "MIS140", .Name = "Visual Basic II", .Instructor = "Jones"})
        Assert.Equal("Jones", mCourse.Instructor)
        Assert.Equal("Visual Basic II", CourseDB.GetCourse("MIS140").Name)

        ' The - operator removes from both the list and the database.
        courses = courses - mCourse
        Assert.Empty(courses)
        Assert.Empty(CourseDB.GetCourseList())
    End Sub

    <Fact>
    Public Sub AssignmentListAddFillEditRemove()
        CourseDB.AddCourse(mCourse)
        Dim assignments As New AssignmentList
        Dim late As Assignment = NewAssignment("Final", #12/22/2026#)
        assignments = assignments + late
        assignments.Add(NewAssignment("Essay", #12/18/2026#))
        ' The add stores the row and writes its new ID back to the object.
        Assert.True(late.ID > 0)

        Dim filled As New AssignmentList
        filled.FillForSectionNumber(mCourse)
        ' Final was added first but both fills return Essay first; here titles and due dates would
        ' both order them that way.
        Assert.Equal({"Essay", "Final"}, Titles(filled))
        Dim again As New AssignmentList
        again.Fill(mCourse)
        Assert.Equal({"Essay", "Final"}, Titles(again))

        Dim graded As Assignment = CType(late.Clone(), Assignment)
        graded.Status = "Graded"
        ' Editing with a changed clone updates the original object in the list as well as its row.
        assignments.Edit(late, graded)
        Assert.Equal("Graded", late.Status)
        Assert.Equal("Graded", AssignmentDB.GetAssignment(late.ID).Status)

        assignments = assignments - late
        Assert.Equal({"Essay"}, Titles(assignments))
        Assert.Null(AssignmentDB.GetAssignment(late.ID))
    End Sub

    <Fact>
    Public Sub CourseListSaveWritesChangesAndInsertedCoursesOnce()
        ' The stored course is edited in place and a new one is inserted without being stored, so
        ' Save must update one row and add the other.
        CourseDB.AddCourse(mCourse)
        Dim courses As New CourseList
        courses.Fill()
        courses(0).Instructor = "Jones"
        courses.Insert(0, New Course With {.SectionNumber = "ACC101", .Name = "Accounting", .Instructor = "Lee"})
        courses.Save()

        Dim saved As New CourseList
        saved.Fill()
        ' Exactly two rows come back, so Save wrote neither course twice.
        Assert.Equal({"ACC101 Lee", "MIS139 Jones"}, saved.Select(Function(c) c.SectionNumber & " " & c.Instructor))
    End Sub

    <Fact>
    Public Sub AssignmentListSaveWritesChangesAndInsertedAssignmentsOnce()
        CourseDB.AddCourse(mCourse)
        Dim stored As New AssignmentList
        ' Added through a separate list, so Final is already in the database when the other list
        ' fills.
        stored.Add(NewAssignment("Final", #12/22/2026#))
        Dim assignments As New AssignmentList
        assignments.Fill(mCourse)
        assignments(0).Status = "Graded"
        Dim essay As Assignment = NewAssignment("Essay", #12/18/2026#)
        assignments.Insert(0, essay)
        assignments.Save()
        ' Save stores the inserted assignment and gives it its new ID.
        Assert.True(essay.ID > 0)

        Dim saved As New AssignmentList
        saved.Fill(mCourse)
        Assert.Equal({"Essay Open", "Final Graded"}, saved.Select(Function(a) a.Title & " " & a.Status))
    End Sub

    <Fact>
    Public Sub CourseDBCalls()
        ' AddCourse returns the key of the row it stored.
        Assert.Equal("MIS139", CourseDB.AddCourse(mCourse))
        CourseDB.AddCourse(New Course With {.SectionNumber = "ACC101", .Name = "Accounting", .Instructor = "Lee"})
        Assert.Equal({"ACC101", "MIS139"}, CourseDB.GetCourses().Select(Function(c) c.SectionNumber))
        ' An unknown section number reads as Nothing rather than throwing.
        Assert.Null(CourseDB.GetCourse("XYZ999"))
        ' A course read back with no assignment rows has an empty Assignments collection.
        Assert.Empty(CourseDB.GetCourse("MIS139").Assignments)

        Dim renamed As Course = CType(mCourse.Clone(), Course)
        renamed.Name = "VB"
        ' EditCourse and DeleteCourse return True when a row matches; the clone keeps the key, so
        ' the delete finds the edited row.
        Assert.True(CourseDB.EditCourse(mCourse, renamed))
        Assert.Equal("VB", CourseDB.GetCourse("MIS139").Name)
        Assert.True(CourseDB.DeleteCourse(renamed))
        Assert.Equal({"ACC101"}, CourseDB.GetCourseList().Select(Function(c) c.SectionNumber))
    End Sub

    <Fact>
    Public Sub AssignmentDBCalls()
        CourseDB.AddCourse(mCourse)
        Dim quiz As Assignment = NewAssignment("Quiz 1", #12/20/2026#)
        Dim id As Integer = AssignmentDB.AddAssignment(quiz)
        ' The returned ID is the same value that was set on the object.
        Assert.Equal(id, quiz.ID)

        Dim read As Assignment = AssignmentDB.GetAssignment(id)
        ' SectionNumber holds the whole course, whose own SectionNumber is the key.
        Assert.Equal({"Quiz 1", "Notes", "Quiz", "Open", "MIS139"}, {read.Title, read.Description, read.Type, read.Status, read.SectionNumber.SectionNumber})
        Assert.Equal(#12/20/2026#, read.DueDate)
        Assert.Equal({8.5, 10.0}, {read.PointsRecieved, read.PointsPossible})

        Dim moved As Assignment = CType(read.Clone(), Assignment)
        moved.DueDate = #12/21/2026#
        Assert.True(AssignmentDB.EditAssignment(read, moved))
        Assert.Equal(#12/21/2026#, AssignmentDB.GetAssignmentListForSectionNumber(mCourse).Single.DueDate)
        Assert.True(AssignmentDB.DeleteAssignment(moved))
        Assert.Empty(AssignmentDB.GetAssignmentListForSectionNumber(mCourse))

        ' A row without points reads as 0 points, one at a time as in the course's list
        AssignmentDB.AddAssignment(quiz)
        Dim cn As OleDbConnection = SaTDB.GetConnection()
        cn.Open()
        ' Nulls the point columns of every row; only the re-added quiz exists at this point.
        Call New OleDbCommand("UPDATE Assignments SET PointsRecieved = NULL, PointsPossible = NULL", cn).ExecuteNonQuery()
        cn.Close()
        Assert.Equal({0.0, 0.0}, {AssignmentDB.GetAssignment(quiz.ID).PointsRecieved, AssignmentDB.GetAssignment(quiz.ID).PointsPossible})
    End Sub

    <Fact>
    Public Sub AddedTypeReadsBackAndRemoveThenFindsTheRow()
        CourseDB.AddCourse(mCourse)
        Dim assignments As New AssignmentList
        Dim exam As Assignment = NewAssignment("Midterm", #12/19/2026#, "Exam")
        assignments.Add(exam)
        ' The type passed to NewAssignment must come back unchanged, not the Quiz default.
        Assert.Equal("Exam", AssignmentDB.GetAssignment(exam.ID).Type)
        assignments.Remove(exam)
        ' Remove must find the row by the ID that Add wrote back.
        Assert.Null(AssignmentDB.GetAssignment(exam.ID))
    End Sub

    <Fact>
    Public Sub EditsAndDeletesThatMatchNoRowReturnFalseAndLeaveTheObject()
        Dim courses As New CourseList
        Dim newCourse As New Course With {.SectionNumber = "MIS140", .Name = "Visual Basic II", .Instructor = "Jones"}
        ' Nothing is stored in this test, so every edit and delete matches no row and returns
        ' False.
        Assert.False(CourseDB.EditCourse(mCourse, newCourse))
        Assert.False(CourseDB.DeleteCourse(mCourse))
        ' The list's Edit copies nothing when the database edit matches no row.
        courses.Edit(mCourse, newCourse)
        Assert.Equal("MIS139", mCourse.SectionNumber)

        Dim assignments As New AssignmentList
        Dim quiz As Assignment = NewAssignment("Quiz 1", #12/20/2026#)
        Dim renamed As Assignment = NewAssignment("Quiz 2", #12/20/2026#)
        Assert.False(AssignmentDB.EditAssignment(quiz, renamed))
        Assert.False(AssignmentDB.DeleteAssignment(quiz))
        assignments.Edit(quiz, renamed)
        Assert.Equal("Quiz 1", quiz.Title)
    End Sub

    <Fact>
    Public Sub ADatabaseErrorReachesTheCallerAsOleDbException()
        CourseDB.AddCourse(mCourse)
        ' Adding the same section number twice fails in the database, and the OleDbException is
        ' not caught on the way out.
        Assert.Throws(Of OleDbException)(Sub() CourseDB.AddCourse(mCourse))
    End Sub

    <Fact>
    Public Sub CompareToSortsByKeyAndRefusesOtherTypes()
        Dim courses As New List(Of Course) From {mCourse, New Course With {.SectionNumber = "ACC101"}}
        ' Sorting goes through CompareTo; a Course's ToString is its section number.
        courses.Sort()
        Assert.Equal({"ACC101", "MIS139"}, courses.Select(Function(c) c.ToString))
        ' Nothing sorts before any course, and an object of another type throws instead of
        ' returning a number.
        Assert.Equal(1, mCourse.CompareTo(Nothing))
        Assert.Equal(0, mCourse.CompareTo(mCourse.Clone()))
        Assert.Throws(Of ArgumentException)(Function() mCourse.CompareTo("MIS139"))

        ' Both due dates are Today, so the sorted order Essay before Quiz comes from the titles.
        Dim assignments As New List(Of Assignment) From {NewAssignment("Quiz", Today), NewAssignment("Essay", Today)}
        assignments.Sort()
        Assert.Equal({"Essay", "Quiz"}, assignments.Select(Function(a) a.ToString))
        Assert.Equal(1, assignments(0).CompareTo(Nothing))
        Assert.Equal(0, assignments(0).CompareTo(assignments(0).Clone()))
        Assert.Throws(Of ArgumentException)(Function() assignments(0).CompareTo(mCourse))
    End Sub

    <Fact>
    Public Sub CloneKeepsTheIDWhereUpdateKeepsItsOwn()
        Dim source As Assignment = NewAssignment("Essay", #12/18/2026#)
        source.ID = 7
        ' Clone copies the ID along with every other field.
        Assert.Equal(7, CType(source.Clone(), Assignment).ID)

        Dim target As New Assignment(mCourse)
        ' Update copies the field values but keeps the target's own ID of -1.
        target.Update(source)
        Assert.Equal(-1, target.ID)
        Assert.Equal("Essay", target.Title)

        Dim course As New Course
        course.Update(mCourse)
        Assert.Equal("Smith", course.Instructor)
    End Sub

End Class
