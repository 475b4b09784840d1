' Sets up the dashboard form when it loads and shuts it down when it closes. Loading checks the
' install folder and builds eleven hidden arrow images. It also moves the ten module picture boxes
' onto PictureBox6, centres the number label on the circle, then sets up the gauge and fills the
' COM port list. Closing raises flagStop and closes com1 before the FormClosed handler ends the
' whole application. CloseCOMPort leaves com1 alone while simulating or reading a log.
Imports System.IO
Imports System.IO.Ports

Partial Public Class Form1_Dashboard
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' End stops the process at once. Any cleanup therefore has to happen in FormClosing, which
    ''' fires before this handler.
    ''' </summary>
    Private Sub Form1_Dashboard_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        End
    End Sub


    Private Sub Form1_Dashboard_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' flagStop is raised before the port is closed.
        flagStop = True
        CloseCOMPort()
        MsgBox("Thank you for using the BELLATRO Dashboard!", , "Quitting ...")
    End Sub

    Public Sub CloseCOMPort()
        ' The port is only touched in live mode. With simulation checked or a log being read, it
        ' is left as it is.
        If Not (CheckBoxSimulate.Checked) And Not (flagreadlog) Then
            If com1 IsNot Nothing Then
                If com1.IsOpen Then
                    Try
                        com1.Close()
                    Catch ex As Exception
                        ' A Close that throws is reported as an unplugged cable. The handler then
                        ' shows the USB picture, sets flagStop, disables Stop and enables Read so
                        ' the user can start again.
                        MsgBox("USB cable unpluggled!", vbCritical, "USB Cable")
                        PictureBox_Animation.Image = My.Resources.USB
                        flagStop = True
                        ButtonStopSerial.Enabled = False
                        ButtonReadSerial.Enabled = True
                    End Try
                End If
            End If
        End If
    End Sub


    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Without the install folder the program quits through End before any controls are built.
        If Not (Directory.Exists(Installed_path)) Then
            MsgBox("BELLATRO Kit Dashboard has not been installed properly. Please reinstall it again.", vbExclamation, "Warning!")
            End
        End If

        CreateFormObjects()

        ' Sensor names are read from indices 1 to 10, pairing each with PictureBox_1 to
        ' PictureBox_10.
        InitializeLabels(PictureBox_1, BasicSensors_names(1))
        InitializeLabels(PictureBox_2, BasicSensors_names(2))
        InitializeLabels(PictureBox_3, BasicSensors_names(3))
        InitializeLabels(PictureBox_4, BasicSensors_names(4))
        InitializeLabels(PictureBox_5, BasicSensors_names(5))
        InitializeLabels(PictureBox_6, BasicSensors_names(6))
        InitializeLabels(PictureBox_7, BasicSensors_names(7))
        InitializeLabels(PictureBox_8, BasicSensors_names(8))
        InitializeLabels(PictureBox_9, BasicSensors_names(9))
        InitializeLabels(PictureBox_10, BasicSensors_names(10))

        LabelNumber.Parent = PictureBoxCircle
        LabelNumber.BackColor = Color.Transparent
        LabelNumber.ForeColor = Color.Black
        ' This centres the label in the circle. For example, a 100-pixel circle and a 40-pixel
        ' label give Left = 30. The Double from / is rounded into the Integer property.
        LabelNumber.Left = ((PictureBoxCircle.Width - LabelNumber.Width) / 2)
        LabelNumber.Top = ((PictureBoxCircle.Height - LabelNumber.Height) / 2)
        LabelNumber.Visible = True

        Me.Text = "BELLATRO Dashboard " & BELLATRODashboard.version

        Initialize_Gauge()
        Initialize_COM_Port()
    End Sub


    Public Sub Initialize_COM_Port()
        Dim AvailablePorts() As String = SerialPort.GetPortNames

        If AvailablePorts Is Nothing Then
            MsgBox("No COM Ports detected!", vbCritical, "COM Port")
        ElseIf (UBound(AvailablePorts) = -1) Then
            MsgBox("BELLATRO Kit not detected! Please plug it in the USB port.", vbExclamation, "Warning!")
            PictureBox_Animation.Image = My.Resources.USB
        Else
            ' The list is only refilled while no port is chosen, so an existing choice is kept.
            ' The first reported port becomes the default.
            If (cboComPort.Text = "") Then
                cboComPort.Items.Clear()
                cboComPort.Items.AddRange(AvailablePorts)
                cboComPort.Text = AvailablePorts(0)
            End If
        End If
    End Sub


    Public Sub CreateFormObjects()
        Dim Arrow_Pos(,) As Integer
        Dim Pic_Box As PictureBox

        '=========== Set up Arrows Mini-Pictures
        ReDim Arrow_Pos(10, 1)
        ' Row 0 stays at the origin, and index 0 gets no image below, so only arrows 1 to 10 show
        ' a picture.
        Arrow_Pos(0, 0) = 0 : Arrow_Pos(0, 1) = 0
        Arrow_Pos(1, 0) = 170 : Arrow_Pos(1, 1) = 60
        Arrow_Pos(2, 0) = 90 : Arrow_Pos(2, 1) = 80
        Arrow_Pos(3, 0) = 70 : Arrow_Pos(3, 1) = 150
        Arrow_Pos(4, 0) = 70 : Arrow_Pos(4, 1) = 215
        Arrow_Pos(5, 0) = 110 : Arrow_Pos(5, 1) = 255
        Arrow_Pos(6, 0) = 180 : Arrow_Pos(6, 1) = 280
        Arrow_Pos(7, 0) = 240 : Arrow_Pos(7, 1) = 255
        Arrow_Pos(8, 0) = 260 : Arrow_Pos(8, 1) = 210
        Arrow_Pos(9, 0) = 260 : Arrow_Pos(9, 1) = 140
        Arrow_Pos(10, 0) = 210 : Arrow_Pos(10, 1) = 90

        For i As Integer = 0 To 10
            ' Each box is added to the form, stored under key i in Picbox_arrow, then reparented
            ' to PictureBox6 so its transparent background shows that image underneath.
            Pic_Box = New PictureBox()
            Controls.Add(Pic_Box)
            Picbox_arrow.Add(i, Pic_Box)

            With Picbox_arrow.Item(i)
                .Parent = PictureBox6
                .BackColor = Color.Transparent

                Select Case i
                    Case 1
                        .Image = My.Resources.Arrow1
                    Case 2
                        .Image = My.Resources.Arrow2
                    Case 3
                        .Image = My.Resources.Arrow3
                    Case 4
                        .Image = My.Resources.Arrow4
                    Case 5
                        .Image = My.Resources.Arrow5
                    Case 6
                        .Image = My.Resources.Arrow6
                    Case 7
                        .Image = My.Resources.Arrow7
                    Case 8
                        .Image = My.Resources.Arrow8
                    Case 9
                        .Image = My.Resources.Arrow9
                    Case 10
                        .Image = My.Resources.Arrow10

                End Select
                .AutoSize = True
                .SizeMode = PictureBoxSizeMode.AutoSize
                ' Arrow_Pos holds positions on a 405 x 417 reference image, scaled here to
                ' PictureBox6's real size. For example, x = 170 on an 810-pixel-wide box gives
                ' 340. The Double result is rounded into the Integer property.
                .Left = (Arrow_Pos(i, 0) / 405) * PictureBox6.Width
                .Top = (Arrow_Pos(i, 1) / 417) * PictureBox6.Height
                ' Every arrow, including the imageless one at index 0, starts hidden.
                .Visible = False

            End With
        Next
    End Sub


    Public Sub InitializeLabels(Picture_Boxi As PictureBox, BoxName As String)
        Picture_Boxi.Parent = PictureBox6
        Picture_Boxi.BackColor = System.Drawing.Color.Transparent

        Dim Coordinate_X As Integer = Picture_Boxi.Location.X
        Dim Coordinate_Y As Integer = Picture_Boxi.Location.Y

        Dim CoordinateX_0 As Integer = PictureBox6.Location.X
        Dim CoordinateY_0 As Integer = PictureBox6.Location.Y

        ' Reparenting keeps the old form coordinates, so PictureBox6's offset is subtracted. A box
        ' at (300, 200) over PictureBox6 at (50, 40) ends at (250, 160). Running this twice on the
        ' same box would shift it again.
        Dim New_Coordinate_X As Integer = Coordinate_X - CoordinateX_0
        Dim New_Coordinate_Y As Integer = Coordinate_Y - CoordinateY_0

        With Picture_Boxi
            .Location = New System.Drawing.Point(New_Coordinate_X, New_Coordinate_Y)

            ToolTip_PictureBoxi.SetToolTip(Picture_Boxi, "Module#" + BoxName)
        End With
    End Sub
End Class
