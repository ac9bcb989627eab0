Module moduleEditAssignment
    Dim strAssignment As String
    Dim dateDueDate As Date
    Public Function EditAssignment(ByVal listbox)
        Try
            ' Conversion to String may throw; the catch shows its message.
            strAssignment = listbox
        Catch err As Exception
            MessageBox.Show(err.Message)
        End Try
    End Function

End Module
