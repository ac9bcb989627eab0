''' <summary>
''' Fills the two labels with the application's title and "Version" plus its version number when the
''' box loads.
''' </summary>
Public Class frmAbout

    Private Sub frmAbout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.lblTitle.Text = My.Application.Info.Title
            Me.lblVersion.Text = "Version " & My.Application.Info.Version.ToString

        Catch ex As Exception
            MessageBox.Show(ex.Message)

        End Try

    End Sub

End Class
