Namespace Student_Assignment_Tracker
Public Class frmDetails

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try

            Me.Close()

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' An index of -1 means nothing is selected, and that group stays blank; each group loads on
    ''' its own.
    ''' </summary>
    Private Sub frmDetails_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            'Put the currently selected assignment details on the screen
            If intSelectedAssignment <> -1 Then

                'Setup and preload the combo box
                reloadCBO(cboAssignmentClass)

                'Put the currently selected assignment details on the screen
                With gAssignmentInfo(intSelectedAssignment)
                    txtAssignmentTitle.Text = .strAssignmentTitle
                    ' reloadCBO has to fill the list first, because in DropDownList style this
                    ' Text only takes when it matches a listed class name; otherwise nothing is
                    ' selected.
                    cboAssignmentClass.Text = .strClass
                    ' A stored date outside the picker's MinDate/MaxDate throws here, and the
                    ' Catch then skips the type and notes fields.
                    datAssignmentDueDate.Value = .datDueDate
                    ' Selects only when the stored type equals one of the four listed items;
                    ' otherwise the box stays empty.
                    cboAssignmentType.SelectedItem = .strType
                    txtAssignmentNotes.Text = .strNotes
                End With
            End If

            'Put the currently selected class information on the screen
            If intSelectedClass <> -1 Then
                With gClassInfo(intSelectedClass)
                    txtClassSectionNumber.Text = .strSectionNumber
                    txtInstructor.Text = .strInstructor
                    txtClassName.Text = .strClassName
                End With
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    Private Sub btnSaveClass_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveClass.Click
        Try
            'ensure a class is selected
            'verify we aren't going to create a class that already exists
            If intSelectedClass <> -1 Then
                ' AndAlso stops at the first check that fails, so the uniqueness lookup runs only
                ' once all three fields pass; the class's own section number passes it.
                If ValidateUserInputTextEmpty(txtClassSectionNumber) = False AndAlso ValidateUserInputTextEmpty(txtClassName) = False _
                    AndAlso ValidateUserInputTextEmpty(txtInstructor) = False AndAlso (txtClassSectionNumber.Text = gClassInfo(intSelectedClass).strSectionNumber _
                    OrElse ValidateUniqueSectionNumber(txtClassSectionNumber.Text) = False) Then

                    'Move the class's assignments to the new section number
                    If gAssignmentInfo IsNot Nothing Then
                        ClassEditAssignmentInfo(gClassInfo(intSelectedClass).strSectionNumber, txtClassSectionNumber.Text)
                    End If

                    'Add the class information
                    With gClassInfo(intSelectedClass)
                        .strSectionNumber = txtClassSectionNumber.Text
                        .strClassName = txtClassName.Text
                        .strInstructor = txtInstructor.Text
                    End With

                    'List the new section number in the assignment's class box
                    If intSelectedAssignment <> -1 Then
                        reloadCBO(cboAssignmentClass)
                        cboAssignmentClass.Text = gAssignmentInfo(intSelectedAssignment).strClass
                    End If
                    MessageBox.Show("Your class has been updated with your changes.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub btnSaveAssignment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveAssignment.Click
        Try
            'ensure an assignment is selected
            'verify we aren't going to create an assignment that already exists
            If intSelectedAssignment <> -1 Then
                If ValidateUserInputTextEmpty(txtAssignmentTitle) = False Then
                    ' In VB a string compared to Nothing is also True when empty, so a blank
                    ' selection is caught here.
                    If cboAssignmentClass.Text = Nothing Then
                        MessageBox.Show("Must select a class to assign the assignment to before attempting to add.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    ElseIf cboAssignmentType.Text = Nothing Then
                        MessageBox.Show("Must select assignment type before attempting to add.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    ElseIf (txtAssignmentTitle.Text = gAssignmentInfo(intSelectedAssignment).strAssignmentTitle AndAlso cboAssignmentClass.Text = gAssignmentInfo(intSelectedAssignment).strClass) _
                        OrElse ValidateUniqueAssignmentTitle(txtAssignmentTitle.Text, cboAssignmentClass.Text) = False Then
                        ' Fields are written only after the title, class, type and uniqueness
                        ' checks all pass.
                        With gAssignmentInfo(intSelectedAssignment)
                            .strAssignmentTitle = txtAssignmentTitle.Text
                            .strClass = cboAssignmentClass.Text
                            .datDueDate = datAssignmentDueDate.Value
                            .strType = cboAssignmentType.Text
                            .strNotes = txtAssignmentNotes.Text
                        End With
                        MessageBox.Show("Your assignment has been updated with your changes.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                Else
                    MessageBox.Show("Must fill in all fields with a '*' before attempting to add assignment", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    Private Sub txtClassSectionNumber_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtClassSectionNumber.TextChanged

    End Sub
End Class
End Namespace
