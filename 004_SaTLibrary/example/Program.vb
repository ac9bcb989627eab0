' Fills a course list, adds a course with two assignments, edits one, removes one, and prints what
' the database then holds. Each run uses a new database in a temporary folder.
Module Program

    Sub Main()
        AppDomain.CurrentDomain.SetData("DataDirectory", IO.Directory.CreateTempSubdirectory("SaT").FullName)

        Dim courses As New CourseList
        courses.Fill()

        Dim course As New Course With {.SectionNumber = "MIS139", .Name = "Visual Basic I", .Instructor = "Smith"}
        courses.Add(course)

        Dim assignments As New AssignmentList
        Dim essay As New Assignment(course) With {.Title = "Essay", .Description = "Two pages", .DueDate = #12/18/2026#,
            .Type = "Assignment", .PointsPossible = 20, .Status = "Open"}
        Dim quiz As New Assignment(course) With {.Title = "Quiz 1", .Description = "Chapter 1", .DueDate = #12/20/2026#,
            .Type = "Quiz", .PointsPossible = 10, .Status = "Open"}
        assignments.Add(essay)
        assignments.Add(quiz)

        Dim graded As Assignment = CType(quiz.Clone(), Assignment)
        graded.PointsRecieved = 9
        graded.Status = "Graded"
        assignments.Edit(quiz, graded)
        assignments.Remove(essay)

        For Each c As Course In CourseDB.GetCourses()
            Console.WriteLine("{0}  {1}  ({2})", c.SectionNumber, c.Name, c.Instructor)
            For Each a As Assignment In AssignmentDB.GetAssignmentListForSectionNumber(c)
                Console.WriteLine("  #{0} {1:d}  {2}  {3}  {4}/{5}  {6}", a.ID, a.DueDate, a.Title, a.Type,
                                  a.PointsRecieved, a.PointsPossible, a.Status)
            Next
        Next
    End Sub

End Module
