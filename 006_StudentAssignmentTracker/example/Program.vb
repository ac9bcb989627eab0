' Does the host window's part for frmDetails: reads the classes and assignments files from
' "Save Files", selects the class and the assignment named on the command line, shows the dialog
' and writes both files back when it closes.
' Usage: DetailsExample <classes file> <assignments file> <section number> <assignment title>
Module Program

    <STAThread()>
    Sub Main(ByVal args() As String)
        If Not (ReadFromFileClass(args(0)) AndAlso ReadFromFileAssignments(args(1))) Then Return

        Dim lstClasses As New ListBox
        Dim lstAssignments As New ListBox
        Dim lstTypes As New ListBox
        reloadClassListbox(lstClasses)
        reloadAssignmentListbox(lstAssignments, lstClasses, lstTypes)

        ' Assignments are listed as "(due date) title".
        lstClasses.SelectedItem = args(2)
        lstAssignments.SelectedItem = lstAssignments.Items.Cast(Of String).FirstOrDefault(Function(item) item.EndsWith(") " & args(3)))
        ClassDetails(lstClasses)
        AssignmentDetails(lstAssignments)

        Using details As New frmDetails
            details.ShowDialog()
        End Using

        SaveToFileClass(args(0))
        SaveToFileAssignments(args(1))
    End Sub

End Module
