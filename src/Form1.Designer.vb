<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim TreeNode1 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Jordan")
        Dim TreeNode2 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("and")
        Dim TreeNode3 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Pixel Otter")
        Dim TreeNode4 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("By:", New System.Windows.Forms.TreeNode() {TreeNode1, TreeNode2, TreeNode3})
        Dim TreeNode5 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Maker", New System.Windows.Forms.TreeNode() {TreeNode4})
        Dim TreeNode6 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Skin", New System.Windows.Forms.TreeNode() {TreeNode5})
        Dim TreeNode7 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Entity", New System.Windows.Forms.TreeNode() {TreeNode6})
        Dim ListViewItem1 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Entity Skin Editor")
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.splitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.TrackBar4 = New System.Windows.Forms.TrackBar()
        Me.TrackBar5 = New System.Windows.Forms.TrackBar()
        Me.TrackBar6 = New System.Windows.Forms.TrackBar()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TextBox14 = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TextBox13 = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TextBox12 = New System.Windows.Forms.TextBox()
        Me.TextBox11 = New System.Windows.Forms.TextBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.treeView1 = New System.Windows.Forms.TreeView()
        Me.splitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TrackBar3 = New System.Windows.Forms.TrackBar()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TrackBar2 = New System.Windows.Forms.TrackBar()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TrackBar1 = New System.Windows.Forms.TrackBar()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.references = New System.Windows.Forms.ListView()
        Me.refs = New System.Windows.Forms.ColumnHeader()
        Me.LibraryPanel = New System.Windows.Forms.Panel()
        Me.panel2 = New System.Windows.Forms.Panel()
        Me.buttDisconnect = New System.Windows.Forms.Button()
        Me.buttConnect = New System.Windows.Forms.Button()
        Me.XboxIP = New System.Windows.Forms.TextBox()
        Me.button1 = New System.Windows.Forms.Button()
        Me.toolStripContainer1 = New System.Windows.Forms.ToolStripContainer()
        Me.toolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.toolStripDropDownButton1 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.referenceEditorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.metaEditorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.hexEditorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.rebuilderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.fixSystemLinkToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.pluginsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolStripDropDownButton2 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.metaTreeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.rawDataDropDown = New System.Windows.Forms.ToolStripDropDownButton()
        Me.label4 = New System.Windows.Forms.Label()
        Me.label6 = New System.Windows.Forms.Label()
        Me.panel3 = New System.Windows.Forms.Panel()
        Me.scanbspwithifp = New System.Windows.Forms.CheckBox()
        Me.soundsCheckBox = New System.Windows.Forms.CheckBox()
        Me.recursiveCheckBox = New System.Windows.Forms.CheckBox()
        Me.parsedCheckBox = New System.Windows.Forms.CheckBox()
        Me.loadMetaButton = New System.Windows.Forms.Button()
        Me.saveMetaButton = New System.Windows.Forms.Button()
        Me.label2 = New System.Windows.Forms.Label()
        Me.label5 = New System.Windows.Forms.Label()
        Me.label3 = New System.Windows.Forms.Label()
        Me.label1 = New System.Windows.Forms.Label()
        Me.signMapButton = New System.Windows.Forms.Button()
        Me.analyzeMapButton = New System.Windows.Forms.Button()
        Me.buildButton = New System.Windows.Forms.Button()
        Me.statusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.progressbar = New System.Windows.Forms.ToolStripProgressBar()
        Me.statusbar = New System.Windows.Forms.ToolStripStatusLabel()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenSkinFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveSkinFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SkinInformationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RandomColorsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.splitContainer1.Panel1.SuspendLayout()
        Me.splitContainer1.Panel2.SuspendLayout()
        Me.splitContainer1.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.TrackBar4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.splitContainer2.Panel1.SuspendLayout()
        Me.splitContainer2.Panel2.SuspendLayout()
        Me.splitContainer2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.TrackBar3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panel2.SuspendLayout()
        Me.toolStripContainer1.TopToolStripPanel.SuspendLayout()
        Me.toolStripContainer1.SuspendLayout()
        Me.toolStrip1.SuspendLayout()
        Me.panel3.SuspendLayout()
        Me.statusStrip1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        ' Mono's TrackBar checks Value against Maximum even between BeginInit and EndInit, and adding
        ' PictureBox1 and PictureBox3 to their panels raises BackColorChanged, which sets the sliders.
        ' The sliders' Maximum is therefore set before any control is added.
        Me.TrackBar1.Maximum = 255
        Me.TrackBar2.Maximum = 255
        Me.TrackBar3.Maximum = 255
        Me.TrackBar4.Maximum = 255
        Me.TrackBar5.Maximum = 255
        Me.TrackBar6.Maximum = 255
        '
        'splitContainer1
        '
        Me.splitContainer1.BackColor = System.Drawing.Color.SteelBlue
        Me.splitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.splitContainer1.Location = New System.Drawing.Point(0, 24)
        Me.splitContainer1.Name = "splitContainer1"
        '
        'splitContainer1.Panel1
        '
        Me.splitContainer1.Panel1.Controls.Add(Me.Panel5)
        Me.splitContainer1.Panel1.Controls.Add(Me.Panel4)
        Me.splitContainer1.Panel1.Controls.Add(Me.treeView1)
        '
        'splitContainer1.Panel2
        '
        Me.splitContainer1.Panel2.Controls.Add(Me.splitContainer2)
        Me.splitContainer1.Panel2.Controls.Add(Me.statusStrip1)
        Me.splitContainer1.Size = New System.Drawing.Size(911, 596)
        Me.splitContainer1.SplitterDistance = 303
        Me.splitContainer1.TabIndex = 18
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.White
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel5.Controls.Add(Me.Label22)
        Me.Panel5.Controls.Add(Me.Label21)
        Me.Panel5.Controls.Add(Me.Label20)
        Me.Panel5.Controls.Add(Me.Label19)
        Me.Panel5.Controls.Add(Me.Button4)
        Me.Panel5.Controls.Add(Me.TextBox7)
        Me.Panel5.Controls.Add(Me.TextBox6)
        Me.Panel5.Controls.Add(Me.TextBox5)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel5.Location = New System.Drawing.Point(0, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(303, 220)
        Me.Panel5.TabIndex = 2
        Me.Panel5.Visible = False
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(11, 11)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(129, 20)
        Me.Label22.TabIndex = 7
        Me.Label22.Text = "Skin Information:"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(23, 125)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(66, 13)
        Me.Label21.TabIndex = 6
        Me.Label21.Text = "Skin Version"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(23, 92)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(65, 13)
        Me.Label20.TabIndex = 5
        Me.Label20.Text = "Skin Author:"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(23, 59)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(62, 13)
        Me.Label19.TabIndex = 4
        Me.Label19.Text = "Skin Name:"
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(73, 163)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(136, 23)
        Me.Button4.TabIndex = 3
        Me.Button4.Text = "Close"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'TextBox7
        '
        Me.TextBox7.Location = New System.Drawing.Point(94, 122)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(151, 20)
        Me.TextBox7.TabIndex = 2
        '
        'TextBox6
        '
        Me.TextBox6.Location = New System.Drawing.Point(94, 89)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(151, 20)
        Me.TextBox6.TabIndex = 1
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(94, 56)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(151, 20)
        Me.TextBox5.TabIndex = 0
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.White
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel4.Controls.Add(Me.TextBox8)
        Me.Panel4.Controls.Add(Me.Button3)
        Me.Panel4.Controls.Add(Me.TrackBar4)
        Me.Panel4.Controls.Add(Me.TrackBar5)
        Me.Panel4.Controls.Add(Me.TrackBar6)
        Me.Panel4.Controls.Add(Me.Label16)
        Me.Panel4.Controls.Add(Me.Label17)
        Me.Panel4.Controls.Add(Me.Label18)
        Me.Panel4.Controls.Add(Me.Label15)
        Me.Panel4.Controls.Add(Me.TextBox14)
        Me.Panel4.Controls.Add(Me.Label14)
        Me.Panel4.Controls.Add(Me.TextBox13)
        Me.Panel4.Controls.Add(Me.Label13)
        Me.Panel4.Controls.Add(Me.TextBox12)
        Me.Panel4.Controls.Add(Me.TextBox11)
        Me.Panel4.Controls.Add(Me.PictureBox3)
        Me.Panel4.Controls.Add(Me.PictureBox4)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel4.Location = New System.Drawing.Point(0, 342)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(303, 254)
        Me.Panel4.TabIndex = 1
        Me.Panel4.Visible = False
        '
        'TextBox8
        '
        Me.TextBox8.Location = New System.Drawing.Point(115, 38)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(142, 20)
        Me.TextBox8.TabIndex = 48
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(20, 216)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(243, 23)
        Me.Button3.TabIndex = 36
        Me.Button3.Text = "Apply Text Color"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'TrackBar4
        '
        Me.TrackBar4.Location = New System.Drawing.Point(53, 189)
        Me.TrackBar4.Name = "TrackBar4"
        Me.TrackBar4.Size = New System.Drawing.Size(243, 45)
        Me.TrackBar4.TabIndex = 46
        Me.TrackBar4.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'TrackBar5
        '
        Me.TrackBar5.Location = New System.Drawing.Point(53, 165)
        Me.TrackBar5.Name = "TrackBar5"
        Me.TrackBar5.Size = New System.Drawing.Size(243, 45)
        Me.TrackBar5.TabIndex = 45
        Me.TrackBar5.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'TrackBar6
        '
        Me.TrackBar6.Location = New System.Drawing.Point(53, 144)
        Me.TrackBar6.Name = "TrackBar6"
        Me.TrackBar6.Size = New System.Drawing.Size(243, 45)
        Me.TrackBar6.TabIndex = 44
        Me.TrackBar6.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(16, 197)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(31, 13)
        Me.Label16.TabIndex = 43
        Me.Label16.Text = "Blue:"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(8, 173)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(39, 13)
        Me.Label17.TabIndex = 42
        Me.Label17.Text = "Green:"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(17, 153)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(30, 13)
        Me.Label18.TabIndex = 41
        Me.Label18.Text = "Red:"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(120, 120)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(31, 13)
        Me.Label15.TabIndex = 40
        Me.Label15.Text = "Blue:"
        '
        'TextBox14
        '
        Me.TextBox14.Location = New System.Drawing.Point(157, 117)
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Size = New System.Drawing.Size(100, 20)
        Me.TextBox14.TabIndex = 39
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(112, 94)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(39, 13)
        Me.Label14.TabIndex = 38
        Me.Label14.Text = "Green:"
        '
        'TextBox13
        '
        Me.TextBox13.Location = New System.Drawing.Point(157, 91)
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Size = New System.Drawing.Size(100, 20)
        Me.TextBox13.TabIndex = 37
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(117, 68)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(30, 13)
        Me.Label13.TabIndex = 36
        Me.Label13.Text = "Red:"
        '
        'TextBox12
        '
        Me.TextBox12.Location = New System.Drawing.Point(157, 65)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(100, 20)
        Me.TextBox12.TabIndex = 35
        '
        'TextBox11
        '
        Me.TextBox11.Location = New System.Drawing.Point(116, 12)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(141, 20)
        Me.TextBox11.TabIndex = 29
        '
        'PictureBox3
        '
        Me.PictureBox3.Location = New System.Drawing.Point(3, 3)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(107, 108)
        Me.PictureBox3.TabIndex = 28
        Me.PictureBox3.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.BackColor = System.Drawing.Color.Black
        Me.PictureBox4.Location = New System.Drawing.Point(3, 3)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(108, 108)
        Me.PictureBox4.TabIndex = 47
        Me.PictureBox4.TabStop = False
        '
        'treeView1
        '
        Me.treeView1.AllowDrop = True
        Me.treeView1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.treeView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.treeView1.Location = New System.Drawing.Point(0, 0)
        Me.treeView1.Name = "treeView1"
        TreeNode1.Name = "Node5"
        TreeNode1.Text = "Jordan"
        TreeNode2.Name = "Node0"
        TreeNode2.Text = "and"
        TreeNode3.Name = "Node1"
        TreeNode3.Text = "Pixel Otter"
        TreeNode4.Name = "Node4"
        TreeNode4.Text = "By:"
        TreeNode5.Name = "Node3"
        TreeNode5.Text = "Maker"
        TreeNode6.Name = "Node2"
        TreeNode6.Text = "Skin"
        TreeNode7.Name = "Node0"
        TreeNode7.Text = "Entity"
        Me.treeView1.Nodes.AddRange(New System.Windows.Forms.TreeNode() {TreeNode7})
        Me.treeView1.Size = New System.Drawing.Size(303, 596)
        Me.treeView1.TabIndex = 0
        '
        'splitContainer2
        '
        Me.splitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.splitContainer2.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.splitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.splitContainer2.Name = "splitContainer2"
        '
        'splitContainer2.Panel1
        '
        Me.splitContainer2.Panel1.Controls.Add(Me.Panel1)
        Me.splitContainer2.Panel1.Controls.Add(Me.references)
        Me.splitContainer2.Panel1.Controls.Add(Me.LibraryPanel)
        '
        'splitContainer2.Panel2
        '
        Me.splitContainer2.Panel2.Controls.Add(Me.panel2)
        Me.splitContainer2.Size = New System.Drawing.Size(604, 574)
        Me.splitContainer2.SplitterDistance = 421
        Me.splitContainer2.TabIndex = 14
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.TextBox9)
        Me.Panel1.Controls.Add(Me.Button2)
        Me.Panel1.Controls.Add(Me.Label12)
        Me.Panel1.Controls.Add(Me.TrackBar3)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.TrackBar2)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.TrackBar1)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.TextBox4)
        Me.Panel1.Controls.Add(Me.TextBox3)
        Me.Panel1.Controls.Add(Me.TextBox2)
        Me.Panel1.Controls.Add(Me.TextBox1)
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Controls.Add(Me.PictureBox2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 342)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(421, 232)
        Me.Panel1.TabIndex = 21
        Me.Panel1.Visible = False
        '
        'TextBox9
        '
        Me.TextBox9.Location = New System.Drawing.Point(117, 38)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(140, 20)
        Me.TextBox9.TabIndex = 36
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(297, 62)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 34
        Me.Button2.Text = "Apply Color"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(9, 194)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(31, 13)
        Me.Label12.TabIndex = 33
        Me.Label12.Text = "Blue:"
        '
        'TrackBar3
        '
        Me.TrackBar3.Location = New System.Drawing.Point(46, 186)
        Me.TrackBar3.Name = "TrackBar3"
        Me.TrackBar3.Size = New System.Drawing.Size(349, 45)
        Me.TrackBar3.TabIndex = 32
        Me.TrackBar3.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(1, 170)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(39, 13)
        Me.Label11.TabIndex = 31
        Me.Label11.Text = "Green:"
        '
        'TrackBar2
        '
        Me.TrackBar2.Location = New System.Drawing.Point(46, 162)
        Me.TrackBar2.Name = "TrackBar2"
        Me.TrackBar2.Size = New System.Drawing.Size(349, 45)
        Me.TrackBar2.TabIndex = 30
        Me.TrackBar2.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(10, 150)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(30, 13)
        Me.Label10.TabIndex = 29
        Me.Label10.Text = "Red:"
        '
        'TrackBar1
        '
        Me.TrackBar1.Location = New System.Drawing.Point(46, 141)
        Me.TrackBar1.Name = "TrackBar1"
        Me.TrackBar1.Size = New System.Drawing.Size(349, 45)
        Me.TrackBar1.TabIndex = 28
        Me.TrackBar1.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(120, 118)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(31, 13)
        Me.Label7.TabIndex = 27
        Me.Label7.Text = "Blue:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(112, 92)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(39, 13)
        Me.Label8.TabIndex = 26
        Me.Label8.Text = "Green:"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(121, 66)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(30, 13)
        Me.Label9.TabIndex = 25
        Me.Label9.Text = "Red:"
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(157, 115)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(100, 20)
        Me.TextBox4.TabIndex = 24
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(157, 89)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(100, 20)
        Me.TextBox3.TabIndex = 23
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(157, 63)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(100, 20)
        Me.TextBox2.TabIndex = 22
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(116, 12)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(141, 20)
        Me.TextBox1.TabIndex = 14
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(3, 3)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(107, 108)
        Me.PictureBox1.TabIndex = 13
        Me.PictureBox1.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Black
        Me.PictureBox2.Location = New System.Drawing.Point(3, 3)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(108, 108)
        Me.PictureBox2.TabIndex = 35
        Me.PictureBox2.TabStop = False
        '
        'references
        '
        Me.references.AllowColumnReorder = True
        Me.references.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.references.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.refs})
        Me.references.Dock = System.Windows.Forms.DockStyle.Fill
        Me.references.GridLines = True
        Me.references.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.references.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListViewItem1})
        Me.references.Location = New System.Drawing.Point(0, 0)
        Me.references.Name = "references"
        Me.references.Size = New System.Drawing.Size(421, 574)
        Me.references.TabIndex = 15
        Me.references.UseCompatibleStateImageBehavior = False
        Me.references.View = System.Windows.Forms.View.Details
        '
        'refs
        '
        Me.refs.Text = "References"
        Me.refs.Width = 5000
        '
        'LibraryPanel
        '
        Me.LibraryPanel.BackColor = System.Drawing.Color.White
        Me.LibraryPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LibraryPanel.Location = New System.Drawing.Point(0, 0)
        Me.LibraryPanel.Name = "LibraryPanel"
        Me.LibraryPanel.Size = New System.Drawing.Size(421, 574)
        Me.LibraryPanel.TabIndex = 22
        Me.LibraryPanel.Visible = False
        '
        'panel2
        '
        Me.panel2.BackColor = System.Drawing.Color.SteelBlue
        Me.panel2.Controls.Add(Me.buttDisconnect)
        Me.panel2.Controls.Add(Me.buttConnect)
        Me.panel2.Controls.Add(Me.XboxIP)
        Me.panel2.Controls.Add(Me.button1)
        Me.panel2.Controls.Add(Me.toolStripContainer1)
        Me.panel2.Controls.Add(Me.label4)
        Me.panel2.Controls.Add(Me.label6)
        Me.panel2.Controls.Add(Me.panel3)
        Me.panel2.Controls.Add(Me.signMapButton)
        Me.panel2.Controls.Add(Me.analyzeMapButton)
        Me.panel2.Controls.Add(Me.buildButton)
        Me.panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panel2.Location = New System.Drawing.Point(0, 0)
        Me.panel2.Name = "panel2"
        Me.panel2.Size = New System.Drawing.Size(179, 574)
        Me.panel2.TabIndex = 16
        '
        'buttDisconnect
        '
        Me.buttDisconnect.BackColor = System.Drawing.Color.OrangeRed
        Me.buttDisconnect.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.buttDisconnect.Location = New System.Drawing.Point(92, 545)
        Me.buttDisconnect.Name = "buttDisconnect"
        Me.buttDisconnect.Size = New System.Drawing.Size(80, 23)
        Me.buttDisconnect.TabIndex = 33
        Me.buttDisconnect.Text = "Disconnect"
        Me.buttDisconnect.UseVisualStyleBackColor = False
        '
        'buttConnect
        '
        Me.buttConnect.BackColor = System.Drawing.Color.CornflowerBlue
        Me.buttConnect.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.buttConnect.Location = New System.Drawing.Point(7, 545)
        Me.buttConnect.Name = "buttConnect"
        Me.buttConnect.Size = New System.Drawing.Size(75, 23)
        Me.buttConnect.TabIndex = 32
        Me.buttConnect.Text = "Connect"
        Me.buttConnect.UseVisualStyleBackColor = False
        '
        'XboxIP
        '
        Me.XboxIP.Enabled = False
        Me.XboxIP.Location = New System.Drawing.Point(8, 519)
        Me.XboxIP.Name = "XboxIP"
        Me.XboxIP.Size = New System.Drawing.Size(164, 20)
        Me.XboxIP.TabIndex = 31
        Me.XboxIP.Text = "Debug   Xbox's   IP   Address"
        '
        'button1
        '
        Me.button1.BackColor = System.Drawing.Color.CornflowerBlue
        Me.button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.button1.Location = New System.Drawing.Point(7, 489)
        Me.button1.Name = "button1"
        Me.button1.Size = New System.Drawing.Size(77, 23)
        Me.button1.TabIndex = 30
        Me.button1.Text = "Check IFPs"
        Me.button1.UseVisualStyleBackColor = False
        '
        'toolStripContainer1
        '
        '
        'toolStripContainer1.ContentPanel
        '
        Me.toolStripContainer1.ContentPanel.Size = New System.Drawing.Size(179, 0)
        Me.toolStripContainer1.Dock = System.Windows.Forms.DockStyle.Top
        Me.toolStripContainer1.Location = New System.Drawing.Point(0, 0)
        Me.toolStripContainer1.Name = "toolStripContainer1"
        Me.toolStripContainer1.Size = New System.Drawing.Size(179, 25)
        Me.toolStripContainer1.TabIndex = 29
        Me.toolStripContainer1.Text = "toolStripContainer1"
        '
        'toolStripContainer1.TopToolStripPanel
        '
        Me.toolStripContainer1.TopToolStripPanel.Controls.Add(Me.toolStrip1)
        '
        'toolStrip1
        '
        Me.toolStrip1.AutoSize = False
        Me.toolStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.toolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.toolStripDropDownButton1, Me.toolStripDropDownButton2, Me.rawDataDropDown})
        Me.toolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.toolStrip1.Name = "toolStrip1"
        Me.toolStrip1.Size = New System.Drawing.Size(179, 25)
        Me.toolStrip1.Stretch = True
        Me.toolStrip1.TabIndex = 0
        '
        'toolStripDropDownButton1
        '
        Me.toolStripDropDownButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.referenceEditorToolStripMenuItem, Me.metaEditorToolStripMenuItem, Me.hexEditorToolStripMenuItem, Me.rebuilderToolStripMenuItem, Me.fixSystemLinkToolStripMenuItem, Me.pluginsToolStripMenuItem})
        Me.toolStripDropDownButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.toolStripDropDownButton1.Name = "toolStripDropDownButton1"
        Me.toolStripDropDownButton1.Size = New System.Drawing.Size(45, 22)
        Me.toolStripDropDownButton1.Text = "Tools"
        '
        'referenceEditorToolStripMenuItem
        '
        Me.referenceEditorToolStripMenuItem.Checked = True
        Me.referenceEditorToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.referenceEditorToolStripMenuItem.Name = "referenceEditorToolStripMenuItem"
        Me.referenceEditorToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.referenceEditorToolStripMenuItem.Text = "Reference Editor"
        '
        'metaEditorToolStripMenuItem
        '
        Me.metaEditorToolStripMenuItem.Name = "metaEditorToolStripMenuItem"
        Me.metaEditorToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.metaEditorToolStripMenuItem.Text = "Meta Editor"
        '
        'hexEditorToolStripMenuItem
        '
        Me.hexEditorToolStripMenuItem.Name = "hexEditorToolStripMenuItem"
        Me.hexEditorToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.hexEditorToolStripMenuItem.Text = "Hex Editor"
        '
        'rebuilderToolStripMenuItem
        '
        Me.rebuilderToolStripMenuItem.Name = "rebuilderToolStripMenuItem"
        Me.rebuilderToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.rebuilderToolStripMenuItem.Text = "Rebuilder"
        '
        'fixSystemLinkToolStripMenuItem
        '
        Me.fixSystemLinkToolStripMenuItem.Name = "fixSystemLinkToolStripMenuItem"
        Me.fixSystemLinkToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.fixSystemLinkToolStripMenuItem.Text = "Fix System Link"
        '
        'pluginsToolStripMenuItem
        '
        Me.pluginsToolStripMenuItem.Name = "pluginsToolStripMenuItem"
        Me.pluginsToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.pluginsToolStripMenuItem.Text = "Plugins"
        '
        'toolStripDropDownButton2
        '
        Me.toolStripDropDownButton2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.metaTreeToolStripMenuItem, Me.toolsToolStripMenuItem})
        Me.toolStripDropDownButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.toolStripDropDownButton2.Name = "toolStripDropDownButton2"
        Me.toolStripDropDownButton2.Size = New System.Drawing.Size(54, 22)
        Me.toolStripDropDownButton2.Text = "Display"
        Me.toolStripDropDownButton2.TextDirection = System.Windows.Forms.ToolStripTextDirection.Horizontal
        '
        'metaTreeToolStripMenuItem
        '
        Me.metaTreeToolStripMenuItem.Checked = True
        Me.metaTreeToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.metaTreeToolStripMenuItem.Name = "metaTreeToolStripMenuItem"
        Me.metaTreeToolStripMenuItem.Size = New System.Drawing.Size(134, 22)
        Me.metaTreeToolStripMenuItem.Text = "Meta Tree"
        '
        'toolsToolStripMenuItem
        '
        Me.toolsToolStripMenuItem.Checked = True
        Me.toolsToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.toolsToolStripMenuItem.Name = "toolsToolStripMenuItem"
        Me.toolsToolStripMenuItem.Size = New System.Drawing.Size(134, 22)
        Me.toolsToolStripMenuItem.Text = "Tools"
        '
        'rawDataDropDown
        '
        Me.rawDataDropDown.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.rawDataDropDown.Enabled = False
        Me.rawDataDropDown.Image = CType(resources.GetObject("rawDataDropDown.Image"), System.Drawing.Image)
        Me.rawDataDropDown.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.rawDataDropDown.Name = "rawDataDropDown"
        Me.rawDataDropDown.Size = New System.Drawing.Size(29, 22)
        Me.rawDataDropDown.Text = "toolStripDropDownButton3"
        '
        'label4
        '
        Me.label4.BackColor = System.Drawing.Color.Transparent
        Me.label4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.label4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label4.Location = New System.Drawing.Point(8, 412)
        Me.label4.Name = "label4"
        Me.label4.Size = New System.Drawing.Size(162, 16)
        Me.label4.TabIndex = 25
        Me.label4.Text = "Secondary Magic:"
        '
        'label6
        '
        Me.label6.BackColor = System.Drawing.Color.Transparent
        Me.label6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.label6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label6.Location = New System.Drawing.Point(8, 372)
        Me.label6.Name = "label6"
        Me.label6.Size = New System.Drawing.Size(162, 16)
        Me.label6.TabIndex = 24
        Me.label6.Text = "Primary Magic:"
        '
        'panel3
        '
        Me.panel3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panel3.Controls.Add(Me.scanbspwithifp)
        Me.panel3.Controls.Add(Me.soundsCheckBox)
        Me.panel3.Controls.Add(Me.recursiveCheckBox)
        Me.panel3.Controls.Add(Me.parsedCheckBox)
        Me.panel3.Controls.Add(Me.loadMetaButton)
        Me.panel3.Controls.Add(Me.saveMetaButton)
        Me.panel3.Controls.Add(Me.label2)
        Me.panel3.Controls.Add(Me.label5)
        Me.panel3.Controls.Add(Me.label3)
        Me.panel3.Controls.Add(Me.label1)
        Me.panel3.Location = New System.Drawing.Point(7, 30)
        Me.panel3.Name = "panel3"
        Me.panel3.Size = New System.Drawing.Size(168, 173)
        Me.panel3.TabIndex = 19
        '
        'scanbspwithifp
        '
        Me.scanbspwithifp.BackColor = System.Drawing.Color.Transparent
        Me.scanbspwithifp.Checked = True
        Me.scanbspwithifp.CheckState = System.Windows.Forms.CheckState.Checked
        Me.scanbspwithifp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.scanbspwithifp.Location = New System.Drawing.Point(74, 145)
        Me.scanbspwithifp.Name = "scanbspwithifp"
        Me.scanbspwithifp.Size = New System.Drawing.Size(93, 24)
        Me.scanbspwithifp.TabIndex = 32
        Me.scanbspwithifp.Text = "Scan With Ent"
        Me.scanbspwithifp.UseVisualStyleBackColor = False
        '
        'soundsCheckBox
        '
        Me.soundsCheckBox.BackColor = System.Drawing.Color.Transparent
        Me.soundsCheckBox.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.soundsCheckBox.Location = New System.Drawing.Point(8, 144)
        Me.soundsCheckBox.Name = "soundsCheckBox"
        Me.soundsCheckBox.Size = New System.Drawing.Size(76, 24)
        Me.soundsCheckBox.TabIndex = 31
        Me.soundsCheckBox.Text = "Sounds"
        Me.soundsCheckBox.UseVisualStyleBackColor = False
        '
        'recursiveCheckBox
        '
        Me.recursiveCheckBox.BackColor = System.Drawing.Color.Transparent
        Me.recursiveCheckBox.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.recursiveCheckBox.Location = New System.Drawing.Point(8, 96)
        Me.recursiveCheckBox.Name = "recursiveCheckBox"
        Me.recursiveCheckBox.Size = New System.Drawing.Size(76, 24)
        Me.recursiveCheckBox.TabIndex = 30
        Me.recursiveCheckBox.Text = "Recursive"
        Me.recursiveCheckBox.UseVisualStyleBackColor = False
        '
        'parsedCheckBox
        '
        Me.parsedCheckBox.BackColor = System.Drawing.Color.Transparent
        Me.parsedCheckBox.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.parsedCheckBox.Location = New System.Drawing.Point(8, 120)
        Me.parsedCheckBox.Name = "parsedCheckBox"
        Me.parsedCheckBox.Size = New System.Drawing.Size(76, 24)
        Me.parsedCheckBox.TabIndex = 29
        Me.parsedCheckBox.Text = "Parsed"
        Me.parsedCheckBox.UseVisualStyleBackColor = False
        '
        'loadMetaButton
        '
        Me.loadMetaButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.loadMetaButton.Location = New System.Drawing.Point(84, 121)
        Me.loadMetaButton.Name = "loadMetaButton"
        Me.loadMetaButton.Size = New System.Drawing.Size(75, 23)
        Me.loadMetaButton.TabIndex = 28
        Me.loadMetaButton.Text = "Inject"
        '
        'saveMetaButton
        '
        Me.saveMetaButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.saveMetaButton.Location = New System.Drawing.Point(84, 97)
        Me.saveMetaButton.Name = "saveMetaButton"
        Me.saveMetaButton.Size = New System.Drawing.Size(75, 23)
        Me.saveMetaButton.TabIndex = 27
        Me.saveMetaButton.Text = "Save"
        '
        'label2
        '
        Me.label2.BackColor = System.Drawing.Color.Transparent
        Me.label2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.label2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label2.Location = New System.Drawing.Point(8, 72)
        Me.label2.Name = "label2"
        Me.label2.Size = New System.Drawing.Size(60, 16)
        Me.label2.TabIndex = 25
        Me.label2.Text = "Type:"
        '
        'label5
        '
        Me.label5.BackColor = System.Drawing.Color.Transparent
        Me.label5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.label5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label5.Location = New System.Drawing.Point(8, 52)
        Me.label5.Name = "label5"
        Me.label5.Size = New System.Drawing.Size(60, 16)
        Me.label5.TabIndex = 19
        Me.label5.Text = "Ident:"
        '
        'label3
        '
        Me.label3.BackColor = System.Drawing.Color.Transparent
        Me.label3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.label3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label3.Location = New System.Drawing.Point(8, 32)
        Me.label3.Name = "label3"
        Me.label3.Size = New System.Drawing.Size(60, 16)
        Me.label3.TabIndex = 17
        Me.label3.Text = "Size:"
        '
        'label1
        '
        Me.label1.BackColor = System.Drawing.Color.Transparent
        Me.label1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label1.Location = New System.Drawing.Point(8, 8)
        Me.label1.Name = "label1"
        Me.label1.Size = New System.Drawing.Size(60, 16)
        Me.label1.TabIndex = 15
        Me.label1.Text = "Offset:"
        '
        'signMapButton
        '
        Me.signMapButton.BackColor = System.Drawing.Color.CornflowerBlue
        Me.signMapButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.signMapButton.Location = New System.Drawing.Point(8, 461)
        Me.signMapButton.Name = "signMapButton"
        Me.signMapButton.Size = New System.Drawing.Size(76, 23)
        Me.signMapButton.TabIndex = 18
        Me.signMapButton.Text = "Sign"
        Me.signMapButton.UseVisualStyleBackColor = False
        '
        'analyzeMapButton
        '
        Me.analyzeMapButton.BackColor = System.Drawing.Color.CornflowerBlue
        Me.analyzeMapButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.analyzeMapButton.Location = New System.Drawing.Point(92, 489)
        Me.analyzeMapButton.Name = "analyzeMapButton"
        Me.analyzeMapButton.Size = New System.Drawing.Size(80, 23)
        Me.analyzeMapButton.TabIndex = 12
        Me.analyzeMapButton.Text = "Analyze Map"
        Me.analyzeMapButton.UseVisualStyleBackColor = False
        '
        'buildButton
        '
        Me.buildButton.BackColor = System.Drawing.Color.CornflowerBlue
        Me.buildButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.buildButton.Location = New System.Drawing.Point(92, 461)
        Me.buildButton.Name = "buildButton"
        Me.buildButton.Size = New System.Drawing.Size(80, 23)
        Me.buildButton.TabIndex = 11
        Me.buildButton.Text = "Build"
        Me.buildButton.UseVisualStyleBackColor = False
        '
        'statusStrip1
        '
        Me.statusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.progressbar, Me.statusbar})
        Me.statusStrip1.Location = New System.Drawing.Point(0, 574)
        Me.statusStrip1.Name = "statusStrip1"
        Me.statusStrip1.Size = New System.Drawing.Size(604, 22)
        Me.statusStrip1.TabIndex = 13
        Me.statusStrip1.Text = "statusStrip1"
        '
        'progressbar
        '
        Me.progressbar.Name = "progressbar"
        Me.progressbar.Size = New System.Drawing.Size(200, 16)
        Me.progressbar.Step = 1
        Me.progressbar.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        '
        'statusbar
        '
        Me.statusbar.BackColor = System.Drawing.Color.LightGray
        Me.statusbar.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.statusbar.Name = "statusbar"
        Me.statusbar.Size = New System.Drawing.Size(387, 17)
        Me.statusbar.Spring = True
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.SkinInformationToolStripMenuItem, Me.RandomColorsToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(911, 24)
        Me.MenuStrip1.TabIndex = 19
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenSkinFileToolStripMenuItem, Me.SaveSkinFileToolStripMenuItem, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(35, 20)
        Me.FileToolStripMenuItem.Text = "&File"
        '
        'OpenSkinFileToolStripMenuItem
        '
        Me.OpenSkinFileToolStripMenuItem.Name = "OpenSkinFileToolStripMenuItem"
        Me.OpenSkinFileToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.OpenSkinFileToolStripMenuItem.Text = "&Open Skin File"
        '
        'SaveSkinFileToolStripMenuItem
        '
        Me.SaveSkinFileToolStripMenuItem.Name = "SaveSkinFileToolStripMenuItem"
        Me.SaveSkinFileToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.SaveSkinFileToolStripMenuItem.Text = "&Save Skin File"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.ExitToolStripMenuItem.Text = "&Exit"
        '
        'SkinInformationToolStripMenuItem
        '
        Me.SkinInformationToolStripMenuItem.Name = "SkinInformationToolStripMenuItem"
        Me.SkinInformationToolStripMenuItem.Size = New System.Drawing.Size(97, 20)
        Me.SkinInformationToolStripMenuItem.Text = "&Skin Information"
        '
        'RandomColorsToolStripMenuItem
        '
        Me.RandomColorsToolStripMenuItem.Name = "RandomColorsToolStripMenuItem"
        Me.RandomColorsToolStripMenuItem.Size = New System.Drawing.Size(91, 20)
        Me.RandomColorsToolStripMenuItem.Text = "Random Colors"
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "References"
        Me.ColumnHeader1.Width = 5000
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "References"
        Me.ColumnHeader2.Width = 5000
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(911, 620)
        Me.Controls.Add(Me.splitContainer1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Name = "Form1"
        Me.Text = "Entity Skin Editor"
        Me.splitContainer1.Panel1.ResumeLayout(False)
        Me.splitContainer1.Panel2.ResumeLayout(False)
        Me.splitContainer1.Panel2.PerformLayout()
        Me.splitContainer1.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        CType(Me.TrackBar4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.splitContainer2.Panel1.ResumeLayout(False)
        Me.splitContainer2.Panel2.ResumeLayout(False)
        Me.splitContainer2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.TrackBar3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panel2.ResumeLayout(False)
        Me.panel2.PerformLayout()
        Me.toolStripContainer1.TopToolStripPanel.ResumeLayout(False)
        Me.toolStripContainer1.ResumeLayout(False)
        Me.toolStripContainer1.PerformLayout()
        Me.toolStrip1.ResumeLayout(False)
        Me.toolStrip1.PerformLayout()
        Me.panel3.ResumeLayout(False)
        Me.statusStrip1.ResumeLayout(False)
        Me.statusStrip1.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents splitContainer1 As System.Windows.Forms.SplitContainer
    Private WithEvents treeView1 As System.Windows.Forms.TreeView
    Private WithEvents splitContainer2 As System.Windows.Forms.SplitContainer
    Private WithEvents panel2 As System.Windows.Forms.Panel
    Private WithEvents buttDisconnect As System.Windows.Forms.Button
    Private WithEvents buttConnect As System.Windows.Forms.Button
    Private WithEvents XboxIP As System.Windows.Forms.TextBox
    Private WithEvents button1 As System.Windows.Forms.Button
    Private WithEvents toolStripContainer1 As System.Windows.Forms.ToolStripContainer
    Private WithEvents toolStrip1 As System.Windows.Forms.ToolStrip
    Private WithEvents toolStripDropDownButton1 As System.Windows.Forms.ToolStripDropDownButton
    Private WithEvents referenceEditorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents metaEditorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents hexEditorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents rebuilderToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents fixSystemLinkToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents pluginsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents toolStripDropDownButton2 As System.Windows.Forms.ToolStripDropDownButton
    Private WithEvents metaTreeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents toolsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents rawDataDropDown As System.Windows.Forms.ToolStripDropDownButton
    Private WithEvents label4 As System.Windows.Forms.Label
    Private WithEvents label6 As System.Windows.Forms.Label
    Private WithEvents panel3 As System.Windows.Forms.Panel
    Private WithEvents scanbspwithifp As System.Windows.Forms.CheckBox
    Private WithEvents soundsCheckBox As System.Windows.Forms.CheckBox
    Private WithEvents recursiveCheckBox As System.Windows.Forms.CheckBox
    Private WithEvents parsedCheckBox As System.Windows.Forms.CheckBox
    Private WithEvents loadMetaButton As System.Windows.Forms.Button
    Private WithEvents saveMetaButton As System.Windows.Forms.Button
    Private WithEvents label2 As System.Windows.Forms.Label
    Private WithEvents label5 As System.Windows.Forms.Label
    Private WithEvents label3 As System.Windows.Forms.Label
    Private WithEvents label1 As System.Windows.Forms.Label
    Private WithEvents signMapButton As System.Windows.Forms.Button
    Private WithEvents analyzeMapButton As System.Windows.Forms.Button
    Private WithEvents buildButton As System.Windows.Forms.Button
    Private WithEvents statusStrip1 As System.Windows.Forms.StatusStrip
    Private WithEvents progressbar As System.Windows.Forms.ToolStripProgressBar
    Private WithEvents statusbar As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenSkinFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveSkinFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents TrackBar4 As System.Windows.Forms.TrackBar
    Friend WithEvents TrackBar5 As System.Windows.Forms.TrackBar
    Friend WithEvents TrackBar6 As System.Windows.Forms.TrackBar
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents TextBox14 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents SkinInformationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RandomColorsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TrackBar3 As System.Windows.Forms.TrackBar
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TrackBar2 As System.Windows.Forms.TrackBar
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TrackBar1 As System.Windows.Forms.TrackBar
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Private WithEvents references As System.Windows.Forms.ListView
    Private WithEvents refs As System.Windows.Forms.ColumnHeader
    Private WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Private WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Private WithEvents LibraryPanel As System.Windows.Forms.Panel
End Class
