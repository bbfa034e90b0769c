Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.cbxVentil1 = New System.Windows.Forms.CheckBox()
        Me.NudVentil1 = New System.Windows.Forms.NumericUpDown()
        Me.btnMinZehn1 = New System.Windows.Forms.Button()
        Me.txtStart1 = New System.Windows.Forms.TextBox()
        Me.btnPlusZehn1 = New System.Windows.Forms.Button()
        Me.txtOeffzeit1 = New System.Windows.Forms.TextBox()
        Me.lblADD1 = New System.Windows.Forms.Label()
        Me.Bem1 = New System.Windows.Forms.TextBox()
        Me.cbxVentil2 = New System.Windows.Forms.CheckBox()
        Me.NudVentil2 = New System.Windows.Forms.NumericUpDown()
        Me.btnMinZehn2 = New System.Windows.Forms.Button()
        Me.txtStart2 = New System.Windows.Forms.TextBox()
        Me.btnPlusZehn2 = New System.Windows.Forms.Button()
        Me.txtOeffzeit2 = New System.Windows.Forms.TextBox()
        Me.lblADD2 = New System.Windows.Forms.Label()
        Me.Bem2 = New System.Windows.Forms.TextBox()
        Me.cbxVentil3 = New System.Windows.Forms.CheckBox()
        Me.NudVentil3 = New System.Windows.Forms.NumericUpDown()
        Me.btnMinZehn3 = New System.Windows.Forms.Button()
        Me.txtStart3 = New System.Windows.Forms.TextBox()
        Me.btnPlusZehn3 = New System.Windows.Forms.Button()
        Me.txtOeffzeit3 = New System.Windows.Forms.TextBox()
        Me.lblADD3 = New System.Windows.Forms.Label()
        Me.Bem3 = New System.Windows.Forms.TextBox()
        Me.cbxVentil4 = New System.Windows.Forms.CheckBox()
        Me.NudVentil4 = New System.Windows.Forms.NumericUpDown()
        Me.btnMinZehn4 = New System.Windows.Forms.Button()
        Me.txtStart4 = New System.Windows.Forms.TextBox()
        Me.btnPlusZehn4 = New System.Windows.Forms.Button()
        Me.txtOeffzeit4 = New System.Windows.Forms.TextBox()
        Me.lblADD4 = New System.Windows.Forms.Label()
        Me.Bem4 = New System.Windows.Forms.TextBox()
        Me.cbxVentil5 = New System.Windows.Forms.CheckBox()
        Me.NudVentil5 = New System.Windows.Forms.NumericUpDown()
        Me.btnMinZehn5 = New System.Windows.Forms.Button()
        Me.txtStart5 = New System.Windows.Forms.TextBox()
        Me.btnPlusZehn5 = New System.Windows.Forms.Button()
        Me.txtOeffzeit5 = New System.Windows.Forms.TextBox()
        Me.lblADD5 = New System.Windows.Forms.Label()
        Me.Bem5 = New System.Windows.Forms.TextBox()
        Me.cbxVentil6 = New System.Windows.Forms.CheckBox()
        Me.NudVentil6 = New System.Windows.Forms.NumericUpDown()
        Me.btnMinZehn6 = New System.Windows.Forms.Button()
        Me.txtStart6 = New System.Windows.Forms.TextBox()
        Me.btnPlusZehn6 = New System.Windows.Forms.Button()
        Me.txtOeffzeit6 = New System.Windows.Forms.TextBox()
        Me.lblADD6 = New System.Windows.Forms.Label()
        Me.Bem6 = New System.Windows.Forms.TextBox()
        Me.cbxVentil7 = New System.Windows.Forms.CheckBox()
        Me.NudVentil7 = New System.Windows.Forms.NumericUpDown()
        Me.btnMinZehn7 = New System.Windows.Forms.Button()
        Me.txtStart7 = New System.Windows.Forms.TextBox()
        Me.btnPlusZehn7 = New System.Windows.Forms.Button()
        Me.txtOeffzeit7 = New System.Windows.Forms.TextBox()
        Me.lblADD7 = New System.Windows.Forms.Label()
        Me.Bem7 = New System.Windows.Forms.TextBox()
        Me.cbxVentil8 = New System.Windows.Forms.CheckBox()
        Me.NudVentil8 = New System.Windows.Forms.NumericUpDown()
        Me.btnMinZehn8 = New System.Windows.Forms.Button()
        Me.txtStart8 = New System.Windows.Forms.TextBox()
        Me.btnPlusZehn8 = New System.Windows.Forms.Button()
        Me.txtOeffzeit8 = New System.Windows.Forms.TextBox()
        Me.lblADD8 = New System.Windows.Forms.Label()
        Me.Bem8 = New System.Windows.Forms.TextBox()
        Me.cbxVentil9 = New System.Windows.Forms.CheckBox()
        Me.NudVentil9 = New System.Windows.Forms.NumericUpDown()
        Me.btnMinZehn9 = New System.Windows.Forms.Button()
        Me.txtStart9 = New System.Windows.Forms.TextBox()
        Me.btnPlusZehn9 = New System.Windows.Forms.Button()
        Me.txtOeffzeit9 = New System.Windows.Forms.TextBox()
        Me.lblADD9 = New System.Windows.Forms.Label()
        Me.Bem9 = New System.Windows.Forms.TextBox()
        Me.cbxVentil10 = New System.Windows.Forms.CheckBox()
        Me.NudVentil10 = New System.Windows.Forms.NumericUpDown()
        Me.btnMinZehn10 = New System.Windows.Forms.Button()
        Me.txtStart10 = New System.Windows.Forms.TextBox()
        Me.btnPlusZehn10 = New System.Windows.Forms.Button()
        Me.txtOeffzeit10 = New System.Windows.Forms.TextBox()
        Me.lblADD10 = New System.Windows.Forms.Label()
        Me.Bem10 = New System.Windows.Forms.TextBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.Button52 = New System.Windows.Forms.Button()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.COMPortsBox = New System.Windows.Forms.ComboBox()
        Me.Lamp = New System.Windows.Forms.Button()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.Button59 = New System.Windows.Forms.Button()
        Me.Button60 = New System.Windows.Forms.Button()
        Me.Button61 = New System.Windows.Forms.Button()
        Me.Button62 = New System.Windows.Forms.Button()
        Me.Button63 = New System.Windows.Forms.Button()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Button55 = New System.Windows.Forms.Button()
        Me.txtBlitz1 = New System.Windows.Forms.TextBox()
        Me.Button54 = New System.Windows.Forms.Button()
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.txtBlitz2 = New System.Windows.Forms.TextBox()
        Me.txtBlitz3 = New System.Windows.Forms.TextBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.txtFotolag = New System.Windows.Forms.TextBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.CheckBox6 = New System.Windows.Forms.CheckBox()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtloopcount = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtloopwait = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtloopflash = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtSzeitPlus6 = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtSzeitPlus7 = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtSzeitPlus8 = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtSzeitPlus9 = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtSzeitPlus10 = New System.Windows.Forms.TextBox()
        Me.btnStartLoop = New System.Windows.Forms.Button()
        Me.btnLoopStop = New System.Windows.Forms.Button()
        Me.btnReset = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblLoopdowntime = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.btnSenden = New System.Windows.Forms.Button()
        Me.btnAusloesen = New System.Windows.Forms.Button()
        Me.btnFotosetup = New System.Windows.Forms.Button()
        Me.btnBlitz = New System.Windows.Forms.Button()
        Me.btnTextdatei = New System.Windows.Forms.Button()
        Me.lblDatenstatus = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Bildnummer = New System.Windows.Forms.TextBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Nachrichten = New System.Windows.Forms.TextBox()
        Me.Transmitted = New System.Windows.Forms.TextBox()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.Send_lamp = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        CType(Me.NudVentil1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NudVentil2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NudVentil3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NudVentil4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NudVentil5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NudVentil6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NudVentil7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NudVentil8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NudVentil9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NudVentil10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.cbxVentil1)
        Me.GroupBox4.Controls.Add(Me.NudVentil1)
        Me.GroupBox4.Controls.Add(Me.cbxVentil2)
        Me.GroupBox4.Controls.Add(Me.NudVentil2)
        Me.GroupBox4.Controls.Add(Me.cbxVentil3)
        Me.GroupBox4.Controls.Add(Me.NudVentil3)
        Me.GroupBox4.Controls.Add(Me.cbxVentil4)
        Me.GroupBox4.Controls.Add(Me.NudVentil4)
        Me.GroupBox4.Controls.Add(Me.cbxVentil5)
        Me.GroupBox4.Controls.Add(Me.NudVentil5)
        Me.GroupBox4.Controls.Add(Me.cbxVentil6)
        Me.GroupBox4.Controls.Add(Me.NudVentil6)
        Me.GroupBox4.Controls.Add(Me.cbxVentil7)
        Me.GroupBox4.Controls.Add(Me.NudVentil7)
        Me.GroupBox4.Controls.Add(Me.cbxVentil8)
        Me.GroupBox4.Controls.Add(Me.NudVentil8)
        Me.GroupBox4.Controls.Add(Me.cbxVentil9)
        Me.GroupBox4.Controls.Add(Me.NudVentil9)
        Me.GroupBox4.Controls.Add(Me.cbxVentil10)
        Me.GroupBox4.Controls.Add(Me.NudVentil10)
        Me.GroupBox4.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(110, 284)
        Me.GroupBox4.TabIndex = 0
        Me.GroupBox4.Text = "Ventil"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btnMinZehn1)
        Me.GroupBox1.Controls.Add(Me.txtStart1)
        Me.GroupBox1.Controls.Add(Me.btnPlusZehn1)
        Me.GroupBox1.Controls.Add(Me.btnMinZehn2)
        Me.GroupBox1.Controls.Add(Me.txtStart2)
        Me.GroupBox1.Controls.Add(Me.btnPlusZehn2)
        Me.GroupBox1.Controls.Add(Me.btnMinZehn3)
        Me.GroupBox1.Controls.Add(Me.txtStart3)
        Me.GroupBox1.Controls.Add(Me.btnPlusZehn3)
        Me.GroupBox1.Controls.Add(Me.btnMinZehn4)
        Me.GroupBox1.Controls.Add(Me.txtStart4)
        Me.GroupBox1.Controls.Add(Me.btnPlusZehn4)
        Me.GroupBox1.Controls.Add(Me.btnMinZehn5)
        Me.GroupBox1.Controls.Add(Me.txtStart5)
        Me.GroupBox1.Controls.Add(Me.btnPlusZehn5)
        Me.GroupBox1.Controls.Add(Me.btnMinZehn6)
        Me.GroupBox1.Controls.Add(Me.txtStart6)
        Me.GroupBox1.Controls.Add(Me.btnPlusZehn6)
        Me.GroupBox1.Controls.Add(Me.btnMinZehn7)
        Me.GroupBox1.Controls.Add(Me.txtStart7)
        Me.GroupBox1.Controls.Add(Me.btnPlusZehn7)
        Me.GroupBox1.Controls.Add(Me.btnMinZehn8)
        Me.GroupBox1.Controls.Add(Me.txtStart8)
        Me.GroupBox1.Controls.Add(Me.btnPlusZehn8)
        Me.GroupBox1.Controls.Add(Me.btnMinZehn9)
        Me.GroupBox1.Controls.Add(Me.txtStart9)
        Me.GroupBox1.Controls.Add(Me.btnPlusZehn9)
        Me.GroupBox1.Controls.Add(Me.btnMinZehn10)
        Me.GroupBox1.Controls.Add(Me.txtStart10)
        Me.GroupBox1.Controls.Add(Me.btnPlusZehn10)
        Me.GroupBox1.Location = New System.Drawing.Point(122, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(170, 284)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.Text = "Startzeit (ms)"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txtOeffzeit1)
        Me.GroupBox2.Controls.Add(Me.txtOeffzeit2)
        Me.GroupBox2.Controls.Add(Me.txtOeffzeit3)
        Me.GroupBox2.Controls.Add(Me.txtOeffzeit4)
        Me.GroupBox2.Controls.Add(Me.txtOeffzeit5)
        Me.GroupBox2.Controls.Add(Me.txtOeffzeit6)
        Me.GroupBox2.Controls.Add(Me.txtOeffzeit7)
        Me.GroupBox2.Controls.Add(Me.txtOeffzeit8)
        Me.GroupBox2.Controls.Add(Me.txtOeffzeit9)
        Me.GroupBox2.Controls.Add(Me.txtOeffzeit10)
        Me.GroupBox2.Location = New System.Drawing.Point(296, 8)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(104, 284)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.Text = "Öffnungszeit (ms)"
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.lblADD1)
        Me.GroupBox12.Controls.Add(Me.lblADD2)
        Me.GroupBox12.Controls.Add(Me.lblADD3)
        Me.GroupBox12.Controls.Add(Me.lblADD4)
        Me.GroupBox12.Controls.Add(Me.lblADD5)
        Me.GroupBox12.Controls.Add(Me.lblADD6)
        Me.GroupBox12.Controls.Add(Me.lblADD7)
        Me.GroupBox12.Controls.Add(Me.lblADD8)
        Me.GroupBox12.Controls.Add(Me.lblADD9)
        Me.GroupBox12.Controls.Add(Me.lblADD10)
        Me.GroupBox12.Location = New System.Drawing.Point(404, 8)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(80, 284)
        Me.GroupBox12.TabIndex = 3
        Me.GroupBox12.Text = "Ende (ms)"
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.Bem1)
        Me.GroupBox10.Controls.Add(Me.Bem2)
        Me.GroupBox10.Controls.Add(Me.Bem3)
        Me.GroupBox10.Controls.Add(Me.Bem4)
        Me.GroupBox10.Controls.Add(Me.Bem5)
        Me.GroupBox10.Controls.Add(Me.Bem6)
        Me.GroupBox10.Controls.Add(Me.Bem7)
        Me.GroupBox10.Controls.Add(Me.Bem8)
        Me.GroupBox10.Controls.Add(Me.Bem9)
        Me.GroupBox10.Controls.Add(Me.Bem10)
        Me.GroupBox10.Location = New System.Drawing.Point(488, 8)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(246, 284)
        Me.GroupBox10.TabIndex = 4
        Me.GroupBox10.Text = "Bemerkungen"
        '
        'cbxVentil1
        '
        Me.cbxVentil1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbxVentil1.Checked = True
        Me.cbxVentil1.Location = New System.Drawing.Point(8, 22)
        Me.cbxVentil1.Name = "cbxVentil1"
        Me.cbxVentil1.Size = New System.Drawing.Size(42, 17)
        Me.cbxVentil1.TabIndex = 0
        Me.cbxVentil1.Text = "1"
        '
        'NudVentil1
        '
        Me.NudVentil1.Location = New System.Drawing.Point(54, 20)
        Me.NudVentil1.Maximum = New Decimal(New Integer() {6, 0, 0, 0})
        Me.NudVentil1.Name = "NudVentil1"
        Me.NudVentil1.Size = New System.Drawing.Size(46, 20)
        Me.NudVentil1.TabIndex = 1
        Me.NudVentil1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'btnMinZehn1
        '
        Me.btnMinZehn1.Location = New System.Drawing.Point(6, 19)
        Me.btnMinZehn1.Name = "btnMinZehn1"
        Me.btnMinZehn1.Size = New System.Drawing.Size(40, 23)
        Me.btnMinZehn1.TabIndex = 0
        Me.btnMinZehn1.Text = "-10"
        '
        'txtStart1
        '
        Me.txtStart1.Location = New System.Drawing.Point(50, 20)
        Me.txtStart1.Name = "txtStart1"
        Me.txtStart1.Size = New System.Drawing.Size(70, 20)
        Me.txtStart1.TabIndex = 1
        '
        'btnPlusZehn1
        '
        Me.btnPlusZehn1.Location = New System.Drawing.Point(124, 19)
        Me.btnPlusZehn1.Name = "btnPlusZehn1"
        Me.btnPlusZehn1.Size = New System.Drawing.Size(40, 23)
        Me.btnPlusZehn1.TabIndex = 2
        Me.btnPlusZehn1.Text = "+10"
        '
        'txtOeffzeit1
        '
        Me.txtOeffzeit1.Location = New System.Drawing.Point(10, 20)
        Me.txtOeffzeit1.Name = "txtOeffzeit1"
        Me.txtOeffzeit1.Size = New System.Drawing.Size(84, 20)
        Me.txtOeffzeit1.TabIndex = 0
        '
        'lblADD1
        '
        Me.lblADD1.Location = New System.Drawing.Point(10, 23)
        Me.lblADD1.Name = "lblADD1"
        Me.lblADD1.Size = New System.Drawing.Size(62, 17)
        Me.lblADD1.TabIndex = 0
        Me.lblADD1.Text = "0"
        '
        'Bem1
        '
        Me.Bem1.Location = New System.Drawing.Point(8, 20)
        Me.Bem1.Name = "Bem1"
        Me.Bem1.Size = New System.Drawing.Size(230, 20)
        Me.Bem1.TabIndex = 0
        '
        'cbxVentil2
        '
        Me.cbxVentil2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbxVentil2.Checked = True
        Me.cbxVentil2.Location = New System.Drawing.Point(8, 48)
        Me.cbxVentil2.Name = "cbxVentil2"
        Me.cbxVentil2.Size = New System.Drawing.Size(42, 17)
        Me.cbxVentil2.TabIndex = 2
        Me.cbxVentil2.Text = "2"
        '
        'NudVentil2
        '
        Me.NudVentil2.Location = New System.Drawing.Point(54, 46)
        Me.NudVentil2.Maximum = New Decimal(New Integer() {6, 0, 0, 0})
        Me.NudVentil2.Name = "NudVentil2"
        Me.NudVentil2.Size = New System.Drawing.Size(46, 20)
        Me.NudVentil2.TabIndex = 3
        Me.NudVentil2.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'btnMinZehn2
        '
        Me.btnMinZehn2.Location = New System.Drawing.Point(6, 45)
        Me.btnMinZehn2.Name = "btnMinZehn2"
        Me.btnMinZehn2.Size = New System.Drawing.Size(40, 23)
        Me.btnMinZehn2.TabIndex = 3
        Me.btnMinZehn2.Text = "-10"
        '
        'txtStart2
        '
        Me.txtStart2.Location = New System.Drawing.Point(50, 46)
        Me.txtStart2.Name = "txtStart2"
        Me.txtStart2.Size = New System.Drawing.Size(70, 20)
        Me.txtStart2.TabIndex = 4
        '
        'btnPlusZehn2
        '
        Me.btnPlusZehn2.Location = New System.Drawing.Point(124, 45)
        Me.btnPlusZehn2.Name = "btnPlusZehn2"
        Me.btnPlusZehn2.Size = New System.Drawing.Size(40, 23)
        Me.btnPlusZehn2.TabIndex = 5
        Me.btnPlusZehn2.Text = "+10"
        '
        'txtOeffzeit2
        '
        Me.txtOeffzeit2.Location = New System.Drawing.Point(10, 46)
        Me.txtOeffzeit2.Name = "txtOeffzeit2"
        Me.txtOeffzeit2.Size = New System.Drawing.Size(84, 20)
        Me.txtOeffzeit2.TabIndex = 1
        '
        'lblADD2
        '
        Me.lblADD2.Location = New System.Drawing.Point(10, 49)
        Me.lblADD2.Name = "lblADD2"
        Me.lblADD2.Size = New System.Drawing.Size(62, 17)
        Me.lblADD2.TabIndex = 1
        Me.lblADD2.Text = "0"
        '
        'Bem2
        '
        Me.Bem2.Location = New System.Drawing.Point(8, 46)
        Me.Bem2.Name = "Bem2"
        Me.Bem2.Size = New System.Drawing.Size(230, 20)
        Me.Bem2.TabIndex = 1
        '
        'cbxVentil3
        '
        Me.cbxVentil3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbxVentil3.Checked = True
        Me.cbxVentil3.Location = New System.Drawing.Point(8, 74)
        Me.cbxVentil3.Name = "cbxVentil3"
        Me.cbxVentil3.Size = New System.Drawing.Size(42, 17)
        Me.cbxVentil3.TabIndex = 4
        Me.cbxVentil3.Text = "3"
        '
        'NudVentil3
        '
        Me.NudVentil3.Location = New System.Drawing.Point(54, 72)
        Me.NudVentil3.Maximum = New Decimal(New Integer() {6, 0, 0, 0})
        Me.NudVentil3.Name = "NudVentil3"
        Me.NudVentil3.Size = New System.Drawing.Size(46, 20)
        Me.NudVentil3.TabIndex = 5
        Me.NudVentil3.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'btnMinZehn3
        '
        Me.btnMinZehn3.Location = New System.Drawing.Point(6, 71)
        Me.btnMinZehn3.Name = "btnMinZehn3"
        Me.btnMinZehn3.Size = New System.Drawing.Size(40, 23)
        Me.btnMinZehn3.TabIndex = 6
        Me.btnMinZehn3.Text = "-10"
        '
        'txtStart3
        '
        Me.txtStart3.Location = New System.Drawing.Point(50, 72)
        Me.txtStart3.Name = "txtStart3"
        Me.txtStart3.Size = New System.Drawing.Size(70, 20)
        Me.txtStart3.TabIndex = 7
        '
        'btnPlusZehn3
        '
        Me.btnPlusZehn3.Location = New System.Drawing.Point(124, 71)
        Me.btnPlusZehn3.Name = "btnPlusZehn3"
        Me.btnPlusZehn3.Size = New System.Drawing.Size(40, 23)
        Me.btnPlusZehn3.TabIndex = 8
        Me.btnPlusZehn3.Text = "+10"
        '
        'txtOeffzeit3
        '
        Me.txtOeffzeit3.Location = New System.Drawing.Point(10, 72)
        Me.txtOeffzeit3.Name = "txtOeffzeit3"
        Me.txtOeffzeit3.Size = New System.Drawing.Size(84, 20)
        Me.txtOeffzeit3.TabIndex = 2
        '
        'lblADD3
        '
        Me.lblADD3.Location = New System.Drawing.Point(10, 75)
        Me.lblADD3.Name = "lblADD3"
        Me.lblADD3.Size = New System.Drawing.Size(62, 17)
        Me.lblADD3.TabIndex = 2
        Me.lblADD3.Text = "0"
        '
        'Bem3
        '
        Me.Bem3.Location = New System.Drawing.Point(8, 72)
        Me.Bem3.Name = "Bem3"
        Me.Bem3.Size = New System.Drawing.Size(230, 20)
        Me.Bem3.TabIndex = 2
        '
        'cbxVentil4
        '
        Me.cbxVentil4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbxVentil4.Checked = True
        Me.cbxVentil4.Location = New System.Drawing.Point(8, 100)
        Me.cbxVentil4.Name = "cbxVentil4"
        Me.cbxVentil4.Size = New System.Drawing.Size(42, 17)
        Me.cbxVentil4.TabIndex = 6
        Me.cbxVentil4.Text = "4"
        '
        'NudVentil4
        '
        Me.NudVentil4.Location = New System.Drawing.Point(54, 98)
        Me.NudVentil4.Maximum = New Decimal(New Integer() {6, 0, 0, 0})
        Me.NudVentil4.Name = "NudVentil4"
        Me.NudVentil4.Size = New System.Drawing.Size(46, 20)
        Me.NudVentil4.TabIndex = 7
        Me.NudVentil4.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'btnMinZehn4
        '
        Me.btnMinZehn4.Location = New System.Drawing.Point(6, 97)
        Me.btnMinZehn4.Name = "btnMinZehn4"
        Me.btnMinZehn4.Size = New System.Drawing.Size(40, 23)
        Me.btnMinZehn4.TabIndex = 9
        Me.btnMinZehn4.Text = "-10"
        '
        'txtStart4
        '
        Me.txtStart4.Location = New System.Drawing.Point(50, 98)
        Me.txtStart4.Name = "txtStart4"
        Me.txtStart4.Size = New System.Drawing.Size(70, 20)
        Me.txtStart4.TabIndex = 10
        '
        'btnPlusZehn4
        '
        Me.btnPlusZehn4.Location = New System.Drawing.Point(124, 97)
        Me.btnPlusZehn4.Name = "btnPlusZehn4"
        Me.btnPlusZehn4.Size = New System.Drawing.Size(40, 23)
        Me.btnPlusZehn4.TabIndex = 11
        Me.btnPlusZehn4.Text = "+10"
        '
        'txtOeffzeit4
        '
        Me.txtOeffzeit4.Location = New System.Drawing.Point(10, 98)
        Me.txtOeffzeit4.Name = "txtOeffzeit4"
        Me.txtOeffzeit4.Size = New System.Drawing.Size(84, 20)
        Me.txtOeffzeit4.TabIndex = 3
        '
        'lblADD4
        '
        Me.lblADD4.Location = New System.Drawing.Point(10, 101)
        Me.lblADD4.Name = "lblADD4"
        Me.lblADD4.Size = New System.Drawing.Size(62, 17)
        Me.lblADD4.TabIndex = 3
        Me.lblADD4.Text = "0"
        '
        'Bem4
        '
        Me.Bem4.Location = New System.Drawing.Point(8, 98)
        Me.Bem4.Name = "Bem4"
        Me.Bem4.Size = New System.Drawing.Size(230, 20)
        Me.Bem4.TabIndex = 3
        '
        'cbxVentil5
        '
        Me.cbxVentil5.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbxVentil5.Checked = True
        Me.cbxVentil5.Location = New System.Drawing.Point(8, 126)
        Me.cbxVentil5.Name = "cbxVentil5"
        Me.cbxVentil5.Size = New System.Drawing.Size(42, 17)
        Me.cbxVentil5.TabIndex = 8
        Me.cbxVentil5.Text = "5"
        '
        'NudVentil5
        '
        Me.NudVentil5.Location = New System.Drawing.Point(54, 124)
        Me.NudVentil5.Maximum = New Decimal(New Integer() {6, 0, 0, 0})
        Me.NudVentil5.Name = "NudVentil5"
        Me.NudVentil5.Size = New System.Drawing.Size(46, 20)
        Me.NudVentil5.TabIndex = 9
        Me.NudVentil5.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'btnMinZehn5
        '
        Me.btnMinZehn5.Location = New System.Drawing.Point(6, 123)
        Me.btnMinZehn5.Name = "btnMinZehn5"
        Me.btnMinZehn5.Size = New System.Drawing.Size(40, 23)
        Me.btnMinZehn5.TabIndex = 12
        Me.btnMinZehn5.Text = "-10"
        '
        'txtStart5
        '
        Me.txtStart5.Location = New System.Drawing.Point(50, 124)
        Me.txtStart5.Name = "txtStart5"
        Me.txtStart5.Size = New System.Drawing.Size(70, 20)
        Me.txtStart5.TabIndex = 13
        '
        'btnPlusZehn5
        '
        Me.btnPlusZehn5.Location = New System.Drawing.Point(124, 123)
        Me.btnPlusZehn5.Name = "btnPlusZehn5"
        Me.btnPlusZehn5.Size = New System.Drawing.Size(40, 23)
        Me.btnPlusZehn5.TabIndex = 14
        Me.btnPlusZehn5.Text = "+10"
        '
        'txtOeffzeit5
        '
        Me.txtOeffzeit5.Location = New System.Drawing.Point(10, 124)
        Me.txtOeffzeit5.Name = "txtOeffzeit5"
        Me.txtOeffzeit5.Size = New System.Drawing.Size(84, 20)
        Me.txtOeffzeit5.TabIndex = 4
        '
        'lblADD5
        '
        Me.lblADD5.Location = New System.Drawing.Point(10, 127)
        Me.lblADD5.Name = "lblADD5"
        Me.lblADD5.Size = New System.Drawing.Size(62, 17)
        Me.lblADD5.TabIndex = 4
        Me.lblADD5.Text = "0"
        '
        'Bem5
        '
        Me.Bem5.Location = New System.Drawing.Point(8, 124)
        Me.Bem5.Name = "Bem5"
        Me.Bem5.Size = New System.Drawing.Size(230, 20)
        Me.Bem5.TabIndex = 4
        '
        'cbxVentil6
        '
        Me.cbxVentil6.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbxVentil6.Checked = True
        Me.cbxVentil6.Location = New System.Drawing.Point(8, 152)
        Me.cbxVentil6.Name = "cbxVentil6"
        Me.cbxVentil6.Size = New System.Drawing.Size(42, 17)
        Me.cbxVentil6.TabIndex = 10
        Me.cbxVentil6.Text = "6"
        '
        'NudVentil6
        '
        Me.NudVentil6.Location = New System.Drawing.Point(54, 150)
        Me.NudVentil6.Maximum = New Decimal(New Integer() {6, 0, 0, 0})
        Me.NudVentil6.Name = "NudVentil6"
        Me.NudVentil6.Size = New System.Drawing.Size(46, 20)
        Me.NudVentil6.TabIndex = 11
        Me.NudVentil6.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'btnMinZehn6
        '
        Me.btnMinZehn6.Location = New System.Drawing.Point(6, 149)
        Me.btnMinZehn6.Name = "btnMinZehn6"
        Me.btnMinZehn6.Size = New System.Drawing.Size(40, 23)
        Me.btnMinZehn6.TabIndex = 15
        Me.btnMinZehn6.Text = "-10"
        '
        'txtStart6
        '
        Me.txtStart6.Location = New System.Drawing.Point(50, 150)
        Me.txtStart6.Name = "txtStart6"
        Me.txtStart6.Size = New System.Drawing.Size(70, 20)
        Me.txtStart6.TabIndex = 16
        '
        'btnPlusZehn6
        '
        Me.btnPlusZehn6.Location = New System.Drawing.Point(124, 149)
        Me.btnPlusZehn6.Name = "btnPlusZehn6"
        Me.btnPlusZehn6.Size = New System.Drawing.Size(40, 23)
        Me.btnPlusZehn6.TabIndex = 17
        Me.btnPlusZehn6.Text = "+10"
        '
        'txtOeffzeit6
        '
        Me.txtOeffzeit6.Location = New System.Drawing.Point(10, 150)
        Me.txtOeffzeit6.Name = "txtOeffzeit6"
        Me.txtOeffzeit6.Size = New System.Drawing.Size(84, 20)
        Me.txtOeffzeit6.TabIndex = 5
        '
        'lblADD6
        '
        Me.lblADD6.Location = New System.Drawing.Point(10, 153)
        Me.lblADD6.Name = "lblADD6"
        Me.lblADD6.Size = New System.Drawing.Size(62, 17)
        Me.lblADD6.TabIndex = 5
        Me.lblADD6.Text = "0"
        '
        'Bem6
        '
        Me.Bem6.Location = New System.Drawing.Point(8, 150)
        Me.Bem6.Name = "Bem6"
        Me.Bem6.Size = New System.Drawing.Size(230, 20)
        Me.Bem6.TabIndex = 5
        '
        'cbxVentil7
        '
        Me.cbxVentil7.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbxVentil7.Checked = True
        Me.cbxVentil7.Location = New System.Drawing.Point(8, 178)
        Me.cbxVentil7.Name = "cbxVentil7"
        Me.cbxVentil7.Size = New System.Drawing.Size(42, 17)
        Me.cbxVentil7.TabIndex = 12
        Me.cbxVentil7.Text = "7"
        '
        'NudVentil7
        '
        Me.NudVentil7.Location = New System.Drawing.Point(54, 176)
        Me.NudVentil7.Maximum = New Decimal(New Integer() {6, 0, 0, 0})
        Me.NudVentil7.Name = "NudVentil7"
        Me.NudVentil7.Size = New System.Drawing.Size(46, 20)
        Me.NudVentil7.TabIndex = 13
        Me.NudVentil7.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'btnMinZehn7
        '
        Me.btnMinZehn7.Location = New System.Drawing.Point(6, 175)
        Me.btnMinZehn7.Name = "btnMinZehn7"
        Me.btnMinZehn7.Size = New System.Drawing.Size(40, 23)
        Me.btnMinZehn7.TabIndex = 18
        Me.btnMinZehn7.Text = "-10"
        '
        'txtStart7
        '
        Me.txtStart7.Location = New System.Drawing.Point(50, 176)
        Me.txtStart7.Name = "txtStart7"
        Me.txtStart7.Size = New System.Drawing.Size(70, 20)
        Me.txtStart7.TabIndex = 19
        '
        'btnPlusZehn7
        '
        Me.btnPlusZehn7.Location = New System.Drawing.Point(124, 175)
        Me.btnPlusZehn7.Name = "btnPlusZehn7"
        Me.btnPlusZehn7.Size = New System.Drawing.Size(40, 23)
        Me.btnPlusZehn7.TabIndex = 20
        Me.btnPlusZehn7.Text = "+10"
        '
        'txtOeffzeit7
        '
        Me.txtOeffzeit7.Location = New System.Drawing.Point(10, 176)
        Me.txtOeffzeit7.Name = "txtOeffzeit7"
        Me.txtOeffzeit7.Size = New System.Drawing.Size(84, 20)
        Me.txtOeffzeit7.TabIndex = 6
        '
        'lblADD7
        '
        Me.lblADD7.Location = New System.Drawing.Point(10, 179)
        Me.lblADD7.Name = "lblADD7"
        Me.lblADD7.Size = New System.Drawing.Size(62, 17)
        Me.lblADD7.TabIndex = 6
        Me.lblADD7.Text = "0"
        '
        'Bem7
        '
        Me.Bem7.Location = New System.Drawing.Point(8, 176)
        Me.Bem7.Name = "Bem7"
        Me.Bem7.Size = New System.Drawing.Size(230, 20)
        Me.Bem7.TabIndex = 6
        '
        'cbxVentil8
        '
        Me.cbxVentil8.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbxVentil8.Checked = True
        Me.cbxVentil8.Location = New System.Drawing.Point(8, 204)
        Me.cbxVentil8.Name = "cbxVentil8"
        Me.cbxVentil8.Size = New System.Drawing.Size(42, 17)
        Me.cbxVentil8.TabIndex = 14
        Me.cbxVentil8.Text = "8"
        '
        'NudVentil8
        '
        Me.NudVentil8.Location = New System.Drawing.Point(54, 202)
        Me.NudVentil8.Maximum = New Decimal(New Integer() {6, 0, 0, 0})
        Me.NudVentil8.Name = "NudVentil8"
        Me.NudVentil8.Size = New System.Drawing.Size(46, 20)
        Me.NudVentil8.TabIndex = 15
        Me.NudVentil8.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'btnMinZehn8
        '
        Me.btnMinZehn8.Location = New System.Drawing.Point(6, 201)
        Me.btnMinZehn8.Name = "btnMinZehn8"
        Me.btnMinZehn8.Size = New System.Drawing.Size(40, 23)
        Me.btnMinZehn8.TabIndex = 21
        Me.btnMinZehn8.Text = "-10"
        '
        'txtStart8
        '
        Me.txtStart8.Location = New System.Drawing.Point(50, 202)
        Me.txtStart8.Name = "txtStart8"
        Me.txtStart8.Size = New System.Drawing.Size(70, 20)
        Me.txtStart8.TabIndex = 22
        '
        'btnPlusZehn8
        '
        Me.btnPlusZehn8.Location = New System.Drawing.Point(124, 201)
        Me.btnPlusZehn8.Name = "btnPlusZehn8"
        Me.btnPlusZehn8.Size = New System.Drawing.Size(40, 23)
        Me.btnPlusZehn8.TabIndex = 23
        Me.btnPlusZehn8.Text = "+10"
        '
        'txtOeffzeit8
        '
        Me.txtOeffzeit8.Location = New System.Drawing.Point(10, 202)
        Me.txtOeffzeit8.Name = "txtOeffzeit8"
        Me.txtOeffzeit8.Size = New System.Drawing.Size(84, 20)
        Me.txtOeffzeit8.TabIndex = 7
        '
        'lblADD8
        '
        Me.lblADD8.Location = New System.Drawing.Point(10, 205)
        Me.lblADD8.Name = "lblADD8"
        Me.lblADD8.Size = New System.Drawing.Size(62, 17)
        Me.lblADD8.TabIndex = 7
        Me.lblADD8.Text = "0"
        '
        'Bem8
        '
        Me.Bem8.Location = New System.Drawing.Point(8, 202)
        Me.Bem8.Name = "Bem8"
        Me.Bem8.Size = New System.Drawing.Size(230, 20)
        Me.Bem8.TabIndex = 7
        '
        'cbxVentil9
        '
        Me.cbxVentil9.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbxVentil9.Checked = True
        Me.cbxVentil9.Location = New System.Drawing.Point(8, 230)
        Me.cbxVentil9.Name = "cbxVentil9"
        Me.cbxVentil9.Size = New System.Drawing.Size(42, 17)
        Me.cbxVentil9.TabIndex = 16
        Me.cbxVentil9.Text = "9"
        '
        'NudVentil9
        '
        Me.NudVentil9.Location = New System.Drawing.Point(54, 228)
        Me.NudVentil9.Maximum = New Decimal(New Integer() {6, 0, 0, 0})
        Me.NudVentil9.Name = "NudVentil9"
        Me.NudVentil9.Size = New System.Drawing.Size(46, 20)
        Me.NudVentil9.TabIndex = 17
        Me.NudVentil9.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'btnMinZehn9
        '
        Me.btnMinZehn9.Location = New System.Drawing.Point(6, 227)
        Me.btnMinZehn9.Name = "btnMinZehn9"
        Me.btnMinZehn9.Size = New System.Drawing.Size(40, 23)
        Me.btnMinZehn9.TabIndex = 24
        Me.btnMinZehn9.Text = "-10"
        '
        'txtStart9
        '
        Me.txtStart9.Location = New System.Drawing.Point(50, 228)
        Me.txtStart9.Name = "txtStart9"
        Me.txtStart9.Size = New System.Drawing.Size(70, 20)
        Me.txtStart9.TabIndex = 25
        '
        'btnPlusZehn9
        '
        Me.btnPlusZehn9.Location = New System.Drawing.Point(124, 227)
        Me.btnPlusZehn9.Name = "btnPlusZehn9"
        Me.btnPlusZehn9.Size = New System.Drawing.Size(40, 23)
        Me.btnPlusZehn9.TabIndex = 26
        Me.btnPlusZehn9.Text = "+10"
        '
        'txtOeffzeit9
        '
        Me.txtOeffzeit9.Location = New System.Drawing.Point(10, 228)
        Me.txtOeffzeit9.Name = "txtOeffzeit9"
        Me.txtOeffzeit9.Size = New System.Drawing.Size(84, 20)
        Me.txtOeffzeit9.TabIndex = 8
        '
        'lblADD9
        '
        Me.lblADD9.Location = New System.Drawing.Point(10, 231)
        Me.lblADD9.Name = "lblADD9"
        Me.lblADD9.Size = New System.Drawing.Size(62, 17)
        Me.lblADD9.TabIndex = 8
        Me.lblADD9.Text = "0"
        '
        'Bem9
        '
        Me.Bem9.Location = New System.Drawing.Point(8, 228)
        Me.Bem9.Name = "Bem9"
        Me.Bem9.Size = New System.Drawing.Size(230, 20)
        Me.Bem9.TabIndex = 8
        '
        'cbxVentil10
        '
        Me.cbxVentil10.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbxVentil10.Checked = True
        Me.cbxVentil10.Location = New System.Drawing.Point(8, 256)
        Me.cbxVentil10.Name = "cbxVentil10"
        Me.cbxVentil10.Size = New System.Drawing.Size(42, 17)
        Me.cbxVentil10.TabIndex = 18
        Me.cbxVentil10.Text = "10"
        '
        'NudVentil10
        '
        Me.NudVentil10.Location = New System.Drawing.Point(54, 254)
        Me.NudVentil10.Maximum = New Decimal(New Integer() {6, 0, 0, 0})
        Me.NudVentil10.Name = "NudVentil10"
        Me.NudVentil10.Size = New System.Drawing.Size(46, 20)
        Me.NudVentil10.TabIndex = 19
        Me.NudVentil10.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'btnMinZehn10
        '
        Me.btnMinZehn10.Location = New System.Drawing.Point(6, 253)
        Me.btnMinZehn10.Name = "btnMinZehn10"
        Me.btnMinZehn10.Size = New System.Drawing.Size(40, 23)
        Me.btnMinZehn10.TabIndex = 27
        Me.btnMinZehn10.Text = "-10"
        '
        'txtStart10
        '
        Me.txtStart10.Location = New System.Drawing.Point(50, 254)
        Me.txtStart10.Name = "txtStart10"
        Me.txtStart10.Size = New System.Drawing.Size(70, 20)
        Me.txtStart10.TabIndex = 28
        '
        'btnPlusZehn10
        '
        Me.btnPlusZehn10.Location = New System.Drawing.Point(124, 253)
        Me.btnPlusZehn10.Name = "btnPlusZehn10"
        Me.btnPlusZehn10.Size = New System.Drawing.Size(40, 23)
        Me.btnPlusZehn10.TabIndex = 29
        Me.btnPlusZehn10.Text = "+10"
        '
        'txtOeffzeit10
        '
        Me.txtOeffzeit10.Location = New System.Drawing.Point(10, 254)
        Me.txtOeffzeit10.Name = "txtOeffzeit10"
        Me.txtOeffzeit10.Size = New System.Drawing.Size(84, 20)
        Me.txtOeffzeit10.TabIndex = 9
        '
        'lblADD10
        '
        Me.lblADD10.Location = New System.Drawing.Point(10, 257)
        Me.lblADD10.Name = "lblADD10"
        Me.lblADD10.Size = New System.Drawing.Size(62, 17)
        Me.lblADD10.TabIndex = 9
        Me.lblADD10.Text = "0"
        '
        'Bem10
        '
        Me.Bem10.Location = New System.Drawing.Point(8, 254)
        Me.Bem10.Name = "Bem10"
        Me.Bem10.Size = New System.Drawing.Size(230, 20)
        Me.Bem10.TabIndex = 9
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.ComboBox1)
        Me.GroupBox7.Controls.Add(Me.btnSave)
        Me.GroupBox7.Controls.Add(Me.Button52)
        Me.GroupBox7.Location = New System.Drawing.Point(742, 8)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(230, 80)
        Me.GroupBox7.TabIndex = 5
        Me.GroupBox7.Text = "Setup"
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(8, 20)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(214, 21)
        Me.ComboBox1.TabIndex = 0
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(8, 48)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(100, 24)
        Me.btnSave.TabIndex = 1
        Me.btnSave.Text = "Speichern"
        '
        'Button52
        '
        Me.Button52.Location = New System.Drawing.Point(122, 48)
        Me.Button52.Name = "Button52"
        Me.Button52.Size = New System.Drawing.Size(100, 24)
        Me.Button52.TabIndex = 2
        Me.Button52.Text = "Laden"
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.COMPortsBox)
        Me.GroupBox9.Controls.Add(Me.Lamp)
        Me.GroupBox9.Location = New System.Drawing.Point(980, 8)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(190, 80)
        Me.GroupBox9.TabIndex = 6
        Me.GroupBox9.Text = "COM-Port"
        '
        'COMPortsBox
        '
        Me.COMPortsBox.FormattingEnabled = True
        Me.COMPortsBox.Location = New System.Drawing.Point(8, 20)
        Me.COMPortsBox.Name = "COMPortsBox"
        Me.COMPortsBox.Size = New System.Drawing.Size(174, 21)
        Me.COMPortsBox.TabIndex = 0
        '
        'Lamp
        '
        Me.Lamp.Location = New System.Drawing.Point(8, 48)
        Me.Lamp.Name = "Lamp"
        Me.Lamp.Size = New System.Drawing.Size(80, 24)
        Me.Lamp.TabIndex = 1
        Me.Lamp.Text = "OFF"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Button59)
        Me.GroupBox8.Controls.Add(Me.Button60)
        Me.GroupBox8.Controls.Add(Me.Button61)
        Me.GroupBox8.Controls.Add(Me.Button62)
        Me.GroupBox8.Controls.Add(Me.Button63)
        Me.GroupBox8.Location = New System.Drawing.Point(742, 96)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(428, 56)
        Me.GroupBox8.TabIndex = 7
        Me.GroupBox8.Text = "Ventilfarben"
        '
        'Button59
        '
        Me.Button59.Location = New System.Drawing.Point(8, 20)
        Me.Button59.Name = "Button59"
        Me.Button59.Size = New System.Drawing.Size(78, 26)
        Me.Button59.TabIndex = 0
        Me.Button59.Text = "Ventil 1"
        '
        'Button60
        '
        Me.Button60.Location = New System.Drawing.Point(92, 20)
        Me.Button60.Name = "Button60"
        Me.Button60.Size = New System.Drawing.Size(78, 26)
        Me.Button60.TabIndex = 1
        Me.Button60.Text = "Ventil 2"
        '
        'Button61
        '
        Me.Button61.Location = New System.Drawing.Point(176, 20)
        Me.Button61.Name = "Button61"
        Me.Button61.Size = New System.Drawing.Size(78, 26)
        Me.Button61.TabIndex = 2
        Me.Button61.Text = "Ventil 3"
        '
        'Button62
        '
        Me.Button62.Location = New System.Drawing.Point(260, 20)
        Me.Button62.Name = "Button62"
        Me.Button62.Size = New System.Drawing.Size(78, 26)
        Me.Button62.TabIndex = 3
        Me.Button62.Text = "Ventil 4"
        '
        'Button63
        '
        Me.Button63.Location = New System.Drawing.Point(344, 20)
        Me.Button63.Name = "Button63"
        Me.Button63.Size = New System.Drawing.Size(78, 26)
        Me.Button63.TabIndex = 4
        Me.Button63.Text = "Ventil 5"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Button55)
        Me.GroupBox5.Controls.Add(Me.txtBlitz1)
        Me.GroupBox5.Controls.Add(Me.Button54)
        Me.GroupBox5.Location = New System.Drawing.Point(742, 160)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(180, 52)
        Me.GroupBox5.TabIndex = 8
        Me.GroupBox5.Text = "Hauptblitz (ms)"
        '
        'Button55
        '
        Me.Button55.Location = New System.Drawing.Point(8, 19)
        Me.Button55.Name = "Button55"
        Me.Button55.Size = New System.Drawing.Size(40, 23)
        Me.Button55.TabIndex = 0
        Me.Button55.Text = "-10"
        '
        'txtBlitz1
        '
        Me.txtBlitz1.Location = New System.Drawing.Point(52, 20)
        Me.txtBlitz1.Name = "txtBlitz1"
        Me.txtBlitz1.Size = New System.Drawing.Size(70, 20)
        Me.txtBlitz1.TabIndex = 1
        '
        'Button54
        '
        Me.Button54.Location = New System.Drawing.Point(126, 19)
        Me.Button54.Name = "Button54"
        Me.Button54.Size = New System.Drawing.Size(40, 23)
        Me.Button54.TabIndex = 2
        Me.Button54.Text = "+10"
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.txtBlitz2)
        Me.GroupBox13.Controls.Add(Me.txtBlitz3)
        Me.GroupBox13.Location = New System.Drawing.Point(930, 160)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(150, 52)
        Me.GroupBox13.TabIndex = 9
        Me.GroupBox13.Text = "Blitz 2 / Blitz 3 (ms)"
        '
        'txtBlitz2
        '
        Me.txtBlitz2.Location = New System.Drawing.Point(8, 20)
        Me.txtBlitz2.Name = "txtBlitz2"
        Me.txtBlitz2.Size = New System.Drawing.Size(62, 20)
        Me.txtBlitz2.TabIndex = 0
        '
        'txtBlitz3
        '
        Me.txtBlitz3.Location = New System.Drawing.Point(78, 20)
        Me.txtBlitz3.Name = "txtBlitz3"
        Me.txtBlitz3.Size = New System.Drawing.Size(62, 20)
        Me.txtBlitz3.TabIndex = 1
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.txtFotolag)
        Me.GroupBox6.Location = New System.Drawing.Point(1088, 160)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(82, 52)
        Me.GroupBox6.TabIndex = 10
        Me.GroupBox6.Text = "Kameralag"
        '
        'txtFotolag
        '
        Me.txtFotolag.Location = New System.Drawing.Point(8, 20)
        Me.txtFotolag.Name = "txtFotolag"
        Me.txtFotolag.Size = New System.Drawing.Size(66, 20)
        Me.txtFotolag.TabIndex = 0
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.CheckBox2)
        Me.GroupBox3.Controls.Add(Me.CheckBox3)
        Me.GroupBox3.Controls.Add(Me.CheckBox4)
        Me.GroupBox3.Controls.Add(Me.CheckBox5)
        Me.GroupBox3.Controls.Add(Me.CheckBox6)
        Me.GroupBox3.Location = New System.Drawing.Point(742, 216)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(428, 46)
        Me.GroupBox3.TabIndex = 11
        Me.GroupBox3.Text = "Ventil von Hand öffnen"
        '
        'CheckBox2
        '
        Me.CheckBox2.Location = New System.Drawing.Point(8, 18)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(78, 20)
        Me.CheckBox2.TabIndex = 0
        Me.CheckBox2.Text = "Ventil 1"
        '
        'CheckBox3
        '
        Me.CheckBox3.Location = New System.Drawing.Point(92, 18)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(78, 20)
        Me.CheckBox3.TabIndex = 1
        Me.CheckBox3.Text = "Ventil 2"
        '
        'CheckBox4
        '
        Me.CheckBox4.Location = New System.Drawing.Point(176, 18)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(78, 20)
        Me.CheckBox4.TabIndex = 2
        Me.CheckBox4.Text = "Ventil 3"
        '
        'CheckBox5
        '
        Me.CheckBox5.Location = New System.Drawing.Point(260, 18)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(78, 20)
        Me.CheckBox5.TabIndex = 3
        Me.CheckBox5.Text = "Ventil 4"
        '
        'CheckBox6
        '
        Me.CheckBox6.Location = New System.Drawing.Point(344, 18)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(78, 20)
        Me.CheckBox6.TabIndex = 4
        Me.CheckBox6.Text = "Ventil 5"
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.Label1)
        Me.GroupBox11.Controls.Add(Me.txtloopcount)
        Me.GroupBox11.Controls.Add(Me.Label2)
        Me.GroupBox11.Controls.Add(Me.txtloopwait)
        Me.GroupBox11.Controls.Add(Me.Label3)
        Me.GroupBox11.Controls.Add(Me.txtloopflash)
        Me.GroupBox11.Controls.Add(Me.Label6)
        Me.GroupBox11.Controls.Add(Me.Label8)
        Me.GroupBox11.Controls.Add(Me.txtSzeitPlus6)
        Me.GroupBox11.Controls.Add(Me.Label9)
        Me.GroupBox11.Controls.Add(Me.txtSzeitPlus7)
        Me.GroupBox11.Controls.Add(Me.Label10)
        Me.GroupBox11.Controls.Add(Me.txtSzeitPlus8)
        Me.GroupBox11.Controls.Add(Me.Label11)
        Me.GroupBox11.Controls.Add(Me.txtSzeitPlus9)
        Me.GroupBox11.Controls.Add(Me.Label12)
        Me.GroupBox11.Controls.Add(Me.txtSzeitPlus10)
        Me.GroupBox11.Controls.Add(Me.btnStartLoop)
        Me.GroupBox11.Controls.Add(Me.btnLoopStop)
        Me.GroupBox11.Controls.Add(Me.btnReset)
        Me.GroupBox11.Controls.Add(Me.Label4)
        Me.GroupBox11.Controls.Add(Me.lblLoopdowntime)
        Me.GroupBox11.Controls.Add(Me.Label5)
        Me.GroupBox11.Location = New System.Drawing.Point(742, 268)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(428, 140)
        Me.GroupBox11.TabIndex = 12
        Me.GroupBox11.Text = "Foto-Loop"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(60, 17)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Anzahl"
        '
        'txtloopcount
        '
        Me.txtloopcount.Location = New System.Drawing.Point(70, 20)
        Me.txtloopcount.Name = "txtloopcount"
        Me.txtloopcount.Size = New System.Drawing.Size(50, 20)
        Me.txtloopcount.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(130, 23)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(62, 17)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Pause (s)"
        '
        'txtloopwait
        '
        Me.txtloopwait.Location = New System.Drawing.Point(195, 20)
        Me.txtloopwait.Name = "txtloopwait"
        Me.txtloopwait.Size = New System.Drawing.Size(50, 20)
        Me.txtloopwait.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(255, 23)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(52, 17)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Blitz +"
        '
        'txtloopflash
        '
        Me.txtloopflash.Location = New System.Drawing.Point(310, 20)
        Me.txtloopflash.Name = "txtloopflash"
        Me.txtloopflash.Size = New System.Drawing.Size(50, 20)
        Me.txtloopflash.TabIndex = 5
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(8, 51)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(60, 17)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "Startzeit +"
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(70, 51)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(25, 17)
        Me.Label8.TabIndex = 7
        Me.Label8.Text = "V6"
        '
        'txtSzeitPlus6
        '
        Me.txtSzeitPlus6.Location = New System.Drawing.Point(95, 48)
        Me.txtSzeitPlus6.Name = "txtSzeitPlus6"
        Me.txtSzeitPlus6.Size = New System.Drawing.Size(40, 20)
        Me.txtSzeitPlus6.TabIndex = 8
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(140, 51)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(25, 17)
        Me.Label9.TabIndex = 9
        Me.Label9.Text = "V7"
        '
        'txtSzeitPlus7
        '
        Me.txtSzeitPlus7.Location = New System.Drawing.Point(165, 48)
        Me.txtSzeitPlus7.Name = "txtSzeitPlus7"
        Me.txtSzeitPlus7.Size = New System.Drawing.Size(40, 20)
        Me.txtSzeitPlus7.TabIndex = 10
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(210, 51)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(25, 17)
        Me.Label10.TabIndex = 11
        Me.Label10.Text = "V8"
        '
        'txtSzeitPlus8
        '
        Me.txtSzeitPlus8.Location = New System.Drawing.Point(235, 48)
        Me.txtSzeitPlus8.Name = "txtSzeitPlus8"
        Me.txtSzeitPlus8.Size = New System.Drawing.Size(40, 20)
        Me.txtSzeitPlus8.TabIndex = 12
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(280, 51)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(25, 17)
        Me.Label11.TabIndex = 13
        Me.Label11.Text = "V9"
        '
        'txtSzeitPlus9
        '
        Me.txtSzeitPlus9.Location = New System.Drawing.Point(305, 48)
        Me.txtSzeitPlus9.Name = "txtSzeitPlus9"
        Me.txtSzeitPlus9.Size = New System.Drawing.Size(40, 20)
        Me.txtSzeitPlus9.TabIndex = 14
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(350, 51)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(25, 17)
        Me.Label12.TabIndex = 15
        Me.Label12.Text = "V10"
        '
        'txtSzeitPlus10
        '
        Me.txtSzeitPlus10.Location = New System.Drawing.Point(375, 48)
        Me.txtSzeitPlus10.Name = "txtSzeitPlus10"
        Me.txtSzeitPlus10.Size = New System.Drawing.Size(40, 20)
        Me.txtSzeitPlus10.TabIndex = 16
        '
        'btnStartLoop
        '
        Me.btnStartLoop.Location = New System.Drawing.Point(8, 78)
        Me.btnStartLoop.Name = "btnStartLoop"
        Me.btnStartLoop.Size = New System.Drawing.Size(100, 26)
        Me.btnStartLoop.TabIndex = 17
        Me.btnStartLoop.Text = "Loop starten"
        '
        'btnLoopStop
        '
        Me.btnLoopStop.Location = New System.Drawing.Point(114, 78)
        Me.btnLoopStop.Name = "btnLoopStop"
        Me.btnLoopStop.Size = New System.Drawing.Size(80, 26)
        Me.btnLoopStop.TabIndex = 18
        Me.btnLoopStop.Text = "Stop"
        '
        'btnReset
        '
        Me.btnReset.Location = New System.Drawing.Point(200, 78)
        Me.btnReset.Name = "btnReset"
        Me.btnReset.Size = New System.Drawing.Size(80, 26)
        Me.btnReset.TabIndex = 19
        Me.btnReset.Text = "Reset"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(290, 84)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(68, 17)
        Me.Label4.TabIndex = 20
        Me.Label4.Text = "Countdown"
        '
        'lblLoopdowntime
        '
        Me.lblLoopdowntime.Location = New System.Drawing.Point(360, 84)
        Me.lblLoopdowntime.Name = "lblLoopdowntime"
        Me.lblLoopdowntime.Size = New System.Drawing.Size(50, 17)
        Me.lblLoopdowntime.TabIndex = 21
        Me.lblLoopdowntime.Text = "0"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(8, 114)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(400, 17)
        Me.Label5.TabIndex = 22
        Me.Label5.Text = "Startzeit + gilt je Foto für Ventil 6 bis 10"
        '
        'btnSenden
        '
        Me.btnSenden.Location = New System.Drawing.Point(8, 302)
        Me.btnSenden.Name = "btnSenden"
        Me.btnSenden.Size = New System.Drawing.Size(100, 30)
        Me.btnSenden.TabIndex = 13
        Me.btnSenden.Text = "Senden"
        '
        'btnAusloesen
        '
        Me.btnAusloesen.Location = New System.Drawing.Point(114, 302)
        Me.btnAusloesen.Name = "btnAusloesen"
        Me.btnAusloesen.Size = New System.Drawing.Size(100, 30)
        Me.btnAusloesen.TabIndex = 14
        Me.btnAusloesen.Text = "Auslösen"
        '
        'btnFotosetup
        '
        Me.btnFotosetup.Location = New System.Drawing.Point(220, 302)
        Me.btnFotosetup.Name = "btnFotosetup"
        Me.btnFotosetup.Size = New System.Drawing.Size(100, 30)
        Me.btnFotosetup.TabIndex = 15
        Me.btnFotosetup.Text = "Fotosetup"
        '
        'btnBlitz
        '
        Me.btnBlitz.Location = New System.Drawing.Point(326, 302)
        Me.btnBlitz.Name = "btnBlitz"
        Me.btnBlitz.Size = New System.Drawing.Size(80, 30)
        Me.btnBlitz.TabIndex = 16
        Me.btnBlitz.Text = "Blitz"
        '
        'btnTextdatei
        '
        Me.btnTextdatei.Location = New System.Drawing.Point(412, 302)
        Me.btnTextdatei.Name = "btnTextdatei"
        Me.btnTextdatei.Size = New System.Drawing.Size(90, 30)
        Me.btnTextdatei.TabIndex = 17
        Me.btnTextdatei.Text = "Log-Datei"
        '
        'lblDatenstatus
        '
        Me.lblDatenstatus.Location = New System.Drawing.Point(548, 311)
        Me.lblDatenstatus.Name = "lblDatenstatus"
        Me.lblDatenstatus.Size = New System.Drawing.Size(80, 17)
        Me.lblDatenstatus.TabIndex = 18
        Me.lblDatenstatus.Text = "Datenstatus"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(8, 343)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(70, 17)
        Me.Label7.TabIndex = 19
        Me.Label7.Text = "Bildnummer"
        '
        'Bildnummer
        '
        Me.Bildnummer.Location = New System.Drawing.Point(80, 340)
        Me.Bildnummer.Name = "Bildnummer"
        Me.Bildnummer.Size = New System.Drawing.Size(60, 20)
        Me.Bildnummer.TabIndex = 20
        '
        'CheckBox1
        '
        Me.CheckBox1.Location = New System.Drawing.Point(150, 340)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(160, 20)
        Me.CheckBox1.TabIndex = 21
        Me.CheckBox1.Text = "Log-Datei schreiben"
        '
        'Nachrichten
        '
        Me.Nachrichten.Location = New System.Drawing.Point(8, 370)
        Me.Nachrichten.Multiline = True
        Me.Nachrichten.Name = "Nachrichten"
        Me.Nachrichten.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Nachrichten.Size = New System.Drawing.Size(726, 120)
        Me.Nachrichten.TabIndex = 22
        '
        'Transmitted
        '
        Me.Transmitted.Location = New System.Drawing.Point(8, 496)
        Me.Transmitted.Multiline = True
        Me.Transmitted.Name = "Transmitted"
        Me.Transmitted.ReadOnly = True
        Me.Transmitted.Size = New System.Drawing.Size(1162, 40)
        Me.Transmitted.TabIndex = 23
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(510, 300)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Send_lamp})
        Me.ShapeContainer1.Size = New System.Drawing.Size(34, 34)
        '
        'Send_lamp
        '
        Me.Send_lamp.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Send_lamp.Location = New System.Drawing.Point(3, 3)
        Me.Send_lamp.Name = "Send_lamp"
        Me.Send_lamp.Size = New System.Drawing.Size(27, 27)
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1178, 544)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.Controls.Add(Me.Transmitted)
        Me.Controls.Add(Me.Nachrichten)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.Bildnummer)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.lblDatenstatus)
        Me.Controls.Add(Me.btnTextdatei)
        Me.Controls.Add(Me.btnBlitz)
        Me.Controls.Add(Me.btnFotosetup)
        Me.Controls.Add(Me.btnAusloesen)
        Me.Controls.Add(Me.btnSenden)
        Me.Controls.Add(Me.GroupBox11)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.GroupBox13)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox8)
        Me.Controls.Add(Me.GroupBox9)
        Me.Controls.Add(Me.GroupBox7)
        Me.Controls.Add(Me.GroupBox10)
        Me.Controls.Add(Me.GroupBox12)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox4)
        Me.Name = "Form1"
        Me.Text = "TricklerGUI"
        CType(Me.NudVentil1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NudVentil2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NudVentil3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NudVentil4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NudVentil5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NudVentil6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NudVentil7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NudVentil8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NudVentil9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NudVentil10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub


    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnPlusZehn10 As System.Windows.Forms.Button
    Friend WithEvents btnPlusZehn9 As System.Windows.Forms.Button
    Friend WithEvents btnPlusZehn8 As System.Windows.Forms.Button
    Friend WithEvents btnPlusZehn7 As System.Windows.Forms.Button
    Friend WithEvents btnPlusZehn6 As System.Windows.Forms.Button
    Friend WithEvents btnPlusZehn5 As System.Windows.Forms.Button
    Friend WithEvents btnPlusZehn4 As System.Windows.Forms.Button
    Friend WithEvents btnPlusZehn3 As System.Windows.Forms.Button
    Friend WithEvents btnPlusZehn2 As System.Windows.Forms.Button
    Friend WithEvents btnPlusZehn1 As System.Windows.Forms.Button
    Friend WithEvents btnMinZehn10 As System.Windows.Forms.Button
    Friend WithEvents btnMinZehn9 As System.Windows.Forms.Button
    Friend WithEvents btnMinZehn8 As System.Windows.Forms.Button
    Friend WithEvents btnMinZehn7 As System.Windows.Forms.Button
    Friend WithEvents btnMinZehn6 As System.Windows.Forms.Button
    Friend WithEvents btnMinZehn5 As System.Windows.Forms.Button
    Friend WithEvents btnMinZehn4 As System.Windows.Forms.Button
    Friend WithEvents btnMinZehn3 As System.Windows.Forms.Button
    Friend WithEvents btnMinZehn2 As System.Windows.Forms.Button
    Friend WithEvents btnMinZehn1 As System.Windows.Forms.Button
    Friend WithEvents txtStart10 As System.Windows.Forms.TextBox
    Friend WithEvents txtStart9 As System.Windows.Forms.TextBox
    Friend WithEvents txtStart8 As System.Windows.Forms.TextBox
    Friend WithEvents txtStart7 As System.Windows.Forms.TextBox
    Friend WithEvents txtStart6 As System.Windows.Forms.TextBox
    Friend WithEvents txtStart5 As System.Windows.Forms.TextBox
    Friend WithEvents txtStart4 As System.Windows.Forms.TextBox
    Friend WithEvents txtStart3 As System.Windows.Forms.TextBox
    Friend WithEvents txtStart2 As System.Windows.Forms.TextBox
    Friend WithEvents txtStart1 As System.Windows.Forms.TextBox
    Friend WithEvents NudVentil1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtOeffzeit1 As System.Windows.Forms.TextBox
    Friend WithEvents txtOeffzeit2 As System.Windows.Forms.TextBox
    Friend WithEvents txtOeffzeit3 As System.Windows.Forms.TextBox
    Friend WithEvents txtOeffzeit4 As System.Windows.Forms.TextBox
    Friend WithEvents txtOeffzeit5 As System.Windows.Forms.TextBox
    Friend WithEvents txtOeffzeit6 As System.Windows.Forms.TextBox
    Friend WithEvents txtOeffzeit7 As System.Windows.Forms.TextBox
    Friend WithEvents txtOeffzeit8 As System.Windows.Forms.TextBox
    Friend WithEvents txtOeffzeit9 As System.Windows.Forms.TextBox
End Class
