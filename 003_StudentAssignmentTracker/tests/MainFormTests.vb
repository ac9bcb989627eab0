''' <summary>
''' Drives a shown frmMain through its buttons and menu items, then checks the lists, panels and the
''' messages that Dialogs.Run records and answers. Each test gets a new form and a new empty
''' temporary folder as the current directory, so files written by Save land there and Dispose
''' removes them. AddClass and AddAssignment wrap the open-panel, fill-fields, click-Add sequence
''' that later tests build on. AddAssignment hands back the messages of its Add click.
''' </summary>
Public Class MainFormTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit creates a new instance for every test, so no list, selection or panel state carries
    ''' from one test to the next.
    ''' </summary>
    Private ReadOnly mForm As New frmMain
    ''' <summary>
    ''' A random name under the temp path gives each test an empty folder of its own.
    ''' </summary>
    Private ReadOnly mDirectory As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
    ''' <summary>
    ''' Captured before the constructor changes it, so Dispose can put the process's current
    ''' directory back.
    ''' </summary>
    Private ReadOnly mOldDirectory As String = Environment.CurrentDirectory

    Public Sub New()
        ' The folder must exist before it can become current, and the form is shown only
        ' afterwards, so any relative path it uses from then on points into the new folder.
        IO.Directory.CreateDirectory(mDirectory)
        Environment.CurrentDirectory = mDirectory
        mForm.Show()
    End Sub

    ''' <summary>
    ''' The form goes first and the old current directory is restored before the recursive delete,
    ''' which also takes any saved files with it.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        mForm.Dispose()
        Environment.CurrentDirectory = mOldDirectory
        IO.Directory.Delete(mDirectory, True)
    End Sub

    ''' <summary>
    ''' The entry the list is expected to hold for a title of Essay due 12/18/2026: short date, tab,
    ''' title. Using ToShortDateString keeps the expectation right in any culture.
    ''' </summary>
    Private Shared ReadOnly Essay As String = #12/18/2026#.ToShortDateString & vbTab & "Essay"

    ''' <summary>
    ''' Runs without Dialogs, so it is only used where adding a valid name raises no message box,
    ''' which would otherwise block.
    ''' </summary>
    Private Sub AddClass(ByVal name As String)
        mForm.btnNewClass.PerformClick()
        mForm.txtAddClass.Text = name
        mForm.btnAdd.PerformClick()
    End Sub

    ''' <summary>
    ''' Only the Add click runs under Dialogs.Run, so the returned list holds just the validation
    ''' messages for these inputs; an empty list means the entry was accepted.
    ''' </summary>
    Private Function AddAssignment(ByVal dueDate As String, ByVal title As String) As List(Of String)
        mForm.btnNewAssignment.PerformClick()
        mForm.txtAddAssignmentDueDate.Text = dueDate
        mForm.txtAddAssignmentAssignment.Text = title
        Return Dialogs.Run(AddressOf mForm.btnAddAssignment.PerformClick)
    End Function

    <Fact>
    Public Sub StartRunsTheMainWindowUntilItIsClosed()
        ' Runs the built program as its own process under mono; if it has not exited within 5
        ' seconds it counts as running, and an early exit fails the test with whatever it wrote to
        ' standard error.
        Dim exe As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "StudentAssignmentTracker.exe")
        ' The path is quoted so a folder with spaces stays one argument; redirecting standard
        ' error requires UseShellExecute to be False.
        Using program As Process = Process.Start(New ProcessStartInfo("mono", """" & exe & """") With {.UseShellExecute = False, .RedirectStandardError = True})
            If program.WaitForExit(5000) Then Assert.Fail(program.StandardError.ReadToEnd())
            ' Nothing closes the window, so the still-running program is killed before the Using
            ' block disposes the Process.
            program.Kill()
        End Using
    End Sub

    <Fact>
    Public Sub ExitClosesTheWindow()
        ' Closing a shown modeless form disposes it, so IsDisposed shows that Exit closed the
        ' window.
        mForm.mnuExit.PerformClick()
        Assert.True(mForm.IsDisposed)
    End Sub

    <Fact>
    Public Sub AboutShowsTitleAndVersion()
        ' The About box is not a message box, so Dialogs records its caption and label texts
        ' joined by spaces; the version is read from the assembly that holds frmMain.
        Dim messages = Dialogs.Run(AddressOf mForm.mnuAbout.PerformClick)
        Assert.Equal({"About Student Assignment Tracker Version " & GetType(frmMain).Assembly.GetName.Version.ToString}, messages)
    End Sub

    <Fact>
    Public Sub NewClassAddsAndSelectsANonBlankNameAndCloseClearsThePanel()
        mForm.mnuNewClass.PerformClick()
        Assert.True(mForm.pnlEnterClass.Visible)
        mForm.txtAddClass.Text = "   "
        ' A name of only spaces is refused, so the combo box keeps just the one entry it starts
        ' with.
        mForm.btnAdd.PerformClick()
        Assert.Equal(1, mForm.cboSelectedClass.Items.Count)
        mForm.txtAddClass.Text = "CIS 101"
        mForm.btnAdd.PerformClick()
        ' An accepted name is added and also becomes the selected class.
        Assert.Equal("CIS 101", mForm.cboSelectedClass.SelectedItem)

        mForm.btnClose.PerformClick()
        Assert.False(mForm.pnlEnterClass.Visible)
        Assert.Equal("", mForm.txtAddClass.Text)
    End Sub

    <Fact>
    Public Sub DeleteClassRemovesTheSelectedClassOrAsksForOne()
        ' With no class selected, Delete only reports this message.
        Assert.Equal({"Must have a class selected before attempting to delete a class."}, Dialogs.Run(AddressOf mForm.btnDeleteClass.PerformClick))

        AddClass("CIS 101")
        ' The class AddClass just added is the selected one, so deleting it leaves only the form's
        ' starting entry.
        mForm.mnuDeleteClass.PerformClick()
        Assert.Equal({"Mis139 Visual Basic I"}, mForm.cboSelectedClass.Items.Cast(Of String))
    End Sub

    <Fact>
    Public Sub NewAssignmentNeedsAClass()
        Assert.Equal({"Must have a class selected before attempting to enter a new assignment."}, Dialogs.Run(AddressOf mForm.mnuNewAssignment.PerformClick))
        ' Without a class, the assignment panel stays hidden after the message.
        Assert.False(mForm.pnlAddAssignment.Visible)
    End Sub

    <Fact>
    Public Sub NewAssignmentAddsDateAndTitleAfterItsChecks()
        AddClass("CIS 101")
        mForm.btnNewAssignment.PerformClick()
        Assert.True(mForm.pnlAddAssignment.Visible)
        ' Opening the assignment panel hides the class panel.
        Assert.False(mForm.pnlEnterClass.Visible)

        ' The checks run with the other field valid each time: empty date, a date that does not
        ' parse, then a blank title; each gives exactly one message and adds nothing.
        Assert.Equal({"Assignment due date cannot be empty."}, AddAssignment("", "Essay"))
        Assert.Equal({"Assignment due date must be in date format."}, AddAssignment("mm/dd/yyyy", "Essay"))
        Assert.Equal({"Assignment title cannot be empty."}, AddAssignment("12/18/2026", " "))
        Assert.Empty(mForm.lstAssignments.Items)
        Assert.Empty(AddAssignment("12/18/2026", "Essay"))
        Assert.Equal({Essay}, mForm.lstAssignments.Items.Cast(Of String))

        mForm.btnAssignmentClose.PerformClick()
        Assert.False(mForm.pnlAddAssignment.Visible)
        Assert.Equal("", mForm.txtAddAssignmentAssignment.Text)
    End Sub

    <Fact>
    Public Sub DeleteAssignmentRemovesEverySelectedEntry()
        ' The class check comes first; once a class and three entries exist, Delete with none
        ' selected gives the selection message instead.
        Assert.Equal({"Must have a class selected before attempting to delete assignments."}, Dialogs.Run(AddressOf mForm.mnuDeleteAssignment.PerformClick))
        AddClass("CIS 101")
        AddAssignment("12/18/2026", "Essay")
        AddAssignment("12/19/2026", "Quiz")
        AddAssignment("12/20/2026", "Exam")
        Assert.Equal({"Must have assignments selected before attempting to delete assignments."}, Dialogs.Run(AddressOf mForm.btnDeleteAssignment.PerformClick))

        ' Quiz at index 1 and Exam at index 2 are both selected, so one click must remove both and
        ' leave only Essay.
        mForm.lstAssignments.SetSelected(1, True)
        mForm.lstAssignments.SetSelected(2, True)
        mForm.btnDeleteAssignment.PerformClick()
        Assert.Equal({Essay}, mForm.lstAssignments.Items.Cast(Of String))
    End Sub

    <Fact>
    Public Sub EditAssignmentChangesTitleAndDueDate()
        Assert.Equal({"Must have a class selected before attempting to edit an assignment."}, Dialogs.Run(AddressOf mForm.btnEditAssignment.PerformClick))
        AddClass("CIS 101")
        AddAssignment("12/18/2026", "Essay")
        Assert.Equal({"Must have an assignment selected before attempting to edit an assignment."}, Dialogs.Run(AddressOf mForm.btnEditAssignment.PerformClick))

        mForm.lstAssignments.SetSelected(0, True)
        ' The answers go to the input boxes in order: the title first, then the due date.
        Dim messages = Dialogs.Run(AddressOf mForm.btnEditAssignment.PerformClick, "Final essay", "12/21/2026")
        ' Dialogs records each input box as its label and the text it opened with, so each prompt
        ' must start from the current value.
        Assert.Equal({"Assignment: Essay", "Due Date: " & #12/18/2026#.ToShortDateString}, messages)
        Assert.Equal({#12/21/2026#.ToShortDateString & vbTab & "Final essay"}, mForm.lstAssignments.Items.Cast(Of String))
    End Sub

    <Fact>
    Public Sub EditAssignmentLeavesTheEntryOnCancelOrABadDate()
        AddClass("CIS 101")
        AddAssignment("12/18/2026", "Essay")
        mForm.lstAssignments.SetSelected(0, True)

        ' A lone Nothing must go in an array, since passing Nothing to a ParamArray passes no
        ' array at all. The three runs cancel the title, cancel the date, then give a date that
        ' does not convert.
        Dialogs.Run(AddressOf mForm.btnEditAssignment.PerformClick, New String() {Nothing})
        Dialogs.Run(AddressOf mForm.btnEditAssignment.PerformClick, "Final essay", Nothing)
        Dim messages = Dialogs.Run(AddressOf mForm.btnEditAssignment.PerformClick, "Final essay", "someday")
        ' The shown message is the conversion error itself.
        Assert.Equal("Conversion from string ""someday"" to type 'Date' is not valid.", messages.Last)
        Assert.Equal({Essay}, mForm.lstAssignments.Items.Cast(Of String))
    End Sub

    <Fact>
    Public Sub SaveThenLoadInAFreshWindowGivesTheSameAssignments()
        AddClass("CIS 101")
        AddAssignment("12/18/2026", "Essay")
        AddAssignment("12/20/2026", "Quiz")
        ' Save is expected to report success with a single message.
        Assert.Equal({"Save Successful"}, Dialogs.Run(AddressOf mForm.mnuSave.PerformClick))
        Dim saved = mForm.lstAssignments.Items.Cast(Of String).ToList()

        ' A second window over the same working directory must read back exactly what the first
        ' one saved.
        Using fresh As New frmMain
            fresh.Show()
            ' The class is put straight into the fresh window's combo box and selected, because
            ' Load needs a selected class.
            fresh.cboSelectedClass.Items.Add("CIS 101")
            fresh.cboSelectedClass.SelectedItem = "CIS 101"
            Assert.Equal({"Load Successful"}, Dialogs.Run(AddressOf fresh.mnuLoad.PerformClick))
            Assert.Equal(saved, fresh.lstAssignments.Items.Cast(Of String))
        End Using
    End Sub

    <Fact>
    Public Sub SaveAndLoadNeedAClassAndLoadReportsAMissingFile()
        Assert.Equal({"Must have a class selected before attempting to save."}, Dialogs.Run(AddressOf mForm.mnuSave.PerformClick))
        Assert.Equal({"Must have a class selected before attempting to load."}, Dialogs.Run(AddressOf mForm.mnuLoad.PerformClick))
        AddClass("CIS 101")
        ' A class that was never saved has no file to load, and exactly one message starting "Load
        ' failed:" reports it.
        Assert.StartsWith("Load failed:", Dialogs.Run(AddressOf mForm.mnuLoad.PerformClick).Single)
    End Sub

End Class
