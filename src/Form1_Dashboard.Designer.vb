Partial Class Form1_Dashboard
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.LabelLCD = New System.Windows.Forms.Label()
        Me.PictureBox_1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox_2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox_3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox_4 = New System.Windows.Forms.PictureBox()
        Me.PictureBox_5 = New System.Windows.Forms.PictureBox()
        Me.PictureBox_6 = New System.Windows.Forms.PictureBox()
        Me.PictureBox_7 = New System.Windows.Forms.PictureBox()
        Me.PictureBox_8 = New System.Windows.Forms.PictureBox()
        Me.PictureBox_9 = New System.Windows.Forms.PictureBox()
        Me.PictureBox_10 = New System.Windows.Forms.PictureBox()
        Me.LabelLCD2 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.LabelSensor1 = New System.Windows.Forms.Label()
        Me.LabelSensor1Value = New System.Windows.Forms.Label()
        Me.LabelSensor2 = New System.Windows.Forms.Label()
        Me.LabelSensor2Value = New System.Windows.Forms.Label()
        Me.LabelSensor3 = New System.Windows.Forms.Label()
        Me.LabelSensor3Value = New System.Windows.Forms.Label()
        Me.LabelSensor4 = New System.Windows.Forms.Label()
        Me.LabelSensor4Value = New System.Windows.Forms.Label()
        Me.LabelSensor5 = New System.Windows.Forms.Label()
        Me.LabelSensor5Value = New System.Windows.Forms.Label()
        Me.LabelSensor6 = New System.Windows.Forms.Label()
        Me.LabelSensor6Value = New System.Windows.Forms.Label()
        Me.LabelSensor7 = New System.Windows.Forms.Label()
        Me.LabelSensor7Value = New System.Windows.Forms.Label()
        Me.LabelSensor8 = New System.Windows.Forms.Label()
        Me.LabelSensor8Value = New System.Windows.Forms.Label()
        Me.LabelSensor9 = New System.Windows.Forms.Label()
        Me.LabelSensor9Value = New System.Windows.Forms.Label()
        Me.LabelSensor10 = New System.Windows.Forms.Label()
        Me.LabelSensor10Value = New System.Windows.Forms.Label()
        Me.LabelSensor2Unit = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBoxCircle = New System.Windows.Forms.PictureBox()
        Me.LabelNumber = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.LabelSensorDetectionMode = New System.Windows.Forms.Label()
        Me.LabelPickaSensor = New System.Windows.Forms.Label()
        Me.GroupBoxRadioButton = New System.Windows.Forms.GroupBox()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.PictureBoxGauge = New System.Windows.Forms.PictureBox()
        Me.PictureBoxGaugePointer = New System.Windows.Forms.PictureBox()
        Me.LabelGage = New System.Windows.Forms.Label()
        Me.PictureBoxBar = New System.Windows.Forms.PictureBox()
        Me.LabelPercentage = New System.Windows.Forms.Label()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.PictureBoxTemp = New System.Windows.Forms.PictureBox()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.PictureBoxLight = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.cboComPort = New System.Windows.Forms.ComboBox()
        Me.ComboBoxBaudRate = New System.Windows.Forms.ComboBox()
        Me.LabelTimePaused = New System.Windows.Forms.Label()
        Me.ButtonReadSerial = New System.Windows.Forms.Button()
        Me.ButtonStopSerial = New System.Windows.Forms.Button()
        Me.ButtonPauseSerial = New System.Windows.Forms.Button()
        Me.ButtonReadFile = New System.Windows.Forms.Button()
        Me.CheckBoxSimulate = New System.Windows.Forms.CheckBox()
        Me.CheckBox_savelog = New System.Windows.Forms.CheckBox()
        Me.ComboBoxBasicProPremium = New System.Windows.Forms.ComboBox()
        Me.ButtonExtendedSensors = New System.Windows.Forms.Button()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label_time = New System.Windows.Forms.Label()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.ButtonArduinoBasic = New System.Windows.Forms.Button()
        Me.ButtonArduinoIntermediate = New System.Windows.Forms.Button()
        Me.ButtonArduinoAdvanced = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.ButtonExpand = New System.Windows.Forms.Button()
        Me.ButtonGame = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.ButtonHelp = New System.Windows.Forms.Button()
        Me.ComboBox_WhichDataPoint = New System.Windows.Forms.ComboBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TrackBar1 = New System.Windows.Forms.TrackBar()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TrackBar2 = New System.Windows.Forms.TrackBar()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.GroupBoxRGBLED = New System.Windows.Forms.GroupBox()
        Me.LabelR = New System.Windows.Forms.Label()
        Me.PictureBoxR = New System.Windows.Forms.PictureBox()
        Me.LabelG = New System.Windows.Forms.Label()
        Me.PictureBoxG = New System.Windows.Forms.PictureBox()
        Me.LabelB = New System.Windows.Forms.Label()
        Me.PictureBoxB = New System.Windows.Forms.PictureBox()
        Me.PictureBox_RGB = New System.Windows.Forms.PictureBox()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.PictureBox_Animation = New System.Windows.Forms.PictureBox()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.RectangleShape1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.RectangleShape2 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxCircle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxGauge, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxGaugePointer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxTemp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxLight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_RGB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_Animation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBoxRadioButton.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBoxRGBLED.SuspendLayout()
        Me.PictureBox6.SuspendLayout()
        Me.PictureBoxBar.SuspendLayout()
        Me.SuspendLayout()
        '
        'PictureBox6
        '
        Me.PictureBox6.Controls.Add(Me.LabelLCD)
        Me.PictureBox6.Image = My.Resources.Resources.Basic_BELLATRO1
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox6.BackColor = System.Drawing.Color.White
        Me.PictureBox6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox6.Location = New System.Drawing.Point(10, 10)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(405, 417)
        Me.PictureBox6.TabIndex = 0
        Me.PictureBox6.TabStop = False
        '
        'LabelLCD
        '
        Me.LabelLCD.BackColor = System.Drawing.Color.YellowGreen
        Me.LabelLCD.Font = New System.Drawing.Font("Lucida Console", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLCD.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelLCD.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelLCD.Location = New System.Drawing.Point(152, 180)
        Me.LabelLCD.Name = "LabelLCD"
        Me.LabelLCD.Size = New System.Drawing.Size(126, 40)
        Me.LabelLCD.TabIndex = 1
        Me.LabelLCD.Text = "BELLATRO Kit" & Global.Microsoft.VisualBasic.ChrW(13) & "Basic Sensors"
        '
        'PictureBox_1
        '
        Me.PictureBox_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox_1.Location = New System.Drawing.Point(174, 64)
        Me.PictureBox_1.Name = "PictureBox_1"
        Me.PictureBox_1.Size = New System.Drawing.Size(36, 36)
        Me.PictureBox_1.TabIndex = 2
        Me.PictureBox_1.TabStop = False
        '
        'PictureBox_2
        '
        Me.PictureBox_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox_2.Location = New System.Drawing.Point(94, 84)
        Me.PictureBox_2.Name = "PictureBox_2"
        Me.PictureBox_2.Size = New System.Drawing.Size(36, 36)
        Me.PictureBox_2.TabIndex = 3
        Me.PictureBox_2.TabStop = False
        '
        'PictureBox_3
        '
        Me.PictureBox_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox_3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox_3.Location = New System.Drawing.Point(74, 154)
        Me.PictureBox_3.Name = "PictureBox_3"
        Me.PictureBox_3.Size = New System.Drawing.Size(36, 36)
        Me.PictureBox_3.TabIndex = 4
        Me.PictureBox_3.TabStop = False
        '
        'PictureBox_4
        '
        Me.PictureBox_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox_4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox_4.Location = New System.Drawing.Point(74, 219)
        Me.PictureBox_4.Name = "PictureBox_4"
        Me.PictureBox_4.Size = New System.Drawing.Size(36, 36)
        Me.PictureBox_4.TabIndex = 5
        Me.PictureBox_4.TabStop = False
        '
        'PictureBox_5
        '
        Me.PictureBox_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox_5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox_5.Location = New System.Drawing.Point(114, 259)
        Me.PictureBox_5.Name = "PictureBox_5"
        Me.PictureBox_5.Size = New System.Drawing.Size(36, 36)
        Me.PictureBox_5.TabIndex = 6
        Me.PictureBox_5.TabStop = False
        '
        'PictureBox_6
        '
        Me.PictureBox_6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox_6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox_6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox_6.Location = New System.Drawing.Point(184, 284)
        Me.PictureBox_6.Name = "PictureBox_6"
        Me.PictureBox_6.Size = New System.Drawing.Size(36, 36)
        Me.PictureBox_6.TabIndex = 7
        Me.PictureBox_6.TabStop = False
        '
        'PictureBox_7
        '
        Me.PictureBox_7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox_7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox_7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox_7.Location = New System.Drawing.Point(244, 259)
        Me.PictureBox_7.Name = "PictureBox_7"
        Me.PictureBox_7.Size = New System.Drawing.Size(36, 36)
        Me.PictureBox_7.TabIndex = 8
        Me.PictureBox_7.TabStop = False
        '
        'PictureBox_8
        '
        Me.PictureBox_8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox_8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox_8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox_8.Location = New System.Drawing.Point(264, 214)
        Me.PictureBox_8.Name = "PictureBox_8"
        Me.PictureBox_8.Size = New System.Drawing.Size(36, 36)
        Me.PictureBox_8.TabIndex = 9
        Me.PictureBox_8.TabStop = False
        '
        'PictureBox_9
        '
        Me.PictureBox_9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox_9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox_9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox_9.Location = New System.Drawing.Point(264, 144)
        Me.PictureBox_9.Name = "PictureBox_9"
        Me.PictureBox_9.Size = New System.Drawing.Size(36, 36)
        Me.PictureBox_9.TabIndex = 10
        Me.PictureBox_9.TabStop = False
        '
        'PictureBox_10
        '
        Me.PictureBox_10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox_10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox_10.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox_10.Location = New System.Drawing.Point(214, 94)
        Me.PictureBox_10.Name = "PictureBox_10"
        Me.PictureBox_10.Size = New System.Drawing.Size(36, 36)
        Me.PictureBox_10.TabIndex = 11
        Me.PictureBox_10.TabStop = False
        '
        'LabelLCD2
        '
        Me.LabelLCD2.Location = New System.Drawing.Point(10, 430)
        Me.LabelLCD2.Name = "LabelLCD2"
        Me.LabelLCD2.Size = New System.Drawing.Size(200, 20)
        Me.LabelLCD2.TabIndex = 12
        Me.LabelLCD2.Text = "LabelLCD2"
        Me.LabelLCD2.Visible = False
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.LabelSensor1)
        Me.GroupBox4.Controls.Add(Me.LabelSensor1Value)
        Me.GroupBox4.Controls.Add(Me.LabelSensor2)
        Me.GroupBox4.Controls.Add(Me.LabelSensor2Value)
        Me.GroupBox4.Controls.Add(Me.LabelSensor3)
        Me.GroupBox4.Controls.Add(Me.LabelSensor3Value)
        Me.GroupBox4.Controls.Add(Me.LabelSensor4)
        Me.GroupBox4.Controls.Add(Me.LabelSensor4Value)
        Me.GroupBox4.Controls.Add(Me.LabelSensor5)
        Me.GroupBox4.Controls.Add(Me.LabelSensor5Value)
        Me.GroupBox4.Controls.Add(Me.LabelSensor6)
        Me.GroupBox4.Controls.Add(Me.LabelSensor6Value)
        Me.GroupBox4.Controls.Add(Me.LabelSensor7)
        Me.GroupBox4.Controls.Add(Me.LabelSensor7Value)
        Me.GroupBox4.Controls.Add(Me.LabelSensor8)
        Me.GroupBox4.Controls.Add(Me.LabelSensor8Value)
        Me.GroupBox4.Controls.Add(Me.LabelSensor9)
        Me.GroupBox4.Controls.Add(Me.LabelSensor9Value)
        Me.GroupBox4.Controls.Add(Me.LabelSensor10)
        Me.GroupBox4.Controls.Add(Me.LabelSensor10Value)
        Me.GroupBox4.Controls.Add(Me.LabelSensor2Unit)
        Me.GroupBox4.Location = New System.Drawing.Point(10, 455)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(405, 395)
        Me.GroupBox4.TabIndex = 13
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Sensor Values"
        '
        'LabelSensor1
        '
        Me.LabelSensor1.AutoSize = True
        Me.LabelSensor1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSensor1.Location = New System.Drawing.Point(12, 24)
        Me.LabelSensor1.Name = "LabelSensor1"
        Me.LabelSensor1.TabIndex = 14
        Me.LabelSensor1.Text = "1-RGB LED="
        '
        'LabelSensor1Value
        '
        Me.LabelSensor1Value.AutoSize = True
        Me.LabelSensor1Value.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSensor1Value.ForeColor = System.Drawing.Color.Blue
        Me.LabelSensor1Value.Location = New System.Drawing.Point(150, 24)
        Me.LabelSensor1Value.Name = "LabelSensor1Value"
        Me.LabelSensor1Value.TabIndex = 15
        Me.LabelSensor1Value.Text = "0"
        '
        'LabelSensor2
        '
        Me.LabelSensor2.AutoSize = True
        Me.LabelSensor2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSensor2.Location = New System.Drawing.Point(12, 61)
        Me.LabelSensor2.Name = "LabelSensor2"
        Me.LabelSensor2.TabIndex = 16
        Me.LabelSensor2.Text = "2-Servo="
        '
        'LabelSensor2Value
        '
        Me.LabelSensor2Value.AutoSize = True
        Me.LabelSensor2Value.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSensor2Value.ForeColor = System.Drawing.Color.Blue
        Me.LabelSensor2Value.Location = New System.Drawing.Point(150, 61)
        Me.LabelSensor2Value.Name = "LabelSensor2Value"
        Me.LabelSensor2Value.TabIndex = 17
        Me.LabelSensor2Value.Text = "0"
        '
        'LabelSensor3
        '
        Me.LabelSensor3.AutoSize = True
        Me.LabelSensor3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSensor3.Location = New System.Drawing.Point(12, 98)
        Me.LabelSensor3.Name = "LabelSensor3"
        Me.LabelSensor3.TabIndex = 18
        Me.LabelSensor3.Text = "3-Moisture="
        '
        'LabelSensor3Value
        '
        Me.LabelSensor3Value.AutoSize = True
        Me.LabelSensor3Value.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSensor3Value.ForeColor = System.Drawing.Color.Blue
        Me.LabelSensor3Value.Location = New System.Drawing.Point(150, 98)
        Me.LabelSensor3Value.Name = "LabelSensor3Value"
        Me.LabelSensor3Value.TabIndex = 19
        Me.LabelSensor3Value.Text = "0"
        '
        'LabelSensor4
        '
        Me.LabelSensor4.AutoSize = True
        Me.LabelSensor4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSensor4.Location = New System.Drawing.Point(12, 135)
        Me.LabelSensor4.Name = "LabelSensor4"
        Me.LabelSensor4.TabIndex = 20
        Me.LabelSensor4.Text = "4-Distance="
        '
        'LabelSensor4Value
        '
        Me.LabelSensor4Value.AutoSize = True
        Me.LabelSensor4Value.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSensor4Value.ForeColor = System.Drawing.Color.Blue
        Me.LabelSensor4Value.Location = New System.Drawing.Point(150, 135)
        Me.LabelSensor4Value.Name = "LabelSensor4Value"
        Me.LabelSensor4Value.TabIndex = 21
        Me.LabelSensor4Value.Text = "0"
        '
        'LabelSensor5
        '
        Me.LabelSensor5.AutoSize = True
        Me.LabelSensor5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSensor5.Location = New System.Drawing.Point(12, 172)
        Me.LabelSensor5.Name = "LabelSensor5"
        Me.LabelSensor5.TabIndex = 22
        Me.LabelSensor5.Text = "5-Gas="
        '
        'LabelSensor5Value
        '
        Me.LabelSensor5Value.AutoSize = True
        Me.LabelSensor5Value.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSensor5Value.ForeColor = System.Drawing.Color.Blue
        Me.LabelSensor5Value.Location = New System.Drawing.Point(150, 172)
        Me.LabelSensor5Value.Name = "LabelSensor5Value"
        Me.LabelSensor5Value.TabIndex = 23
        Me.LabelSensor5Value.Text = "0"
        '
        'LabelSensor6
        '
        Me.LabelSensor6.AutoSize = True
        Me.LabelSensor6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSensor6.Location = New System.Drawing.Point(12, 209)
        Me.LabelSensor6.Name = "LabelSensor6"
        Me.LabelSensor6.TabIndex = 24
        Me.LabelSensor6.Text = "6-Motion="
        '
        'LabelSensor6Value
        '
        Me.LabelSensor6Value.AutoSize = True
        Me.LabelSensor6Value.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSensor6Value.ForeColor = System.Drawing.Color.Blue
        Me.LabelSensor6Value.Location = New System.Drawing.Point(150, 209)
        Me.LabelSensor6Value.Name = "LabelSensor6Value"
        Me.LabelSensor6Value.TabIndex = 25
        Me.LabelSensor6Value.Text = "0"
        '
        'LabelSensor7
        '
        Me.LabelSensor7.AutoSize = True
        Me.LabelSensor7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSensor7.Location = New System.Drawing.Point(12, 246)
        Me.LabelSensor7.Name = "LabelSensor7"
        Me.LabelSensor7.TabIndex = 26
        Me.LabelSensor7.Text = "7-IR Code="
        '
        'LabelSensor7Value
        '
        Me.LabelSensor7Value.AutoSize = True
        Me.LabelSensor7Value.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSensor7Value.ForeColor = System.Drawing.Color.Blue
        Me.LabelSensor7Value.Location = New System.Drawing.Point(150, 246)
        Me.LabelSensor7Value.Name = "LabelSensor7Value"
        Me.LabelSensor7Value.TabIndex = 27
        Me.LabelSensor7Value.Text = "0"
        '
        'LabelSensor8
        '
        Me.LabelSensor8.AutoSize = True
        Me.LabelSensor8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSensor8.Location = New System.Drawing.Point(12, 283)
        Me.LabelSensor8.Name = "LabelSensor8"
        Me.LabelSensor8.TabIndex = 28
        Me.LabelSensor8.Text = "8-Light="
        '
        'LabelSensor8Value
        '
        Me.LabelSensor8Value.AutoSize = True
        Me.LabelSensor8Value.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSensor8Value.ForeColor = System.Drawing.Color.Blue
        Me.LabelSensor8Value.Location = New System.Drawing.Point(150, 283)
        Me.LabelSensor8Value.Name = "LabelSensor8Value"
        Me.LabelSensor8Value.TabIndex = 29
        Me.LabelSensor8Value.Text = "0"
        '
        'LabelSensor9
        '
        Me.LabelSensor9.AutoSize = True
        Me.LabelSensor9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSensor9.Location = New System.Drawing.Point(12, 320)
        Me.LabelSensor9.Name = "LabelSensor9"
        Me.LabelSensor9.TabIndex = 30
        Me.LabelSensor9.Text = "9-Pot="
        '
        'LabelSensor9Value
        '
        Me.LabelSensor9Value.AutoSize = True
        Me.LabelSensor9Value.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSensor9Value.ForeColor = System.Drawing.Color.Blue
        Me.LabelSensor9Value.Location = New System.Drawing.Point(150, 320)
        Me.LabelSensor9Value.Name = "LabelSensor9Value"
        Me.LabelSensor9Value.TabIndex = 31
        Me.LabelSensor9Value.Text = "0"
        '
        'LabelSensor10
        '
        Me.LabelSensor10.AutoSize = True
        Me.LabelSensor10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSensor10.Location = New System.Drawing.Point(12, 357)
        Me.LabelSensor10.Name = "LabelSensor10"
        Me.LabelSensor10.TabIndex = 32
        Me.LabelSensor10.Text = "10-BT="
        '
        'LabelSensor10Value
        '
        Me.LabelSensor10Value.AutoSize = True
        Me.LabelSensor10Value.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSensor10Value.ForeColor = System.Drawing.Color.Blue
        Me.LabelSensor10Value.Location = New System.Drawing.Point(150, 357)
        Me.LabelSensor10Value.Name = "LabelSensor10Value"
        Me.LabelSensor10Value.TabIndex = 33
        Me.LabelSensor10Value.Text = "0"
        '
        'LabelSensor2Unit
        '
        Me.LabelSensor2Unit.AutoSize = True
        Me.LabelSensor2Unit.Location = New System.Drawing.Point(300, 61)
        Me.LabelSensor2Unit.Name = "LabelSensor2Unit"
        Me.LabelSensor2Unit.TabIndex = 34
        Me.LabelSensor2Unit.Text = "degrees"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.PictureBox1)
        Me.GroupBox2.Controls.Add(Me.PictureBoxCircle)
        Me.GroupBox2.Controls.Add(Me.LabelNumber)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.LabelSensorDetectionMode)
        Me.GroupBox2.Controls.Add(Me.LabelPickaSensor)
        Me.GroupBox2.Controls.Add(Me.GroupBoxRadioButton)
        Me.GroupBox2.Location = New System.Drawing.Point(425, 10)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(250, 380)
        Me.GroupBox2.TabIndex = 35
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Module"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources._3D
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.BackColor = System.Drawing.Color.White
        Me.PictureBox1.Location = New System.Drawing.Point(10, 20)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(230, 200)
        Me.PictureBox1.TabIndex = 36
        Me.PictureBox1.TabStop = False
        '
        'PictureBoxCircle
        '
        Me.PictureBoxCircle.BackColor = System.Drawing.Color.Gold
        Me.PictureBoxCircle.Location = New System.Drawing.Point(10, 228)
        Me.PictureBoxCircle.Name = "PictureBoxCircle"
        Me.PictureBoxCircle.Size = New System.Drawing.Size(70, 70)
        Me.PictureBoxCircle.TabIndex = 37
        Me.PictureBoxCircle.TabStop = False
        '
        'LabelNumber
        '
        Me.LabelNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelNumber.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelNumber.Location = New System.Drawing.Point(25, 250)
        Me.LabelNumber.Name = "LabelNumber"
        Me.LabelNumber.Size = New System.Drawing.Size(40, 25)
        Me.LabelNumber.TabIndex = 38
        Me.LabelNumber.Text = ""
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(90, 235)
        Me.Label5.Name = "Label5"
        Me.Label5.TabIndex = 39
        Me.Label5.Text = "Module number"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(90, 265)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 40
        Me.Label1.Text = "Detection:"
        '
        'LabelSensorDetectionMode
        '
        Me.LabelSensorDetectionMode.AutoSize = True
        Me.LabelSensorDetectionMode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSensorDetectionMode.Location = New System.Drawing.Point(160, 265)
        Me.LabelSensorDetectionMode.Name = "LabelSensorDetectionMode"
        Me.LabelSensorDetectionMode.TabIndex = 41
        Me.LabelSensorDetectionMode.Text = "Auto"
        '
        'LabelPickaSensor
        '
        Me.LabelPickaSensor.AutoSize = True
        Me.LabelPickaSensor.ForeColor = System.Drawing.Color.Red
        Me.LabelPickaSensor.Location = New System.Drawing.Point(10, 305)
        Me.LabelPickaSensor.Name = "LabelPickaSensor"
        Me.LabelPickaSensor.TabIndex = 42
        Me.LabelPickaSensor.Text = "Pick a sensor on the board"
        Me.LabelPickaSensor.Visible = False
        '
        'GroupBoxRadioButton
        '
        Me.GroupBoxRadioButton.Controls.Add(Me.RadioButton1)
        Me.GroupBoxRadioButton.Controls.Add(Me.RadioButton2)
        Me.GroupBoxRadioButton.Controls.Add(Me.RadioButton3)
        Me.GroupBoxRadioButton.Location = New System.Drawing.Point(10, 322)
        Me.GroupBoxRadioButton.Name = "GroupBoxRadioButton"
        Me.GroupBoxRadioButton.Size = New System.Drawing.Size(230, 50)
        Me.GroupBoxRadioButton.TabIndex = 43
        Me.GroupBoxRadioButton.TabStop = False
        Me.GroupBoxRadioButton.Text = "Axis"
        Me.GroupBoxRadioButton.Visible = False
        '
        'RadioButton1
        '
        Me.RadioButton1.Location = New System.Drawing.Point(8, 20)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(70, 20)
        Me.RadioButton1.TabIndex = 44
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Text = "ax"
        '
        'RadioButton2
        '
        Me.RadioButton2.Location = New System.Drawing.Point(80, 20)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(70, 20)
        Me.RadioButton2.TabIndex = 45
        Me.RadioButton2.Text = "ay"
        '
        'RadioButton3
        '
        Me.RadioButton3.Location = New System.Drawing.Point(152, 20)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(70, 20)
        Me.RadioButton3.TabIndex = 46
        Me.RadioButton3.Text = "az"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.PictureBoxGauge)
        Me.GroupBox8.Controls.Add(Me.PictureBoxGaugePointer)
        Me.GroupBox8.Controls.Add(Me.LabelGage)
        Me.GroupBox8.Controls.Add(Me.PictureBoxBar)
        Me.GroupBox8.Controls.Add(Me.LabelPercentage)
        Me.GroupBox8.Location = New System.Drawing.Point(685, 10)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(260, 380)
        Me.GroupBox8.TabIndex = 47
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Gauge"
        '
        'PictureBoxGauge
        '
        Me.PictureBoxGauge.Image = My.Resources.Resources.gauge
        Me.PictureBoxGauge.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxGauge.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PictureBoxGauge.Location = New System.Drawing.Point(30, 22)
        Me.PictureBoxGauge.Name = "PictureBoxGauge"
        Me.PictureBoxGauge.Size = New System.Drawing.Size(200, 200)
        Me.PictureBoxGauge.TabIndex = 48
        Me.PictureBoxGauge.TabStop = False
        '
        'PictureBoxGaugePointer
        '
        Me.PictureBoxGaugePointer.Location = New System.Drawing.Point(120, 112)
        Me.PictureBoxGaugePointer.Name = "PictureBoxGaugePointer"
        Me.PictureBoxGaugePointer.Size = New System.Drawing.Size(20, 20)
        Me.PictureBoxGaugePointer.TabIndex = 49
        Me.PictureBoxGaugePointer.TabStop = False
        '
        'LabelGage
        '
        Me.LabelGage.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelGage.Location = New System.Drawing.Point(100, 180)
        Me.LabelGage.Name = "LabelGage"
        Me.LabelGage.Size = New System.Drawing.Size(60, 20)
        Me.LabelGage.TabIndex = 50
        Me.LabelGage.Text = "0.0"
        '
        'PictureBoxBar
        '
        Me.PictureBoxBar.Controls.Add(Me.ShapeContainer1)
        Me.PictureBoxBar.BackColor = System.Drawing.Color.White
        Me.PictureBoxBar.Location = New System.Drawing.Point(10, 240)
        Me.PictureBoxBar.Name = "PictureBoxBar"
        Me.PictureBoxBar.Size = New System.Drawing.Size(240, 40)
        Me.PictureBoxBar.TabIndex = 51
        Me.PictureBoxBar.TabStop = False
        '
        'LabelPercentage
        '
        Me.LabelPercentage.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelPercentage.Location = New System.Drawing.Point(100, 292)
        Me.LabelPercentage.Name = "LabelPercentage"
        Me.LabelPercentage.Size = New System.Drawing.Size(60, 20)
        Me.LabelPercentage.TabIndex = 52
        Me.LabelPercentage.Text = "0%"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.PictureBox4)
        Me.GroupBox6.Controls.Add(Me.PictureBoxTemp)
        Me.GroupBox6.Controls.Add(Me.PictureBox5)
        Me.GroupBox6.Controls.Add(Me.PictureBoxLight)
        Me.GroupBox6.Location = New System.Drawing.Point(955, 10)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(230, 380)
        Me.GroupBox6.TabIndex = 53
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Temperature and Light"
        '
        'PictureBox4
        '
        Me.PictureBox4.Location = New System.Drawing.Point(10, 22)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(60, 260)
        Me.PictureBox4.TabIndex = 54
        Me.PictureBox4.TabStop = False
        '
        'PictureBoxTemp
        '
        Me.PictureBoxTemp.BackColor = System.Drawing.Color.White
        Me.PictureBoxTemp.Location = New System.Drawing.Point(70, 22)
        Me.PictureBoxTemp.Name = "PictureBoxTemp"
        Me.PictureBoxTemp.Size = New System.Drawing.Size(40, 260)
        Me.PictureBoxTemp.TabIndex = 55
        Me.PictureBoxTemp.TabStop = False
        '
        'PictureBox5
        '
        Me.PictureBox5.Location = New System.Drawing.Point(110, 22)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(60, 260)
        Me.PictureBox5.TabIndex = 56
        Me.PictureBox5.TabStop = False
        '
        'PictureBoxLight
        '
        Me.PictureBoxLight.BackColor = System.Drawing.Color.Black
        Me.PictureBoxLight.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBoxLight.Location = New System.Drawing.Point(10, 292)
        Me.PictureBoxLight.Name = "PictureBoxLight"
        Me.PictureBoxLight.Size = New System.Drawing.Size(210, 78)
        Me.PictureBoxLight.TabIndex = 57
        Me.PictureBoxLight.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.White
        Me.PictureBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox2.Location = New System.Drawing.Point(425, 400)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(760, 420)
        Me.PictureBox2.TabIndex = 58
        Me.PictureBox2.TabStop = False
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(425, 826)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(760, 20)
        Me.Label3.TabIndex = 59
        Me.Label3.Text = ""
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cboComPort)
        Me.GroupBox1.Controls.Add(Me.ComboBoxBaudRate)
        Me.GroupBox1.Controls.Add(Me.LabelTimePaused)
        Me.GroupBox1.Controls.Add(Me.ButtonReadSerial)
        Me.GroupBox1.Controls.Add(Me.ButtonStopSerial)
        Me.GroupBox1.Controls.Add(Me.ButtonPauseSerial)
        Me.GroupBox1.Controls.Add(Me.ButtonReadFile)
        Me.GroupBox1.Controls.Add(Me.CheckBoxSimulate)
        Me.GroupBox1.Controls.Add(Me.CheckBox_savelog)
        Me.GroupBox1.Controls.Add(Me.ComboBoxBasicProPremium)
        Me.GroupBox1.Controls.Add(Me.ButtonExtendedSensors)
        Me.GroupBox1.Location = New System.Drawing.Point(1195, 10)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(380, 170)
        Me.GroupBox1.TabIndex = 60
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Data"
        '
        'cboComPort
        '
        Me.cboComPort.Location = New System.Drawing.Point(10, 22)
        Me.cboComPort.Name = "cboComPort"
        Me.cboComPort.Size = New System.Drawing.Size(170, 21)
        Me.cboComPort.TabIndex = 61
        '
        'ComboBoxBaudRate
        '
        Me.ComboBoxBaudRate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxBaudRate.FormattingEnabled = True
        Me.ComboBoxBaudRate.Location = New System.Drawing.Point(190, 22)
        Me.ComboBoxBaudRate.Name = "ComboBoxBaudRate"
        Me.ComboBoxBaudRate.Size = New System.Drawing.Size(90, 21)
        Me.ComboBoxBaudRate.TabIndex = 62
        Me.ComboBoxBaudRate.Items.AddRange(New Object() {"300", "1200", "2400", "4800", "9600", "19200", "38400", "57600", "115200"})
        Me.ComboBoxBaudRate.SelectedIndex = 4
        '
        'LabelTimePaused
        '
        Me.LabelTimePaused.Location = New System.Drawing.Point(290, 25)
        Me.LabelTimePaused.Name = "LabelTimePaused"
        Me.LabelTimePaused.Size = New System.Drawing.Size(80, 20)
        Me.LabelTimePaused.TabIndex = 63
        Me.LabelTimePaused.Text = ""
        Me.LabelTimePaused.Visible = False
        '
        'ButtonReadSerial
        '
        Me.ButtonReadSerial.Location = New System.Drawing.Point(10, 55)
        Me.ButtonReadSerial.Name = "ButtonReadSerial"
        Me.ButtonReadSerial.Size = New System.Drawing.Size(85, 32)
        Me.ButtonReadSerial.TabIndex = 64
        Me.ButtonReadSerial.Text = "Read"
        Me.ButtonReadSerial.UseVisualStyleBackColor = True
        '
        'ButtonStopSerial
        '
        Me.ButtonStopSerial.Location = New System.Drawing.Point(100, 55)
        Me.ButtonStopSerial.Name = "ButtonStopSerial"
        Me.ButtonStopSerial.Size = New System.Drawing.Size(85, 32)
        Me.ButtonStopSerial.TabIndex = 65
        Me.ButtonStopSerial.Enabled = False
        Me.ButtonStopSerial.Text = "Stop"
        Me.ButtonStopSerial.UseVisualStyleBackColor = True
        '
        'ButtonPauseSerial
        '
        Me.ButtonPauseSerial.Location = New System.Drawing.Point(190, 55)
        Me.ButtonPauseSerial.Name = "ButtonPauseSerial"
        Me.ButtonPauseSerial.Size = New System.Drawing.Size(85, 32)
        Me.ButtonPauseSerial.TabIndex = 66
        Me.ButtonPauseSerial.Text = "Pause"
        Me.ButtonPauseSerial.UseVisualStyleBackColor = True
        '
        'ButtonReadFile
        '
        Me.ButtonReadFile.Location = New System.Drawing.Point(280, 55)
        Me.ButtonReadFile.Name = "ButtonReadFile"
        Me.ButtonReadFile.Size = New System.Drawing.Size(85, 32)
        Me.ButtonReadFile.TabIndex = 67
        Me.ButtonReadFile.Text = "Read File"
        Me.ButtonReadFile.UseVisualStyleBackColor = True
        '
        'CheckBoxSimulate
        '
        Me.CheckBoxSimulate.AutoSize = True
        Me.CheckBoxSimulate.Location = New System.Drawing.Point(12, 98)
        Me.CheckBoxSimulate.Name = "CheckBoxSimulate"
        Me.CheckBoxSimulate.TabIndex = 68
        Me.CheckBoxSimulate.Text = "Simulate"
        Me.CheckBoxSimulate.UseVisualStyleBackColor = True
        '
        'CheckBox_savelog
        '
        Me.CheckBox_savelog.AutoSize = True
        Me.CheckBox_savelog.Location = New System.Drawing.Point(120, 98)
        Me.CheckBox_savelog.Name = "CheckBox_savelog"
        Me.CheckBox_savelog.TabIndex = 69
        Me.CheckBox_savelog.Text = "Save log"
        Me.CheckBox_savelog.UseVisualStyleBackColor = True
        '
        'ComboBoxBasicProPremium
        '
        Me.ComboBoxBasicProPremium.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxBasicProPremium.FormattingEnabled = True
        Me.ComboBoxBasicProPremium.Location = New System.Drawing.Point(10, 132)
        Me.ComboBoxBasicProPremium.Name = "ComboBoxBasicProPremium"
        Me.ComboBoxBasicProPremium.Size = New System.Drawing.Size(250, 21)
        Me.ComboBoxBasicProPremium.TabIndex = 70
        Me.ComboBoxBasicProPremium.Items.AddRange(New Object() {"Basic Sensors (1-10)", "Extended Sensors (11-20)", "Premium Sensors (21-30)"})
        '
        'ButtonExtendedSensors
        '
        Me.ButtonExtendedSensors.Location = New System.Drawing.Point(270, 128)
        Me.ButtonExtendedSensors.Name = "ButtonExtendedSensors"
        Me.ButtonExtendedSensors.Size = New System.Drawing.Size(100, 30)
        Me.ButtonExtendedSensors.TabIndex = 71
        Me.ButtonExtendedSensors.Text = "Next Set"
        Me.ButtonExtendedSensors.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Label4)
        Me.GroupBox7.Controls.Add(Me.Label_time)
        Me.GroupBox7.Location = New System.Drawing.Point(1195, 185)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(380, 50)
        Me.GroupBox7.TabIndex = 72
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Time"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 22)
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 73
        Me.Label4.Text = "Time (s):"
        '
        'Label_time
        '
        Me.Label_time.AutoSize = True
        Me.Label_time.Location = New System.Drawing.Point(90, 22)
        Me.Label_time.Name = "Label_time"
        Me.Label_time.TabIndex = 74
        Me.Label_time.Text = "0.00"
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.ButtonArduinoBasic)
        Me.GroupBox9.Controls.Add(Me.ButtonArduinoIntermediate)
        Me.GroupBox9.Controls.Add(Me.ButtonArduinoAdvanced)
        Me.GroupBox9.Controls.Add(Me.Button1)
        Me.GroupBox9.Controls.Add(Me.LinkLabel1)
        Me.GroupBox9.Location = New System.Drawing.Point(1195, 240)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(380, 95)
        Me.GroupBox9.TabIndex = 75
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Arduino Code"
        '
        'ButtonArduinoBasic
        '
        Me.ButtonArduinoBasic.Location = New System.Drawing.Point(10, 20)
        Me.ButtonArduinoBasic.Name = "ButtonArduinoBasic"
        Me.ButtonArduinoBasic.Size = New System.Drawing.Size(85, 32)
        Me.ButtonArduinoBasic.TabIndex = 76
        Me.ButtonArduinoBasic.Text = "Basic"
        Me.ButtonArduinoBasic.UseVisualStyleBackColor = True
        '
        'ButtonArduinoIntermediate
        '
        Me.ButtonArduinoIntermediate.Location = New System.Drawing.Point(100, 20)
        Me.ButtonArduinoIntermediate.Name = "ButtonArduinoIntermediate"
        Me.ButtonArduinoIntermediate.Size = New System.Drawing.Size(85, 32)
        Me.ButtonArduinoIntermediate.TabIndex = 77
        Me.ButtonArduinoIntermediate.Text = "Intermediate"
        Me.ButtonArduinoIntermediate.UseVisualStyleBackColor = True
        '
        'ButtonArduinoAdvanced
        '
        Me.ButtonArduinoAdvanced.Location = New System.Drawing.Point(190, 20)
        Me.ButtonArduinoAdvanced.Name = "ButtonArduinoAdvanced"
        Me.ButtonArduinoAdvanced.Size = New System.Drawing.Size(85, 32)
        Me.ButtonArduinoAdvanced.TabIndex = 78
        Me.ButtonArduinoAdvanced.Text = "Advanced"
        Me.ButtonArduinoAdvanced.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(280, 20)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(85, 32)
        Me.Button1.TabIndex = 79
        Me.Button1.Text = "All"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Location = New System.Drawing.Point(10, 65)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.TabIndex = 80
        Me.LinkLabel1.Text = ""
        Me.LinkLabel1.Visible = False
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Button2)
        Me.GroupBox5.Controls.Add(Me.ButtonExpand)
        Me.GroupBox5.Controls.Add(Me.ButtonGame)
        Me.GroupBox5.Controls.Add(Me.Button3)
        Me.GroupBox5.Controls.Add(Me.ButtonHelp)
        Me.GroupBox5.Controls.Add(Me.ComboBox_WhichDataPoint)
        Me.GroupBox5.Location = New System.Drawing.Point(1195, 340)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(380, 95)
        Me.GroupBox5.TabIndex = 81
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Windows"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(10, 20)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(85, 32)
        Me.Button2.TabIndex = 82
        Me.Button2.Text = "Scope"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'ButtonExpand
        '
        Me.ButtonExpand.Location = New System.Drawing.Point(100, 20)
        Me.ButtonExpand.Name = "ButtonExpand"
        Me.ButtonExpand.Size = New System.Drawing.Size(85, 32)
        Me.ButtonExpand.TabIndex = 83
        Me.ButtonExpand.Text = "All Gauges"
        Me.ButtonExpand.UseVisualStyleBackColor = True
        '
        'ButtonGame
        '
        Me.ButtonGame.Location = New System.Drawing.Point(190, 20)
        Me.ButtonGame.Name = "ButtonGame"
        Me.ButtonGame.Size = New System.Drawing.Size(85, 32)
        Me.ButtonGame.TabIndex = 84
        Me.ButtonGame.Text = "Maze Game"
        Me.ButtonGame.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(280, 20)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(85, 32)
        Me.Button3.TabIndex = 85
        Me.Button3.Text = "Mass-Spring"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'ButtonHelp
        '
        Me.ButtonHelp.Location = New System.Drawing.Point(10, 56)
        Me.ButtonHelp.Name = "ButtonHelp"
        Me.ButtonHelp.Size = New System.Drawing.Size(85, 32)
        Me.ButtonHelp.TabIndex = 86
        Me.ButtonHelp.Text = "Help"
        Me.ButtonHelp.UseVisualStyleBackColor = True
        '
        'ComboBox_WhichDataPoint
        '
        Me.ComboBox_WhichDataPoint.Location = New System.Drawing.Point(100, 62)
        Me.ComboBox_WhichDataPoint.Name = "ComboBox_WhichDataPoint"
        Me.ComboBox_WhichDataPoint.Size = New System.Drawing.Size(90, 21)
        Me.ComboBox_WhichDataPoint.TabIndex = 87
        Me.ComboBox_WhichDataPoint.Visible = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label13)
        Me.GroupBox3.Controls.Add(Me.TextBox1)
        Me.GroupBox3.Controls.Add(Me.TrackBar1)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Controls.Add(Me.TextBox2)
        Me.GroupBox3.Controls.Add(Me.TrackBar2)
        Me.GroupBox3.Controls.Add(Me.Label14)
        Me.GroupBox3.Location = New System.Drawing.Point(1195, 440)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(380, 80)
        Me.GroupBox3.TabIndex = 88
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Plot"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(10, 25)
        Me.Label13.Name = "Label13"
        Me.Label13.TabIndex = 89
        Me.Label13.Text = "Scale factor:"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(90, 22)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(50, 20)
        Me.TextBox1.TabIndex = 90
        Me.TextBox1.Text = "1"
        '
        'TrackBar1
        '
        Me.TrackBar1.Maximum = 10
        Me.TrackBar1.Location = New System.Drawing.Point(150, 18)
        Me.TrackBar1.Name = "TrackBar1"
        Me.TrackBar1.Size = New System.Drawing.Size(220, 45)
        Me.TrackBar1.TabIndex = 91
        Me.TrackBar1.Value = 5
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(10, 55)
        Me.Label12.Name = "Label12"
        Me.Label12.TabIndex = 92
        Me.Label12.Text = ""
        Me.Label12.Visible = False
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(90, 52)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(50, 20)
        Me.TextBox2.TabIndex = 93
        Me.TextBox2.Visible = False
        '
        'TrackBar2
        '
        Me.TrackBar2.Location = New System.Drawing.Point(150, 48)
        Me.TrackBar2.Name = "TrackBar2"
        Me.TrackBar2.Size = New System.Drawing.Size(220, 45)
        Me.TrackBar2.TabIndex = 94
        Me.TrackBar2.Visible = False
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(10, 55)
        Me.Label14.Name = "Label14"
        Me.Label14.TabIndex = 95
        Me.Label14.Text = ""
        Me.Label14.Visible = False
        '
        'GroupBoxRGBLED
        '
        Me.GroupBoxRGBLED.Controls.Add(Me.LabelR)
        Me.GroupBoxRGBLED.Controls.Add(Me.PictureBoxR)
        Me.GroupBoxRGBLED.Controls.Add(Me.LabelG)
        Me.GroupBoxRGBLED.Controls.Add(Me.PictureBoxG)
        Me.GroupBoxRGBLED.Controls.Add(Me.LabelB)
        Me.GroupBoxRGBLED.Controls.Add(Me.PictureBoxB)
        Me.GroupBoxRGBLED.Controls.Add(Me.PictureBox_RGB)
        Me.GroupBoxRGBLED.Location = New System.Drawing.Point(1195, 525)
        Me.GroupBoxRGBLED.Name = "GroupBoxRGBLED"
        Me.GroupBoxRGBLED.Size = New System.Drawing.Size(380, 115)
        Me.GroupBoxRGBLED.TabIndex = 96
        Me.GroupBoxRGBLED.TabStop = False
        Me.GroupBoxRGBLED.Text = "RGB LED"
        '
        'LabelR
        '
        Me.LabelR.AutoSize = True
        Me.LabelR.ForeColor = System.Drawing.Color.Red
        Me.LabelR.Location = New System.Drawing.Point(10, 25)
        Me.LabelR.Name = "LabelR"
        Me.LabelR.TabIndex = 97
        Me.LabelR.Text = "R"
        '
        'PictureBoxR
        '
        Me.PictureBoxR.BackColor = System.Drawing.Color.LightPink
        Me.PictureBoxR.Location = New System.Drawing.Point(30, 22)
        Me.PictureBoxR.Name = "PictureBoxR"
        Me.PictureBoxR.Size = New System.Drawing.Size(240, 22)
        Me.PictureBoxR.TabIndex = 98
        Me.PictureBoxR.TabStop = False
        '
        'LabelG
        '
        Me.LabelG.AutoSize = True
        Me.LabelG.ForeColor = System.Drawing.Color.Green
        Me.LabelG.Location = New System.Drawing.Point(10, 55)
        Me.LabelG.Name = "LabelG"
        Me.LabelG.TabIndex = 99
        Me.LabelG.Text = "G"
        '
        'PictureBoxG
        '
        Me.PictureBoxG.BackColor = System.Drawing.Color.GreenYellow
        Me.PictureBoxG.Location = New System.Drawing.Point(30, 52)
        Me.PictureBoxG.Name = "PictureBoxG"
        Me.PictureBoxG.Size = New System.Drawing.Size(240, 22)
        Me.PictureBoxG.TabIndex = 100
        Me.PictureBoxG.TabStop = False
        '
        'LabelB
        '
        Me.LabelB.AutoSize = True
        Me.LabelB.ForeColor = System.Drawing.Color.Blue
        Me.LabelB.Location = New System.Drawing.Point(10, 85)
        Me.LabelB.Name = "LabelB"
        Me.LabelB.TabIndex = 101
        Me.LabelB.Text = "B"
        '
        'PictureBoxB
        '
        Me.PictureBoxB.BackColor = System.Drawing.Color.Cyan
        Me.PictureBoxB.Location = New System.Drawing.Point(30, 82)
        Me.PictureBoxB.Name = "PictureBoxB"
        Me.PictureBoxB.Size = New System.Drawing.Size(240, 22)
        Me.PictureBoxB.TabIndex = 102
        Me.PictureBoxB.TabStop = False
        '
        'PictureBox_RGB
        '
        Me.PictureBox_RGB.BackColor = System.Drawing.Color.Black
        Me.PictureBox_RGB.Location = New System.Drawing.Point(285, 22)
        Me.PictureBox_RGB.Name = "PictureBox_RGB"
        Me.PictureBox_RGB.Size = New System.Drawing.Size(82, 82)
        Me.PictureBox_RGB.TabIndex = 103
        Me.PictureBox_RGB.TabStop = False
        '
        'PictureBox7
        '
        Me.PictureBox7.Image = My.Resources.Resources.logo_BELLATRO
        Me.PictureBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox7.BackColor = System.Drawing.Color.White
        Me.PictureBox7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox7.Location = New System.Drawing.Point(1195, 650)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(120, 120)
        Me.PictureBox7.TabIndex = 104
        Me.PictureBox7.TabStop = False
        '
        'PictureBox_Animation
        '
        Me.PictureBox_Animation.Image = My.Resources.Resources._3D
        Me.PictureBox_Animation.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox_Animation.Location = New System.Drawing.Point(1325, 650)
        Me.PictureBox_Animation.Name = "PictureBox_Animation"
        Me.PictureBox_Animation.Size = New System.Drawing.Size(250, 170)
        Me.PictureBox_Animation.TabIndex = 105
        Me.PictureBox_Animation.TabStop = False
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Name = "ShapeContainer1"
        '
        'RectangleShape1
        '
        Me.RectangleShape1.Parent = Me.ShapeContainer1
        Me.RectangleShape1.Left = 3
        Me.RectangleShape1.Top = 3
        Me.RectangleShape1.Width = 233
        Me.RectangleShape1.Height = 33
        '
        'RectangleShape2
        '
        Me.RectangleShape2.Parent = Me.ShapeContainer1
        Me.RectangleShape2.Left = 5
        Me.RectangleShape2.Top = 5
        Me.RectangleShape2.Width = 0
        Me.RectangleShape2.Height = 30
        Me.RectangleShape2.FillColor = System.Drawing.Color.Green
        Me.RectangleShape2.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        '
        'Form1_Dashboard
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1584, 856)
        Me.Controls.Add(Me.PictureBox_1)
        Me.Controls.Add(Me.PictureBox_2)
        Me.Controls.Add(Me.PictureBox_3)
        Me.Controls.Add(Me.PictureBox_4)
        Me.Controls.Add(Me.PictureBox_5)
        Me.Controls.Add(Me.PictureBox_6)
        Me.Controls.Add(Me.PictureBox_7)
        Me.Controls.Add(Me.PictureBox_8)
        Me.Controls.Add(Me.PictureBox_9)
        Me.Controls.Add(Me.PictureBox_10)
        Me.Controls.Add(Me.PictureBox6)
        Me.Controls.Add(Me.LabelLCD2)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox8)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox7)
        Me.Controls.Add(Me.GroupBox9)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBoxRGBLED)
        Me.Controls.Add(Me.PictureBox7)
        Me.Controls.Add(Me.PictureBox_Animation)
        Me.Name = "Form1_Dashboard"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "BELLATRO Dashboard"
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxCircle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxGauge, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxGaugePointer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxTemp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxLight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_RGB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_Animation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBoxRadioButton.ResumeLayout(False)
        Me.GroupBoxRadioButton.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBoxRGBLED.ResumeLayout(False)
        Me.GroupBoxRGBLED.PerformLayout()
        Me.PictureBox6.ResumeLayout(False)
        Me.PictureBox6.PerformLayout()
        Me.PictureBoxBar.ResumeLayout(False)
        Me.PictureBoxBar.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents SerialPort1 As System.IO.Ports.SerialPort
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ButtonReadFile As System.Windows.Forms.Button
    Friend WithEvents ButtonStopSerial As System.Windows.Forms.Button
    Friend WithEvents ButtonReadSerial As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TrackBar1 As System.Windows.Forms.TrackBar
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TrackBar2 As System.Windows.Forms.TrackBar
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents LabelSensor6Value As System.Windows.Forms.Label
    Friend WithEvents LabelSensor5Value As System.Windows.Forms.Label
    Friend WithEvents LabelSensor8Value As System.Windows.Forms.Label
    Friend WithEvents LabelSensor4Value As System.Windows.Forms.Label
    Friend WithEvents LabelSensor4 As System.Windows.Forms.Label
    Friend WithEvents LabelSensor6 As System.Windows.Forms.Label
    Friend WithEvents LabelSensor5 As System.Windows.Forms.Label
    Friend WithEvents LabelSensor8 As System.Windows.Forms.Label
    Friend WithEvents cboComPort As System.Windows.Forms.ComboBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents CheckBoxSimulate As System.Windows.Forms.CheckBox
    Friend WithEvents LabelSensor3Value As System.Windows.Forms.Label
    Friend WithEvents LabelSensor3 As System.Windows.Forms.Label
    Private WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Private WithEvents RectangleShape1 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Private WithEvents RectangleShape2 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents PictureBoxLight As System.Windows.Forms.PictureBox
    Friend WithEvents LabelLCD As System.Windows.Forms.Label
    Friend WithEvents LabelLCD2 As System.Windows.Forms.Label
    Friend WithEvents PictureBox_1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox_2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox_3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox_4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox_5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox_6 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox_7 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox_8 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox_9 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox_10 As System.Windows.Forms.PictureBox
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents LabelSensor7Value As System.Windows.Forms.Label
    Friend WithEvents LabelSensor7 As System.Windows.Forms.Label
    Friend WithEvents LabelSensor9Value As System.Windows.Forms.Label
    Friend WithEvents LabelSensor9 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox_savelog As System.Windows.Forms.CheckBox
    Friend WithEvents PictureBox_Animation As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxTemp As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBoxRGBLED As System.Windows.Forms.GroupBox
    Friend WithEvents LabelB As System.Windows.Forms.Label
    Friend WithEvents LabelG As System.Windows.Forms.Label
    Friend WithEvents LabelR As System.Windows.Forms.Label
    Friend WithEvents PictureBoxR As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxG As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxB As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox_RGB As System.Windows.Forms.PictureBox
    Friend WithEvents LabelSensor2Value As System.Windows.Forms.Label
    Friend WithEvents LabelSensor2 As System.Windows.Forms.Label
    Friend WithEvents LabelSensor2Unit As System.Windows.Forms.Label
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label_time As System.Windows.Forms.Label
    Friend WithEvents GroupBox8 As Windows.Forms.GroupBox
    Friend WithEvents LabelGage As Windows.Forms.Label
    Friend WithEvents PictureBoxGaugePointer As Windows.Forms.PictureBox
    Friend WithEvents PictureBoxGauge As Windows.Forms.PictureBox
    Friend WithEvents ButtonHelp As Windows.Forms.Button
    Friend WithEvents PictureBoxBar As Windows.Forms.PictureBox
    Friend WithEvents LabelPercentage As Windows.Forms.Label
    Friend WithEvents PictureBoxCircle As Windows.Forms.PictureBox
End Class
