Namespace Student_Assignment_Tracker
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDetails
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.grpClassDetails = New System.Windows.Forms.GroupBox()
        Me.txtInstructor = New System.Windows.Forms.TextBox()
        Me.txtClassName = New System.Windows.Forms.TextBox()
        Me.txtClassSectionNumber = New System.Windows.Forms.TextBox()
        Me.btnSaveClass = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.grpAssignmentDetails = New System.Windows.Forms.GroupBox()
        Me.datAssignmentDueDate = New System.Windows.Forms.DateTimePicker()
        Me.cboAssignmentType = New System.Windows.Forms.ComboBox()
        Me.cboAssignmentClass = New System.Windows.Forms.ComboBox()
        Me.txtAssignmentNotes = New System.Windows.Forms.TextBox()
        Me.txtAssignmentTitle = New System.Windows.Forms.TextBox()
        Me.btnSaveAssignment = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.grpClassDetails.SuspendLayout()
        Me.grpAssignmentDetails.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpClassDetails
        '
        Me.grpClassDetails.Controls.Add(Me.txtInstructor)
        Me.grpClassDetails.Controls.Add(Me.txtClassName)
        Me.grpClassDetails.Controls.Add(Me.txtClassSectionNumber)
        Me.grpClassDetails.Controls.Add(Me.btnSaveClass)
        Me.grpClassDetails.Controls.Add(Me.Label3)
        Me.grpClassDetails.Controls.Add(Me.Label2)
        Me.grpClassDetails.Controls.Add(Me.Label1)
        Me.grpClassDetails.Location = New System.Drawing.Point(12, 12)
        Me.grpClassDetails.Name = "grpClassDetails"
        Me.grpClassDetails.Size = New System.Drawing.Size(308, 98)
        Me.grpClassDetails.TabIndex = 0
        Me.grpClassDetails.TabStop = False
        Me.grpClassDetails.Text = "Class Details"
        '
        'txtInstructor
        '
        Me.txtInstructor.Location = New System.Drawing.Point(98, 68)
        Me.txtInstructor.Name = "txtInstructor"
        Me.txtInstructor.Size = New System.Drawing.Size(121, 20)
        Me.txtInstructor.TabIndex = 1
        '
        'txtClassName
        '
        Me.txtClassName.Location = New System.Drawing.Point(98, 41)
        Me.txtClassName.Name = "txtClassName"
        Me.txtClassName.Size = New System.Drawing.Size(121, 20)
        Me.txtClassName.TabIndex = 0
        '
        'txtClassSectionNumber
        '
        Me.txtClassSectionNumber.Location = New System.Drawing.Point(98, 18)
        Me.txtClassSectionNumber.Name = "txtClassSectionNumber"
        Me.txtClassSectionNumber.Size = New System.Drawing.Size(121, 20)
        Me.txtClassSectionNumber.TabIndex = 5
        '
        'btnSaveClass
        '
        Me.btnSaveClass.Location = New System.Drawing.Point(227, 52)
        Me.btnSaveClass.Name = "btnSaveClass"
        Me.btnSaveClass.Size = New System.Drawing.Size(75, 36)
        Me.btnSaveClass.TabIndex = 4
        Me.btnSaveClass.Text = "Save Class"
        Me.btnSaveClass.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(38, 70)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(61, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Instructor: *"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(26, 44)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(73, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Class Name: *"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(93, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Section Number: *"
        '
        'grpAssignmentDetails
        '
        Me.grpAssignmentDetails.Controls.Add(Me.datAssignmentDueDate)
        Me.grpAssignmentDetails.Controls.Add(Me.cboAssignmentType)
        Me.grpAssignmentDetails.Controls.Add(Me.cboAssignmentClass)
        Me.grpAssignmentDetails.Controls.Add(Me.txtAssignmentNotes)
        Me.grpAssignmentDetails.Controls.Add(Me.txtAssignmentTitle)
        Me.grpAssignmentDetails.Controls.Add(Me.btnSaveAssignment)
        Me.grpAssignmentDetails.Controls.Add(Me.Label8)
        Me.grpAssignmentDetails.Controls.Add(Me.Label7)
        Me.grpAssignmentDetails.Controls.Add(Me.Label6)
        Me.grpAssignmentDetails.Controls.Add(Me.Label5)
        Me.grpAssignmentDetails.Controls.Add(Me.Label4)
        Me.grpAssignmentDetails.Location = New System.Drawing.Point(12, 116)
        Me.grpAssignmentDetails.Name = "grpAssignmentDetails"
        Me.grpAssignmentDetails.Size = New System.Drawing.Size(308, 173)
        Me.grpAssignmentDetails.TabIndex = 0
        Me.grpAssignmentDetails.TabStop = False
        Me.grpAssignmentDetails.Text = "Assignmenet Details"
        '
        'datAssignmentDueDate
        '
        Me.datAssignmentDueDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.datAssignmentDueDate.Location = New System.Drawing.Point(98, 67)
        Me.datAssignmentDueDate.Name = "datAssignmentDueDate"
        Me.datAssignmentDueDate.Size = New System.Drawing.Size(121, 20)
        Me.datAssignmentDueDate.TabIndex = 2
        '
        'cboAssignmentType
        '
        Me.cboAssignmentType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAssignmentType.FormattingEnabled = True
        Me.cboAssignmentType.Items.AddRange(New Object() {"Assignment", "Exam", "Quiz", "Test"})
        Me.cboAssignmentType.Location = New System.Drawing.Point(98, 93)
        Me.cboAssignmentType.Name = "cboAssignmentType"
        Me.cboAssignmentType.Size = New System.Drawing.Size(121, 21)
        Me.cboAssignmentType.Sorted = True
        Me.cboAssignmentType.TabIndex = 3
        '
        'cboAssignmentClass
        '
        Me.cboAssignmentClass.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAssignmentClass.FormattingEnabled = True
        Me.cboAssignmentClass.Location = New System.Drawing.Point(98, 40)
        Me.cboAssignmentClass.Name = "cboAssignmentClass"
        Me.cboAssignmentClass.Size = New System.Drawing.Size(121, 21)
        Me.cboAssignmentClass.Sorted = True
        Me.cboAssignmentClass.TabIndex = 3
        '
        'txtAssignmentNotes
        '
        Me.txtAssignmentNotes.Location = New System.Drawing.Point(98, 120)
        Me.txtAssignmentNotes.Multiline = True
        Me.txtAssignmentNotes.Name = "txtAssignmentNotes"
        Me.txtAssignmentNotes.Size = New System.Drawing.Size(121, 39)
        Me.txtAssignmentNotes.TabIndex = 1
        '
        'txtAssignmentTitle
        '
        Me.txtAssignmentTitle.Location = New System.Drawing.Point(98, 14)
        Me.txtAssignmentTitle.Name = "txtAssignmentTitle"
        Me.txtAssignmentTitle.Size = New System.Drawing.Size(121, 20)
        Me.txtAssignmentTitle.TabIndex = 1
        '
        'btnSaveAssignment
        '
        Me.btnSaveAssignment.Location = New System.Drawing.Point(225, 123)
        Me.btnSaveAssignment.Name = "btnSaveAssignment"
        Me.btnSaveAssignment.Size = New System.Drawing.Size(75, 36)
        Me.btnSaveAssignment.TabIndex = 4
        Me.btnSaveAssignment.Text = "Save Assignment"
        Me.btnSaveAssignment.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(53, 123)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(35, 13)
        Me.Label8.TabIndex = 4
        Me.Label8.Text = "Notes"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(57, 96)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(41, 13)
        Me.Label7.TabIndex = 2
        Me.Label7.Text = "Type: *"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(36, 73)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(63, 13)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "Due Date: *"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(57, 43)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(42, 13)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "Class: *"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(62, 17)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(37, 13)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Title: *"
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(130, 295)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 23)
        Me.btnClose.TabIndex = 1
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'frmDetails
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkGray
        Me.ClientSize = New System.Drawing.Size(329, 322)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.grpAssignmentDetails)
        Me.Controls.Add(Me.grpClassDetails)
        Me.Name = "frmDetails"
        Me.Text = "Edit Details"
        Me.grpClassDetails.ResumeLayout(False)
        Me.grpClassDetails.PerformLayout()
        Me.grpAssignmentDetails.ResumeLayout(False)
        Me.grpAssignmentDetails.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grpClassDetails As System.Windows.Forms.GroupBox
    Friend WithEvents grpAssignmentDetails As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtInstructor As System.Windows.Forms.TextBox
    Friend WithEvents txtClassName As System.Windows.Forms.TextBox
    Friend WithEvents datAssignmentDueDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtAssignmentNotes As System.Windows.Forms.TextBox
    Friend WithEvents txtAssignmentTitle As System.Windows.Forms.TextBox
    Friend WithEvents btnSaveClass As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cboAssignmentClass As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cboAssignmentType As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents btnSaveAssignment As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents txtClassSectionNumber As System.Windows.Forms.TextBox
End Class
End Namespace
