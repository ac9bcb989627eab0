''' <summary>
''' Answers the modal boxes that a test raises. MessageBox.Show and InputBox run a modal loop, in
''' which a Windows Forms timer keeps firing: each tick records every new visible form and closes it.
''' A message box is recorded by its text (Mono keeps it in the field msgbox_text), any other form by
''' its title and labels. An input box takes the next answer, Nothing for Cancel. Where OnForm is
''' set, any other form is handed to it instead.
''' </summary>
Public Class Dialogs
    Implements IDisposable

    Public ReadOnly Messages As New List(Of String)
    Public OnForm As Action(Of Form)
    Private ReadOnly mAnswers As New Queue(Of String)
    Private ReadOnly mKnown As New List(Of Form)
    Private WithEvents mTimer As New Timer With {.Interval = 50}

    Public Sub New(ParamArray answers() As String)
        mKnown.AddRange(Application.OpenForms.Cast(Of Form))
        Array.ForEach(answers, AddressOf mAnswers.Enqueue)
        mTimer.Start()
    End Sub

    Private Sub mTimer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles mTimer.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If mKnown.Contains(f) OrElse Not f.Visible Then Continue For
            mKnown.Add(f)
            Dim text = f.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            Dim input = f.Controls.OfType(Of TextBox).FirstOrDefault()
            If text IsNot Nothing Then
                Messages.Add(CStr(text.GetValue(f)))
                f.DialogResult = DialogResult.OK
            ElseIf OnForm IsNot Nothing Then
                ' Posted, so that boxes the action raises are answered by later ticks.
                f.BeginInvoke(OnForm, f)
            ElseIf input IsNot Nothing Then
                Messages.Add(f.Controls.OfType(Of Label).First.Text & " " & input.Text)
                Dim answer As String = mAnswers.Dequeue()
                If answer IsNot Nothing Then input.Text = answer
                f.DialogResult = If(answer Is Nothing, DialogResult.Cancel, DialogResult.OK)
            Else
                Messages.Add(String.Join(" ", {f.Text}.Concat(f.Controls.OfType(Of Label).Select(Function(l) l.Text))))
                f.DialogResult = DialogResult.OK
            End If
        Next
    End Sub

    ''' <summary>Runs the action and returns the messages it raised.</summary>
    Public Shared Function Run(ByVal action As Action, ParamArray answers() As String) As List(Of String)
        Using dialogs As New Dialogs(answers)
            action()
            Return dialogs.Messages
        End Using
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        mTimer.Dispose()
    End Sub
End Class
