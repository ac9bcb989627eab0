Module mdlClassManagement
    Public intNumberOfAssignments As Integer

    Public Sub newAssignment(ByVal title As String, ByVal dueDate As Date, ByVal listbox As ListBox)
        Try
            ' The tab puts the title under the list's "Assignment" heading, after the due date.
            listbox.Items.Add(dueDate.ToShortDateString & vbTab & title)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Public Sub DeleteClass(ByVal cbo As ToolStripComboBox)
        Try
            cbo.Items.Remove(cbo.SelectedItem)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Public Sub DeleteAssignment(ByVal listbox As ListBox)
        Try
            ' Removing from the last selected entry back keeps the earlier indices valid.
            For i = listbox.SelectedIndices.Count - 1 To 0 Step -1
                listbox.Items.RemoveAt(listbox.SelectedIndices(i))
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
End Module
