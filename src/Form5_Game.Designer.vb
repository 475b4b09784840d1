<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form5_Game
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form5_Game))
        Me.tmrMoveBall = New System.Windows.Forms.Timer(Me.components)
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PictureBoxMaze = New System.Windows.Forms.PictureBox()
        Me.PictureBoxBall = New System.Windows.Forms.PictureBox()
        Me.LabelTime = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBoxUp = New System.Windows.Forms.PictureBox()
        Me.PictureBoxDown = New System.Windows.Forms.PictureBox()
        Me.PictureBoxLeft = New System.Windows.Forms.PictureBox()
        Me.PictureBoxRight = New System.Windows.Forms.PictureBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.PictureBoxSensor = New System.Windows.Forms.PictureBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.LabelY = New System.Windows.Forms.Label()
        Me.LabelX = New System.Windows.Forms.Label()
        CType(Me.PictureBoxMaze, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxBall, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxUp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxLeft, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxRight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxSensor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'tmrMoveBall
        '
        Me.tmrMoveBall.Interval = 10
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(923, 527)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(19, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "...."
        '
        'PictureBoxMaze
        '
        Me.PictureBoxMaze.Image = CType(resources.GetObject("PictureBoxMaze.Image"), System.Drawing.Image)
        Me.PictureBoxMaze.Location = New System.Drawing.Point(12, 9)
        Me.PictureBoxMaze.Name = "PictureBoxMaze"
        Me.PictureBoxMaze.Size = New System.Drawing.Size(646, 659)
        Me.PictureBoxMaze.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBoxMaze.TabIndex = 7
        Me.PictureBoxMaze.TabStop = False
        '
        'PictureBoxBall
        '
        Me.PictureBoxBall.Image = My.Resources.Resources.sphere
        Me.PictureBoxBall.Location = New System.Drawing.Point(588, 38)
        Me.PictureBoxBall.Name = "PictureBoxBall"
        Me.PictureBoxBall.Size = New System.Drawing.Size(60, 57)
        Me.PictureBoxBall.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBoxBall.TabIndex = 8
        Me.PictureBoxBall.TabStop = False
        '
        'LabelTime
        '
        Me.LabelTime.AutoSize = True
        Me.LabelTime.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelTime.Font = New System.Drawing.Font("Copperplate Gothic Bold", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTime.Location = New System.Drawing.Point(664, 594)
        Me.LabelTime.Name = "LabelTime"
        Me.LabelTime.Size = New System.Drawing.Size(348, 74)
        Me.LabelTime.TabIndex = 11
        Me.LabelTime.Text = "00:00.00"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(687, 271)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(239, 232)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 12
        Me.PictureBox1.TabStop = False
        '
        'PictureBoxUp
        '
        Me.PictureBoxUp.Image = CType(resources.GetObject("PictureBoxUp.Image"), System.Drawing.Image)
        Me.PictureBoxUp.Location = New System.Drawing.Point(775, 271)
        Me.PictureBoxUp.Name = "PictureBoxUp"
        Me.PictureBoxUp.Size = New System.Drawing.Size(67, 91)
        Me.PictureBoxUp.TabIndex = 16
        Me.PictureBoxUp.TabStop = False
        Me.PictureBoxUp.Visible = False
        '
        'PictureBoxDown
        '
        Me.PictureBoxDown.Image = CType(resources.GetObject("PictureBoxDown.Image"), System.Drawing.Image)
        Me.PictureBoxDown.Location = New System.Drawing.Point(775, 410)
        Me.PictureBoxDown.Name = "PictureBoxDown"
        Me.PictureBoxDown.Size = New System.Drawing.Size(67, 93)
        Me.PictureBoxDown.TabIndex = 15
        Me.PictureBoxDown.TabStop = False
        Me.PictureBoxDown.Visible = False
        '
        'PictureBoxLeft
        '
        Me.PictureBoxLeft.Image = CType(resources.GetObject("PictureBoxLeft.Image"), System.Drawing.Image)
        Me.PictureBoxLeft.Location = New System.Drawing.Point(697, 355)
        Me.PictureBoxLeft.Name = "PictureBoxLeft"
        Me.PictureBoxLeft.Size = New System.Drawing.Size(93, 70)
        Me.PictureBoxLeft.TabIndex = 14
        Me.PictureBoxLeft.TabStop = False
        Me.PictureBoxLeft.Visible = False
        '
        'PictureBoxRight
        '
        Me.PictureBoxRight.Image = CType(resources.GetObject("PictureBoxRight.Image"), System.Drawing.Image)
        Me.PictureBoxRight.Location = New System.Drawing.Point(838, 355)
        Me.PictureBoxRight.Name = "PictureBoxRight"
        Me.PictureBoxRight.Size = New System.Drawing.Size(88, 70)
        Me.PictureBoxRight.TabIndex = 13
        Me.PictureBoxRight.TabStop = False
        Me.PictureBoxRight.Visible = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button1.Location = New System.Drawing.Point(708, 159)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(82, 68)
        Me.Button1.TabIndex = 17
        Me.Button1.TabStop = False
        Me.Button1.Text = "GO"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Red
        Me.Button2.Location = New System.Drawing.Point(821, 159)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(82, 68)
        Me.Button2.TabIndex = 18
        Me.Button2.TabStop = False
        Me.Button2.Text = "STOP"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'PictureBoxSensor
        '
        Me.PictureBoxSensor.Location = New System.Drawing.Point(708, 12)
        Me.PictureBoxSensor.Name = "PictureBoxSensor"
        Me.PictureBoxSensor.Size = New System.Drawing.Size(195, 126)
        Me.PictureBoxSensor.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBoxSensor.TabIndex = 19
        Me.PictureBoxSensor.TabStop = False
        '
        'Timer1
        '
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(886, 527)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(31, 13)
        Me.Label4.TabIndex = 24
        Me.Label4.Text = "Key="
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.LabelY)
        Me.GroupBox1.Controls.Add(Me.LabelX)
        Me.GroupBox1.Location = New System.Drawing.Point(687, 512)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(103, 68)
        Me.GroupBox1.TabIndex = 25
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Ball Position"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 37)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(20, 13)
        Me.Label3.TabIndex = 27
        Me.Label3.Text = "Y="
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(20, 13)
        Me.Label2.TabIndex = 26
        Me.Label2.Text = "X="
        '
        'LabelY
        '
        Me.LabelY.AutoSize = True
        Me.LabelY.Location = New System.Drawing.Point(32, 37)
        Me.LabelY.Name = "LabelY"
        Me.LabelY.Size = New System.Drawing.Size(16, 13)
        Me.LabelY.TabIndex = 25
        Me.LabelY.Text = "..."
        '
        'LabelX
        '
        Me.LabelX.AutoSize = True
        Me.LabelX.Location = New System.Drawing.Point(32, 24)
        Me.LabelX.Name = "LabelX"
        Me.LabelX.Size = New System.Drawing.Size(16, 13)
        Me.LabelX.TabIndex = 24
        Me.LabelX.Text = "..."
        '
        'Form5_Game
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1017, 676)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.PictureBoxSensor)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.PictureBoxUp)
        Me.Controls.Add(Me.PictureBoxDown)
        Me.Controls.Add(Me.PictureBoxLeft)
        Me.Controls.Add(Me.PictureBoxRight)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.LabelTime)
        Me.Controls.Add(Me.PictureBoxBall)
        Me.Controls.Add(Me.PictureBoxMaze)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.KeyPreview = True
        Me.Name = "Form5_Game"
        Me.Text = "Game"
        CType(Me.PictureBoxMaze, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxBall, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxUp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxLeft, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxRight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxSensor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PictureBoxMaze As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxBall As System.Windows.Forms.PictureBox
    Friend WithEvents LabelTime As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxUp As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxDown As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxLeft As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxRight As System.Windows.Forms.PictureBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents PictureBoxSensor As System.Windows.Forms.PictureBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents LabelY As System.Windows.Forms.Label
    Friend WithEvents LabelX As System.Windows.Forms.Label
    Friend WithEvents tmrMoveBall As System.Windows.Forms.Timer
End Class
