Namespace JALSAVEL
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.MH_Status = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.ListView46 = New System.Windows.Forms.ListView()
        Me.ColumnHeader45 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.TextBox47 = New System.Windows.Forms.TextBox()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.ListView39 = New System.Windows.Forms.ListView()
        Me.ColumnHeader38 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ListView38 = New System.Windows.Forms.ListView()
        Me.ColumnHeader37 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.TextBox46 = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.PictureBox111 = New System.Windows.Forms.PictureBox()
        Me.CheckBox94 = New System.Windows.Forms.CheckBox()
        Me.CheckBox93 = New System.Windows.Forms.CheckBox()
        Me.CheckBox91 = New System.Windows.Forms.CheckBox()
        Me.CheckBox92 = New System.Windows.Forms.CheckBox()
        Me.CheckBox90 = New System.Windows.Forms.CheckBox()
        Me.CheckBox89 = New System.Windows.Forms.CheckBox()
        Me.TextBox45 = New System.Windows.Forms.TextBox()
        Me.TextBox43 = New System.Windows.Forms.TextBox()
        Me.TextBox44 = New System.Windows.Forms.TextBox()
        Me.TextBox42 = New System.Windows.Forms.TextBox()
        Me.TextBox41 = New System.Windows.Forms.TextBox()
        Me.TextBox40 = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.ListView37 = New System.Windows.Forms.ListView()
        Me.ColumnHeader36 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.TextBox39 = New System.Windows.Forms.TextBox()
        Me.PictureBox110 = New System.Windows.Forms.PictureBox()
        Me.PictureBox109 = New System.Windows.Forms.PictureBox()
        Me.ListView35 = New System.Windows.Forms.ListView()
        Me.ColumnHeader34 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.PictureBox47 = New System.Windows.Forms.PictureBox()
        Me.PictureBox48 = New System.Windows.Forms.PictureBox()
        Me.PictureBox49 = New System.Windows.Forms.PictureBox()
        Me.PictureBox50 = New System.Windows.Forms.PictureBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TextBox18 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        CType(Me.PictureBox111, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox110, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox109, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox47, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox48, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox49, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox50, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = My.Resources.Resources.Button_Exit_0
        Me.PictureBox2.Location = New System.Drawing.Point(1068, 0)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(25, 21)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox2.TabIndex = 1
        Me.PictureBox2.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = My.Resources.Resources.Min_0
        Me.PictureBox3.Location = New System.Drawing.Point(1043, 0)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(25, 21)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox3.TabIndex = 2
        Me.PictureBox3.TabStop = False
        '
        'ListView1
        '
        Me.ListView1.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.ListView1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.MH_Status})
        Me.ListView1.Font = New System.Drawing.Font("Copperplate Gothic Bold", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListView1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(151, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.ListView1.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.ListView1.HideSelection = False
        Me.ListView1.Location = New System.Drawing.Point(163, 483)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(926, 66)
        Me.ListView1.TabIndex = 16
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'MH_Status
        '
        Me.MH_Status.Text = "MH_Status"
        Me.MH_Status.Width = 544
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage7)
        Me.TabControl1.Location = New System.Drawing.Point(147, 27)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(949, 433)
        Me.TabControl1.TabIndex = 17
        '
        'TabPage7
        '
        Me.TabPage7.BackgroundImage = My.Resources.Resources.Make_parts_Tab
        Me.TabPage7.Controls.Add(Me.ListView46)
        Me.TabPage7.Controls.Add(Me.ComboBox1)
        Me.TabPage7.Controls.Add(Me.Label70)
        Me.TabPage7.Controls.Add(Me.TextBox47)
        Me.TabPage7.Controls.Add(Me.Label69)
        Me.TabPage7.Controls.Add(Me.ListView39)
        Me.TabPage7.Controls.Add(Me.ListView38)
        Me.TabPage7.Controls.Add(Me.TextBox46)
        Me.TabPage7.Controls.Add(Me.Label32)
        Me.TabPage7.Controls.Add(Me.PictureBox111)
        Me.TabPage7.Controls.Add(Me.CheckBox94)
        Me.TabPage7.Controls.Add(Me.CheckBox93)
        Me.TabPage7.Controls.Add(Me.CheckBox91)
        Me.TabPage7.Controls.Add(Me.CheckBox92)
        Me.TabPage7.Controls.Add(Me.CheckBox90)
        Me.TabPage7.Controls.Add(Me.CheckBox89)
        Me.TabPage7.Controls.Add(Me.TextBox45)
        Me.TabPage7.Controls.Add(Me.TextBox43)
        Me.TabPage7.Controls.Add(Me.TextBox44)
        Me.TabPage7.Controls.Add(Me.TextBox42)
        Me.TabPage7.Controls.Add(Me.TextBox41)
        Me.TabPage7.Controls.Add(Me.TextBox40)
        Me.TabPage7.Controls.Add(Me.Label30)
        Me.TabPage7.Controls.Add(Me.ListView37)
        Me.TabPage7.Controls.Add(Me.TextBox39)
        Me.TabPage7.Controls.Add(Me.PictureBox110)
        Me.TabPage7.Controls.Add(Me.PictureBox109)
        Me.TabPage7.Controls.Add(Me.ListView35)
        Me.TabPage7.Location = New System.Drawing.Point(4, 22)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Size = New System.Drawing.Size(941, 407)
        Me.TabPage7.TabIndex = 6
        Me.TabPage7.Text = "Make parts"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'ListView46
        '
        Me.ListView46.BackColor = System.Drawing.Color.White
        Me.ListView46.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListView46.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader45})
        Me.ListView46.Font = New System.Drawing.Font("Copperplate Gothic Bold", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListView46.ForeColor = System.Drawing.Color.FromArgb(CType(CType(95, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(104, Byte), Integer))
        Me.ListView46.FullRowSelect = True
        Me.ListView46.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.ListView46.HoverSelection = True
        Me.ListView46.Location = New System.Drawing.Point(474, 191)
        Me.ListView46.Name = "ListView46"
        Me.ListView46.Size = New System.Drawing.Size(352, 58)
        Me.ListView46.TabIndex = 316
        Me.ListView46.UseCompatibleStateImageBehavior = False
        Me.ListView46.View = System.Windows.Forms.View.Details
        Me.ListView46.Visible = False
        '
        'ColumnHeader45
        '
        Me.ColumnHeader45.Text = "Kopira se iz Parta(s)"
        Me.ColumnHeader45.Width = 400
        '
        'ComboBox1
        '
        Me.ComboBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.ComboBox1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ComboBox1.Font = New System.Drawing.Font("Copperplate Gothic Bold", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(122, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.ComboBox1.ItemHeight = 10
        Me.ComboBox1.Items.AddRange(New Object() {"SCHNEIDMESSER", "SCHNEIDEINSATZ", "BUCHSENAUFNAHME", "LOKALNIEDERHALTER", "BUTZENBRECHER", "ABFALRUTSCHE", "SCHNEIDSTEMPEL", "DRUCKPLATTE", "HALTEPLATTE", "MULTIHALTEPLATTE", ""})
        Me.ComboBox1.Location = New System.Drawing.Point(35, 322)
        Me.ComboBox1.Margin = New System.Windows.Forms.Padding(0)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(161, 18)
        Me.ComboBox1.TabIndex = 284
        Me.ComboBox1.Text = "SCHNEIDMESSER"
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Font = New System.Drawing.Font("Copperplate Gothic Bold", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.ForeColor = System.Drawing.Color.FromArgb(CType(CType(218, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(10, Byte), Integer))
        Me.Label70.Location = New System.Drawing.Point(243, 8)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(181, 10)
        Me.Label70.TabIndex = 283
        Me.Label70.Text = "Info: Body can be publicated or not"
        '
        'TextBox47
        '
        Me.TextBox47.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.TextBox47.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox47.Font = New System.Drawing.Font("Copperplate Gothic Bold", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox47.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(122, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.TextBox47.Location = New System.Drawing.Point(149, 239)
        Me.TextBox47.Name = "TextBox47"
        Me.TextBox47.Size = New System.Drawing.Size(27, 11)
        Me.TextBox47.TabIndex = 282
        Me.TextBox47.Text = "1"
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Font = New System.Drawing.Font("Copperplate Gothic Bold", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.ForeColor = System.Drawing.Color.FromArgb(CType(CType(95, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(104, Byte), Integer))
        Me.Label69.Location = New System.Drawing.Point(49, 240)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(88, 10)
        Me.Label69.TabIndex = 281
        Me.Label69.Text = "Number of parts"
        '
        'ListView39
        '
        Me.ListView39.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader38})
        Me.ListView39.GridLines = True
        Me.ListView39.Location = New System.Drawing.Point(474, 263)
        Me.ListView39.Name = "ListView39"
        Me.ListView39.Size = New System.Drawing.Size(352, 33)
        Me.ListView39.TabIndex = 280
        Me.ListView39.UseCompatibleStateImageBehavior = False
        Me.ListView39.View = System.Windows.Forms.View.Details
        Me.ListView39.Visible = False
        '
        'ColumnHeader38
        '
        Me.ColumnHeader38.Text = "publikacije(Hide)"
        Me.ColumnHeader38.Width = 243
        '
        'ListView38
        '
        Me.ListView38.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader37})
        Me.ListView38.GridLines = True
        Me.ListView38.Location = New System.Drawing.Point(474, 302)
        Me.ListView38.Name = "ListView38"
        Me.ListView38.Size = New System.Drawing.Size(352, 24)
        Me.ListView38.TabIndex = 279
        Me.ListView38.UseCompatibleStateImageBehavior = False
        Me.ListView38.View = System.Windows.Forms.View.Details
        Me.ListView38.Visible = False
        '
        'ColumnHeader37
        '
        Me.ColumnHeader37.Text = "publikacije(Hide)"
        Me.ColumnHeader37.Width = 227
        '
        'TextBox46
        '
        Me.TextBox46.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.TextBox46.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox46.Font = New System.Drawing.Font("Copperplate Gothic Bold", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox46.ForeColor = System.Drawing.Color.FromArgb(CType(CType(218, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(10, Byte), Integer))
        Me.TextBox46.Location = New System.Drawing.Point(21, 377)
        Me.TextBox46.Name = "TextBox46"
        Me.TextBox46.Size = New System.Drawing.Size(188, 13)
        Me.TextBox46.TabIndex = 278
        Me.TextBox46.Visible = False
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Copperplate Gothic Bold", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.Label32.Location = New System.Drawing.Point(18, 361)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(99, 13)
        Me.Label32.TabIndex = 277
        Me.Label32.Text = "Copy from file"
        Me.Label32.Visible = False
        '
        'PictureBox111
        '
        Me.PictureBox111.Image = My.Resources.Resources.run_2_transparent
        Me.PictureBox111.Location = New System.Drawing.Point(878, 377)
        Me.PictureBox111.Name = "PictureBox111"
        Me.PictureBox111.Size = New System.Drawing.Size(46, 22)
        Me.PictureBox111.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox111.TabIndex = 276
        Me.PictureBox111.TabStop = False
        '
        'CheckBox94
        '
        Me.CheckBox94.AutoSize = True
        Me.CheckBox94.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox94.Checked = True
        Me.CheckBox94.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox94.Font = New System.Drawing.Font("Copperplate Gothic Bold", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox94.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(122, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.CheckBox94.Location = New System.Drawing.Point(31, 193)
        Me.CheckBox94.Name = "CheckBox94"
        Me.CheckBox94.Size = New System.Drawing.Size(133, 14)
        Me.CheckBox94.TabIndex = 275
        Me.CheckBox94.Text = "Make parts andy copy"
        Me.CheckBox94.UseVisualStyleBackColor = False
        '
        'CheckBox93
        '
        Me.CheckBox93.AutoSize = True
        Me.CheckBox93.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox93.Font = New System.Drawing.Font("Copperplate Gothic Bold", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox93.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(122, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.CheckBox93.Location = New System.Drawing.Point(31, 224)
        Me.CheckBox93.Name = "CheckBox93"
        Me.CheckBox93.Size = New System.Drawing.Size(107, 14)
        Me.CheckBox93.TabIndex = 274
        Me.CheckBox93.Text = "Make parts only"
        Me.CheckBox93.UseVisualStyleBackColor = False
        '
        'CheckBox91
        '
        Me.CheckBox91.AutoSize = True
        Me.CheckBox91.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox91.Font = New System.Drawing.Font("Copperplate Gothic Bold", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox91.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(122, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.CheckBox91.Location = New System.Drawing.Point(31, 148)
        Me.CheckBox91.Name = "CheckBox91"
        Me.CheckBox91.Size = New System.Drawing.Size(60, 14)
        Me.CheckBox91.TabIndex = 273
        Me.CheckBox91.Text = "POS +2"
        Me.CheckBox91.UseVisualStyleBackColor = False
        '
        'CheckBox92
        '
        Me.CheckBox92.AutoSize = True
        Me.CheckBox92.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox92.Checked = True
        Me.CheckBox92.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox92.Font = New System.Drawing.Font("Copperplate Gothic Bold", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox92.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(122, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.CheckBox92.Location = New System.Drawing.Point(31, 128)
        Me.CheckBox92.Name = "CheckBox92"
        Me.CheckBox92.Size = New System.Drawing.Size(60, 14)
        Me.CheckBox92.TabIndex = 272
        Me.CheckBox92.Text = "POS +1"
        Me.CheckBox92.UseVisualStyleBackColor = False
        '
        'CheckBox90
        '
        Me.CheckBox90.AutoSize = True
        Me.CheckBox90.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox90.Font = New System.Drawing.Font("Copperplate Gothic Bold", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox90.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(122, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.CheckBox90.Location = New System.Drawing.Point(31, 91)
        Me.CheckBox90.Name = "CheckBox90"
        Me.CheckBox90.Size = New System.Drawing.Size(73, 14)
        Me.CheckBox90.TabIndex = 271
        Me.CheckBox90.Text = "NO NTool"
        Me.CheckBox90.UseVisualStyleBackColor = False
        '
        'CheckBox89
        '
        Me.CheckBox89.AutoSize = True
        Me.CheckBox89.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox89.Checked = True
        Me.CheckBox89.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox89.Font = New System.Drawing.Font("Copperplate Gothic Bold", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox89.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(122, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.CheckBox89.Location = New System.Drawing.Point(31, 71)
        Me.CheckBox89.Name = "CheckBox89"
        Me.CheckBox89.Size = New System.Drawing.Size(55, 14)
        Me.CheckBox89.TabIndex = 270
        Me.CheckBox89.Text = "NTool"
        Me.CheckBox89.UseVisualStyleBackColor = False
        '
        'TextBox45
        '
        Me.TextBox45.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.TextBox45.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox45.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox45.Font = New System.Drawing.Font("Copperplate Gothic Bold", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox45.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(122, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.TextBox45.Location = New System.Drawing.Point(784, 95)
        Me.TextBox45.MaxLength = 12
        Me.TextBox45.Name = "TextBox45"
        Me.TextBox45.Size = New System.Drawing.Size(123, 11)
        Me.TextBox45.TabIndex = 269
        Me.TextBox45.UseWaitCursor = True
        '
        'TextBox43
        '
        Me.TextBox43.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.TextBox43.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox43.Font = New System.Drawing.Font("Copperplate Gothic Bold", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox43.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(122, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.TextBox43.Location = New System.Drawing.Point(535, 96)
        Me.TextBox43.MaxLength = 2
        Me.TextBox43.Name = "TextBox43"
        Me.TextBox43.Size = New System.Drawing.Size(22, 11)
        Me.TextBox43.TabIndex = 268
        Me.TextBox43.Text = "00"
        '
        'TextBox44
        '
        Me.TextBox44.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.TextBox44.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox44.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox44.Font = New System.Drawing.Font("Copperplate Gothic Bold", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox44.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(122, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.TextBox44.Location = New System.Drawing.Point(573, 96)
        Me.TextBox44.MaxLength = 25
        Me.TextBox44.Name = "TextBox44"
        Me.TextBox44.Size = New System.Drawing.Size(194, 11)
        Me.TextBox44.TabIndex = 267
        '
        'TextBox42
        '
        Me.TextBox42.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.TextBox42.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox42.Font = New System.Drawing.Font("Copperplate Gothic Bold", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox42.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(122, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.TextBox42.Location = New System.Drawing.Point(496, 96)
        Me.TextBox42.MaxLength = 3
        Me.TextBox42.Name = "TextBox42"
        Me.TextBox42.Size = New System.Drawing.Size(22, 11)
        Me.TextBox42.TabIndex = 266
        Me.TextBox42.Text = "200"
        '
        'TextBox41
        '
        Me.TextBox41.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.TextBox41.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox41.Font = New System.Drawing.Font("Copperplate Gothic Bold", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox41.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(122, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.TextBox41.Location = New System.Drawing.Point(461, 96)
        Me.TextBox41.MaxLength = 2
        Me.TextBox41.Name = "TextBox41"
        Me.TextBox41.Size = New System.Drawing.Size(22, 11)
        Me.TextBox41.TabIndex = 265
        Me.TextBox41.Text = "51"
        '
        'TextBox40
        '
        Me.TextBox40.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.TextBox40.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox40.Font = New System.Drawing.Font("Copperplate Gothic Bold", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox40.ForeColor = System.Drawing.Color.FromArgb(CType(CType(218, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(10, Byte), Integer))
        Me.TextBox40.Location = New System.Drawing.Point(355, 381)
        Me.TextBox40.Name = "TextBox40"
        Me.TextBox40.Size = New System.Drawing.Size(379, 13)
        Me.TextBox40.TabIndex = 264
        Me.TextBox40.Visible = False
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Copperplate Gothic Bold", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.Label30.Location = New System.Drawing.Point(352, 367)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(91, 13)
        Me.Label30.TabIndex = 263
        Me.Label30.Text = "File Location"
        Me.Label30.Visible = False
        '
        'ListView37
        '
        Me.ListView37.BackColor = System.Drawing.Color.White
        Me.ListView37.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListView37.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader36})
        Me.ListView37.Font = New System.Drawing.Font("Copperplate Gothic Bold", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListView37.ForeColor = System.Drawing.Color.FromArgb(CType(CType(95, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(104, Byte), Integer))
        Me.ListView37.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.ListView37.Location = New System.Drawing.Point(446, 124)
        Me.ListView37.Name = "ListView37"
        Me.ListView37.Size = New System.Drawing.Size(471, 231)
        Me.ListView37.TabIndex = 262
        Me.ListView37.UseCompatibleStateImageBehavior = False
        Me.ListView37.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader36
        '
        Me.ColumnHeader36.Text = "Kopira se iz Parta(s)"
        Me.ColumnHeader36.Width = 395
        '
        'TextBox39
        '
        Me.TextBox39.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.TextBox39.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox39.Font = New System.Drawing.Font("Copperplate Gothic Bold", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox39.ForeColor = System.Drawing.Color.FromArgb(CType(CType(95, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(104, Byte), Integer))
        Me.TextBox39.Location = New System.Drawing.Point(460, 68)
        Me.TextBox39.Name = "TextBox39"
        Me.TextBox39.Size = New System.Drawing.Size(379, 11)
        Me.TextBox39.TabIndex = 261
        Me.TextBox39.Text = "Select mouting unite"
        '
        'PictureBox110
        '
        Me.PictureBox110.Image = My.Resources.Resources.Run_3
        Me.PictureBox110.Location = New System.Drawing.Point(865, 64)
        Me.PictureBox110.Name = "PictureBox110"
        Me.PictureBox110.Size = New System.Drawing.Size(47, 20)
        Me.PictureBox110.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox110.TabIndex = 260
        Me.PictureBox110.TabStop = False
        '
        'PictureBox109
        '
        Me.PictureBox109.Image = My.Resources.Resources.selectodys_transparent
        Me.PictureBox109.Location = New System.Drawing.Point(241, 49)
        Me.PictureBox109.Name = "PictureBox109"
        Me.PictureBox109.Size = New System.Drawing.Size(185, 18)
        Me.PictureBox109.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox109.TabIndex = 258
        Me.PictureBox109.TabStop = False
        '
        'ListView35
        '
        Me.ListView35.BackColor = System.Drawing.Color.White
        Me.ListView35.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListView35.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader34})
        Me.ListView35.Font = New System.Drawing.Font("Copperplate Gothic Bold", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListView35.ForeColor = System.Drawing.Color.FromArgb(CType(CType(95, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(104, Byte), Integer))
        Me.ListView35.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.ListView35.Location = New System.Drawing.Point(244, 81)
        Me.ListView35.Name = "ListView35"
        Me.ListView35.Size = New System.Drawing.Size(178, 274)
        Me.ListView35.TabIndex = 257
        Me.ListView35.UseCompatibleStateImageBehavior = False
        Me.ListView35.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader34
        '
        Me.ColumnHeader34.Text = "Selektovani Body(s)"
        Me.ColumnHeader34.Width = 172
        '
        'PictureBox47
        '
        Me.PictureBox47.Location = New System.Drawing.Point(147, 453)
        Me.PictureBox47.Name = "PictureBox47"
        Me.PictureBox47.Size = New System.Drawing.Size(958, 10)
        Me.PictureBox47.TabIndex = 36
        Me.PictureBox47.TabStop = False
        '
        'PictureBox48
        '
        Me.PictureBox48.Location = New System.Drawing.Point(147, 23)
        Me.PictureBox48.Name = "PictureBox48"
        Me.PictureBox48.Size = New System.Drawing.Size(958, 29)
        Me.PictureBox48.TabIndex = 37
        Me.PictureBox48.TabStop = False
        '
        'PictureBox49
        '
        Me.PictureBox49.Location = New System.Drawing.Point(1088, 51)
        Me.PictureBox49.Name = "PictureBox49"
        Me.PictureBox49.Size = New System.Drawing.Size(10, 405)
        Me.PictureBox49.TabIndex = 257
        Me.PictureBox49.TabStop = False
        '
        'PictureBox50
        '
        Me.PictureBox50.Location = New System.Drawing.Point(146, 50)
        Me.PictureBox50.Name = "PictureBox50"
        Me.PictureBox50.Size = New System.Drawing.Size(10, 405)
        Me.PictureBox50.TabIndex = 259
        Me.PictureBox50.TabStop = False
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Copperplate Gothic Light", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.Label19.Location = New System.Drawing.Point(735, 487)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(81, 12)
        Me.Label19.TabIndex = 260
        Me.Label19.Text = "NameCheker"
        Me.Label19.Visible = False
        '
        'TextBox18
        '
        Me.TextBox18.Location = New System.Drawing.Point(821, 483)
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.Size = New System.Drawing.Size(275, 20)
        Me.TextBox18.TabIndex = 259
        Me.TextBox18.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Copperplate Gothic Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(95, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(104, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(45, 52)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(53, 28)
        Me.Label1.TabIndex = 262
        Me.Label1.Text = "MAKE " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "PARTS" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(-2, 130)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(142, 359)
        Me.PictureBox1.TabIndex = 263
        Me.PictureBox1.TabStop = False
        '
        'TextBox1
        '
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(16, 144)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(110, 54)
        Me.TextBox1.TabIndex = 264
        Me.TextBox1.Text = "Welcome to my make part CATIA macro. "
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = My.Resources.Resources.buy
        Me.PictureBox4.Location = New System.Drawing.Point(12, 395)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(114, 44)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox4.TabIndex = 265
        Me.PictureBox4.TabStop = False
        '
        'TextBox2
        '
        Me.TextBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox2.Location = New System.Drawing.Point(12, 335)
        Me.TextBox2.Multiline = True
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(114, 54)
        Me.TextBox2.TabIndex = 266
        Me.TextBox2.Text = "If you like this macro, you can buy it."
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = My.Resources.Resources.Start_Page
        Me.ClientSize = New System.Drawing.Size(1100, 550)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.PictureBox50)
        Me.Controls.Add(Me.TextBox18)
        Me.Controls.Add(Me.PictureBox49)
        Me.Controls.Add(Me.PictureBox48)
        Me.Controls.Add(Me.PictureBox47)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.ListView1)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.PictureBox2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form1"
        Me.Text = "Form1"
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage7.PerformLayout()
        CType(Me.PictureBox111, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox110, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox109, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox47, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox48, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox49, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox50, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents MH_Status As System.Windows.Forms.ColumnHeader
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage7 As System.Windows.Forms.TabPage
    Friend WithEvents PictureBox47 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox48 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox49 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox50 As System.Windows.Forms.PictureBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents TextBox18 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents TextBox47 As System.Windows.Forms.TextBox
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents ListView39 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader38 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ListView38 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader37 As System.Windows.Forms.ColumnHeader
    Friend WithEvents TextBox46 As System.Windows.Forms.TextBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents PictureBox111 As System.Windows.Forms.PictureBox
    Friend WithEvents CheckBox94 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox93 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox91 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox92 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox90 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox89 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox45 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox43 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox44 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox42 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox41 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox40 As System.Windows.Forms.TextBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Private WithEvents ListView37 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader36 As System.Windows.Forms.ColumnHeader
    Friend WithEvents TextBox39 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox110 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox109 As System.Windows.Forms.PictureBox
    Friend WithEvents ListView35 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader34 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Private WithEvents ListView46 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader45 As System.Windows.Forms.ColumnHeader
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
End Class
End Namespace
