''' <summary>
''' Main window of the assignment tracker. It turns menu and button clicks into calls to the save,
''' load, delete, edit and add-assignment routines. Each event handler wraps its work in Try/Catch
''' and shows the exception message, so a failure is reported instead of ending the program. Paired
''' menu items and buttons call one shared action sub, so both entry points pass the same checks.
''' The selected item of cboSelectedClass is the shared state: most actions refuse to run until a
''' class is chosen, then pass the controls themselves on. Two entry panels are opened and closed by
''' toggling their visibility, and opening one hides the other.
''' </summary>
Public Class frmMain

    ''' <summary>
    ''' Me.Close goes through the form's normal closing sequence; any exception it raises is caught
    ''' here and shown.
    ''' </summary>
    Private Sub mnuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExit.Click
        Try
            Me.Close()

        Catch ex As Exception
            MessageBox.Show(ex.Message)

        End Try

    End Sub

    Private Sub mnuAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAbout.Click
        Try
            ' frmAbout is used through the Visual Basic default form instance, and ShowDialog is
            ' modal, so this handler does not return until the about box is closed.
            frmAbout.ShowDialog()

        Catch ex As Exception
            MessageBox.Show(ex.Message)

        End Try
    End Sub

    Private Sub mnuSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSave.Click
        Try
            ' The combo box is a drop-down list, so a class is either one of its items or nothing.
            If cboSelectedClass.SelectedItem Is Nothing Then
                MessageBox.Show("Must have a class selected before attempting to save.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

            Else
                ' The controls are passed, not their contents; the guard above means the combo box
                ' always has a selection when this call is made.
                SaveListbox(lstAssignments, cboSelectedClass)

            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)

        End Try

    End Sub

    Private Sub mnuLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuLoad.Click
        Try
            If cboSelectedClass.SelectedItem Is Nothing Then
                MessageBox.Show("Must have a class selected before attempting to load.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

            Else
                ' Uses the same guard as saving, so a load is only attempted for a chosen class.
                LoadListbox(lstAssignments, cboSelectedClass)

            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)

        End Try

    End Sub

#Region "New Class"

    Private Sub mnuNewClass_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNewClass.Click
        Try
            ' The menu item and btnNewClass both go through newClassAction, so a change to how the
            ' class panel opens belongs there.
            newClassAction()

        Catch ex As Exception
            MessageBox.Show(ex.Message)

        End Try

    End Sub

    Private Sub btnNewClass_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewClass.Click
        Try
            newClassAction()

        Catch ex As Exception
            MessageBox.Show(ex.Message)

        End Try

    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Try
            ' Only blank names are rejected; a name already in the list is added again. The combo
            ' box is sorted, so the new class is placed alphabetically and is then selected by its
            ' text.
            If Not Me.txtAddClass.Text.Trim = String.Empty Then
                ' Only the check trims the name, so "  Math " passes and is stored with its
                ' surrounding spaces.
                Me.cboSelectedClass.Items.Add(Me.txtAddClass.Text)
                ' Setting SelectedItem to a string selects the first item equal to that text, so
                ' with duplicate names the earlier copy is the one selected.
                Me.cboSelectedClass.SelectedItem = Me.txtAddClass.Text

            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)

        End Try

    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try
            Me.txtAddClass.Text = String.Empty
            ' Clearing the text means the panel opens empty the next time it is shown.
            Me.pnlEnterClass.Visible = False

        Catch ex As Exception
            MessageBox.Show(ex.Message)

        End Try

    End Sub

#End Region

#Region "Delete Class"

    Private Sub mnuDeleteClass_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDeleteClass.Click
        Try
            ' Shares deleteClassAction with btnDeleteClass, which holds the selected-class check.
            deleteClassAction()

        Catch ex As Exception
            MessageBox.Show(ex.Message)

        End Try

    End Sub

    Private Sub btnDeleteClass_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteClass.Click
        Try
            deleteClassAction()

        Catch ex As Exception
            MessageBox.Show(ex.Message)

        End Try

    End Sub

#End Region

#Region "New Assignment"

    Private Sub mnuNewAssignment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNewAssignment.Click
        Try
            ' Shares newAssignmentAction with btnNewAssignment, so both require a selected class
            ' before the panel opens.
            newAssignmentAction()

        Catch ex As Exception
            MessageBox.Show(ex.Message)

        End Try

    End Sub

    Private Sub btnNewAssignment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewAssignment.Click
        Try
            newAssignmentAction()

        Catch ex As Exception
            MessageBox.Show(ex.Message)

        End Try

    End Sub

    Private Sub btnAssignmentClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAssignmentClose.Click
        Try
            Me.txtAddAssignmentAssignment.Text = String.Empty
            Me.txtAddAssignmentDueDate.Text = "xx/xx/xxxx"
            ' The assignment panel's fields are reset before it is hidden, so the next entry
            ' starts fresh.
            Me.pnlAddAssignment.Visible = False

        Catch ex As Exception
            MessageBox.Show(ex.Message)

        End Try

    End Sub

    Private Sub btnAddAssignment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddAssignment.Click
        Try
            ' The placeholder text is not a date, so if it is left unchanged the format check
            ' below rejects it.
            If Me.txtAddAssignmentDueDate.Text = String.Empty Then
                ' Checks run in order: empty date, date format, then title. Only the first failure
                ' is reported, so a blank title with a bad date shows just the date message.
                MessageBox.Show("Assignment due date cannot be empty.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

            ElseIf Not Date.TryParse(Me.txtAddAssignmentDueDate.Text, Nothing) Then
                ' The empty check does not trim, so a date of only spaces gets past it and is
                ' rejected here by TryParse. TryParse gets Nothing for its result, so the parsed
                ' value is discarded and only the True or False outcome is used.
                MessageBox.Show("Assignment due date must be in date format.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

            ElseIf Me.txtAddAssignmentAssignment.Text.Trim = String.Empty Then
                ' Titles made only of whitespace are refused, yet an accepted title is passed on
                ' untrimmed.
                MessageBox.Show("Assignment title cannot be empty.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

            Else
                ' The count is read from the list right before the add, so it matches what is
                ' shown, e.g. 3 listed items gives 3.
                intNumberOfAssignments = Me.lstAssignments.Items.Count

                ' CDate runs only after TryParse has accepted the same text, and both read it with
                ' the current culture, so a format error never reaches this line.
                newAssignment(Me.txtAddAssignmentAssignment.Text, CDate(Me.txtAddAssignmentDueDate.Text), Me.lstAssignments)

            End If


        Catch ex As Exception
            ' Exceptions thrown by newAssignment also end up here and are shown as a message.
            MessageBox.Show(ex.Message)

        End Try

    End Sub

#End Region

#Region "Delete Assignment"

    Private Sub mnuDeleteAssignment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDeleteAssignment.Click
        Try
            ' Shares deleteAssignmentAction with btnDeleteAssignment, so both run the same two
            ' selection checks.
            deleteAssignmentAction()


        Catch ex As Exception
            MessageBox.Show(ex.Message)

        End Try

    End Sub

    Private Sub btnDeleteAssignment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteAssignment.Click
        Try
            deleteAssignmentAction()

        Catch ex As Exception
            MessageBox.Show(ex.Message)

        End Try

    End Sub

#End Region

#Region "Edit Assignment"

    Private Sub btnEditAssignment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditAssignment.Click
        Try
            ' Editing has only this button as an entry point; the checks live in
            ' editAssignmentAction.
            editAssignmentAction()

        Catch ex As Exception
            MessageBox.Show(ex.Message)

        End Try

    End Sub

#End Region

#Region "Action Subs"
    ''' <summary>
    ''' No class selection is needed here, unlike the assignment actions, because this panel is
    ''' where classes are added to the combo box.
    ''' </summary>
    Private Sub newClassAction()
        Try
            ' Both panels sit at the same spot on the Assignments tab, so the other one is hidden
            ' before this one is shown.
            If Me.pnlAddAssignment.Visible Then
                Me.pnlAddAssignment.Visible = False

            End If

            Me.pnlEnterClass.Visible = True

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' The selected-class check is kept here rather than in the handlers, so both the menu item and
    ''' the button are covered.
    ''' </summary>
    Private Sub deleteClassAction()
        Try
            If Me.cboSelectedClass.SelectedItem Is Nothing Then
                MessageBox.Show("Must have a class selected before attempting to delete a class.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

            Else
                ' Only the combo box is handed over; this sub does nothing to lstAssignments.
                DeleteClass(Me.cboSelectedClass)

            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)

        End Try

    End Sub

    ''' <summary>
    ''' The assignment panel can only become visible while a class is selected, because the Else
    ''' branch is the only place it is shown.
    ''' </summary>
    Private Sub newAssignmentAction()
        Try
            If Me.cboSelectedClass.SelectedItem Is Nothing Then
                MessageBox.Show("Must have a class selected before attempting to enter a new assignment.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

            Else

                ' The class panel overlaps the assignment panel, so it is hidden first.
                If Me.pnlEnterClass.Visible Then
                    Me.pnlEnterClass.Visible = False

                End If

                Me.pnlAddAssignment.Visible = True

            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)

        End Try

    End Sub

    ''' <summary>
    ''' SelectedItem is Nothing only when no list item is selected, so the second check passes as
    ''' long as at least one assignment is chosen.
    ''' </summary>
    Private Sub deleteAssignmentAction()
        Try
            If Me.cboSelectedClass.SelectedItem Is Nothing Then
                MessageBox.Show("Must have a class selected before attempting to delete assignments.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

            ElseIf Me.lstAssignments.SelectedItem Is Nothing Then
                MessageBox.Show("Must have assignments selected before attempting to delete assignments.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

            Else
                ' Called only after both checks pass, so the list always has a selection when
                ' DeleteAssignment receives it.
                DeleteAssignment(Me.lstAssignments)

            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)

        End Try
    End Sub

    ''' <summary>
    ''' Uses the same two checks as deletion, in the same order, so a missing class is reported
    ''' before a missing assignment.
    ''' </summary>
    Private Sub editAssignmentAction()
        Try
            If Me.cboSelectedClass.SelectedItem Is Nothing Then
                MessageBox.Show("Must have a class selected before attempting to edit an assignment.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

            ElseIf Me.lstAssignments.SelectedItem Is Nothing Then
                MessageBox.Show("Must have an assignment selected before attempting to edit an assignment.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

            Else
                ' Only the list box is passed on; the class selection has already been checked but
                ' is not given to EditAssignment.
                EditAssignment(Me.lstAssignments)

            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)

        End Try
    End Sub

#End Region

End Class
