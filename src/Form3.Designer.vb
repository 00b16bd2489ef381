<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form3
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form3))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.QueryButton1 = New System.Windows.Forms.Button()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.QuitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.SelectAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Timer0 = New System.Windows.Forms.Timer(Me.components)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.UndoToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.RedoToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.CutToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PasteToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.SelectAllToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TimerO = New System.Windows.Forms.Timer(Me.components)
        Me.MenuItems1 = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TrackBar1 = New System.Windows.Forms.TrackBar()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.NoteBoxR1 = New System.Windows.Forms.RichTextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.IPBox4 = New System.Windows.Forms.TextBox()
        Me.IPBox1 = New System.Windows.Forms.TextBox()
        Me.IPBox3 = New System.Windows.Forms.TextBox()
        Me.IPBox2 = New System.Windows.Forms.TextBox()
        Me.CloseButton1 = New System.Windows.Forms.Button()
        Me.OKButton1 = New System.Windows.Forms.Button()
        Me.RBox1 = New System.Windows.Forms.TextBox()
        Me.RBox2 = New System.Windows.Forms.TextBox()
        Me.RBox3 = New System.Windows.Forms.TextBox()
        Me.RBox4 = New System.Windows.Forms.TextBox()
        Me.RBox5 = New System.Windows.Forms.TextBox()
        Me.RBox6 = New System.Windows.Forms.TextBox()
        Me.IPValid1 = New System.Windows.Forms.Timer(Me.components)
        Me.RBox0 = New System.Windows.Forms.TextBox()
        Me.RBox7 = New System.Windows.Forms.TextBox()
        Me.RBox8 = New System.Windows.Forms.TextBox()
        Me.RBox9 = New System.Windows.Forms.TextBox()
        Me.RBox10 = New System.Windows.Forms.TextBox()
        Me.RBox11 = New System.Windows.Forms.TextBox()
        Me.RBox12 = New System.Windows.Forms.TextBox()
        Me.RBox13 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.PictureBoxS1 = New System.Windows.Forms.PictureBox()
        Me.PictureBoxF1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.UndoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RedoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PasteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip1.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxS1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxF1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'QueryButton1
        '
        Me.QueryButton1.Enabled = False
        Me.QueryButton1.Location = New System.Drawing.Point(168, 60)
        Me.QueryButton1.Name = "QueryButton1"
        Me.QueryButton1.Size = New System.Drawing.Size(66, 23)
        Me.QueryButton1.TabIndex = 5
        Me.QueryButton1.Text = "Lookup"
        Me.ToolTip1.SetToolTip(Me.QueryButton1, "Click to make a query on this IP address")
        Me.QueryButton1.UseVisualStyleBackColor = True
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.EditToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(374, 24)
        Me.MenuStrip1.TabIndex = 6
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.QuitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(39, 20)
        Me.FileToolStripMenuItem.Text = "&File"
        '
        'QuitToolStripMenuItem
        '
        Me.QuitToolStripMenuItem.Name = "QuitToolStripMenuItem"
        Me.QuitToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Q), System.Windows.Forms.Keys)
        Me.QuitToolStripMenuItem.Size = New System.Drawing.Size(135, 22)
        Me.QuitToolStripMenuItem.Text = "E&xit"
        '
        'EditToolStripMenuItem
        '
        Me.EditToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UndoToolStripMenuItem, Me.RedoToolStripMenuItem, Me.ToolStripSeparator2, Me.CutToolStripMenuItem, Me.CopyToolStripMenuItem, Me.PasteToolStripMenuItem, Me.ToolStripSeparator1, Me.SelectAllToolStripMenuItem})
        Me.EditToolStripMenuItem.Name = "EditToolStripMenuItem"
        Me.EditToolStripMenuItem.Size = New System.Drawing.Size(40, 20)
        Me.EditToolStripMenuItem.Text = "&Edit"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(171, 6)
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(171, 6)
        '
        'SelectAllToolStripMenuItem
        '
        Me.SelectAllToolStripMenuItem.Name = "SelectAllToolStripMenuItem"
        Me.SelectAllToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.SelectAllToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.SelectAllToolStripMenuItem.Text = "Select &All"
        '
        'Timer0
        '
        Me.Timer0.Enabled = True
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
        'TimerO
        '
        Me.TimerO.Enabled = True
        Me.TimerO.Interval = 50
        '
        'MenuItems1
        '
        Me.MenuItems1.Enabled = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.TrackBar1)
        Me.GroupBox1.Controls.Add(Me.PictureBoxS1)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.PictureBoxF1)
        Me.GroupBox1.Controls.Add(Me.NoteBoxR1)
        Me.GroupBox1.Controls.Add(Me.QueryButton1)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.IPBox4)
        Me.GroupBox1.Controls.Add(Me.IPBox1)
        Me.GroupBox1.Controls.Add(Me.IPBox3)
        Me.GroupBox1.Controls.Add(Me.PictureBox1)
        Me.GroupBox1.Controls.Add(Me.IPBox2)
        Me.GroupBox1.Location = New System.Drawing.Point(40, 52)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(294, 350)
        Me.GroupBox1.TabIndex = 7
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "IP address information"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(20, 280)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(66, 13)
        Me.Label5.TabIndex = 27
        Me.Label5.Text = "Importance: "
        '
        'TrackBar1
        '
        Me.TrackBar1.AutoSize = False
        Me.TrackBar1.LargeChange = 1
        Me.TrackBar1.Location = New System.Drawing.Point(90, 280)
        Me.TrackBar1.Maximum = 5
        Me.TrackBar1.Name = "TrackBar1"
        Me.TrackBar1.Size = New System.Drawing.Size(104, 25)
        Me.TrackBar1.TabIndex = 7
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(57, 93)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(205, 30)
        Me.Label4.TabIndex = 236
        Me.Label4.Text = "          "
        '
        'NoteBoxR1
        '
        Me.NoteBoxR1.Location = New System.Drawing.Point(20, 140)
        Me.NoteBoxR1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.NoteBoxR1.Name = "NoteBoxR1"
        Me.NoteBoxR1.Size = New System.Drawing.Size(254, 125)
        Me.NoteBoxR1.TabIndex = 6
        Me.NoteBoxR1.Text = ""
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(188, 30)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(10, 20)
        Me.Label3.TabIndex = 232
        Me.Label3.Text = "."
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(142, 30)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(10, 20)
        Me.Label2.TabIndex = 231
        Me.Label2.Text = "."
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(96, 29)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(10, 20)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "."
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IPBox4
        '
        Me.IPBox4.Location = New System.Drawing.Point(198, 30)
        Me.IPBox4.MaxLength = 3
        Me.IPBox4.Name = "IPBox4"
        Me.IPBox4.Size = New System.Drawing.Size(36, 20)
        Me.IPBox4.TabIndex = 4
        Me.IPBox4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'IPBox1
        '
        Me.IPBox1.Location = New System.Drawing.Point(60, 30)
        Me.IPBox1.MaxLength = 3
        Me.IPBox1.Name = "IPBox1"
        Me.IPBox1.Size = New System.Drawing.Size(36, 20)
        Me.IPBox1.TabIndex = 1
        Me.IPBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'IPBox3
        '
        Me.IPBox3.Location = New System.Drawing.Point(152, 30)
        Me.IPBox3.MaxLength = 3
        Me.IPBox3.Name = "IPBox3"
        Me.IPBox3.Size = New System.Drawing.Size(36, 20)
        Me.IPBox3.TabIndex = 3
        Me.IPBox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'IPBox2
        '
        Me.IPBox2.Location = New System.Drawing.Point(106, 30)
        Me.IPBox2.MaxLength = 3
        Me.IPBox2.Name = "IPBox2"
        Me.IPBox2.Size = New System.Drawing.Size(36, 20)
        Me.IPBox2.TabIndex = 2
        Me.IPBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CloseButton1
        '
        Me.CloseButton1.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CloseButton1.Location = New System.Drawing.Point(111, 425)
        Me.CloseButton1.Name = "CloseButton1"
        Me.CloseButton1.Size = New System.Drawing.Size(66, 23)
        Me.CloseButton1.TabIndex = 20
        Me.CloseButton1.Text = "Close"
        Me.CloseButton1.UseVisualStyleBackColor = True
        '
        'OKButton1
        '
        Me.OKButton1.Enabled = False
        Me.OKButton1.Location = New System.Drawing.Point(197, 425)
        Me.OKButton1.Name = "OKButton1"
        Me.OKButton1.Size = New System.Drawing.Size(66, 23)
        Me.OKButton1.TabIndex = 21
        Me.OKButton1.Text = "OK"
        Me.OKButton1.UseVisualStyleBackColor = True
        '
        'RBox1
        '
        Me.RBox1.Location = New System.Drawing.Point(0, 67)
        Me.RBox1.Name = "RBox1"
        Me.RBox1.ReadOnly = True
        Me.RBox1.Size = New System.Drawing.Size(40, 20)
        Me.RBox1.TabIndex = 301
        Me.RBox1.TabStop = False
        Me.RBox1.Text = "0"
        Me.RBox1.Visible = False
        '
        'RBox2
        '
        Me.RBox2.Location = New System.Drawing.Point(0, 93)
        Me.RBox2.Name = "RBox2"
        Me.RBox2.ReadOnly = True
        Me.RBox2.Size = New System.Drawing.Size(40, 20)
        Me.RBox2.TabIndex = 302
        Me.RBox2.TabStop = False
        Me.RBox2.Text = "0"
        Me.RBox2.Visible = False
        '
        'RBox3
        '
        Me.RBox3.Location = New System.Drawing.Point(0, 118)
        Me.RBox3.Name = "RBox3"
        Me.RBox3.ReadOnly = True
        Me.RBox3.Size = New System.Drawing.Size(40, 20)
        Me.RBox3.TabIndex = 303
        Me.RBox3.TabStop = False
        Me.RBox3.Text = "0"
        Me.RBox3.Visible = False
        '
        'RBox4
        '
        Me.RBox4.Location = New System.Drawing.Point(0, 144)
        Me.RBox4.Name = "RBox4"
        Me.RBox4.ReadOnly = True
        Me.RBox4.Size = New System.Drawing.Size(40, 20)
        Me.RBox4.TabIndex = 304
        Me.RBox4.TabStop = False
        Me.RBox4.Text = "0"
        Me.RBox4.Visible = False
        '
        'RBox5
        '
        Me.RBox5.Location = New System.Drawing.Point(0, 170)
        Me.RBox5.Name = "RBox5"
        Me.RBox5.ReadOnly = True
        Me.RBox5.Size = New System.Drawing.Size(40, 20)
        Me.RBox5.TabIndex = 305
        Me.RBox5.TabStop = False
        Me.RBox5.Text = "0"
        Me.RBox5.Visible = False
        '
        'RBox6
        '
        Me.RBox6.Location = New System.Drawing.Point(0, 196)
        Me.RBox6.Name = "RBox6"
        Me.RBox6.ReadOnly = True
        Me.RBox6.Size = New System.Drawing.Size(40, 20)
        Me.RBox6.TabIndex = 306
        Me.RBox6.TabStop = False
        Me.RBox6.Text = "0"
        Me.RBox6.Visible = False
        '
        'IPValid1
        '
        Me.IPValid1.Enabled = True
        Me.IPValid1.Interval = 250
        '
        'RBox0
        '
        Me.RBox0.Location = New System.Drawing.Point(0, 41)
        Me.RBox0.Name = "RBox0"
        Me.RBox0.ReadOnly = True
        Me.RBox0.Size = New System.Drawing.Size(40, 20)
        Me.RBox0.TabIndex = 300
        Me.RBox0.TabStop = False
        Me.RBox0.Text = "0"
        Me.RBox0.Visible = False
        '
        'RBox7
        '
        Me.RBox7.Location = New System.Drawing.Point(0, 222)
        Me.RBox7.Name = "RBox7"
        Me.RBox7.ReadOnly = True
        Me.RBox7.Size = New System.Drawing.Size(40, 20)
        Me.RBox7.TabIndex = 307
        Me.RBox7.TabStop = False
        Me.RBox7.Text = "0"
        Me.RBox7.Visible = False
        '
        'RBox8
        '
        Me.RBox8.Location = New System.Drawing.Point(0, 248)
        Me.RBox8.Name = "RBox8"
        Me.RBox8.ReadOnly = True
        Me.RBox8.Size = New System.Drawing.Size(40, 20)
        Me.RBox8.TabIndex = 308
        Me.RBox8.TabStop = False
        Me.RBox8.Text = "0"
        Me.RBox8.Visible = False
        '
        'RBox9
        '
        Me.RBox9.Location = New System.Drawing.Point(0, 274)
        Me.RBox9.Name = "RBox9"
        Me.RBox9.ReadOnly = True
        Me.RBox9.Size = New System.Drawing.Size(40, 20)
        Me.RBox9.TabIndex = 309
        Me.RBox9.TabStop = False
        Me.RBox9.Text = "0"
        Me.RBox9.Visible = False
        '
        'RBox10
        '
        Me.RBox10.Location = New System.Drawing.Point(0, 300)
        Me.RBox10.Name = "RBox10"
        Me.RBox10.ReadOnly = True
        Me.RBox10.Size = New System.Drawing.Size(40, 20)
        Me.RBox10.TabIndex = 310
        Me.RBox10.TabStop = False
        Me.RBox10.Text = "0"
        Me.RBox10.Visible = False
        '
        'RBox11
        '
        Me.RBox11.Location = New System.Drawing.Point(0, 326)
        Me.RBox11.Name = "RBox11"
        Me.RBox11.ReadOnly = True
        Me.RBox11.Size = New System.Drawing.Size(40, 20)
        Me.RBox11.TabIndex = 311
        Me.RBox11.TabStop = False
        Me.RBox11.Text = "0"
        Me.RBox11.Visible = False
        '
        'RBox12
        '
        Me.RBox12.Location = New System.Drawing.Point(0, 352)
        Me.RBox12.Name = "RBox12"
        Me.RBox12.ReadOnly = True
        Me.RBox12.Size = New System.Drawing.Size(40, 20)
        Me.RBox12.TabIndex = 312
        Me.RBox12.TabStop = False
        Me.RBox12.Text = "0"
        Me.RBox12.Visible = False
        '
        'RBox13
        '
        Me.RBox13.Location = New System.Drawing.Point(0, 378)
        Me.RBox13.Name = "RBox13"
        Me.RBox13.ReadOnly = True
        Me.RBox13.Size = New System.Drawing.Size(40, 20)
        Me.RBox13.TabIndex = 313
        Me.RBox13.TabStop = False
        Me.RBox13.Text = "0"
        Me.RBox13.Visible = False
        '
        'Label6
        '
        Me.Label6.ForeColor = System.Drawing.Color.Tomato
        Me.Label6.Location = New System.Drawing.Point(40, 405)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(294, 18)
        Me.Label6.TabIndex = 27
        Me.Label6.Text = "The IP address above has already been recorded"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label6.Visible = False
        '
        'PictureBoxS1
        '
        Me.PictureBoxS1.Image = My.Resources.Resources.Star0
        Me.PictureBoxS1.Location = New System.Drawing.Point(90, 310)
        Me.PictureBoxS1.Name = "PictureBoxS1"
        Me.PictureBoxS1.Size = New System.Drawing.Size(110, 20)
        Me.PictureBoxS1.TabIndex = 237
        Me.PictureBoxS1.TabStop = False
        '
        'PictureBoxF1
        '
        Me.PictureBoxF1.Location = New System.Drawing.Point(60, 60)
        Me.PictureBoxF1.Name = "PictureBoxF1"
        Me.PictureBoxF1.Size = New System.Drawing.Size(30, 28)
        Me.PictureBoxF1.TabIndex = 235
        Me.PictureBoxF1.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(240, 28)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(22, 22)
        Me.PictureBox1.TabIndex = 226
        Me.PictureBox1.TabStop = False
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
        'CutToolStripMenuItem
        '
        Me.CutToolStripMenuItem.Image = My.Resources.Resources.CutHS
        Me.CutToolStripMenuItem.Name = "CutToolStripMenuItem"
        Me.CutToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me.CutToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.CutToolStripMenuItem.Text = "Cu&t"
        '
        'CopyToolStripMenuItem
        '
        Me.CopyToolStripMenuItem.Image = My.Resources.Resources.CopyHS
        Me.CopyToolStripMenuItem.Name = "CopyToolStripMenuItem"
        Me.CopyToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.CopyToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.CopyToolStripMenuItem.Text = "&Copy"
        '
        'PasteToolStripMenuItem
        '
        Me.PasteToolStripMenuItem.Image = My.Resources.Resources.PasteHS
        Me.PasteToolStripMenuItem.Name = "PasteToolStripMenuItem"
        Me.PasteToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
        Me.PasteToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.PasteToolStripMenuItem.Text = "&Paste"
        '
        'Form3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.CloseButton1
        Me.ClientSize = New System.Drawing.Size(374, 471)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.RBox13)
        Me.Controls.Add(Me.RBox12)
        Me.Controls.Add(Me.RBox11)
        Me.Controls.Add(Me.RBox10)
        Me.Controls.Add(Me.RBox9)
        Me.Controls.Add(Me.RBox8)
        Me.Controls.Add(Me.RBox7)
        Me.Controls.Add(Me.RBox0)
        Me.Controls.Add(Me.RBox6)
        Me.Controls.Add(Me.RBox5)
        Me.Controls.Add(Me.RBox4)
        Me.Controls.Add(Me.RBox3)
        Me.Controls.Add(Me.RBox2)
        Me.Controls.Add(Me.RBox1)
        Me.Controls.Add(Me.OKButton1)
        Me.Controls.Add(Me.CloseButton1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "Form3"
        Me.Opacity = 0R
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxS1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxF1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents QuitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UndoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PasteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SelectAllToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer0 As System.Windows.Forms.Timer
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents UndoToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RedoToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CutToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PasteToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SelectAllToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TimerO As System.Windows.Forms.Timer
    Friend WithEvents MenuItems1 As System.Windows.Forms.Timer
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents IPBox4 As System.Windows.Forms.TextBox
    Friend WithEvents IPBox1 As System.Windows.Forms.TextBox
    Friend WithEvents IPBox3 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents IPBox2 As System.Windows.Forms.TextBox
    Friend WithEvents QueryButton1 As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CloseButton1 As System.Windows.Forms.Button
    Friend WithEvents OKButton1 As System.Windows.Forms.Button
    Friend WithEvents RBox1 As System.Windows.Forms.TextBox
    Friend WithEvents RBox2 As System.Windows.Forms.TextBox
    Friend WithEvents RBox3 As System.Windows.Forms.TextBox
    Friend WithEvents RBox4 As System.Windows.Forms.TextBox
    Friend WithEvents RBox5 As System.Windows.Forms.TextBox
    Friend WithEvents RBox6 As System.Windows.Forms.TextBox
    Friend WithEvents NoteBoxR1 As System.Windows.Forms.RichTextBox
    Friend WithEvents IPValid1 As System.Windows.Forms.Timer
    Friend WithEvents RedoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RBox0 As System.Windows.Forms.TextBox
    Friend WithEvents RBox7 As System.Windows.Forms.TextBox
    Friend WithEvents RBox8 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents PictureBoxF1 As System.Windows.Forms.PictureBox
    Friend WithEvents RBox9 As System.Windows.Forms.TextBox
    Friend WithEvents RBox10 As System.Windows.Forms.TextBox
    Friend WithEvents RBox11 As System.Windows.Forms.TextBox
    Friend WithEvents RBox12 As System.Windows.Forms.TextBox
    Friend WithEvents RBox13 As System.Windows.Forms.TextBox
    Friend WithEvents TrackBar1 As System.Windows.Forms.TrackBar
    Friend WithEvents PictureBoxS1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
End Class
