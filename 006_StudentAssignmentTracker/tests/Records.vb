' The forms and the modules share one display, one set of records and one working directory, so
' tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>Two classes and three assignments, the records the tests start from.</summary>
Module Records

    Public Sub Reset()
        gClassInfo = {
            New ClassInfo With {.strSectionNumber = "CIS101", .strClassName = "Intro to Computing", .strInstructor = "Jones"},
            New ClassInfo With {.strSectionNumber = "MIS139", .strClassName = "Visual Basic I", .strInstructor = "Smith"}}
        gAssignmentInfo = {
            New AssignmentInfo With {.strAssignmentTitle = "Essay 1", .strClass = "CIS101", .datDueDate = #12/18/2026#, .strType = "Assignment", .strNotes = "Two pages", .dblPointsPossible = 20, .strStatus = "Open"},
            New AssignmentInfo With {.strAssignmentTitle = "Quiz 1", .strClass = "MIS139", .datDueDate = #12/20/2026#, .strType = "Quiz", .strNotes = "Chapter 1", .dblPointsPossible = 10, .strStatus = "Open"},
            New AssignmentInfo With {.strAssignmentTitle = "Final Exam", .strClass = "MIS139", .datDueDate = #12/22/2026#, .strType = "Exam", .strNotes = "", .dblPointsPossible = 100, .strStatus = "Open"}}
        intSelectedClass = 1
        intSelectedAssignment = 1
    End Sub

    Public Function Listed(ByVal list As ListBox) As String()
        Return list.Items.Cast(Of Object).Select(Function(item) item.ToString).ToArray()
    End Function

    Public Function Shown(ByVal title As String, ByVal dueDate As Date) As String
        Return "(" & dueDate.ToShortDateString & ") " & title
    End Function

End Module
