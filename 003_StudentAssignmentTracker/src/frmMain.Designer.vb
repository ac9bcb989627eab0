<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.mnuFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSave = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuLoad = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuClassManagement = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuNewClass = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDeleteClass = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuNewAssignment = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDeleteAssignment = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAbout = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.cboSelectedClass = New System.Windows.Forms.ToolStripComboBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.btnNewClass = New System.Windows.Forms.ToolStripButton()
        Me.btnDeleteClass = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnNewAssignment = New System.Windows.Forms.ToolStripButton()
        Me.btnDeleteAssignment = New System.Windows.Forms.ToolStripButton()
        Me.btnEditAssignment = New System.Windows.Forms.ToolStripButton()
        Me.tbpgOther = New System.Windows.Forms.TabPage()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.ListBox2 = New System.Windows.Forms.ListBox()
        Me.tbpgQuizExams = New System.Windows.Forms.TabPage()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.tbpgAssignments = New System.Windows.Forms.TabPage()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.pnlEnterClass = New System.Windows.Forms.Panel()
        Me.btnAdd = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.txtAddClass = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.pnlAddAssignment = New System.Windows.Forms.Panel()
        Me.btnAssignmentClose = New System.Windows.Forms.Button()
        Me.btnAddAssignment = New System.Windows.Forms.Button()
        Me.txtAddAssignmentAssignment = New System.Windows.Forms.TextBox()
        Me.txtAddAssignmentDueDate = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lstAssignments = New System.Windows.Forms.ListBox()
        Me.tabAssignments = New System.Windows.Forms.TabControl()
        Me.FrmAboutBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.FrmMainBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.MenuStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        Me.tbpgOther.SuspendLayout()
        Me.tbpgQuizExams.SuspendLayout()
        Me.tbpgAssignments.SuspendLayout()
        Me.pnlEnterClass.SuspendLayout()
        Me.pnlAddAssignment.SuspendLayout()
        Me.tabAssignments.SuspendLayout()
        CType(Me.FrmAboutBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FrmMainBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.Silver
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFile, Me.mnuClassManagement, Me.mnuHelp})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(457, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'mnuFile
        '
        Me.mnuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSave, Me.mnuLoad, Me.ToolStripMenuItem1, Me.mnuExit})
        Me.mnuFile.Name = "mnuFile"
        Me.mnuFile.Size = New System.Drawing.Size(37, 20)
        Me.mnuFile.Text = "File"
        '
        'mnuSave
        '
        Me.mnuSave.Name = "mnuSave"
        Me.mnuSave.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.mnuSave.Size = New System.Drawing.Size(140, 22)
        Me.mnuSave.Text = "Save"
        '
        'mnuLoad
        '
        Me.mnuLoad.Name = "mnuLoad"
        Me.mnuLoad.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.L), System.Windows.Forms.Keys)
        Me.mnuLoad.Size = New System.Drawing.Size(140, 22)
        Me.mnuLoad.Text = "Load"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(137, 6)
        '
        'mnuExit
        '
        Me.mnuExit.Name = "mnuExit"
        Me.mnuExit.ShortcutKeyDisplayString = ""
        Me.mnuExit.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me.mnuExit.Size = New System.Drawing.Size(140, 22)
        Me.mnuExit.Text = "Exit"
        '
        'mnuClassManagement
        '
        Me.mnuClassManagement.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuNewClass, Me.mnuDeleteClass, Me.ToolStripMenuItem2, Me.mnuNewAssignment, Me.mnuDeleteAssignment})
        Me.mnuClassManagement.Name = "mnuClassManagement"
        Me.mnuClassManagement.Size = New System.Drawing.Size(120, 20)
        Me.mnuClassManagement.Text = "Class Management"
        '
        'mnuNewClass
        '
        Me.mnuNewClass.Name = "mnuNewClass"
        Me.mnuNewClass.ShortcutKeyDisplayString = ""
        Me.mnuNewClass.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.mnuNewClass.Size = New System.Drawing.Size(247, 22)
        Me.mnuNewClass.Text = "New Class"
        '
        'mnuDeleteClass
        '
        Me.mnuDeleteClass.Name = "mnuDeleteClass"
        Me.mnuDeleteClass.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D), System.Windows.Forms.Keys)
        Me.mnuDeleteClass.Size = New System.Drawing.Size(247, 22)
        Me.mnuDeleteClass.Text = "Delete Class"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(244, 6)
        '
        'mnuNewAssignment
        '
        Me.mnuNewAssignment.Name = "mnuNewAssignment"
        Me.mnuNewAssignment.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
            Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.mnuNewAssignment.Size = New System.Drawing.Size(247, 22)
        Me.mnuNewAssignment.Text = "New Assignment"
        '
        'mnuDeleteAssignment
        '
        Me.mnuDeleteAssignment.Name = "mnuDeleteAssignment"
        Me.mnuDeleteAssignment.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
            Or System.Windows.Forms.Keys.D), System.Windows.Forms.Keys)
        Me.mnuDeleteAssignment.Size = New System.Drawing.Size(247, 22)
        Me.mnuDeleteAssignment.Text = "Delete Assignment"
        '
        'mnuHelp
        '
        Me.mnuHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuAbout})
        Me.mnuHelp.Name = "mnuHelp"
        Me.mnuHelp.Size = New System.Drawing.Size(44, 20)
        Me.mnuHelp.Text = "Help"
        '
        'mnuAbout
        '
        Me.mnuAbout.Name = "mnuAbout"
        Me.mnuAbout.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.mnuAbout.Size = New System.Drawing.Size(149, 22)
        Me.mnuAbout.Text = "About"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.Silver
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel1, Me.cboSelectedClass})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 253)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip1.Size = New System.Drawing.Size(457, 25)
        Me.ToolStrip1.TabIndex = 6
        Me.ToolStrip1.Text = "Class Tool Strip"
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(84, 22)
        Me.ToolStripLabel1.Text = "Selected Class:"
        '
        'cboSelectedClass
        '
        Me.cboSelectedClass.BackColor = System.Drawing.Color.LightGray
        Me.cboSelectedClass.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSelectedClass.DropDownWidth = 200
        Me.cboSelectedClass.Items.AddRange(New Object() {"Mis139 Visual Basic I"})
        Me.cboSelectedClass.Name = "cboSelectedClass"
        Me.cboSelectedClass.Size = New System.Drawing.Size(175, 25)
        Me.cboSelectedClass.Sorted = True
        Me.cboSelectedClass.ToolTipText = "Selected Class"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Silver
        Me.Panel1.Location = New System.Drawing.Point(-9, -1)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(547, 50)
        Me.Panel1.TabIndex = 5
        '
        'ToolStrip2
        '
        Me.ToolStrip2.BackColor = System.Drawing.Color.DarkGray
        Me.ToolStrip2.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnNewClass, Me.btnDeleteClass, Me.ToolStripSeparator1, Me.btnNewAssignment, Me.btnDeleteAssignment, Me.btnEditAssignment})
        Me.ToolStrip2.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip2.Size = New System.Drawing.Size(457, 25)
        Me.ToolStrip2.TabIndex = 8
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'btnNewClass
        '
        Me.btnNewClass.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.btnNewClass.Image = CType(resources.GetObject("btnNewClass.Image"), System.Drawing.Image)
        Me.btnNewClass.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnNewClass.Name = "btnNewClass"
        Me.btnNewClass.Size = New System.Drawing.Size(65, 22)
        Me.btnNewClass.Text = "New Class"
        '
        'btnDeleteClass
        '
        Me.btnDeleteClass.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.btnDeleteClass.Image = CType(resources.GetObject("btnDeleteClass.Image"), System.Drawing.Image)
        Me.btnDeleteClass.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnDeleteClass.Name = "btnDeleteClass"
        Me.btnDeleteClass.Size = New System.Drawing.Size(74, 22)
        Me.btnDeleteClass.Text = "Delete Class"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'btnNewAssignment
        '
        Me.btnNewAssignment.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.btnNewAssignment.Image = CType(resources.GetObject("btnNewAssignment.Image"), System.Drawing.Image)
        Me.btnNewAssignment.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnNewAssignment.Name = "btnNewAssignment"
        Me.btnNewAssignment.Size = New System.Drawing.Size(101, 22)
        Me.btnNewAssignment.Text = "New Assignment"
        '
        'btnDeleteAssignment
        '
        Me.btnDeleteAssignment.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.btnDeleteAssignment.Image = CType(resources.GetObject("btnDeleteAssignment.Image"), System.Drawing.Image)
        Me.btnDeleteAssignment.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnDeleteAssignment.Name = "btnDeleteAssignment"
        Me.btnDeleteAssignment.Size = New System.Drawing.Size(110, 22)
        Me.btnDeleteAssignment.Text = "Delete Assignment"
        '
        'btnEditAssignment
        '
        Me.btnEditAssignment.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.btnEditAssignment.Image = CType(resources.GetObject("btnEditAssignment.Image"), System.Drawing.Image)
        Me.btnEditAssignment.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnEditAssignment.Name = "btnEditAssignment"
        Me.btnEditAssignment.Size = New System.Drawing.Size(97, 22)
        Me.btnEditAssignment.Text = "Edit Assignment"
        '
        'tbpgOther
        '
        Me.tbpgOther.Controls.Add(Me.Label8)
        Me.tbpgOther.Controls.Add(Me.Label9)
        Me.tbpgOther.Controls.Add(Me.ListBox2)
        Me.tbpgOther.Location = New System.Drawing.Point(4, 22)
        Me.tbpgOther.Name = "tbpgOther"
        Me.tbpgOther.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpgOther.Size = New System.Drawing.Size(449, 174)
        Me.tbpgOther.TabIndex = 2
        Me.tbpgOther.Text = "Other"
        Me.tbpgOther.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(98, 6)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(71, 13)
        Me.Label8.TabIndex = 9
        Me.Label8.Text = "Assignment"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(3, 6)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(61, 13)
        Me.Label9.TabIndex = 8
        Me.Label9.Text = "Due Date"
        '
        'ListBox2
        '
        Me.ListBox2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListBox2.FormattingEnabled = True
        Me.ListBox2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ListBox2.Location = New System.Drawing.Point(0, 22)
        Me.ListBox2.Name = "ListBox2"
        Me.ListBox2.ScrollAlwaysVisible = True
        Me.ListBox2.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.ListBox2.Size = New System.Drawing.Size(449, 147)
        Me.ListBox2.Sorted = True
        Me.ListBox2.TabIndex = 7
        '
        'tbpgQuizExams
        '
        Me.tbpgQuizExams.Controls.Add(Me.Label6)
        Me.tbpgQuizExams.Controls.Add(Me.Label7)
        Me.tbpgQuizExams.Controls.Add(Me.ListBox1)
        Me.tbpgQuizExams.Location = New System.Drawing.Point(4, 22)
        Me.tbpgQuizExams.Name = "tbpgQuizExams"
        Me.tbpgQuizExams.Size = New System.Drawing.Size(449, 174)
        Me.tbpgQuizExams.TabIndex = 1
        Me.tbpgQuizExams.Text = "Quiz/Exams"
        Me.tbpgQuizExams.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(98, 6)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(71, 13)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "Assignment"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(3, 6)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(61, 13)
        Me.Label7.TabIndex = 8
        Me.Label7.Text = "Due Date"
        '
        'ListBox1
        '
        Me.ListBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ListBox1.Location = New System.Drawing.Point(0, 22)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.ScrollAlwaysVisible = True
        Me.ListBox1.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.ListBox1.Size = New System.Drawing.Size(449, 147)
        Me.ListBox1.Sorted = True
        Me.ListBox1.TabIndex = 7
        '
        'tbpgAssignments
        '
        Me.tbpgAssignments.BackColor = System.Drawing.Color.DarkGray
        Me.tbpgAssignments.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.tbpgAssignments.Controls.Add(Me.Label2)
        Me.tbpgAssignments.Controls.Add(Me.pnlEnterClass)
        Me.tbpgAssignments.Controls.Add(Me.Label1)
        Me.tbpgAssignments.Controls.Add(Me.pnlAddAssignment)
        Me.tbpgAssignments.Controls.Add(Me.lstAssignments)
        Me.tbpgAssignments.Location = New System.Drawing.Point(4, 22)
        Me.tbpgAssignments.Name = "tbpgAssignments"
        Me.tbpgAssignments.Size = New System.Drawing.Size(449, 174)
        Me.tbpgAssignments.TabIndex = 0
        Me.tbpgAssignments.Text = "Assignments"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(98, 6)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(71, 13)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "Assignment"
        '
        'pnlEnterClass
        '
        Me.pnlEnterClass.BackColor = System.Drawing.Color.Gray
        Me.pnlEnterClass.Controls.Add(Me.btnAdd)
        Me.pnlEnterClass.Controls.Add(Me.btnClose)
        Me.pnlEnterClass.Controls.Add(Me.txtAddClass)
        Me.pnlEnterClass.Controls.Add(Me.Label3)
        Me.pnlEnterClass.Location = New System.Drawing.Point(317, -2)
        Me.pnlEnterClass.Name = "pnlEnterClass"
        Me.pnlEnterClass.Size = New System.Drawing.Size(128, 174)
        Me.pnlEnterClass.TabIndex = 7
        Me.pnlEnterClass.Visible = False
        '
        'btnAdd
        '
        Me.btnAdd.Location = New System.Drawing.Point(28, 74)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(68, 23)
        Me.btnAdd.TabIndex = 7
        Me.btnAdd.Text = "&Add Class"
        Me.btnAdd.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Location = New System.Drawing.Point(28, 111)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(68, 23)
        Me.btnClose.TabIndex = 6
        Me.btnClose.Text = "&Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'txtAddClass
        '
        Me.txtAddClass.Location = New System.Drawing.Point(3, 36)
        Me.txtAddClass.Name = "txtAddClass"
        Me.txtAddClass.Size = New System.Drawing.Size(119, 20)
        Me.txtAddClass.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(33, 18)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(63, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Enter Class:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(3, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(61, 13)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "Due Date"
        '
        'pnlAddAssignment
        '
        Me.pnlAddAssignment.BackColor = System.Drawing.Color.Gray
        Me.pnlAddAssignment.Controls.Add(Me.btnAssignmentClose)
        Me.pnlAddAssignment.Controls.Add(Me.btnAddAssignment)
        Me.pnlAddAssignment.Controls.Add(Me.txtAddAssignmentAssignment)
        Me.pnlAddAssignment.Controls.Add(Me.txtAddAssignmentDueDate)
        Me.pnlAddAssignment.Controls.Add(Me.Label5)
        Me.pnlAddAssignment.Controls.Add(Me.Label4)
        Me.pnlAddAssignment.Location = New System.Drawing.Point(317, -2)
        Me.pnlAddAssignment.Name = "pnlAddAssignment"
        Me.pnlAddAssignment.Size = New System.Drawing.Size(130, 174)
        Me.pnlAddAssignment.TabIndex = 8
        Me.pnlAddAssignment.Visible = False
        '
        'btnAssignmentClose
        '
        Me.btnAssignmentClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAssignmentClose.Location = New System.Drawing.Point(22, 135)
        Me.btnAssignmentClose.Name = "btnAssignmentClose"
        Me.btnAssignmentClose.Size = New System.Drawing.Size(82, 23)
        Me.btnAssignmentClose.TabIndex = 3
        Me.btnAssignmentClose.Text = "Close"
        Me.btnAssignmentClose.UseVisualStyleBackColor = True
        '
        'btnAddAssignment
        '
        Me.btnAddAssignment.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddAssignment.Location = New System.Drawing.Point(22, 111)
        Me.btnAddAssignment.Name = "btnAddAssignment"
        Me.btnAddAssignment.Size = New System.Drawing.Size(82, 23)
        Me.btnAddAssignment.TabIndex = 3
        Me.btnAddAssignment.Text = "Add Assignment"
        Me.btnAddAssignment.UseVisualStyleBackColor = True
        '
        'txtAddAssignmentAssignment
        '
        Me.txtAddAssignmentAssignment.Location = New System.Drawing.Point(3, 76)
        Me.txtAddAssignmentAssignment.Name = "txtAddAssignmentAssignment"
        Me.txtAddAssignmentAssignment.Size = New System.Drawing.Size(119, 20)
        Me.txtAddAssignmentAssignment.TabIndex = 2
        '
        'txtAddAssignmentDueDate
        '
        Me.txtAddAssignmentDueDate.Location = New System.Drawing.Point(30, 22)
        Me.txtAddAssignmentDueDate.MaxLength = 10
        Me.txtAddAssignmentDueDate.Name = "txtAddAssignmentDueDate"
        Me.txtAddAssignmentDueDate.Size = New System.Drawing.Size(69, 20)
        Me.txtAddAssignmentDueDate.TabIndex = 1
        Me.txtAddAssignmentDueDate.Text = "mm/dd/yyyy"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(29, 59)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(61, 13)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Assignment"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(35, 5)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(53, 13)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Due Date"
        '
        'lstAssignments
        '
        Me.lstAssignments.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstAssignments.BackColor = System.Drawing.Color.Gainsboro
        Me.lstAssignments.FormattingEnabled = True
        Me.lstAssignments.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lstAssignments.Location = New System.Drawing.Point(0, 22)
        Me.lstAssignments.Name = "lstAssignments"
        Me.lstAssignments.ScrollAlwaysVisible = True
        Me.lstAssignments.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.lstAssignments.Size = New System.Drawing.Size(445, 121)
        Me.lstAssignments.Sorted = True
        Me.lstAssignments.TabIndex = 9
        '
        'tabAssignments
        '
        Me.tabAssignments.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tabAssignments.Controls.Add(Me.tbpgAssignments)
        Me.tabAssignments.Controls.Add(Me.tbpgQuizExams)
        Me.tabAssignments.Controls.Add(Me.tbpgOther)
        Me.tabAssignments.Location = New System.Drawing.Point(0, 50)
        Me.tabAssignments.Name = "tabAssignments"
        Me.tabAssignments.SelectedIndex = 0
        Me.tabAssignments.Size = New System.Drawing.Size(457, 200)
        Me.tabAssignments.TabIndex = 7
        '
        'FrmAboutBindingSource
        '
        Me.FrmAboutBindingSource.DataSource = GetType(frmAbout)
        '
        'FrmMainBindingSource
        '
        Me.FrmMainBindingSource.DataSource = GetType(frmMain)
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkGray
        Me.ClientSize = New System.Drawing.Size(457, 278)
        Me.Controls.Add(Me.ToolStrip2)
        Me.Controls.Add(Me.tabAssignments)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.Panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MinimumSize = New System.Drawing.Size(473, 316)
        Me.Name = "frmMain"
        Me.Text = "Student Assignment Tracker"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.tbpgOther.ResumeLayout(False)
        Me.tbpgOther.PerformLayout()
        Me.tbpgQuizExams.ResumeLayout(False)
        Me.tbpgQuizExams.PerformLayout()
        Me.tbpgAssignments.ResumeLayout(False)
        Me.tbpgAssignments.PerformLayout()
        Me.pnlEnterClass.ResumeLayout(False)
        Me.pnlEnterClass.PerformLayout()
        Me.pnlAddAssignment.ResumeLayout(False)
        Me.pnlAddAssignment.PerformLayout()
        Me.tabAssignments.ResumeLayout(False)
        CType(Me.FrmAboutBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FrmMainBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents mnuFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSave As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuLoad As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuClassManagement As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuNewClass As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDeleteClass As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuNewAssignment As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDeleteAssignment As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAbout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents cboSelectedClass As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ToolStrip2 As System.Windows.Forms.ToolStrip
    Friend WithEvents btnNewClass As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnDeleteClass As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnNewAssignment As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnDeleteAssignment As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnEditAssignment As System.Windows.Forms.ToolStripButton
    Friend WithEvents FrmAboutBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents FrmMainBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents tbpgOther As System.Windows.Forms.TabPage
    Friend WithEvents tbpgQuizExams As System.Windows.Forms.TabPage
    Friend WithEvents tbpgAssignments As System.Windows.Forms.TabPage
    Friend WithEvents pnlEnterClass As System.Windows.Forms.Panel
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents txtAddClass As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents pnlAddAssignment As System.Windows.Forms.Panel
    Friend WithEvents btnAssignmentClose As System.Windows.Forms.Button
    Friend WithEvents btnAddAssignment As System.Windows.Forms.Button
    Friend WithEvents txtAddAssignmentAssignment As System.Windows.Forms.TextBox
    Friend WithEvents txtAddAssignmentDueDate As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents tabAssignments As System.Windows.Forms.TabControl
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents ListBox2 As System.Windows.Forms.ListBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lstAssignments As System.Windows.Forms.ListBox
End Class
