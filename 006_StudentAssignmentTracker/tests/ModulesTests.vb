''' <summary>
''' Tests the module routines behind the forms: reading and writing the classes and assignments
''' files, filling list and combo boxes, filtering assignments, deleting, finding the selected
''' records and validating input. Each test starts from the same shared data, with classes CIS101
''' and MIS139 and assignments Essay 1, Quiz 1 and Final Exam. Each test also runs in a new empty
''' temporary working directory, because the file routines use the relative "Save Files" folder.
''' </summary>
Public Class ModulesTests
    Implements IDisposable

    Private ReadOnly mDirectory As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
    Private ReadOnly mOldDirectory As String = Environment.CurrentDirectory

    Public Sub New()
        Reset()
        IO.Directory.CreateDirectory(mDirectory)
        Environment.CurrentDirectory = mDirectory
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Environment.CurrentDirectory = mOldDirectory
        IO.Directory.Delete(mDirectory, True)
    End Sub

    <Fact>
    Public Sub TheExampleOpensTheDetailsAndWritesTheChangesBack()
        ' Sample files next to the test binaries are copied into the working directory, so the
        ' real samples are never overwritten.
        Dim sample As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Save Files")
        IO.Directory.CreateDirectory("Save Files")
        For Each name In {"classes.txt", "assignments.txt"}
            IO.File.Copy(IO.Path.Combine(sample, name), IO.Path.Combine("Save Files", name))
        Next

        ' Main shows frmDetails modally, so the edits must come from OnForm. The message boxes its
        ' save buttons raise are answered by later ticks, and Close ends ShowDialog so Main can
        ' write both files back.
        Using dialogs As New Dialogs()
            dialogs.OnForm =
                Sub(f As Form)
                    Dim details = DirectCast(f, frmDetails)
                    details.txtInstructor.Text = "Brown"
                    details.btnSaveClass.PerformClick()
                    details.txtAssignmentNotes.Text = "Chapters 1 and 2"
                    details.datAssignmentDueDate.Value = #12/21/2026#
                    details.btnSaveAssignment.PerformClick()
                    details.btnClose.PerformClick()
                End Sub
            DetailsExample.Program.Main({"classes.txt", "assignments.txt", "MIS139", "Quiz 1"})
        End Using

        ' The second line of each file is the edited record, with fields joined by "~".
        Assert.Equal("MIS139~Visual Basic I~Brown", IO.File.ReadAllLines("Save Files/classes.txt")(1))
        ' The due date is written with Date.ToString in the current culture, followed by the
        ' remaining fields in their stored order.
        Assert.Equal("Quiz 1~MIS139~" & #12/21/2026#.ToString() & "~Quiz~10~0~Open~Chapters 1 and 2", IO.File.ReadAllLines("Save Files/assignments.txt")(1))
    End Sub

    <Fact>
    Public Sub ReloadFillsTheListsAndFiltersAssignmentsByClassAndType()
        Dim cbo As New ComboBox
        reloadCBO(cbo)
        Assert.Equal({"CIS101", "MIS139"}, cbo.Items.Cast(Of String))

        Dim classes As New ListBox
        Dim types As New ListBox
        Dim assignments As New ListBox
        reloadClassListbox(classes)
        types.Items.AddRange({"*", "Quiz", "Exam"})
        ' The "*" entry comes first and stands for every class.
        Assert.Equal({"*", "CIS101", "MIS139"}, Listed(classes))

        reloadAssignmentListbox(assignments, classes, types)
        ' With nothing selected in either list, all assignments are shown in due-date order.
        Assert.Equal({Shown("Essay 1", #12/18/2026#), Shown("Quiz 1", #12/20/2026#), Shown("Final Exam", #12/22/2026#)}, Listed(assignments))
        ' Index 2 is MIS139, which holds only Quiz 1 and Final Exam.
        classes.SelectedIndex = 2
        reloadAssignmentListbox(assignments, classes, types)
        Assert.Equal({Shown("Quiz 1", #12/20/2026#), Shown("Final Exam", #12/22/2026#)}, Listed(assignments))
        ' Index 2 of the types is Exam, so only Final Exam remains.
        types.SelectedIndex = 2
        reloadAssignmentListbox(assignments, classes, types)
        Assert.Equal({Shown("Final Exam", #12/22/2026#)}, Listed(assignments))
        ' "*" for every class together with type Quiz leaves just Quiz 1.
        classes.SelectedIndex = 0
        types.SelectedIndex = 1
        reloadAssignmentListbox(assignments, classes, types)
        Assert.Equal({Shown("Quiz 1", #12/20/2026#)}, Listed(assignments))
    End Sub

    <Fact>
    Public Sub FilesRoundTripClassesAndAssignments()
        ' Values containing the "~" separator, a line break and a percent sign must come back
        ' unchanged.
        gClassInfo(1).strClassName = "Visual Basic I ~ Forms"
        gAssignmentInfo(1).strAssignmentTitle = "Quiz~1"
        gAssignmentInfo(1).strNotes = "Chapter 1" & vbCrLf & "Worth 5%, bring pen ~ paper"
        Dim classes = gClassInfo
        Dim assignments = gAssignmentInfo
        Assert.True(SaveToFileClass("classes.txt"))
        Assert.True(SaveToFileAssignments("assignments.txt"))
        gClassInfo = Nothing
        gAssignmentInfo = Nothing

        Dim read As Boolean
        ' And rather than AndAlso, so both files are read even if the first read fails. Dialogs
        ' catches any message box, and an empty list means the reads reported nothing.
        Assert.Empty(Dialogs.Run(Sub() read = ReadFromFileClass("classes.txt") And ReadFromFileAssignments("assignments.txt")))
        Assert.True(read)
        Assert.Equal(classes, gClassInfo)
        Assert.Equal(assignments, gAssignmentInfo)
    End Sub

    <Fact>
    Public Sub ReadingReportsAMissingFolderOrFile()
        Dim result As Boolean = True
        ' Without the folder, the class read reports it and returns False.
        Assert.Equal({"Directory 'Save Files' is not detected. Make sure this folder is located in the same location as Sat.exe"},
                     Dialogs.Run(Sub() result = ReadFromFileClass("classes.txt")))
        Assert.False(result)
        IO.Directory.CreateDirectory("Save Files")
        ' With the folder present but no file, the assignment read names the missing file.
        Assert.Equal({"assignments.txt was not detected in 'Save Files' folder."}, Dialogs.Run(Sub() result = ReadFromFileAssignments("assignments.txt")))
        Assert.False(result)
        ' A failed read leaves the three assignments already in memory.
        Assert.Equal(3, gAssignmentInfo.Length)
    End Sub

    <Fact>
    Public Sub ClearEmptiesTheTextBoxesOfAPanel()
        Dim panel As New Panel
        Dim box As New TextBox With {.Text = "MIS139"}
        Dim label As New Label With {.Text = "Section"}
        panel.Controls.AddRange({box, label})
        clearUserInputTextbox(panel)
        ' Only text boxes are cleared; the label keeps its text.
        Assert.Equal({"", "Section"}, {box.Text, label.Text})
    End Sub

    <Fact>
    Public Sub DeleteRemovesTheNamedClassAndAssignment()
        deleteClass("CIS101")
        Assert.Equal({"MIS139"}, gClassInfo.Select(Function(c) c.strSectionNumber))
        ' deleteAssignment takes the assignment's text as it appears in the list.
        deleteAssignment(Shown("Quiz 1", #12/20/2026#))
        Assert.Equal({"Essay 1", "Final Exam"}, gAssignmentInfo.Select(Function(a) a.strAssignmentTitle))
    End Sub

    <Fact>
    Public Sub DetailsFindTheSelectedRecords()
        Dim classes As New ListBox
        Dim assignments As New ListBox
        reloadClassListbox(classes)
        ' An empty types list applies no type filter, so index 2 is Final Exam.
        reloadAssignmentListbox(assignments, classes, New ListBox)
        classes.SelectedItem = "CIS101"
        assignments.SelectedIndex = 2
        ClassDetails(classes)
        AssignmentDetails(assignments)
        ' The indices point into gClassInfo and gAssignmentInfo: CIS101 is class 0 and Final Exam
        ' is assignment 2.
        Assert.Equal({0, 2}, {intSelectedClass, intSelectedAssignment})

        classes.SelectedItem = "*"
        ClassDetails(classes)
        ' "*" matches no single class, so the class index becomes -1.
        Assert.Equal(-1, intSelectedClass)
    End Sub

    <Fact>
    Public Sub ClassEditRenamesTheClassOfItsAssignments()
        ClassEditAssignmentInfo("MIS139", "MIS140")
        ' Only the assignments of MIS139 take the new section number.
        Assert.Equal({"CIS101", "MIS140", "MIS140"}, gAssignmentInfo.Select(Function(a) a.strClass))
    End Sub

    <Fact>
    Public Sub ValidationRefusesEmptyTakenAndNegativeInput()
        Dim box As New TextBox
        ' The Validate functions return True when the input is refused.
        Assert.Equal({"All text boxes with a * are required entries and cannot be empty."}, Dialogs.Run(Sub() Assert.True(ValidateUserInputTextEmpty(box))))
        box.Text = "MIS139"
        Assert.False(ValidateUserInputTextEmpty(box))

        Assert.Equal({"A Class with the section number MIS139 already exist, please input another section number."}, Dialogs.Run(Sub() Assert.True(ValidateUniqueSectionNumber("MIS139"))))
        Assert.False(ValidateUniqueSectionNumber("MIS140"))
        Assert.Equal({"An assignment with the title Quiz 1 already exist for the class MIS139, please input another name."}, Dialogs.Run(Sub() Assert.True(ValidateUniqueAssignmentTitle("Quiz 1", "MIS139"))))
        Assert.False(ValidateUniqueAssignmentTitle("Quiz 1", "CIS101"))

        box.Text = "-1"
        Assert.Equal({"Numbers entered cannot be less than 0."}, Dialogs.Run(Sub() Assert.True(ValidateNumber(box))))
        box.Text = "ten"
        ' Text that is not a number is refused without any message.
        Assert.Empty(Dialogs.Run(Sub() Assert.True(ValidateNumber(box))))
        box.Text = "0"
        ' Zero is the lowest value accepted.
        Assert.False(ValidateNumber(box))
    End Sub

End Class
