Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.UndoToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.RedoToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.CutToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PasteToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.SelectAllToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Form4HBox1 = New System.Windows.Forms.TextBox()
        Me.Form4Box1 = New System.Windows.Forms.TextBox()
        Me.Form4WBox1 = New System.Windows.Forms.TextBox()
        Me.Form4TBox1 = New System.Windows.Forms.TextBox()
        Me.Form4LBox1 = New System.Windows.Forms.TextBox()
        Me.Form3HBox1 = New System.Windows.Forms.TextBox()
        Me.Form3Box1 = New System.Windows.Forms.TextBox()
        Me.Form3WBox1 = New System.Windows.Forms.TextBox()
        Me.Form3TBox1 = New System.Windows.Forms.TextBox()
        Me.Form3LBox1 = New System.Windows.Forms.TextBox()
        Me.Form2HBox1 = New System.Windows.Forms.TextBox()
        Me.Form2Box1 = New System.Windows.Forms.TextBox()
        Me.Form2WBox1 = New System.Windows.Forms.TextBox()
        Me.Form2TBox1 = New System.Windows.Forms.TextBox()
        Me.Form2LBox1 = New System.Windows.Forms.TextBox()
        Me.FormPHBox1 = New System.Windows.Forms.TextBox()
        Me.FormPLBox1 = New System.Windows.Forms.TextBox()
        Me.FormPBox1 = New System.Windows.Forms.TextBox()
        Me.FormPWBox1 = New System.Windows.Forms.TextBox()
        Me.FormPTBox1 = New System.Windows.Forms.TextBox()
        Me.HeightBox0 = New System.Windows.Forms.TextBox()
        Me.WidthBox0 = New System.Windows.Forms.TextBox()
        Me.HeightBox1 = New System.Windows.Forms.TextBox()
        Me.WidthBox1 = New System.Windows.Forms.TextBox()
        Me.TimerO = New System.Windows.Forms.Timer(Me.components)
        Me.MenuItems1 = New System.Windows.Forms.Timer(Me.components)
        Me.Form6HBox1 = New System.Windows.Forms.TextBox()
        Me.Form6Box1 = New System.Windows.Forms.TextBox()
        Me.Form6WBox1 = New System.Windows.Forms.TextBox()
        Me.Form6TBox1 = New System.Windows.Forms.TextBox()
        Me.Form6LBox1 = New System.Windows.Forms.TextBox()
        Me.Form5HBox1 = New System.Windows.Forms.TextBox()
        Me.Form5Box1 = New System.Windows.Forms.TextBox()
        Me.Form5WBox1 = New System.Windows.Forms.TextBox()
        Me.Form5TBox1 = New System.Windows.Forms.TextBox()
        Me.Form5LBox1 = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolButton2 = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.ListViewM1 = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader12 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader16 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader13 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader14 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader15 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ListViewP1 = New System.Windows.Forms.ListView()
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader10 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader11 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.RollTimer1 = New System.Windows.Forms.Timer(Me.components)
        Me.RollTimer2 = New System.Windows.Forms.Timer(Me.components)
        Me.CounterBox1 = New System.Windows.Forms.TextBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.NumBox1 = New System.Windows.Forms.TextBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.MsgBoxR1 = New System.Windows.Forms.RichTextBox()
        Me.ToolButton1 = New System.Windows.Forms.Button()
        Me.PictureBoxT = New System.Windows.Forms.PictureBox()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.UndoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RedoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.CutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PasteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.SelectAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MyAppsWebsiteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UsersGuideToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VersionHistoryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SupportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.PreferencesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutMyAppToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxT, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UndoToolStripMenuItem1, Me.RedoToolStripMenuItem1, Me.ToolStripSeparator3, Me.CutToolStripMenuItem1, Me.CopyToolStripMenuItem1, Me.PasteToolStripMenuItem1, Me.ToolStripSeparator5, Me.SelectAllToolStripMenuItem1})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(125, 148)
        '
        'UndoToolStripMenuItem1
        '
        Me.UndoToolStripMenuItem1.Name = "UndoToolStripMenuItem1"
        Me.UndoToolStripMenuItem1.Size = New System.Drawing.Size(124, 22)
        Me.UndoToolStripMenuItem1.Text = "Undo"
        '
        'RedoToolStripMenuItem1
        '
        Me.RedoToolStripMenuItem1.Name = "RedoToolStripMenuItem1"
        Me.RedoToolStripMenuItem1.Size = New System.Drawing.Size(124, 22)
        Me.RedoToolStripMenuItem1.Text = "Redo"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(121, 6)
        '
        'CutToolStripMenuItem1
        '
        Me.CutToolStripMenuItem1.Name = "CutToolStripMenuItem1"
        Me.CutToolStripMenuItem1.Size = New System.Drawing.Size(124, 22)
        Me.CutToolStripMenuItem1.Text = "Cut"
        '
        'CopyToolStripMenuItem1
        '
        Me.CopyToolStripMenuItem1.Name = "CopyToolStripMenuItem1"
        Me.CopyToolStripMenuItem1.Size = New System.Drawing.Size(124, 22)
        Me.CopyToolStripMenuItem1.Text = "Copy"
        '
        'PasteToolStripMenuItem1
        '
        Me.PasteToolStripMenuItem1.Name = "PasteToolStripMenuItem1"
        Me.PasteToolStripMenuItem1.Size = New System.Drawing.Size(124, 22)
        Me.PasteToolStripMenuItem1.Text = "Paste"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(121, 6)
        '
        'SelectAllToolStripMenuItem1
        '
        Me.SelectAllToolStripMenuItem1.Name = "SelectAllToolStripMenuItem1"
        Me.SelectAllToolStripMenuItem1.Size = New System.Drawing.Size(124, 22)
        Me.SelectAllToolStripMenuItem1.Text = "Select All"
        '
        'Form4HBox1
        '
        Me.Form4HBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Form4HBox1.Location = New System.Drawing.Point(100, 850)
        Me.Form4HBox1.Name = "Form4HBox1"
        Me.Form4HBox1.ReadOnly = True
        Me.Form4HBox1.ShortcutsEnabled = False
        Me.Form4HBox1.Size = New System.Drawing.Size(20, 20)
        Me.Form4HBox1.TabIndex = 100
        Me.Form4HBox1.TabStop = False
        Me.Form4HBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Form4HBox1.Visible = False
        '
        'Form4Box1
        '
        Me.Form4Box1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Form4Box1.Location = New System.Drawing.Point(0, 850)
        Me.Form4Box1.Name = "Form4Box1"
        Me.Form4Box1.ReadOnly = True
        Me.Form4Box1.ShortcutsEnabled = False
        Me.Form4Box1.Size = New System.Drawing.Size(20, 20)
        Me.Form4Box1.TabIndex = 96
        Me.Form4Box1.TabStop = False
        Me.Form4Box1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Form4Box1.Visible = False
        '
        'Form4WBox1
        '
        Me.Form4WBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Form4WBox1.Location = New System.Drawing.Point(75, 850)
        Me.Form4WBox1.Name = "Form4WBox1"
        Me.Form4WBox1.ReadOnly = True
        Me.Form4WBox1.ShortcutsEnabled = False
        Me.Form4WBox1.Size = New System.Drawing.Size(20, 20)
        Me.Form4WBox1.TabIndex = 99
        Me.Form4WBox1.TabStop = False
        Me.Form4WBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Form4WBox1.Visible = False
        '
        'Form4TBox1
        '
        Me.Form4TBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Form4TBox1.Location = New System.Drawing.Point(50, 850)
        Me.Form4TBox1.Name = "Form4TBox1"
        Me.Form4TBox1.ReadOnly = True
        Me.Form4TBox1.ShortcutsEnabled = False
        Me.Form4TBox1.Size = New System.Drawing.Size(20, 20)
        Me.Form4TBox1.TabIndex = 98
        Me.Form4TBox1.TabStop = False
        Me.Form4TBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Form4TBox1.Visible = False
        '
        'Form4LBox1
        '
        Me.Form4LBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Form4LBox1.Location = New System.Drawing.Point(25, 850)
        Me.Form4LBox1.Name = "Form4LBox1"
        Me.Form4LBox1.ReadOnly = True
        Me.Form4LBox1.ShortcutsEnabled = False
        Me.Form4LBox1.Size = New System.Drawing.Size(20, 20)
        Me.Form4LBox1.TabIndex = 97
        Me.Form4LBox1.TabStop = False
        Me.Form4LBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Form4LBox1.Visible = False
        '
        'Form3HBox1
        '
        Me.Form3HBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Form3HBox1.Location = New System.Drawing.Point(100, 825)
        Me.Form3HBox1.Name = "Form3HBox1"
        Me.Form3HBox1.ReadOnly = True
        Me.Form3HBox1.ShortcutsEnabled = False
        Me.Form3HBox1.Size = New System.Drawing.Size(20, 20)
        Me.Form3HBox1.TabIndex = 95
        Me.Form3HBox1.TabStop = False
        Me.Form3HBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Form3HBox1.Visible = False
        '
        'Form3Box1
        '
        Me.Form3Box1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Form3Box1.Location = New System.Drawing.Point(0, 825)
        Me.Form3Box1.Name = "Form3Box1"
        Me.Form3Box1.ReadOnly = True
        Me.Form3Box1.ShortcutsEnabled = False
        Me.Form3Box1.Size = New System.Drawing.Size(20, 20)
        Me.Form3Box1.TabIndex = 91
        Me.Form3Box1.TabStop = False
        Me.Form3Box1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Form3Box1.Visible = False
        '
        'Form3WBox1
        '
        Me.Form3WBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Form3WBox1.Location = New System.Drawing.Point(75, 825)
        Me.Form3WBox1.Name = "Form3WBox1"
        Me.Form3WBox1.ReadOnly = True
        Me.Form3WBox1.ShortcutsEnabled = False
        Me.Form3WBox1.Size = New System.Drawing.Size(20, 20)
        Me.Form3WBox1.TabIndex = 94
        Me.Form3WBox1.TabStop = False
        Me.Form3WBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Form3WBox1.Visible = False
        '
        'Form3TBox1
        '
        Me.Form3TBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Form3TBox1.Location = New System.Drawing.Point(50, 825)
        Me.Form3TBox1.Name = "Form3TBox1"
        Me.Form3TBox1.ReadOnly = True
        Me.Form3TBox1.ShortcutsEnabled = False
        Me.Form3TBox1.Size = New System.Drawing.Size(20, 20)
        Me.Form3TBox1.TabIndex = 93
        Me.Form3TBox1.TabStop = False
        Me.Form3TBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Form3TBox1.Visible = False
        '
        'Form3LBox1
        '
        Me.Form3LBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Form3LBox1.Location = New System.Drawing.Point(25, 825)
        Me.Form3LBox1.Name = "Form3LBox1"
        Me.Form3LBox1.ReadOnly = True
        Me.Form3LBox1.ShortcutsEnabled = False
        Me.Form3LBox1.Size = New System.Drawing.Size(20, 20)
        Me.Form3LBox1.TabIndex = 92
        Me.Form3LBox1.TabStop = False
        Me.Form3LBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Form3LBox1.Visible = False
        '
        'Form2HBox1
        '
        Me.Form2HBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Form2HBox1.Location = New System.Drawing.Point(100, 800)
        Me.Form2HBox1.Name = "Form2HBox1"
        Me.Form2HBox1.ReadOnly = True
        Me.Form2HBox1.ShortcutsEnabled = False
        Me.Form2HBox1.Size = New System.Drawing.Size(20, 20)
        Me.Form2HBox1.TabIndex = 90
        Me.Form2HBox1.TabStop = False
        Me.Form2HBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Form2HBox1.Visible = False
        '
        'Form2Box1
        '
        Me.Form2Box1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Form2Box1.Location = New System.Drawing.Point(0, 800)
        Me.Form2Box1.Name = "Form2Box1"
        Me.Form2Box1.ReadOnly = True
        Me.Form2Box1.ShortcutsEnabled = False
        Me.Form2Box1.Size = New System.Drawing.Size(20, 20)
        Me.Form2Box1.TabIndex = 86
        Me.Form2Box1.TabStop = False
        Me.Form2Box1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Form2Box1.Visible = False
        '
        'Form2WBox1
        '
        Me.Form2WBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Form2WBox1.Location = New System.Drawing.Point(75, 800)
        Me.Form2WBox1.Name = "Form2WBox1"
        Me.Form2WBox1.ReadOnly = True
        Me.Form2WBox1.ShortcutsEnabled = False
        Me.Form2WBox1.Size = New System.Drawing.Size(20, 20)
        Me.Form2WBox1.TabIndex = 89
        Me.Form2WBox1.TabStop = False
        Me.Form2WBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Form2WBox1.Visible = False
        '
        'Form2TBox1
        '
        Me.Form2TBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Form2TBox1.Location = New System.Drawing.Point(50, 800)
        Me.Form2TBox1.Name = "Form2TBox1"
        Me.Form2TBox1.ReadOnly = True
        Me.Form2TBox1.ShortcutsEnabled = False
        Me.Form2TBox1.Size = New System.Drawing.Size(20, 20)
        Me.Form2TBox1.TabIndex = 88
        Me.Form2TBox1.TabStop = False
        Me.Form2TBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Form2TBox1.Visible = False
        '
        'Form2LBox1
        '
        Me.Form2LBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Form2LBox1.Location = New System.Drawing.Point(25, 800)
        Me.Form2LBox1.Name = "Form2LBox1"
        Me.Form2LBox1.ReadOnly = True
        Me.Form2LBox1.ShortcutsEnabled = False
        Me.Form2LBox1.Size = New System.Drawing.Size(20, 20)
        Me.Form2LBox1.TabIndex = 87
        Me.Form2LBox1.TabStop = False
        Me.Form2LBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Form2LBox1.Visible = False
        '
        'FormPHBox1
        '
        Me.FormPHBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.FormPHBox1.Location = New System.Drawing.Point(100, 775)
        Me.FormPHBox1.Name = "FormPHBox1"
        Me.FormPHBox1.ReadOnly = True
        Me.FormPHBox1.ShortcutsEnabled = False
        Me.FormPHBox1.Size = New System.Drawing.Size(20, 20)
        Me.FormPHBox1.TabIndex = 105
        Me.FormPHBox1.TabStop = False
        Me.FormPHBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.FormPHBox1.Visible = False
        '
        'FormPLBox1
        '
        Me.FormPLBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.FormPLBox1.Location = New System.Drawing.Point(25, 775)
        Me.FormPLBox1.Name = "FormPLBox1"
        Me.FormPLBox1.ReadOnly = True
        Me.FormPLBox1.ShortcutsEnabled = False
        Me.FormPLBox1.Size = New System.Drawing.Size(20, 20)
        Me.FormPLBox1.TabIndex = 102
        Me.FormPLBox1.TabStop = False
        Me.FormPLBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.FormPLBox1.Visible = False
        '
        'FormPBox1
        '
        Me.FormPBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.FormPBox1.Location = New System.Drawing.Point(0, 775)
        Me.FormPBox1.Name = "FormPBox1"
        Me.FormPBox1.ReadOnly = True
        Me.FormPBox1.ShortcutsEnabled = False
        Me.FormPBox1.Size = New System.Drawing.Size(20, 20)
        Me.FormPBox1.TabIndex = 101
        Me.FormPBox1.TabStop = False
        Me.FormPBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.FormPBox1.Visible = False
        '
        'FormPWBox1
        '
        Me.FormPWBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.FormPWBox1.Location = New System.Drawing.Point(75, 775)
        Me.FormPWBox1.Name = "FormPWBox1"
        Me.FormPWBox1.ReadOnly = True
        Me.FormPWBox1.ShortcutsEnabled = False
        Me.FormPWBox1.Size = New System.Drawing.Size(20, 20)
        Me.FormPWBox1.TabIndex = 104
        Me.FormPWBox1.TabStop = False
        Me.FormPWBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.FormPWBox1.Visible = False
        '
        'FormPTBox1
        '
        Me.FormPTBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.FormPTBox1.Location = New System.Drawing.Point(50, 775)
        Me.FormPTBox1.Name = "FormPTBox1"
        Me.FormPTBox1.ReadOnly = True
        Me.FormPTBox1.ShortcutsEnabled = False
        Me.FormPTBox1.Size = New System.Drawing.Size(20, 20)
        Me.FormPTBox1.TabIndex = 103
        Me.FormPTBox1.TabStop = False
        Me.FormPTBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.FormPTBox1.Visible = False
        '
        'HeightBox0
        '
        Me.HeightBox0.Location = New System.Drawing.Point(150, 775)
        Me.HeightBox0.Name = "HeightBox0"
        Me.HeightBox0.ReadOnly = True
        Me.HeightBox0.Size = New System.Drawing.Size(20, 20)
        Me.HeightBox0.TabIndex = 140
        Me.HeightBox0.TabStop = False
        Me.HeightBox0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.HeightBox0.Visible = False
        '
        'WidthBox0
        '
        Me.WidthBox0.Location = New System.Drawing.Point(125, 775)
        Me.WidthBox0.Name = "WidthBox0"
        Me.WidthBox0.ReadOnly = True
        Me.WidthBox0.Size = New System.Drawing.Size(20, 20)
        Me.WidthBox0.TabIndex = 139
        Me.WidthBox0.TabStop = False
        Me.WidthBox0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.WidthBox0.Visible = False
        '
        'HeightBox1
        '
        Me.HeightBox1.Location = New System.Drawing.Point(150, 800)
        Me.HeightBox1.Name = "HeightBox1"
        Me.HeightBox1.ReadOnly = True
        Me.HeightBox1.Size = New System.Drawing.Size(20, 20)
        Me.HeightBox1.TabIndex = 138
        Me.HeightBox1.TabStop = False
        Me.HeightBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.HeightBox1.Visible = False
        '
        'WidthBox1
        '
        Me.WidthBox1.Location = New System.Drawing.Point(125, 800)
        Me.WidthBox1.Name = "WidthBox1"
        Me.WidthBox1.ReadOnly = True
        Me.WidthBox1.Size = New System.Drawing.Size(20, 20)
        Me.WidthBox1.TabIndex = 137
        Me.WidthBox1.TabStop = False
        Me.WidthBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.WidthBox1.Visible = False
        '
        'TimerO
        '
        Me.TimerO.Enabled = True
        Me.TimerO.Interval = 50
        '
        'MenuItems1
        '
        Me.MenuItems1.Enabled = True
        '
        'Form6HBox1
        '
        Me.Form6HBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Form6HBox1.Location = New System.Drawing.Point(100, 900)
        Me.Form6HBox1.Name = "Form6HBox1"
        Me.Form6HBox1.ReadOnly = True
        Me.Form6HBox1.ShortcutsEnabled = False
        Me.Form6HBox1.Size = New System.Drawing.Size(20, 20)
        Me.Form6HBox1.TabIndex = 200
        Me.Form6HBox1.TabStop = False
        Me.Form6HBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Form6HBox1.Visible = False
        '
        'Form6Box1
        '
        Me.Form6Box1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Form6Box1.Location = New System.Drawing.Point(0, 900)
        Me.Form6Box1.Name = "Form6Box1"
        Me.Form6Box1.ReadOnly = True
        Me.Form6Box1.ShortcutsEnabled = False
        Me.Form6Box1.Size = New System.Drawing.Size(20, 20)
        Me.Form6Box1.TabIndex = 196
        Me.Form6Box1.TabStop = False
        Me.Form6Box1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Form6Box1.Visible = False
        '
        'Form6WBox1
        '
        Me.Form6WBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Form6WBox1.Location = New System.Drawing.Point(75, 900)
        Me.Form6WBox1.Name = "Form6WBox1"
        Me.Form6WBox1.ReadOnly = True
        Me.Form6WBox1.ShortcutsEnabled = False
        Me.Form6WBox1.Size = New System.Drawing.Size(20, 20)
        Me.Form6WBox1.TabIndex = 199
        Me.Form6WBox1.TabStop = False
        Me.Form6WBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Form6WBox1.Visible = False
        '
        'Form6TBox1
        '
        Me.Form6TBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Form6TBox1.Location = New System.Drawing.Point(50, 900)
        Me.Form6TBox1.Name = "Form6TBox1"
        Me.Form6TBox1.ReadOnly = True
        Me.Form6TBox1.ShortcutsEnabled = False
        Me.Form6TBox1.Size = New System.Drawing.Size(20, 20)
        Me.Form6TBox1.TabIndex = 198
        Me.Form6TBox1.TabStop = False
        Me.Form6TBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Form6TBox1.Visible = False
        '
        'Form6LBox1
        '
        Me.Form6LBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Form6LBox1.Location = New System.Drawing.Point(25, 900)
        Me.Form6LBox1.Name = "Form6LBox1"
        Me.Form6LBox1.ReadOnly = True
        Me.Form6LBox1.ShortcutsEnabled = False
        Me.Form6LBox1.Size = New System.Drawing.Size(20, 20)
        Me.Form6LBox1.TabIndex = 197
        Me.Form6LBox1.TabStop = False
        Me.Form6LBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Form6LBox1.Visible = False
        '
        'Form5HBox1
        '
        Me.Form5HBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Form5HBox1.Location = New System.Drawing.Point(100, 875)
        Me.Form5HBox1.Name = "Form5HBox1"
        Me.Form5HBox1.ReadOnly = True
        Me.Form5HBox1.ShortcutsEnabled = False
        Me.Form5HBox1.Size = New System.Drawing.Size(20, 20)
        Me.Form5HBox1.TabIndex = 210
        Me.Form5HBox1.TabStop = False
        Me.Form5HBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Form5HBox1.Visible = False
        '
        'Form5Box1
        '
        Me.Form5Box1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Form5Box1.Location = New System.Drawing.Point(0, 875)
        Me.Form5Box1.Name = "Form5Box1"
        Me.Form5Box1.ReadOnly = True
        Me.Form5Box1.ShortcutsEnabled = False
        Me.Form5Box1.Size = New System.Drawing.Size(20, 20)
        Me.Form5Box1.TabIndex = 206
        Me.Form5Box1.TabStop = False
        Me.Form5Box1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Form5Box1.Visible = False
        '
        'Form5WBox1
        '
        Me.Form5WBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Form5WBox1.Location = New System.Drawing.Point(75, 875)
        Me.Form5WBox1.Name = "Form5WBox1"
        Me.Form5WBox1.ReadOnly = True
        Me.Form5WBox1.ShortcutsEnabled = False
        Me.Form5WBox1.Size = New System.Drawing.Size(20, 20)
        Me.Form5WBox1.TabIndex = 209
        Me.Form5WBox1.TabStop = False
        Me.Form5WBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Form5WBox1.Visible = False
        '
        'Form5TBox1
        '
        Me.Form5TBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Form5TBox1.Location = New System.Drawing.Point(50, 875)
        Me.Form5TBox1.Name = "Form5TBox1"
        Me.Form5TBox1.ReadOnly = True
        Me.Form5TBox1.ShortcutsEnabled = False
        Me.Form5TBox1.Size = New System.Drawing.Size(20, 20)
        Me.Form5TBox1.TabIndex = 208
        Me.Form5TBox1.TabStop = False
        Me.Form5TBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Form5TBox1.Visible = False
        '
        'Form5LBox1
        '
        Me.Form5LBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Form5LBox1.Location = New System.Drawing.Point(25, 875)
        Me.Form5LBox1.Name = "Form5LBox1"
        Me.Form5LBox1.ReadOnly = True
        Me.Form5LBox1.ShortcutsEnabled = False
        Me.Form5LBox1.Size = New System.Drawing.Size(20, 20)
        Me.Form5LBox1.TabIndex = 207
        Me.Form5LBox1.TabStop = False
        Me.Form5LBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Form5LBox1.Visible = False
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.Black
        Me.Label30.Location = New System.Drawing.Point(0, 70)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(82, 13)
        Me.Label30.TabIndex = 213
        Me.Label30.Text = "Preferences"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Label30, "Click to open Preferences")
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.Black
        Me.Label31.Location = New System.Drawing.Point(100, 70)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(82, 13)
        Me.Label31.TabIndex = 215
        Me.Label31.Text = "Quick Msg"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.ShowAlways = True
        '
        'ToolButton2
        '
        Me.ToolButton2.BackColor = System.Drawing.Color.Transparent
        Me.ToolButton2.BackgroundImage = My.Resources.Resources.ToolbarQuick1
        Me.ToolButton2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ToolButton2.FlatAppearance.BorderSize = 0
        Me.ToolButton2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ToolButton2.Location = New System.Drawing.Point(120, 30)
        Me.ToolButton2.Name = "ToolButton2"
        Me.ToolButton2.Size = New System.Drawing.Size(38, 38)
        Me.ToolButton2.TabIndex = 2
        Me.ToolButton2.TabStop = False
        Me.ToolTip1.SetToolTip(Me.ToolButton2, "Click to create a quick message")
        Me.ToolButton2.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Controls.Add(Me.PictureBox2)
        Me.Panel1.Location = New System.Drawing.Point(20, 108)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(560, 346)
        Me.Panel1.TabIndex = 217
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Location = New System.Drawing.Point(200, 130)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(330, 96)
        Me.PictureBox1.TabIndex = 3
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Visible = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.PictureBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox2.Location = New System.Drawing.Point(200, 20)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(330, 96)
        Me.PictureBox2.TabIndex = 2
        Me.PictureBox2.TabStop = False
        Me.PictureBox2.Visible = False
        '
        'ListViewM1
        '
        Me.ListViewM1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader12, Me.ColumnHeader16, Me.ColumnHeader13, Me.ColumnHeader14, Me.ColumnHeader15})
        Me.ListViewM1.FullRowSelect = True
        Me.ListViewM1.GridLines = True
        Me.ListViewM1.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ListViewM1.HideSelection = False
        Me.ListViewM1.Location = New System.Drawing.Point(95, 626)
        Me.ListViewM1.MultiSelect = False
        Me.ListViewM1.Name = "ListViewM1"
        Me.ListViewM1.Size = New System.Drawing.Size(457, 114)
        Me.ListViewM1.TabIndex = 222
        Me.ListViewM1.TabStop = False
        Me.ListViewM1.UseCompatibleStateImageBehavior = False
        Me.ListViewM1.View = System.Windows.Forms.View.Details
        Me.ListViewM1.Visible = False
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "mTitle"
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "mMessage"
        Me.ColumnHeader2.Width = 108
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "mTotalSecs"
        Me.ColumnHeader3.Width = 74
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "mDate"
        Me.ColumnHeader4.Width = 59
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "pPath"
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Text = "pTotalSecs"
        '
        'ColumnHeader16
        '
        Me.ColumnHeader16.Text = "Stars"
        '
        'ColumnHeader13
        '
        Me.ColumnHeader13.Text = "X1"
        '
        'ColumnHeader14
        '
        Me.ColumnHeader14.Text = "X2"
        '
        'ColumnHeader15
        '
        Me.ColumnHeader15.Text = "X3"
        '
        'ListViewP1
        '
        Me.ListViewP1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader8, Me.ColumnHeader9, Me.ColumnHeader10, Me.ColumnHeader11})
        Me.ListViewP1.FullRowSelect = True
        Me.ListViewP1.GridLines = True
        Me.ListViewP1.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ListViewP1.HideSelection = False
        Me.ListViewP1.Location = New System.Drawing.Point(95, 721)
        Me.ListViewP1.MultiSelect = False
        Me.ListViewP1.Name = "ListViewP1"
        Me.ListViewP1.Size = New System.Drawing.Size(457, 114)
        Me.ListViewP1.TabIndex = 223
        Me.ListViewP1.TabStop = False
        Me.ListViewP1.UseCompatibleStateImageBehavior = False
        Me.ListViewP1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "pTitle"
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "pFile"
        Me.ColumnHeader7.Width = 108
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "pSecs"
        Me.ColumnHeader8.Width = 74
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "X1"
        Me.ColumnHeader9.Width = 59
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "X2"
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = "X3"
        '
        'RollTimer1
        '
        Me.RollTimer1.Enabled = True
        Me.RollTimer1.Interval = 2000
        '
        'RollTimer2
        '
        Me.RollTimer2.Enabled = True
        Me.RollTimer2.Interval = 2000
        '
        'CounterBox1
        '
        Me.CounterBox1.Location = New System.Drawing.Point(558, 626)
        Me.CounterBox1.Name = "CounterBox1"
        Me.CounterBox1.Size = New System.Drawing.Size(20, 20)
        Me.CounterBox1.TabIndex = 224
        Me.CounterBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.CounterBox1.Visible = False
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(20, 467)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(48, 17)
        Me.CheckBox1.TabIndex = 20
        Me.CheckBox1.Text = "Hold"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'NumBox1
        '
        Me.NumBox1.Location = New System.Drawing.Point(90, 465)
        Me.NumBox1.Name = "NumBox1"
        Me.NumBox1.ReadOnly = True
        Me.NumBox1.Size = New System.Drawing.Size(40, 20)
        Me.NumBox1.TabIndex = 22
        Me.NumBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(20, 490)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(95, 17)
        Me.CheckBox2.TabIndex = 21
        Me.CheckBox2.Text = "Show msg box"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'MsgBoxR1
        '
        Me.MsgBoxR1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MsgBoxR1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.MsgBoxR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MsgBoxR1.Location = New System.Drawing.Point(180, 465)
        Me.MsgBoxR1.Name = "MsgBoxR1"
        Me.MsgBoxR1.Size = New System.Drawing.Size(400, 80)
        Me.MsgBoxR1.TabIndex = 23
        Me.MsgBoxR1.Text = ""
        Me.MsgBoxR1.Visible = False
        '
        'ToolButton1
        '
        Me.ToolButton1.BackgroundImage = My.Resources.Resources.ToolPrefs1
        Me.ToolButton1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ToolButton1.FlatAppearance.BorderSize = 0
        Me.ToolButton1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ToolButton1.Location = New System.Drawing.Point(20, 30)
        Me.ToolButton1.Name = "ToolButton1"
        Me.ToolButton1.Size = New System.Drawing.Size(38, 38)
        Me.ToolButton1.TabIndex = 1
        Me.ToolButton1.TabStop = False
        Me.ToolButton1.UseVisualStyleBackColor = True
        '
        'PictureBoxT
        '
        Me.PictureBoxT.BackgroundImage = My.Resources.Resources.BackgroundT
        Me.PictureBoxT.Location = New System.Drawing.Point(0, 24)
        Me.PictureBoxT.Name = "PictureBoxT"
        Me.PictureBoxT.Size = New System.Drawing.Size(2560, 64)
        Me.PictureBoxT.TabIndex = 211
        Me.PictureBoxT.TabStop = False
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackgroundImage = My.Resources.Resources.BackgroundN
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem1, Me.EditToolStripMenuItem1, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(600, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem1
        '
        Me.FileToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem1.Name = "FileToolStripMenuItem1"
        Me.FileToolStripMenuItem1.Size = New System.Drawing.Size(39, 20)
        Me.FileToolStripMenuItem1.Text = "&File"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Q), System.Windows.Forms.Keys)
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(135, 22)
        Me.ExitToolStripMenuItem.Text = "E&xit"
        '
        'EditToolStripMenuItem1
        '
        Me.EditToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UndoToolStripMenuItem, Me.RedoToolStripMenuItem, Me.toolStripSeparator10, Me.CutToolStripMenuItem, Me.CopyToolStripMenuItem, Me.PasteToolStripMenuItem, Me.toolStripSeparator11, Me.SelectAllToolStripMenuItem})
        Me.EditToolStripMenuItem1.Name = "EditToolStripMenuItem1"
        Me.EditToolStripMenuItem1.Size = New System.Drawing.Size(40, 20)
        Me.EditToolStripMenuItem1.Text = "&Edit"
        '
        'UndoToolStripMenuItem
        '
        Me.UndoToolStripMenuItem.Image = My.Resources.Resources.Edit_UndoHS
        Me.UndoToolStripMenuItem.Name = "UndoToolStripMenuItem"
        Me.UndoToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Z), System.Windows.Forms.Keys)
        Me.UndoToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.UndoToolStripMenuItem.Text = "&Undo"
        '
        'RedoToolStripMenuItem
        '
        Me.RedoToolStripMenuItem.Image = My.Resources.Resources.Edit_RedoHS
        Me.RedoToolStripMenuItem.Name = "RedoToolStripMenuItem"
        Me.RedoToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
            Or System.Windows.Forms.Keys.Z), System.Windows.Forms.Keys)
        Me.RedoToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.RedoToolStripMenuItem.Text = "&Redo"
        '
        'toolStripSeparator10
        '
        Me.toolStripSeparator10.Name = "toolStripSeparator10"
        Me.toolStripSeparator10.Size = New System.Drawing.Size(171, 6)
        '
        'CutToolStripMenuItem
        '
        Me.CutToolStripMenuItem.Image = CType(resources.GetObject("CutToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CutToolStripMenuItem.Name = "CutToolStripMenuItem"
        Me.CutToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me.CutToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.CutToolStripMenuItem.Text = "Cu&t"
        '
        'CopyToolStripMenuItem
        '
        Me.CopyToolStripMenuItem.Image = CType(resources.GetObject("CopyToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CopyToolStripMenuItem.Name = "CopyToolStripMenuItem"
        Me.CopyToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.CopyToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.CopyToolStripMenuItem.Text = "&Copy"
        '
        'PasteToolStripMenuItem
        '
        Me.PasteToolStripMenuItem.Image = CType(resources.GetObject("PasteToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PasteToolStripMenuItem.Name = "PasteToolStripMenuItem"
        Me.PasteToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
        Me.PasteToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.PasteToolStripMenuItem.Text = "&Paste"
        '
        'toolStripSeparator11
        '
        Me.toolStripSeparator11.Name = "toolStripSeparator11"
        Me.toolStripSeparator11.Size = New System.Drawing.Size(171, 6)
        '
        'SelectAllToolStripMenuItem
        '
        Me.SelectAllToolStripMenuItem.Name = "SelectAllToolStripMenuItem"
        Me.SelectAllToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.SelectAllToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.SelectAllToolStripMenuItem.Text = "Select &All"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MyAppsWebsiteToolStripMenuItem, Me.UsersGuideToolStripMenuItem, Me.VersionHistoryToolStripMenuItem, Me.SupportToolStripMenuItem, Me.ToolStripSeparator1, Me.PreferencesToolStripMenuItem, Me.AboutMyAppToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(45, 20)
        Me.HelpToolStripMenuItem.Text = "&Help"
        '
        'MyAppsWebsiteToolStripMenuItem
        '
        Me.MyAppsWebsiteToolStripMenuItem.Image = My.Resources.Resources.Web
        Me.MyAppsWebsiteToolStripMenuItem.Name = "MyAppsWebsiteToolStripMenuItem"
        Me.MyAppsWebsiteToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.MyAppsWebsiteToolStripMenuItem.Text = "MsgRoll's &Website"
        '
        'UsersGuideToolStripMenuItem
        '
        Me.UsersGuideToolStripMenuItem.Name = "UsersGuideToolStripMenuItem"
        Me.UsersGuideToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.UsersGuideToolStripMenuItem.Text = "&User's Guide"
        '
        'VersionHistoryToolStripMenuItem
        '
        Me.VersionHistoryToolStripMenuItem.Name = "VersionHistoryToolStripMenuItem"
        Me.VersionHistoryToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.VersionHistoryToolStripMenuItem.Text = "&Version History"
        '
        'SupportToolStripMenuItem
        '
        Me.SupportToolStripMenuItem.Image = My.Resources.Resources.Help
        Me.SupportToolStripMenuItem.Name = "SupportToolStripMenuItem"
        Me.SupportToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.SupportToolStripMenuItem.Text = "&Support"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(177, 6)
        '
        'PreferencesToolStripMenuItem
        '
        Me.PreferencesToolStripMenuItem.Name = "PreferencesToolStripMenuItem"
        Me.PreferencesToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.K), System.Windows.Forms.Keys)
        Me.PreferencesToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.PreferencesToolStripMenuItem.Text = "&Preferences"
        '
        'AboutMyAppToolStripMenuItem
        '
        Me.AboutMyAppToolStripMenuItem.Name = "AboutMyAppToolStripMenuItem"
        Me.AboutMyAppToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.AboutMyAppToolStripMenuItem.Text = "&About MsgRoll"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(600, 515)
        Me.Controls.Add(Me.MsgBoxR1)
        Me.Controls.Add(Me.CheckBox2)
        Me.Controls.Add(Me.NumBox1)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.CounterBox1)
        Me.Controls.Add(Me.ListViewP1)
        Me.Controls.Add(Me.ListViewM1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.ToolButton2)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.ToolButton1)
        Me.Controls.Add(Me.PictureBoxT)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.FormPBox1)
        Me.Controls.Add(Me.Form5HBox1)
        Me.Controls.Add(Me.Form5Box1)
        Me.Controls.Add(Me.Form5WBox1)
        Me.Controls.Add(Me.Form5TBox1)
        Me.Controls.Add(Me.Form5LBox1)
        Me.Controls.Add(Me.Form6HBox1)
        Me.Controls.Add(Me.Form6Box1)
        Me.Controls.Add(Me.Form6WBox1)
        Me.Controls.Add(Me.Form6TBox1)
        Me.Controls.Add(Me.Form6LBox1)
        Me.Controls.Add(Me.HeightBox0)
        Me.Controls.Add(Me.WidthBox0)
        Me.Controls.Add(Me.HeightBox1)
        Me.Controls.Add(Me.WidthBox1)
        Me.Controls.Add(Me.Form2TBox1)
        Me.Controls.Add(Me.FormPHBox1)
        Me.Controls.Add(Me.FormPLBox1)
        Me.Controls.Add(Me.FormPWBox1)
        Me.Controls.Add(Me.Form2LBox1)
        Me.Controls.Add(Me.FormPTBox1)
        Me.Controls.Add(Me.Form2Box1)
        Me.Controls.Add(Me.Form4HBox1)
        Me.Controls.Add(Me.Form4Box1)
        Me.Controls.Add(Me.Form4WBox1)
        Me.Controls.Add(Me.Form4TBox1)
        Me.Controls.Add(Me.Form4LBox1)
        Me.Controls.Add(Me.Form3HBox1)
        Me.Controls.Add(Me.Form3Box1)
        Me.Controls.Add(Me.Form3WBox1)
        Me.Controls.Add(Me.Form3TBox1)
        Me.Controls.Add(Me.Form3LBox1)
        Me.Controls.Add(Me.Form2HBox1)
        Me.Controls.Add(Me.Form2WBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.Opacity = 0R
        Me.Text = "Form1"
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxT, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
