''' <summary>
''' Opens frmDetails on the shared class and assignment data and checks both save buttons. Each
''' refused save raises messages and leaves the shared arrays as they were; an accepted save changes
''' the selected entry of gClassInfo or gAssignmentInfo. Every test starts from the same data:
''' classes CIS101 and MIS139, assignments Essay 1, Quiz 1 and Final Exam, with MIS139 and Quiz 1
''' selected at index 1. The form fills its fields from that selection when it is created.
''' </summary>
Public Class DetailsTests
    Implements IDisposable

    Private ReadOnly mForm As frmDetails

    Public Sub New()
        ' Runs before the form is created, so the form opens on the starting data and not on what
        ' an earlier test changed in the shared arrays.
        Reset()
        mForm = New frmDetails
        mForm.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        mForm.Dispose()
    End Sub

    <Fact>
    Public Sub OpensWithTheSelectedClassAndAssignment()
        Assert.Equal({"MIS139", "Visual Basic I", "Smith"}, {mForm.txtClassSectionNumber.Text, mForm.txtClassName.Text, mForm.txtInstructor.Text})
        ' The class combo box lists every section number, and the selected assignment's class is
        ' chosen in it.
        Assert.Equal({"CIS101", "MIS139"}, mForm.cboAssignmentClass.Items.Cast(Of String))
        Assert.Equal({"Quiz 1", "MIS139", "Quiz", "Chapter 1"}, {mForm.txtAssignmentTitle.Text, mForm.cboAssignmentClass.Text, mForm.cboAssignmentType.Text, mForm.txtAssignmentNotes.Text})
        Assert.Equal(#12/20/2026#, mForm.datAssignmentDueDate.Value)
    End Sub

    <Fact>
    Public Sub SaveClassChecksItsFieldsAndKeepsItsOwnSectionNumber()
        mForm.txtClassName.Text = ""
        ' One empty required field is enough to refuse the save.
        Assert.Equal({"All text boxes with a * are required entries and cannot be empty."}, Dialogs.Run(AddressOf mForm.btnSaveClass.PerformClick))
        mForm.txtClassName.Text = "Visual Basic II"
        mForm.txtClassSectionNumber.Text = "CIS101"
        ' A section number taken by another class is refused, and the stored class keeps its old
        ' name.
        Assert.Equal({"A Class with the section number CIS101 already exist, please input another section number."}, Dialogs.Run(AddressOf mForm.btnSaveClass.PerformClick))
        Assert.Equal("Visual Basic I", gClassInfo(1).strClassName)

        ' The class's own section number does not count as taken, so the save goes through.
        mForm.txtClassSectionNumber.Text = "MIS139"
        mForm.txtInstructor.Text = "Brown"
        Assert.Equal({"Your class has been updated with your changes."}, Dialogs.Run(AddressOf mForm.btnSaveClass.PerformClick))
        Assert.Equal({"MIS139", "Visual Basic II", "Brown"}, {gClassInfo(1).strSectionNumber, gClassInfo(1).strClassName, gClassInfo(1).strInstructor})
    End Sub

    <Fact>
    Public Sub SaveClassMovesItsAssignmentsToANewSectionNumber()
        ' A new section number is also written into the class field of every assignment that used
        ' the old one, and into the form's combo box.
        mForm.txtClassSectionNumber.Text = "MIS140"
        Assert.Equal({"Your class has been updated with your changes."}, Dialogs.Run(AddressOf mForm.btnSaveClass.PerformClick))
        Assert.Equal({"CIS101", "MIS140", "MIS140"}, gAssignmentInfo.Select(Function(a) a.strClass))
        Assert.Equal({"CIS101", "MIS140"}, mForm.cboAssignmentClass.Items.Cast(Of String))
        Assert.Equal("MIS140", mForm.cboAssignmentClass.Text)

        ' With no assignments at all the class is still saved.
        gAssignmentInfo = Nothing
        ' With the array gone, no assignment may be marked as selected.
        intSelectedAssignment = -1
        mForm.txtClassSectionNumber.Text = "MIS141"
        Assert.Equal({"Your class has been updated with your changes."}, Dialogs.Run(AddressOf mForm.btnSaveClass.PerformClick))
        Assert.Equal("MIS141", gClassInfo(1).strSectionNumber)
    End Sub

    <Fact>
    Public Sub SaveAssignmentChecksItsFields()
        mForm.txtAssignmentTitle.Text = ""
        ' An empty title raises two messages, one from the field check and one from the save.
        Assert.Equal({"All text boxes with a * are required entries and cannot be empty.", "Must fill in all fields with a '*' before attempting to add assignment"}, Dialogs.Run(AddressOf mForm.btnSaveAssignment.PerformClick))
        mForm.txtAssignmentTitle.Text = "Final Exam"
        ' Final Exam already exists in MIS139, so the title is refused for that class.
        Assert.Equal({"An assignment with the title Final Exam already exist for the class MIS139, please input another name."}, Dialogs.Run(AddressOf mForm.btnSaveAssignment.PerformClick))
        ' Each later check is reached only once the earlier fields pass: title, then type, then
        ' class.
        mForm.cboAssignmentType.SelectedIndex = -1
        Assert.Equal({"Must select assignment type before attempting to add."}, Dialogs.Run(AddressOf mForm.btnSaveAssignment.PerformClick))
        mForm.cboAssignmentClass.SelectedIndex = -1
        Assert.Equal({"Must select a class to assign the assignment to before attempting to add."}, Dialogs.Run(AddressOf mForm.btnSaveAssignment.PerformClick))
        ' None of the refused saves changed the stored assignment.
        Assert.Equal("Quiz 1", gAssignmentInfo(1).strAssignmentTitle)
    End Sub

    <Fact>
    Public Sub SaveAssignmentKeepsItsOwnTitleAndTakesATitleOfAnotherClass()
        mForm.txtAssignmentNotes.Text = "Chapters 1 and 2"
        ' The assignment's own title does not count as taken, so a save that only changes the
        ' notes goes through.
        Assert.Equal({"Your assignment has been updated with your changes."}, Dialogs.Run(AddressOf mForm.btnSaveAssignment.PerformClick))
        Assert.Equal("Chapters 1 and 2", gAssignmentInfo(1).strNotes)

        ' Essay 1 already exists, but only in CIS101, so it is accepted for MIS139.
        mForm.txtAssignmentTitle.Text = "Essay 1"
        mForm.datAssignmentDueDate.Value = #12/21/2026#
        Assert.Equal({"Your assignment has been updated with your changes."}, Dialogs.Run(AddressOf mForm.btnSaveAssignment.PerformClick))
        Assert.Equal({"Essay 1", "MIS139"}, {gAssignmentInfo(1).strAssignmentTitle, gAssignmentInfo(1).strClass})
        Assert.Equal(#12/21/2026#, gAssignmentInfo(1).datDueDate)
    End Sub

    <Fact>
    Public Sub CloseClosesTheDialog()
        mForm.btnClose.PerformClick()
        Assert.True(mForm.IsDisposed)
    End Sub

End Class
