Module moduleEditAssignment
    Dim strAssignment As String
    Dim dateDueDate As Date
    Public Function EditAssignment(ByVal listbox)
        Try
            strAssignment = listbox.SelectedItem
            ' An entry is the due date, a tab, then the title, as newAssignment writes it.
            Dim strParts() As String = strAssignment.Split(vbTab)
            Dim strTitle As String = InputBox("Assignment:", "Edit Assignment", strParts(1))
            If strTitle = String.Empty Then Exit Function
            Dim strDueDate As String = InputBox("Due Date:", "Edit Assignment", strParts(0))
            If strDueDate = String.Empty Then Exit Function
            ' Conversion to Date may throw; the catch shows its message.
            dateDueDate = CDate(strDueDate)
            listbox.Items.Remove(strAssignment)
            newAssignment(strTitle, dateDueDate, listbox)
        Catch err As Exception
            MessageBox.Show(err.Message)
        End Try
    End Function

End Module
