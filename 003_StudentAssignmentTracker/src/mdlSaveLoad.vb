' Persists class data as text files and reports every outcome through message boxes, without
' rethrowing errors. SaveListbox and LoadListbox form a pair: each item becomes one line in a file
' named after the combo box's selected item, and loading reads those lines back. SaveArray and
' loadArray work against a fixed folder, and SaveArray can create it on request through
' createDirectory. The module-level writer and reader are reused by the listbox routines.
Imports System.IO
Module mdlSaveLoad
    ''' <summary>
    ''' Each SaveListbox call assigns a new writer here and closes it after the last line.
    ''' </summary>
    Dim w As StreamWriter
    Dim r As StreamReader

    Public Sub createDirectory()
        Try


            ' The same folder that loadArray and SaveArray look for.
            My.Computer.FileSystem.CreateDirectory("C:\SaT Save Files")
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Public Sub loadArray(ByVal arrayInfo As Array, ByVal className As String)
        If Dir("C:\SaT Save Files", vbDirectory) = String.Empty Then
            MessageBox.Show("'C:\SaT Save Files' not detected, is the folder there?'", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else


        End If
    End Sub

    Public Sub SaveArray(ByVal arrayInfo As Array, ByVal className As String)
        Try
            Dim canSave As Boolean = True
            Dim dialogResult As DialogResult

            ' Dir is asked for the folder itself, so an empty result means the folder is absent.
            If Dir("C:\SaT Save Files", vbDirectory) = String.Empty Then

                dialogResult = MessageBox.Show("Save directory doesn't exist. Do you wish to create it now?", "Create save directory", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

                If dialogResult = Windows.Forms.DialogResult.Yes Then
                    createDirectory()
                    ' The recursive call re-checks the new folder and performs the save. Setting
                    ' canSave to False stops this outer call from saving again and showing a
                    ' second success message.
                    SaveArray(arrayInfo, className)
                    canSave = False
                Else
                    MessageBox.Show("Save Failed: Save folder could not be detected.", "Save Failed", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    canSave = False
                End If

            End If
            If canSave = True Then
                ' OpenWrite creates the file when it is absent and does not truncate existing
                ' content. Close releases the handle at once.
                File.OpenWrite("C:\SaT Save Files\" & className & ".txt").Close()

                Dim countFor As Integer
                Do While countFor < arrayInfo.Length

                    countFor += 1
                Loop
                MessageBox.Show("Save Successful" & vbNewLine & "Save Location: '" & "C:\SaT Save Files\" & className & "'", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            MessageBox.Show("Save failed:" & ex.Message, "Error", MessageBoxButtons.OK)
        End Try


    End Sub

    Public Sub SaveListbox(ByVal listbox As ListBox, ByVal className As ToolStripComboBox)
        Try
            ' The path is relative, so the file is written to the current working directory rather
            ' than the save folder. For example, a selected "Maths" gives "Maths.txt", and an
            ' existing file is overwritten.
            w = New StreamWriter(CStr(className.SelectedItem) & ".txt")

            For i = 0 To listbox.Items.Count - 1
                w.WriteLine(listbox.Items(i))
            Next
            w.Close()

            MessageBox.Show("Save Successful", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            MessageBox.Show("Save failed:" & ex.Message, "Error", MessageBoxButtons.OK)
        End Try
    End Sub

    Public Sub LoadListbox(ByVal listbox As ListBox, ByVal classname As ToolStripComboBox)
        Try
            r = New StreamReader(CStr(classname.SelectedItem) & ".txt")
            ' Peek returns -1 at the end of the stream. Lines are appended after any items already
            ' in the listbox.
            Do While r.Peek > -1
                listbox.Items.Add(r.ReadLine)
            Loop
            r.Close()

            MessageBox.Show("Load Successful", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            MessageBox.Show("Load failed:" & ex.Message, "Error", MessageBoxButtons.OK)
        End Try
    End Sub
End Module
