Partial Class GateMan_I_Patch_Editor
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.cbbCOMPorts = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.tbLev0 = New System.Windows.Forms.TrackBar()
        Me.btnUpdate = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.tbLev3 = New System.Windows.Forms.TrackBar()
        Me.lblLev3 = New System.Windows.Forms.Label()
        Me.tbLev2 = New System.Windows.Forms.TrackBar()
        Me.lblLev2 = New System.Windows.Forms.Label()
        Me.tbLev1 = New System.Windows.Forms.TrackBar()
        Me.lblLev1 = New System.Windows.Forms.Label()
        Me.lblLev0 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.tbNoiseMod3 = New System.Windows.Forms.TrackBar()
        Me.lblNoiseMod3 = New System.Windows.Forms.Label()
        Me.tbNoiseMod2 = New System.Windows.Forms.TrackBar()
        Me.lblNoiseMod2 = New System.Windows.Forms.Label()
        Me.tbNoiseMod1 = New System.Windows.Forms.TrackBar()
        Me.lblNoiseMod1 = New System.Windows.Forms.Label()
        Me.tbNoiseMod0 = New System.Windows.Forms.TrackBar()
        Me.lblNoiseMod0 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.tbPortTime3 = New System.Windows.Forms.TrackBar()
        Me.lblPortTime3 = New System.Windows.Forms.Label()
        Me.tbPortTime2 = New System.Windows.Forms.TrackBar()
        Me.lblPortTime2 = New System.Windows.Forms.Label()
        Me.tbPortTime1 = New System.Windows.Forms.TrackBar()
        Me.lblPortTime1 = New System.Windows.Forms.Label()
        Me.tbPortTime0 = New System.Windows.Forms.TrackBar()
        Me.lblPortTime0 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.tbFineTune3 = New System.Windows.Forms.TrackBar()
        Me.lblFineTune3 = New System.Windows.Forms.Label()
        Me.tbFineTune2 = New System.Windows.Forms.TrackBar()
        Me.lblFineTune2 = New System.Windows.Forms.Label()
        Me.tbFineTune1 = New System.Windows.Forms.TrackBar()
        Me.lblFineTune1 = New System.Windows.Forms.Label()
        Me.tbFineTune0 = New System.Windows.Forms.TrackBar()
        Me.lblFineTune0 = New System.Windows.Forms.Label()
        Me.txtCrsTune3 = New System.Windows.Forms.TextBox()
        Me.txtCrsTune2 = New System.Windows.Forms.TextBox()
        Me.txtCrsTune1 = New System.Windows.Forms.TextBox()
        Me.txtCrsTune0 = New System.Windows.Forms.TextBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.dudWaveform3 = New System.Windows.Forms.DomainUpDown()
        Me.dudWaveform2 = New System.Windows.Forms.DomainUpDown()
        Me.dudWaveform1 = New System.Windows.Forms.DomainUpDown()
        Me.dudWaveform0 = New System.Windows.Forms.DomainUpDown()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.dudPWMsrc3 = New System.Windows.Forms.DomainUpDown()
        Me.dudPWMsrc2 = New System.Windows.Forms.DomainUpDown()
        Me.dudPWMsrc1 = New System.Windows.Forms.DomainUpDown()
        Me.dudPWMsrc0 = New System.Windows.Forms.DomainUpDown()
        Me.cbbPWMConfig3 = New System.Windows.Forms.ComboBox()
        Me.cbbPWMConfig2 = New System.Windows.Forms.ComboBox()
        Me.cbbPWMConfig1 = New System.Windows.Forms.ComboBox()
        Me.cbbPWMConfig0 = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.cbbNoiseBW3 = New System.Windows.Forms.ComboBox()
        Me.cbbNoiseBW2 = New System.Windows.Forms.ComboBox()
        Me.cbbNoiseBW1 = New System.Windows.Forms.ComboBox()
        Me.cbbNoiseBW0 = New System.Windows.Forms.ComboBox()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.pnlNCFadsr = New System.Windows.Forms.Panel()
        Me.cbbNCFadsrSUSmodSRC = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.cbbNCFadsrPKmodSRC = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.cbbNCFadsrMINval = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.cbbNCFadsrPKval = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.cbbNCFadsrR = New System.Windows.Forms.ComboBox()
        Me.cbbNCFadsrS = New System.Windows.Forms.ComboBox()
        Me.cbbNCFadsrD = New System.Windows.Forms.ComboBox()
        Me.cbbNCFadsrA = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.pnlNCAadsr = New System.Windows.Forms.Panel()
        Me.cbbNCAadsrSUSmodSRC = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.cbbNCAadsrPKmodSRC = New System.Windows.Forms.ComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.cbbNCAadsrMINval = New System.Windows.Forms.ComboBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.cbbNCAadsrPKval = New System.Windows.Forms.ComboBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.cbbNCAadsrR = New System.Windows.Forms.ComboBox()
        Me.cbbNCAadsrS = New System.Windows.Forms.ComboBox()
        Me.cbbNCAadsrD = New System.Windows.Forms.ComboBox()
        Me.cbbNCAadsrA = New System.Windows.Forms.ComboBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.lblGAIN = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.cbbAMPLIFIER = New System.Windows.Forms.ComboBox()
        Me.cbbTRANSPOSE = New System.Windows.Forms.ComboBox()
        Me.status = New System.Windows.Forms.Label()
        Me.btnSAVE = New System.Windows.Forms.Button()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.btnLOAD = New System.Windows.Forms.Button()
        Me.lblPatchName = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        CType(Me.tbLev0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.tbLev3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbLev2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbLev1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.tbNoiseMod3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbNoiseMod2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbNoiseMod1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbNoiseMod0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        CType(Me.tbPortTime3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbPortTime2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbPortTime1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbPortTime0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        CType(Me.tbFineTune3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbFineTune2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbFineTune1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbFineTune0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.SuspendLayout()
        '
        'cbbCOMPorts
        '
        Me.cbbCOMPorts.FormattingEnabled = True
        Me.cbbCOMPorts.Location = New System.Drawing.Point(49, 4)
        Me.cbbCOMPorts.Name = "cbbCOMPorts"
        Me.cbbCOMPorts.Size = New System.Drawing.Size(60, 21)
        Me.cbbCOMPorts.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(3, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "PORT:"
        '
        'tbLev0
        '
        Me.tbLev0.Location = New System.Drawing.Point(13, 19)
        Me.tbLev0.Maximum = 16383
        Me.tbLev0.Name = "tbLev0"
        Me.tbLev0.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.tbLev0.Size = New System.Drawing.Size(42, 735)
        Me.tbLev0.TabIndex = 2
        Me.tbLev0.TickFrequency = 512
        '
        'btnUpdate
        '
        Me.btnUpdate.BackColor = System.Drawing.Color.Lime
        Me.btnUpdate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUpdate.Location = New System.Drawing.Point(115, 4)
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.Size = New System.Drawing.Size(75, 27)
        Me.btnUpdate.TabIndex = 3
        Me.btnUpdate.Text = "UPDATE"
        Me.btnUpdate.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox1.Controls.Add(Me.tbLev3)
        Me.GroupBox1.Controls.Add(Me.lblLev3)
        Me.GroupBox1.Controls.Add(Me.tbLev2)
        Me.GroupBox1.Controls.Add(Me.lblLev2)
        Me.GroupBox1.Controls.Add(Me.tbLev1)
        Me.GroupBox1.Controls.Add(Me.lblLev1)
        Me.GroupBox1.Controls.Add(Me.tbLev0)
        Me.GroupBox1.Controls.Add(Me.lblLev0)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 37)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(174, 783)
        Me.GroupBox1.TabIndex = 7
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "NCO LEVEL"
        '
        'tbLev3
        '
        Me.tbLev3.Location = New System.Drawing.Point(130, 19)
        Me.tbLev3.Maximum = 16383
        Me.tbLev3.Name = "tbLev3"
        Me.tbLev3.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.tbLev3.Size = New System.Drawing.Size(42, 735)
        Me.tbLev3.TabIndex = 15
        Me.tbLev3.TickFrequency = 512
        '
        'lblLev3
        '
        Me.lblLev3.AutoSize = True
        Me.lblLev3.Location = New System.Drawing.Point(125, 757)
        Me.lblLev3.Name = "lblLev3"
        Me.lblLev3.Size = New System.Drawing.Size(13, 13)
        Me.lblLev3.TabIndex = 16
        Me.lblLev3.Text = "0"
        '
        'tbLev2
        '
        Me.tbLev2.Location = New System.Drawing.Point(91, 19)
        Me.tbLev2.Maximum = 16383
        Me.tbLev2.Name = "tbLev2"
        Me.tbLev2.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.tbLev2.Size = New System.Drawing.Size(42, 735)
        Me.tbLev2.TabIndex = 12
        Me.tbLev2.TickFrequency = 512
        '
        'lblLev2
        '
        Me.lblLev2.AutoSize = True
        Me.lblLev2.Location = New System.Drawing.Point(86, 757)
        Me.lblLev2.Name = "lblLev2"
        Me.lblLev2.Size = New System.Drawing.Size(13, 13)
        Me.lblLev2.TabIndex = 13
        Me.lblLev2.Text = "0"
        '
        'tbLev1
        '
        Me.tbLev1.Location = New System.Drawing.Point(52, 19)
        Me.tbLev1.Maximum = 16383
        Me.tbLev1.Name = "tbLev1"
        Me.tbLev1.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.tbLev1.Size = New System.Drawing.Size(42, 735)
        Me.tbLev1.TabIndex = 9
        Me.tbLev1.TickFrequency = 512
        '
        'lblLev1
        '
        Me.lblLev1.AutoSize = True
        Me.lblLev1.Location = New System.Drawing.Point(47, 757)
        Me.lblLev1.Name = "lblLev1"
        Me.lblLev1.Size = New System.Drawing.Size(13, 13)
        Me.lblLev1.TabIndex = 10
        Me.lblLev1.Text = "0"
        '
        'lblLev0
        '
        Me.lblLev0.AutoSize = True
        Me.lblLev0.Location = New System.Drawing.Point(8, 757)
        Me.lblLev0.Name = "lblLev0"
        Me.lblLev0.Size = New System.Drawing.Size(13, 13)
        Me.lblLev0.TabIndex = 8
        Me.lblLev0.Text = "0"
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox2.Controls.Add(Me.tbNoiseMod3)
        Me.GroupBox2.Controls.Add(Me.lblNoiseMod3)
        Me.GroupBox2.Controls.Add(Me.tbNoiseMod2)
        Me.GroupBox2.Controls.Add(Me.lblNoiseMod2)
        Me.GroupBox2.Controls.Add(Me.tbNoiseMod1)
        Me.GroupBox2.Controls.Add(Me.lblNoiseMod1)
        Me.GroupBox2.Controls.Add(Me.tbNoiseMod0)
        Me.GroupBox2.Controls.Add(Me.lblNoiseMod0)
        Me.GroupBox2.Location = New System.Drawing.Point(186, 37)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(174, 783)
        Me.GroupBox2.TabIndex = 10
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "NOISE MOD LEVEL"
        '
        'tbNoiseMod3
        '
        Me.tbNoiseMod3.Location = New System.Drawing.Point(130, 19)
        Me.tbNoiseMod3.Maximum = 16383
        Me.tbNoiseMod3.Name = "tbNoiseMod3"
        Me.tbNoiseMod3.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.tbNoiseMod3.Size = New System.Drawing.Size(42, 735)
        Me.tbNoiseMod3.TabIndex = 15
        Me.tbNoiseMod3.TickFrequency = 512
        '
        'lblNoiseMod3
        '
        Me.lblNoiseMod3.AutoSize = True
        Me.lblNoiseMod3.Location = New System.Drawing.Point(125, 757)
        Me.lblNoiseMod3.Name = "lblNoiseMod3"
        Me.lblNoiseMod3.Size = New System.Drawing.Size(13, 13)
        Me.lblNoiseMod3.TabIndex = 16
        Me.lblNoiseMod3.Text = "0"
        '
        'tbNoiseMod2
        '
        Me.tbNoiseMod2.Location = New System.Drawing.Point(91, 19)
        Me.tbNoiseMod2.Maximum = 16383
        Me.tbNoiseMod2.Name = "tbNoiseMod2"
        Me.tbNoiseMod2.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.tbNoiseMod2.Size = New System.Drawing.Size(42, 735)
        Me.tbNoiseMod2.TabIndex = 12
        Me.tbNoiseMod2.TickFrequency = 512
        '
        'lblNoiseMod2
        '
        Me.lblNoiseMod2.AutoSize = True
        Me.lblNoiseMod2.Location = New System.Drawing.Point(86, 757)
        Me.lblNoiseMod2.Name = "lblNoiseMod2"
        Me.lblNoiseMod2.Size = New System.Drawing.Size(13, 13)
        Me.lblNoiseMod2.TabIndex = 13
        Me.lblNoiseMod2.Text = "0"
        '
        'tbNoiseMod1
        '
        Me.tbNoiseMod1.Location = New System.Drawing.Point(52, 19)
        Me.tbNoiseMod1.Maximum = 16383
        Me.tbNoiseMod1.Name = "tbNoiseMod1"
        Me.tbNoiseMod1.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.tbNoiseMod1.Size = New System.Drawing.Size(42, 735)
        Me.tbNoiseMod1.TabIndex = 9
        Me.tbNoiseMod1.TickFrequency = 512
        '
        'lblNoiseMod1
        '
        Me.lblNoiseMod1.AutoSize = True
        Me.lblNoiseMod1.Location = New System.Drawing.Point(47, 757)
        Me.lblNoiseMod1.Name = "lblNoiseMod1"
        Me.lblNoiseMod1.Size = New System.Drawing.Size(13, 13)
        Me.lblNoiseMod1.TabIndex = 10
        Me.lblNoiseMod1.Text = "0"
        '
        'tbNoiseMod0
        '
        Me.tbNoiseMod0.Location = New System.Drawing.Point(13, 19)
        Me.tbNoiseMod0.Maximum = 16383
        Me.tbNoiseMod0.Name = "tbNoiseMod0"
        Me.tbNoiseMod0.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.tbNoiseMod0.Size = New System.Drawing.Size(42, 735)
        Me.tbNoiseMod0.TabIndex = 2
        Me.tbNoiseMod0.TickFrequency = 512
        '
        'lblNoiseMod0
        '
        Me.lblNoiseMod0.AutoSize = True
        Me.lblNoiseMod0.Location = New System.Drawing.Point(8, 757)
        Me.lblNoiseMod0.Name = "lblNoiseMod0"
        Me.lblNoiseMod0.Size = New System.Drawing.Size(13, 13)
        Me.lblNoiseMod0.TabIndex = 8
        Me.lblNoiseMod0.Text = "0"
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox3.Controls.Add(Me.tbPortTime3)
        Me.GroupBox3.Controls.Add(Me.lblPortTime3)
        Me.GroupBox3.Controls.Add(Me.tbPortTime2)
        Me.GroupBox3.Controls.Add(Me.lblPortTime2)
        Me.GroupBox3.Controls.Add(Me.tbPortTime1)
        Me.GroupBox3.Controls.Add(Me.lblPortTime1)
        Me.GroupBox3.Controls.Add(Me.tbPortTime0)
        Me.GroupBox3.Controls.Add(Me.lblPortTime0)
        Me.GroupBox3.Location = New System.Drawing.Point(366, 37)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(174, 783)
        Me.GroupBox3.TabIndex = 11
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "PORTAMENTO TIME"
        '
        'tbPortTime3
        '
        Me.tbPortTime3.Location = New System.Drawing.Point(130, 19)
        Me.tbPortTime3.Maximum = 16383
        Me.tbPortTime3.Name = "tbPortTime3"
        Me.tbPortTime3.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.tbPortTime3.Size = New System.Drawing.Size(42, 735)
        Me.tbPortTime3.TabIndex = 15
        Me.tbPortTime3.TickFrequency = 512
        '
        'lblPortTime3
        '
        Me.lblPortTime3.AutoSize = True
        Me.lblPortTime3.Location = New System.Drawing.Point(125, 757)
        Me.lblPortTime3.Name = "lblPortTime3"
        Me.lblPortTime3.Size = New System.Drawing.Size(13, 13)
        Me.lblPortTime3.TabIndex = 16
        Me.lblPortTime3.Text = "0"
        '
        'tbPortTime2
        '
        Me.tbPortTime2.Location = New System.Drawing.Point(91, 19)
        Me.tbPortTime2.Maximum = 16383
        Me.tbPortTime2.Name = "tbPortTime2"
        Me.tbPortTime2.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.tbPortTime2.Size = New System.Drawing.Size(42, 735)
        Me.tbPortTime2.TabIndex = 12
        Me.tbPortTime2.TickFrequency = 512
        '
        'lblPortTime2
        '
        Me.lblPortTime2.AutoSize = True
        Me.lblPortTime2.Location = New System.Drawing.Point(86, 757)
        Me.lblPortTime2.Name = "lblPortTime2"
        Me.lblPortTime2.Size = New System.Drawing.Size(13, 13)
        Me.lblPortTime2.TabIndex = 13
        Me.lblPortTime2.Text = "0"
        '
        'tbPortTime1
        '
        Me.tbPortTime1.Location = New System.Drawing.Point(52, 19)
        Me.tbPortTime1.Maximum = 16383
        Me.tbPortTime1.Name = "tbPortTime1"
        Me.tbPortTime1.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.tbPortTime1.Size = New System.Drawing.Size(42, 735)
        Me.tbPortTime1.TabIndex = 9
        Me.tbPortTime1.TickFrequency = 512
        '
        'lblPortTime1
        '
        Me.lblPortTime1.AutoSize = True
        Me.lblPortTime1.Location = New System.Drawing.Point(47, 757)
        Me.lblPortTime1.Name = "lblPortTime1"
        Me.lblPortTime1.Size = New System.Drawing.Size(13, 13)
        Me.lblPortTime1.TabIndex = 10
        Me.lblPortTime1.Text = "0"
        '
        'tbPortTime0
        '
        Me.tbPortTime0.Location = New System.Drawing.Point(13, 19)
        Me.tbPortTime0.Maximum = 16383
        Me.tbPortTime0.Name = "tbPortTime0"
        Me.tbPortTime0.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.tbPortTime0.Size = New System.Drawing.Size(42, 735)
        Me.tbPortTime0.TabIndex = 2
        Me.tbPortTime0.TickFrequency = 512
        '
        'lblPortTime0
        '
        Me.lblPortTime0.AutoSize = True
        Me.lblPortTime0.Location = New System.Drawing.Point(8, 757)
        Me.lblPortTime0.Name = "lblPortTime0"
        Me.lblPortTime0.Size = New System.Drawing.Size(13, 13)
        Me.lblPortTime0.TabIndex = 8
        Me.lblPortTime0.Text = "0"
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox4.Controls.Add(Me.tbFineTune3)
        Me.GroupBox4.Controls.Add(Me.lblFineTune3)
        Me.GroupBox4.Controls.Add(Me.tbFineTune2)
        Me.GroupBox4.Controls.Add(Me.lblFineTune2)
        Me.GroupBox4.Controls.Add(Me.tbFineTune1)
        Me.GroupBox4.Controls.Add(Me.lblFineTune1)
        Me.GroupBox4.Controls.Add(Me.tbFineTune0)
        Me.GroupBox4.Controls.Add(Me.lblFineTune0)
        Me.GroupBox4.Location = New System.Drawing.Point(546, 37)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(174, 731)
        Me.GroupBox4.TabIndex = 12
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "FINE TUNING"
        '
        'tbFineTune3
        '
        Me.tbFineTune3.Location = New System.Drawing.Point(130, 19)
        Me.tbFineTune3.Maximum = 4095
        Me.tbFineTune3.Minimum = -4095
        Me.tbFineTune3.Name = "tbFineTune3"
        Me.tbFineTune3.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.tbFineTune3.Size = New System.Drawing.Size(42, 682)
        Me.tbFineTune3.TabIndex = 15
        Me.tbFineTune3.TickFrequency = 256
        '
        'lblFineTune3
        '
        Me.lblFineTune3.AutoSize = True
        Me.lblFineTune3.Location = New System.Drawing.Point(127, 704)
        Me.lblFineTune3.Name = "lblFineTune3"
        Me.lblFineTune3.Size = New System.Drawing.Size(13, 13)
        Me.lblFineTune3.TabIndex = 16
        Me.lblFineTune3.Text = "0"
        '
        'tbFineTune2
        '
        Me.tbFineTune2.Location = New System.Drawing.Point(91, 19)
        Me.tbFineTune2.Maximum = 4095
        Me.tbFineTune2.Minimum = -4095
        Me.tbFineTune2.Name = "tbFineTune2"
        Me.tbFineTune2.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.tbFineTune2.Size = New System.Drawing.Size(42, 682)
        Me.tbFineTune2.TabIndex = 12
        Me.tbFineTune2.TickFrequency = 256
        '
        'lblFineTune2
        '
        Me.lblFineTune2.AutoSize = True
        Me.lblFineTune2.Location = New System.Drawing.Point(88, 704)
        Me.lblFineTune2.Name = "lblFineTune2"
        Me.lblFineTune2.Size = New System.Drawing.Size(13, 13)
        Me.lblFineTune2.TabIndex = 13
        Me.lblFineTune2.Text = "0"
        '
        'tbFineTune1
        '
        Me.tbFineTune1.Location = New System.Drawing.Point(52, 19)
        Me.tbFineTune1.Maximum = 4095
        Me.tbFineTune1.Minimum = -4095
        Me.tbFineTune1.Name = "tbFineTune1"
        Me.tbFineTune1.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.tbFineTune1.Size = New System.Drawing.Size(42, 682)
        Me.tbFineTune1.TabIndex = 9
        Me.tbFineTune1.TickFrequency = 256
        '
        'lblFineTune1
        '
        Me.lblFineTune1.AutoSize = True
        Me.lblFineTune1.Location = New System.Drawing.Point(49, 704)
        Me.lblFineTune1.Name = "lblFineTune1"
        Me.lblFineTune1.Size = New System.Drawing.Size(13, 13)
        Me.lblFineTune1.TabIndex = 10
        Me.lblFineTune1.Text = "0"
        '
        'tbFineTune0
        '
        Me.tbFineTune0.Location = New System.Drawing.Point(13, 19)
        Me.tbFineTune0.Maximum = 4095
        Me.tbFineTune0.Minimum = -4095
        Me.tbFineTune0.Name = "tbFineTune0"
        Me.tbFineTune0.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.tbFineTune0.Size = New System.Drawing.Size(42, 682)
        Me.tbFineTune0.TabIndex = 2
        Me.tbFineTune0.TickFrequency = 256
        '
        'lblFineTune0
        '
        Me.lblFineTune0.AutoSize = True
        Me.lblFineTune0.Location = New System.Drawing.Point(10, 704)
        Me.lblFineTune0.Name = "lblFineTune0"
        Me.lblFineTune0.Size = New System.Drawing.Size(13, 13)
        Me.lblFineTune0.TabIndex = 8
        Me.lblFineTune0.Text = "0"
        '
        'txtCrsTune3
        '
        Me.txtCrsTune3.Location = New System.Drawing.Point(127, 20)
        Me.txtCrsTune3.Name = "txtCrsTune3"
        Me.txtCrsTune3.Size = New System.Drawing.Size(30, 20)
        Me.txtCrsTune3.TabIndex = 20
        Me.txtCrsTune3.Text = "0"
        '
        'txtCrsTune2
        '
        Me.txtCrsTune2.Location = New System.Drawing.Point(88, 20)
        Me.txtCrsTune2.Name = "txtCrsTune2"
        Me.txtCrsTune2.Size = New System.Drawing.Size(30, 20)
        Me.txtCrsTune2.TabIndex = 19
        Me.txtCrsTune2.Text = "0"
        '
        'txtCrsTune1
        '
        Me.txtCrsTune1.Location = New System.Drawing.Point(49, 20)
        Me.txtCrsTune1.Name = "txtCrsTune1"
        Me.txtCrsTune1.Size = New System.Drawing.Size(30, 20)
        Me.txtCrsTune1.TabIndex = 18
        Me.txtCrsTune1.Text = "0"
        '
        'txtCrsTune0
        '
        Me.txtCrsTune0.Location = New System.Drawing.Point(10, 20)
        Me.txtCrsTune0.Name = "txtCrsTune0"
        Me.txtCrsTune0.Size = New System.Drawing.Size(30, 20)
        Me.txtCrsTune0.TabIndex = 17
        Me.txtCrsTune0.Text = "0"
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox5.Controls.Add(Me.dudWaveform3)
        Me.GroupBox5.Controls.Add(Me.dudWaveform2)
        Me.GroupBox5.Controls.Add(Me.dudWaveform1)
        Me.GroupBox5.Controls.Add(Me.dudWaveform0)
        Me.GroupBox5.Location = New System.Drawing.Point(726, 37)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(500, 48)
        Me.GroupBox5.TabIndex = 13
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "WAVEFORM"
        '
        'dudWaveform3
        '
        Me.dudWaveform3.BackColor = System.Drawing.Color.White
        Me.dudWaveform3.Items.Add("TRI")
        Me.dudWaveform3.Items.Add("SAW")
        Me.dudWaveform3.Items.Add("PWM")
        Me.dudWaveform3.Items.Add("SINE")
        Me.dudWaveform3.Location = New System.Drawing.Point(400, 19)
        Me.dudWaveform3.Name = "dudWaveform3"
        Me.dudWaveform3.ReadOnly = True
        Me.dudWaveform3.Size = New System.Drawing.Size(84, 20)
        Me.dudWaveform3.TabIndex = 23
        Me.dudWaveform3.Text = "TRI"
        '
        'dudWaveform2
        '
        Me.dudWaveform2.BackColor = System.Drawing.Color.White
        Me.dudWaveform2.Items.Add("TRI")
        Me.dudWaveform2.Items.Add("SAW")
        Me.dudWaveform2.Items.Add("PWM")
        Me.dudWaveform2.Items.Add("SINE")
        Me.dudWaveform2.Location = New System.Drawing.Point(306, 19)
        Me.dudWaveform2.Name = "dudWaveform2"
        Me.dudWaveform2.ReadOnly = True
        Me.dudWaveform2.Size = New System.Drawing.Size(88, 20)
        Me.dudWaveform2.TabIndex = 22
        Me.dudWaveform2.Text = "TRI"
        '
        'dudWaveform1
        '
        Me.dudWaveform1.BackColor = System.Drawing.Color.White
        Me.dudWaveform1.Items.Add("TRI")
        Me.dudWaveform1.Items.Add("SAW")
        Me.dudWaveform1.Items.Add("PWM")
        Me.dudWaveform1.Items.Add("SINE")
        Me.dudWaveform1.Location = New System.Drawing.Point(213, 19)
        Me.dudWaveform1.Name = "dudWaveform1"
        Me.dudWaveform1.ReadOnly = True
        Me.dudWaveform1.Size = New System.Drawing.Size(87, 20)
        Me.dudWaveform1.TabIndex = 21
        Me.dudWaveform1.Text = "TRI"
        '
        'dudWaveform0
        '
        Me.dudWaveform0.BackColor = System.Drawing.Color.White
        Me.dudWaveform0.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.dudWaveform0.Items.Add("TRI")
        Me.dudWaveform0.Items.Add("SAW")
        Me.dudWaveform0.Items.Add("PWM")
        Me.dudWaveform0.Items.Add("SINE")
        Me.dudWaveform0.Location = New System.Drawing.Point(119, 19)
        Me.dudWaveform0.Name = "dudWaveform0"
        Me.dudWaveform0.ReadOnly = True
        Me.dudWaveform0.Size = New System.Drawing.Size(88, 20)
        Me.dudWaveform0.TabIndex = 20
        Me.dudWaveform0.Text = "TRI"
        '
        'GroupBox6
        '
        Me.GroupBox6.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox6.Controls.Add(Me.dudPWMsrc3)
        Me.GroupBox6.Controls.Add(Me.dudPWMsrc2)
        Me.GroupBox6.Controls.Add(Me.dudPWMsrc1)
        Me.GroupBox6.Controls.Add(Me.dudPWMsrc0)
        Me.GroupBox6.Controls.Add(Me.cbbPWMConfig3)
        Me.GroupBox6.Controls.Add(Me.cbbPWMConfig2)
        Me.GroupBox6.Controls.Add(Me.cbbPWMConfig1)
        Me.GroupBox6.Controls.Add(Me.cbbPWMConfig0)
        Me.GroupBox6.Controls.Add(Me.Label3)
        Me.GroupBox6.Controls.Add(Me.Label2)
        Me.GroupBox6.Location = New System.Drawing.Point(726, 91)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(500, 76)
        Me.GroupBox6.TabIndex = 14
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "PWM"
        '
        'dudPWMsrc3
        '
        Me.dudPWMsrc3.BackColor = System.Drawing.Color.White
        Me.dudPWMsrc3.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dudPWMsrc3.Items.Add("CONFIG VAL")
        Me.dudPWMsrc3.Items.Add("CHAN PRESS")
        Me.dudPWMsrc3.Items.Add("VELOCITY")
        Me.dudPWMsrc3.Items.Add("MOD WHEEL")
        Me.dudPWMsrc3.Location = New System.Drawing.Point(400, 14)
        Me.dudPWMsrc3.Name = "dudPWMsrc3"
        Me.dudPWMsrc3.ReadOnly = True
        Me.dudPWMsrc3.Size = New System.Drawing.Size(84, 18)
        Me.dudPWMsrc3.TabIndex = 13
        Me.dudPWMsrc3.Text = "CONFIG VAL"
        '
        'dudPWMsrc2
        '
        Me.dudPWMsrc2.BackColor = System.Drawing.Color.White
        Me.dudPWMsrc2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dudPWMsrc2.Items.Add("CONFIG VAL")
        Me.dudPWMsrc2.Items.Add("CHAN PRESS")
        Me.dudPWMsrc2.Items.Add("VELOCITY")
        Me.dudPWMsrc2.Items.Add("MOD WHEEL")
        Me.dudPWMsrc2.Location = New System.Drawing.Point(305, 14)
        Me.dudPWMsrc2.Name = "dudPWMsrc2"
        Me.dudPWMsrc2.ReadOnly = True
        Me.dudPWMsrc2.Size = New System.Drawing.Size(89, 18)
        Me.dudPWMsrc2.TabIndex = 12
        Me.dudPWMsrc2.Text = "CONFIG VAL"
        '
        'dudPWMsrc1
        '
        Me.dudPWMsrc1.BackColor = System.Drawing.Color.White
        Me.dudPWMsrc1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dudPWMsrc1.Items.Add("CONFIG VAL")
        Me.dudPWMsrc1.Items.Add("CHAN PRESS")
        Me.dudPWMsrc1.Items.Add("VELOCITY")
        Me.dudPWMsrc1.Items.Add("MOD WHEEL")
        Me.dudPWMsrc1.Location = New System.Drawing.Point(213, 14)
        Me.dudPWMsrc1.Name = "dudPWMsrc1"
        Me.dudPWMsrc1.ReadOnly = True
        Me.dudPWMsrc1.Size = New System.Drawing.Size(86, 18)
        Me.dudPWMsrc1.TabIndex = 11
        Me.dudPWMsrc1.Text = "CONFIG VAL"
        '
        'dudPWMsrc0
        '
        Me.dudPWMsrc0.BackColor = System.Drawing.Color.White
        Me.dudPWMsrc0.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dudPWMsrc0.Items.Add("CONFIG VAL")
        Me.dudPWMsrc0.Items.Add("CHAN PRESS")
        Me.dudPWMsrc0.Items.Add("VELOCITY")
        Me.dudPWMsrc0.Items.Add("MOD WHEEL")
        Me.dudPWMsrc0.Location = New System.Drawing.Point(119, 14)
        Me.dudPWMsrc0.Name = "dudPWMsrc0"
        Me.dudPWMsrc0.ReadOnly = True
        Me.dudPWMsrc0.Size = New System.Drawing.Size(88, 18)
        Me.dudPWMsrc0.TabIndex = 10
        Me.dudPWMsrc0.Text = "CONFIG VAL"
        '
        'cbbPWMConfig3
        '
        Me.cbbPWMConfig3.FormattingEnabled = True
        Me.cbbPWMConfig3.Location = New System.Drawing.Point(399, 44)
        Me.cbbPWMConfig3.Name = "cbbPWMConfig3"
        Me.cbbPWMConfig3.Size = New System.Drawing.Size(85, 21)
        Me.cbbPWMConfig3.TabIndex = 9
        Me.cbbPWMConfig3.Text = "0"
        '
        'cbbPWMConfig2
        '
        Me.cbbPWMConfig2.FormattingEnabled = True
        Me.cbbPWMConfig2.Location = New System.Drawing.Point(305, 44)
        Me.cbbPWMConfig2.Name = "cbbPWMConfig2"
        Me.cbbPWMConfig2.Size = New System.Drawing.Size(88, 21)
        Me.cbbPWMConfig2.TabIndex = 8
        Me.cbbPWMConfig2.Text = "0"
        '
        'cbbPWMConfig1
        '
        Me.cbbPWMConfig1.FormattingEnabled = True
        Me.cbbPWMConfig1.Location = New System.Drawing.Point(213, 44)
        Me.cbbPWMConfig1.Name = "cbbPWMConfig1"
        Me.cbbPWMConfig1.Size = New System.Drawing.Size(87, 21)
        Me.cbbPWMConfig1.TabIndex = 7
        Me.cbbPWMConfig1.Text = "0"
        '
        'cbbPWMConfig0
        '
        Me.cbbPWMConfig0.FormattingEnabled = True
        Me.cbbPWMConfig0.Location = New System.Drawing.Point(119, 44)
        Me.cbbPWMConfig0.Name = "cbbPWMConfig0"
        Me.cbbPWMConfig0.Size = New System.Drawing.Size(88, 21)
        Me.cbbPWMConfig0.TabIndex = 6
        Me.cbbPWMConfig0.Text = "0"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 44)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(107, 13)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "STATIC CFG VALUE"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(61, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(52, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "SOURCE"
        '
        'GroupBox7
        '
        Me.GroupBox7.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox7.Controls.Add(Me.cbbNoiseBW3)
        Me.GroupBox7.Controls.Add(Me.cbbNoiseBW2)
        Me.GroupBox7.Controls.Add(Me.cbbNoiseBW1)
        Me.GroupBox7.Controls.Add(Me.cbbNoiseBW0)
        Me.GroupBox7.Location = New System.Drawing.Point(726, 173)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(500, 52)
        Me.GroupBox7.TabIndex = 15
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "NOISE FILTER BANDWIDTH"
        '
        'cbbNoiseBW3
        '
        Me.cbbNoiseBW3.FormattingEnabled = True
        Me.cbbNoiseBW3.Location = New System.Drawing.Point(412, 19)
        Me.cbbNoiseBW3.Name = "cbbNoiseBW3"
        Me.cbbNoiseBW3.Size = New System.Drawing.Size(40, 21)
        Me.cbbNoiseBW3.TabIndex = 3
        Me.cbbNoiseBW3.Text = "0"
        '
        'cbbNoiseBW2
        '
        Me.cbbNoiseBW2.FormattingEnabled = True
        Me.cbbNoiseBW2.Location = New System.Drawing.Point(318, 19)
        Me.cbbNoiseBW2.Name = "cbbNoiseBW2"
        Me.cbbNoiseBW2.Size = New System.Drawing.Size(40, 21)
        Me.cbbNoiseBW2.TabIndex = 2
        Me.cbbNoiseBW2.Text = "0"
        '
        'cbbNoiseBW1
        '
        Me.cbbNoiseBW1.FormattingEnabled = True
        Me.cbbNoiseBW1.Location = New System.Drawing.Point(226, 19)
        Me.cbbNoiseBW1.Name = "cbbNoiseBW1"
        Me.cbbNoiseBW1.Size = New System.Drawing.Size(40, 21)
        Me.cbbNoiseBW1.TabIndex = 1
        Me.cbbNoiseBW1.Text = "0"
        '
        'cbbNoiseBW0
        '
        Me.cbbNoiseBW0.FormattingEnabled = True
        Me.cbbNoiseBW0.Location = New System.Drawing.Point(132, 19)
        Me.cbbNoiseBW0.Name = "cbbNoiseBW0"
        Me.cbbNoiseBW0.Size = New System.Drawing.Size(40, 21)
        Me.cbbNoiseBW0.TabIndex = 0
        Me.cbbNoiseBW0.Text = "0"
        '
        'GroupBox8
        '
        Me.GroupBox8.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox8.Controls.Add(Me.pnlNCFadsr)
        Me.GroupBox8.Controls.Add(Me.cbbNCFadsrSUSmodSRC)
        Me.GroupBox8.Controls.Add(Me.Label12)
        Me.GroupBox8.Controls.Add(Me.cbbNCFadsrPKmodSRC)
        Me.GroupBox8.Controls.Add(Me.Label11)
        Me.GroupBox8.Controls.Add(Me.cbbNCFadsrMINval)
        Me.GroupBox8.Controls.Add(Me.Label10)
        Me.GroupBox8.Controls.Add(Me.cbbNCFadsrPKval)
        Me.GroupBox8.Controls.Add(Me.Label9)
        Me.GroupBox8.Controls.Add(Me.cbbNCFadsrR)
        Me.GroupBox8.Controls.Add(Me.cbbNCFadsrS)
        Me.GroupBox8.Controls.Add(Me.cbbNCFadsrD)
        Me.GroupBox8.Controls.Add(Me.cbbNCFadsrA)
        Me.GroupBox8.Controls.Add(Me.Label8)
        Me.GroupBox8.Controls.Add(Me.Label7)
        Me.GroupBox8.Controls.Add(Me.Label5)
        Me.GroupBox8.Controls.Add(Me.Label4)
        Me.GroupBox8.Location = New System.Drawing.Point(726, 231)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(500, 245)
        Me.GroupBox8.TabIndex = 16
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "NCF ADSR"
        '
        'pnlNCFadsr
        '
        Me.pnlNCFadsr.BackColor = System.Drawing.Color.White
        Me.pnlNCFadsr.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlNCFadsr.Location = New System.Drawing.Point(202, 19)
        Me.pnlNCFadsr.Name = "pnlNCFadsr"
        Me.pnlNCFadsr.Size = New System.Drawing.Size(291, 210)
        Me.pnlNCFadsr.TabIndex = 16
        '
        'cbbNCFadsrSUSmodSRC
        '
        Me.cbbNCFadsrSUSmodSRC.FormattingEnabled = True
        Me.cbbNCFadsrSUSmodSRC.Items.AddRange(New Object() {"Config Val", "Chan Press", "Velocity", "Mod Wheel"})
        Me.cbbNCFadsrSUSmodSRC.Location = New System.Drawing.Point(109, 208)
        Me.cbbNCFadsrSUSmodSRC.Name = "cbbNCFadsrSUSmodSRC"
        Me.cbbNCFadsrSUSmodSRC.Size = New System.Drawing.Size(87, 21)
        Me.cbbNCFadsrSUSmodSRC.TabIndex = 15
        Me.cbbNCFadsrSUSmodSRC.Text = "Config Val"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(15, 211)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(82, 13)
        Me.Label12.TabIndex = 14
        Me.Label12.Text = "SUS MOD SRC"
        '
        'cbbNCFadsrPKmodSRC
        '
        Me.cbbNCFadsrPKmodSRC.FormattingEnabled = True
        Me.cbbNCFadsrPKmodSRC.Items.AddRange(New Object() {"Config Val", "Chan Press", "Velocity", "Mod Wheel"})
        Me.cbbNCFadsrPKmodSRC.Location = New System.Drawing.Point(109, 181)
        Me.cbbNCFadsrPKmodSRC.Name = "cbbNCFadsrPKmodSRC"
        Me.cbbNCFadsrPKmodSRC.Size = New System.Drawing.Size(87, 21)
        Me.cbbNCFadsrPKmodSRC.TabIndex = 13
        Me.cbbNCFadsrPKmodSRC.Text = "Config Val"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(10, 184)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(88, 13)
        Me.Label11.TabIndex = 12
        Me.Label11.Text = "PEAK MOD SRC"
        '
        'cbbNCFadsrMINval
        '
        Me.cbbNCFadsrMINval.FormattingEnabled = True
        Me.cbbNCFadsrMINval.Location = New System.Drawing.Point(109, 154)
        Me.cbbNCFadsrMINval.Name = "cbbNCFadsrMINval"
        Me.cbbNCFadsrMINval.Size = New System.Drawing.Size(87, 21)
        Me.cbbNCFadsrMINval.TabIndex = 11
        Me.cbbNCFadsrMINval.Text = "0"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(21, 157)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(79, 13)
        Me.Label10.TabIndex = 10
        Me.Label10.Text = "MINIMUM VAL"
        '
        'cbbNCFadsrPKval
        '
        Me.cbbNCFadsrPKval.FormattingEnabled = True
        Me.cbbNCFadsrPKval.Location = New System.Drawing.Point(109, 127)
        Me.cbbNCFadsrPKval.Name = "cbbNCFadsrPKval"
        Me.cbbNCFadsrPKval.Size = New System.Drawing.Size(87, 21)
        Me.cbbNCFadsrPKval.TabIndex = 9
        Me.cbbNCFadsrPKval.Text = "3250"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(42, 130)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(58, 13)
        Me.Label9.TabIndex = 8
        Me.Label9.Text = "PEAK VAL"
        '
        'cbbNCFadsrR
        '
        Me.cbbNCFadsrR.FormattingEnabled = True
        Me.cbbNCFadsrR.Location = New System.Drawing.Point(109, 100)
        Me.cbbNCFadsrR.Name = "cbbNCFadsrR"
        Me.cbbNCFadsrR.Size = New System.Drawing.Size(87, 21)
        Me.cbbNCFadsrR.TabIndex = 7
        Me.cbbNCFadsrR.Text = "3000"
        '
        'cbbNCFadsrS
        '
        Me.cbbNCFadsrS.FormattingEnabled = True
        Me.cbbNCFadsrS.Location = New System.Drawing.Point(109, 73)
        Me.cbbNCFadsrS.Name = "cbbNCFadsrS"
        Me.cbbNCFadsrS.Size = New System.Drawing.Size(87, 21)
        Me.cbbNCFadsrS.TabIndex = 6
        Me.cbbNCFadsrS.Text = "12000"
        '
        'cbbNCFadsrD
        '
        Me.cbbNCFadsrD.FormattingEnabled = True
        Me.cbbNCFadsrD.Location = New System.Drawing.Point(109, 46)
        Me.cbbNCFadsrD.Name = "cbbNCFadsrD"
        Me.cbbNCFadsrD.Size = New System.Drawing.Size(87, 21)
        Me.cbbNCFadsrD.TabIndex = 5
        Me.cbbNCFadsrD.Text = "8000"
        '
        'cbbNCFadsrA
        '
        Me.cbbNCFadsrA.FormattingEnabled = True
        Me.cbbNCFadsrA.Location = New System.Drawing.Point(109, 19)
        Me.cbbNCFadsrA.Name = "cbbNCFadsrA"
        Me.cbbNCFadsrA.Size = New System.Drawing.Size(87, 21)
        Me.cbbNCFadsrA.TabIndex = 4
        Me.cbbNCFadsrA.Text = "16383"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(3, 103)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(100, 13)
        Me.Label8.TabIndex = 3
        Me.Label8.Text = "RELEASE RATE"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Blue
        Me.Label7.Location = New System.Drawing.Point(0, 76)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(103, 13)
        Me.Label7.TabIndex = 2
        Me.Label7.Text = "SUSTAIN LEVEL"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Red
        Me.Label5.Location = New System.Drawing.Point(15, 49)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(85, 13)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "DECAY RATE"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Green
        Me.Label4.Location = New System.Drawing.Point(11, 22)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(92, 13)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "ATTACK RATE"
        '
        'GroupBox9
        '
        Me.GroupBox9.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox9.Controls.Add(Me.pnlNCAadsr)
        Me.GroupBox9.Controls.Add(Me.cbbNCAadsrSUSmodSRC)
        Me.GroupBox9.Controls.Add(Me.Label13)
        Me.GroupBox9.Controls.Add(Me.cbbNCAadsrPKmodSRC)
        Me.GroupBox9.Controls.Add(Me.Label14)
        Me.GroupBox9.Controls.Add(Me.cbbNCAadsrMINval)
        Me.GroupBox9.Controls.Add(Me.Label15)
        Me.GroupBox9.Controls.Add(Me.cbbNCAadsrPKval)
        Me.GroupBox9.Controls.Add(Me.Label16)
        Me.GroupBox9.Controls.Add(Me.cbbNCAadsrR)
        Me.GroupBox9.Controls.Add(Me.cbbNCAadsrS)
        Me.GroupBox9.Controls.Add(Me.cbbNCAadsrD)
        Me.GroupBox9.Controls.Add(Me.cbbNCAadsrA)
        Me.GroupBox9.Controls.Add(Me.Label17)
        Me.GroupBox9.Controls.Add(Me.Label18)
        Me.GroupBox9.Controls.Add(Me.Label19)
        Me.GroupBox9.Controls.Add(Me.Label20)
        Me.GroupBox9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox9.Location = New System.Drawing.Point(726, 482)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(500, 245)
        Me.GroupBox9.TabIndex = 17
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "NCA ADSR"
        '
        'pnlNCAadsr
        '
        Me.pnlNCAadsr.BackColor = System.Drawing.Color.White
        Me.pnlNCAadsr.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlNCAadsr.Location = New System.Drawing.Point(202, 17)
        Me.pnlNCAadsr.Name = "pnlNCAadsr"
        Me.pnlNCAadsr.Size = New System.Drawing.Size(291, 210)
        Me.pnlNCAadsr.TabIndex = 33
        '
        'cbbNCAadsrSUSmodSRC
        '
        Me.cbbNCAadsrSUSmodSRC.FormattingEnabled = True
        Me.cbbNCAadsrSUSmodSRC.Items.AddRange(New Object() {"Config Val", "Chan Press", "Velocity", "Mod Wheel"})
        Me.cbbNCAadsrSUSmodSRC.Location = New System.Drawing.Point(109, 206)
        Me.cbbNCAadsrSUSmodSRC.Name = "cbbNCAadsrSUSmodSRC"
        Me.cbbNCAadsrSUSmodSRC.Size = New System.Drawing.Size(87, 21)
        Me.cbbNCAadsrSUSmodSRC.TabIndex = 32
        Me.cbbNCAadsrSUSmodSRC.Text = "Config Val"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(12, 209)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(82, 13)
        Me.Label13.TabIndex = 31
        Me.Label13.Text = "SUS MOD SRC"
        '
        'cbbNCAadsrPKmodSRC
        '
        Me.cbbNCAadsrPKmodSRC.FormattingEnabled = True
        Me.cbbNCAadsrPKmodSRC.Items.AddRange(New Object() {"Config Val", "Chan Press", "Velocity", "Mod Wheel"})
        Me.cbbNCAadsrPKmodSRC.Location = New System.Drawing.Point(109, 179)
        Me.cbbNCAadsrPKmodSRC.Name = "cbbNCAadsrPKmodSRC"
        Me.cbbNCAadsrPKmodSRC.Size = New System.Drawing.Size(87, 21)
        Me.cbbNCAadsrPKmodSRC.TabIndex = 30
        Me.cbbNCAadsrPKmodSRC.Text = "Config Val"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(8, 182)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(88, 13)
        Me.Label14.TabIndex = 29
        Me.Label14.Text = "PEAK MOD SRC"
        '
        'cbbNCAadsrMINval
        '
        Me.cbbNCAadsrMINval.FormattingEnabled = True
        Me.cbbNCAadsrMINval.Location = New System.Drawing.Point(109, 152)
        Me.cbbNCAadsrMINval.Name = "cbbNCAadsrMINval"
        Me.cbbNCAadsrMINval.Size = New System.Drawing.Size(87, 21)
        Me.cbbNCAadsrMINval.TabIndex = 28
        Me.cbbNCAadsrMINval.Text = "0"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(19, 155)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(79, 13)
        Me.Label15.TabIndex = 27
        Me.Label15.Text = "MINIMUM VAL"
        '
        'cbbNCAadsrPKval
        '
        Me.cbbNCAadsrPKval.FormattingEnabled = True
        Me.cbbNCAadsrPKval.Location = New System.Drawing.Point(109, 125)
        Me.cbbNCAadsrPKval.Name = "cbbNCAadsrPKval"
        Me.cbbNCAadsrPKval.Size = New System.Drawing.Size(87, 21)
        Me.cbbNCAadsrPKval.TabIndex = 26
        Me.cbbNCAadsrPKval.Text = "16383"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(40, 128)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(58, 13)
        Me.Label16.TabIndex = 25
        Me.Label16.Text = "PEAK VAL"
        '
        'cbbNCAadsrR
        '
        Me.cbbNCAadsrR.FormattingEnabled = True
        Me.cbbNCAadsrR.Location = New System.Drawing.Point(109, 98)
        Me.cbbNCAadsrR.Name = "cbbNCAadsrR"
        Me.cbbNCAadsrR.Size = New System.Drawing.Size(87, 21)
        Me.cbbNCAadsrR.TabIndex = 24
        Me.cbbNCAadsrR.Text = "3000"
        '
        'cbbNCAadsrS
        '
        Me.cbbNCAadsrS.FormattingEnabled = True
        Me.cbbNCAadsrS.Location = New System.Drawing.Point(109, 71)
        Me.cbbNCAadsrS.Name = "cbbNCAadsrS"
        Me.cbbNCAadsrS.Size = New System.Drawing.Size(87, 21)
        Me.cbbNCAadsrS.TabIndex = 23
        Me.cbbNCAadsrS.Text = "12000"
        '
        'cbbNCAadsrD
        '
        Me.cbbNCAadsrD.FormattingEnabled = True
        Me.cbbNCAadsrD.Location = New System.Drawing.Point(109, 44)
        Me.cbbNCAadsrD.Name = "cbbNCAadsrD"
        Me.cbbNCAadsrD.Size = New System.Drawing.Size(87, 21)
        Me.cbbNCAadsrD.TabIndex = 22
        Me.cbbNCAadsrD.Text = "8000"
        '
        'cbbNCAadsrA
        '
        Me.cbbNCAadsrA.FormattingEnabled = True
        Me.cbbNCAadsrA.Location = New System.Drawing.Point(109, 17)
        Me.cbbNCAadsrA.Name = "cbbNCAadsrA"
        Me.cbbNCAadsrA.Size = New System.Drawing.Size(87, 21)
        Me.cbbNCAadsrA.TabIndex = 21
        Me.cbbNCAadsrA.Text = "16383"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(12, 101)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(100, 13)
        Me.Label17.TabIndex = 20
        Me.Label17.Text = "RELEASE RATE"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Blue
        Me.Label18.Location = New System.Drawing.Point(8, 74)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(103, 13)
        Me.Label18.TabIndex = 19
        Me.Label18.Text = "SUSTAIN LEVEL"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Red
        Me.Label19.Location = New System.Drawing.Point(23, 47)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(85, 13)
        Me.Label19.TabIndex = 18
        Me.Label19.Text = "DECAY RATE"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Green
        Me.Label20.Location = New System.Drawing.Point(17, 20)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(92, 13)
        Me.Label20.TabIndex = 17
        Me.Label20.Text = "ATTACK RATE"
        '
        'GroupBox10
        '
        Me.GroupBox10.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox10.Controls.Add(Me.lblGAIN)
        Me.GroupBox10.Controls.Add(Me.Label23)
        Me.GroupBox10.Controls.Add(Me.Label22)
        Me.GroupBox10.Controls.Add(Me.Label21)
        Me.GroupBox10.Controls.Add(Me.cbbAMPLIFIER)
        Me.GroupBox10.Controls.Add(Me.cbbTRANSPOSE)
        Me.GroupBox10.Location = New System.Drawing.Point(726, 733)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(500, 87)
        Me.GroupBox10.TabIndex = 18
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "GLOBAL"
        '
        'lblGAIN
        '
        Me.lblGAIN.AutoSize = True
        Me.lblGAIN.Location = New System.Drawing.Point(265, 54)
        Me.lblGAIN.Name = "lblGAIN"
        Me.lblGAIN.Size = New System.Drawing.Size(13, 13)
        Me.lblGAIN.TabIndex = 5
        Me.lblGAIN.Text = "1"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(231, 54)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(39, 13)
        Me.Label23.TabIndex = 4
        Me.Label23.Text = "GAIN: "
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(35, 49)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(63, 13)
        Me.Label22.TabIndex = 3
        Me.Label22.Text = "AMPLIFIER"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(25, 22)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(73, 13)
        Me.Label21.TabIndex = 2
        Me.Label21.Text = "TRANSPOSE"
        '
        'cbbAMPLIFIER
        '
        Me.cbbAMPLIFIER.FormattingEnabled = True
        Me.cbbAMPLIFIER.Items.AddRange(New Object() {"0", "1", "2", "3"})
        Me.cbbAMPLIFIER.Location = New System.Drawing.Point(104, 46)
        Me.cbbAMPLIFIER.Name = "cbbAMPLIFIER"
        Me.cbbAMPLIFIER.Size = New System.Drawing.Size(121, 21)
        Me.cbbAMPLIFIER.TabIndex = 1
        Me.cbbAMPLIFIER.Text = "0"
        '
        'cbbTRANSPOSE
        '
        Me.cbbTRANSPOSE.FormattingEnabled = True
        Me.cbbTRANSPOSE.Location = New System.Drawing.Point(104, 19)
        Me.cbbTRANSPOSE.Name = "cbbTRANSPOSE"
        Me.cbbTRANSPOSE.Size = New System.Drawing.Size(121, 21)
        Me.cbbTRANSPOSE.TabIndex = 0
        Me.cbbTRANSPOSE.Text = "0"
        '
        'status
        '
        Me.status.AutoSize = True
        Me.status.Location = New System.Drawing.Point(723, 12)
        Me.status.Name = "status"
        Me.status.Size = New System.Drawing.Size(0, 13)
        Me.status.TabIndex = 19
        '
        'btnSAVE
        '
        Me.btnSAVE.BackColor = System.Drawing.SystemColors.Control
        Me.btnSAVE.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSAVE.Location = New System.Drawing.Point(196, 4)
        Me.btnSAVE.Name = "btnSAVE"
        Me.btnSAVE.Size = New System.Drawing.Size(75, 27)
        Me.btnSAVE.TabIndex = 20
        Me.btnSAVE.Text = "SAVE"
        Me.btnSAVE.UseVisualStyleBackColor = False
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.DefaultExt = "gpf"
        Me.SaveFileDialog1.Filter = "GateMan patch files|*.gpf"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.DefaultExt = "gpf"
        Me.OpenFileDialog1.FileName = "*.gpf"
        Me.OpenFileDialog1.Filter = "GateMan patch files|*.gpf"
        Me.OpenFileDialog1.Title = "Load GateMan I Patch"
        '
        'btnLOAD
        '
        Me.btnLOAD.BackColor = System.Drawing.SystemColors.Control
        Me.btnLOAD.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLOAD.Location = New System.Drawing.Point(277, 4)
        Me.btnLOAD.Name = "btnLOAD"
        Me.btnLOAD.Size = New System.Drawing.Size(75, 27)
        Me.btnLOAD.TabIndex = 21
        Me.btnLOAD.Text = "LOAD"
        Me.btnLOAD.UseVisualStyleBackColor = False
        '
        'lblPatchName
        '
        Me.lblPatchName.AutoSize = True
        Me.lblPatchName.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.lblPatchName.Location = New System.Drawing.Point(411, 12)
        Me.lblPatchName.Name = "lblPatchName"
        Me.lblPatchName.Size = New System.Drawing.Size(127, 13)
        Me.lblPatchName.TabIndex = 22
        Me.lblPatchName.Text = "----------------------------------------"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.Label25.Location = New System.Drawing.Point(366, 12)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(46, 13)
        Me.Label25.TabIndex = 23
        Me.Label25.Text = "PATCH:"
        '
        'GroupBox11
        '
        Me.GroupBox11.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox11.Controls.Add(Me.txtCrsTune3)
        Me.GroupBox11.Controls.Add(Me.txtCrsTune0)
        Me.GroupBox11.Controls.Add(Me.txtCrsTune1)
        Me.GroupBox11.Controls.Add(Me.txtCrsTune2)
        Me.GroupBox11.Location = New System.Drawing.Point(549, 774)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(171, 46)
        Me.GroupBox11.TabIndex = 24
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "COARSE TUNING"
        '
        'GateMan_I_Patch_Editor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.SystemColors.ControlDark
        Me.BackgroundImage = My.Resources.Resources.littlesquare1
        Me.ClientSize = New System.Drawing.Size(1231, 832)
        Me.Controls.Add(Me.GroupBox11)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.lblPatchName)
        Me.Controls.Add(Me.btnLOAD)
        Me.Controls.Add(Me.btnSAVE)
        Me.Controls.Add(Me.status)
        Me.Controls.Add(Me.GroupBox10)
        Me.Controls.Add(Me.GroupBox9)
        Me.Controls.Add(Me.GroupBox8)
        Me.Controls.Add(Me.GroupBox7)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnUpdate)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cbbCOMPorts)
        Me.Name = "GateMan_I_Patch_Editor"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "GateMan I Patch Editor"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.tbLev0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.tbLev3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbLev2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbLev1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.tbNoiseMod3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbNoiseMod2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbNoiseMod1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbNoiseMod0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.tbPortTime3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbPortTime2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbPortTime1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbPortTime0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.tbFineTune3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbFineTune2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbFineTune1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbFineTune0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
