' Handles the dashboard's control events and its drawing. A click on a module picture or the LCD
' label goes through BoxChangeUpdate, which sets the 3D picture for the active sensor set, moves
' the arrow marker, shows the sensor number and calls update_sensor. The shared flags
' flag_ExtendedSensors and flag_PremiumSensors pick that set, and ButtonExtendedSensors cycles
' through the sets. The read buttons first frame the plot through FramePlot, then pass its
' graphics to ReceivePlotData or ReadSampleFile. OnPaint re-runs the gauge, temperature and
' plot-axis setup on every repaint of the form, and the other handlers open forms or files.
Partial Public Class Form1_Dashboard
    Inherits System.Windows.Forms.Form

    Public Sub BoxChangeUpdate(ByVal Boxi As Integer)

        ' The arrow of the old SelectedBox has to be hidden before the next line overwrites
        ' SelectedBox. If the order were swapped, the previous arrow would stay visible.
        Picbox_arrow(SelectedBox).Visible = False
        SelectedBox = Boxi
        ' The radio group is hidden on every change so that choices from the previous module do
        ' not stay on screen. Below, only boxes 3 to 6 of the extended set call UpdateRadioButton.
        GroupBoxRadioButton.Visible = False
        LabelPickaSensor.Visible = False

        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        '       3D pictures are shown
        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++

        If Boxi = 0 Then 'LCD is selected

            PictureBox1.Image = My.Resources._3D

            'LABEL: "Pick a sensor" is shown while automatic detection mode is OFF:
            If (flagSensorAutomatic = False) Then
                LabelPickaSensor.Visible = True
            End If

        Else

            'EXTENDED SENSORS (up to 30 possible sensors)
            If (flag_PremiumSensors = True) Then

                PictureBox2.Refresh()

                Select Case Boxi

                    Case 1
                        PictureBox1.Image = My.Resources.Extended21
                    Case 2
                        PictureBox1.Image = My.Resources.Extended22
                    Case 3
                        PictureBox1.Image = My.Resources.Extended23
                    Case 4
                        PictureBox1.Image = My.Resources.Extended24
                    Case 5
                        PictureBox1.Image = My.Resources.Extended25
                    Case 6
                        PictureBox1.Image = My.Resources.Extended26
                    Case 7
                        PictureBox1.Image = My.Resources.Extended27
                    Case 8
                        PictureBox1.Image = My.Resources.Extended28
                    Case 9
                        PictureBox1.Image = My.Resources.Extended29
                    Case 10
                        PictureBox1.Image = My.Resources.Extended30
                End Select

                '10 EXTENDED SENSORS
            ElseIf (flag_ExtendedSensors = True) Then

                PictureBox2.Refresh()
                ' The first radio button is reset only in the extended set, on every box change,
                ' including boxes that have no radio choices.
                RadioButton1.Checked = True

                Select Case Boxi

                    Case 1
                        PictureBox1.Image = My.Resources.Extended11
                    Case 2
                        PictureBox1.Image = My.Resources.Extended12
                    Case 3
                        PictureBox1.Image = My.Resources.Extended13
                        UpdateRadioButton("ax", "ay", "az")
                    Case 4
                        PictureBox1.Image = My.Resources.Extended14
                        UpdateRadioButton("X", "Y", "Click")
                    Case 5
                        PictureBox1.Image = My.Resources.Extended15
                        ' For modules with two readings an empty third label is passed.
                        UpdateRadioButton("1", "2", "")
                    Case 6
                        PictureBox1.Image = My.Resources.Extended16
                        UpdateRadioButton("Temperature", "Humidity", "")
                    Case 7
                        PictureBox1.Image = My.Resources.Extended17
                    Case 8
                        PictureBox1.Image = My.Resources.Extended18
                    Case 9
                        PictureBox1.Image = My.Resources.Extended19
                    Case 10
                        PictureBox1.Image = My.Resources.Extended20
                End Select

            Else ' Complete the Arduino board
                ' In every branch a Boxi outside 1 to 10 matches no Case, so PictureBox1 keeps its
                ' previous image.
                Select Case Boxi
                    Case 1
                        PictureBox1.Image = My.Resources._1
                    Case 2
                        PictureBox1.Image = My.Resources._2
                    Case 3
                        PictureBox1.Image = My.Resources._3
                    Case 4
                        PictureBox1.Image = My.Resources._4
                    Case 5
                        PictureBox1.Image = My.Resources._5
                    Case 6
                        PictureBox1.Image = My.Resources._6
                    Case 7
                        PictureBox1.Image = My.Resources._7
                    Case 8
                        PictureBox1.Image = My.Resources._8
                    Case 9
                        PictureBox1.Image = My.Resources._9
                    Case 10
                        PictureBox1.Image = My.Resources._10
                End Select
            End If
        End If
        Picbox_arrow(Boxi).Visible = True

        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        '       The SENSOR NUMBER is displayed - the device is updated
        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++

        If flag_PremiumSensors = True Then
            ' Premium boxes are numbered 21 to 30, so box 4 shows 24.
            LabelNumber.Text = SelectedBox + 20
        Else
            ' In VB True converts to -1, so subtracting flag_ExtendedSensors * 10 adds 10 in the
            ' extended set. Box 3 shows 13 there and 3 in the basic set. The LCD box (0) shows 10
            ' and 0.
            LabelNumber.Text = SelectedBox - flag_ExtendedSensors * 10
        End If

        update_sensor(Boxi)
    End Sub


    Private Sub PictureBox7_Click(sender As Object, e As System.EventArgs) Handles PictureBox7.Click
        Form3_About.Show()
    End Sub


    Private Sub LinkLabel1_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked

    End Sub

    Private Sub PictureBox8_Paint(sender As System.Object, e As System.Windows.Forms.PaintEventArgs)

        '-----------------------------------------------------------------
        'Declarations and initializations
        '-----------------------------------------------------------------
        Dim P2 = New Pen(Color.Red, 2)
        Dim p3(1) As Point

        ' The line runs between the two end points held in sharedpoint and uses a red pen 2 pixels
        ' wide.
        p3(0) = New Point(sharedpoint.x1, sharedpoint.y1)
        p3(1) = New Point(sharedpoint.x2, sharedpoint.y2)
        e.Graphics.DrawLines(P2, p3)

    End Sub


    Sub update_picturebox_rgb(ByVal Red As Integer, ByVal Green As Integer, ByVal blue As Integer)
        Dim BarMiddle As Integer
        Dim BarLeft As Integer
        Dim BarLength As Integer
        Dim PixelsPerUnit As Single
        Dim g As Graphics
        Dim BarPen As Pen

        Dim BarThickness As Double
        ' Color.FromArgb throws for a component outside 0 to 255, so each one goes through MinMax
        ' with bounds 0 and 255.
        PictureBox_RGB.BackColor = Color.FromArgb(MinMax(Red, 0, 255), MinMax(Green, 0, 255), MinMax(blue, 0, 255))

        '-----------------------------------------------------------------
        ' Update the bar made of lines
        '-----------------------------------------------------------------

        g = PictureBoxR.CreateGraphics
        ' Geometry: 5% left margin and 90% usable length. For a width of 200: BarLeft = 10,
        ' BarLength = 180, PixelsPerUnit ≈ 0.706, and Red = 255 ends at 190. The lines use the raw
        ' values, not the bounded ones.
        BarLeft = CInt(PictureBoxR.Width * 0.05)
        BarMiddle = CInt(PictureBoxR.Height * 0.5)
        BarLength = CInt(PictureBoxR.Width * 0.9)
        PixelsPerUnit = BarLength / 255
        ' The pen is centred on BarMiddle and is 60% of the height thick, so it covers the band
        ' from 20% to 80% of the height.
        BarThickness = PictureBoxR.Height * 0.6
        BarPen = New Pen(Color.Red, CSng(BarThickness))
        ' Clearing first erases the previous bar, so a smaller value does not leave the old,
        ' longer bar behind.
        g.Clear(Color.LightPink)
        ' Red * PixelsPerUnit is a Single, so this call uses the Single overload of DrawLine.
        ' Anything drawn through CreateGraphics stays only until the picture box repaints itself.
        g.DrawLine(BarPen, BarLeft, BarMiddle, BarLeft + Red * PixelsPerUnit, BarMiddle)
        g.Dispose()
        BarPen.Dispose()
        ' The green and blue bars reuse the geometry taken from PictureBoxR, so they line up only
        ' if the three picture boxes have the same size.
        g = PictureBoxG.CreateGraphics
        g.Clear(Color.GreenYellow)
        BarPen = New Pen(Color.Green, CSng(BarThickness))
        g.DrawLine(BarPen, BarLeft, BarMiddle, BarLeft + Green * PixelsPerUnit, BarMiddle)
        g.Dispose()
        BarPen.Dispose()
        g = PictureBoxB.CreateGraphics
        g.Clear(Color.Cyan)
        BarPen = New Pen(Color.Blue, CSng(BarThickness))
        g.DrawLine(BarPen, BarLeft, BarMiddle, BarLeft + blue * PixelsPerUnit, BarMiddle)
        g.Dispose()
        BarPen.Dispose()
    End Sub

    Public Sub drawtemperature()

    End Sub

    ''' <summary>
    ''' OnPaint calls this on every repaint, which resets the readout to "0.0", the pointer to angle
    ''' 0 and the bar to zero width each time.
    ''' </summary>
    Public Sub Initialize_Gauge()


        Dim gg As Graphics
        Dim ppt As Pen
        Dim pb As Bitmap = My.Resources.pointerR

        ' Display the number:
        LabelGage.Text = "0.0"
        ' With the gauge picture box as parent, the transparent BackColor set below shows the
        ' gauge image instead of the form.
        LabelGage.Parent = PictureBoxGauge

        LabelGage.Width = 60
        LabelGage.AutoSize = False
        ' This centres the label. For a gauge 200 wide, Left = 100 - 30 = 70, and the label's
        ' vertical centre sits at 80% of the height.
        LabelGage.Left = PictureBoxGauge.Width / 2 - LabelGage.Width / 2
        LabelGage.Top = PictureBoxGauge.Height * 0.8 - LabelGage.Height / 2
        LabelGage.BackColor = Color.Transparent
        LabelGage.ForeColor = Color.Gray

        'Gauge initialization and the arrow - picture box with transparent background.
        Dim oldPointer As Image = PictureBoxGaugePointer.Image
        PictureBoxGaugePointer.Image = RotateImg(pb, 0)
        ' The old pointer image is disposed only after the picture box has been given the new one,
        ' so repeated calls do not pile up bitmaps.
        If oldPointer IsNot Nothing Then oldPointer.Dispose()
        ' My.Resources returns a new Bitmap on each access, so disposing pb here does not affect
        ' later calls.
        pb.Dispose()
        PictureBoxGaugePointer.Parent = PictureBoxGauge
        PictureBoxGaugePointer.BackColor = Color.Transparent
        ' AutoSize fits the box to the image, so the next two lines centre the pointer using the
        ' image's own size.
        PictureBoxGaugePointer.SizeMode = PictureBoxSizeMode.AutoSize
        PictureBoxGaugePointer.Left = PictureBoxGauge.Width / 2 - PictureBoxGaugePointer.Width / 2
        PictureBoxGaugePointer.Top = PictureBoxGauge.Height / 2 - PictureBoxGaugePointer.Height / 2

        PictureBoxGaugePointer.Visible = True
        ' Pending window messages are processed here so the moved pointer is painted before the
        ' bar is drawn.
        Application.DoEvents()


        '-----------------------------------------------------------------
        ' Initialize the bar
        '-----------------------------------------------------------------

        gg = PictureBoxBar.CreateGraphics
        ppt = New Pen(Color.Black, 2)


        ' The 2-pixel pen is drawn 1 pixel in from the edge and 2 pixels smaller than the box, so
        ' the border stays inside PictureBoxBar.
        gg.DrawRectangle(ppt, 1, 1, PictureBoxBar.Width - 2, PictureBoxBar.Height - 2)
        gg.Dispose()
        ppt.Dispose()
        ' A shape's Parent is its ShapeContainer, so re-parenting the container moves the shapes
        ' onto the bar picture box.
        RectangleShape2.Parent.Parent = PictureBoxBar
        RectangleShape2.Left = 5
        RectangleShape2.Top = 5
        ' A 5-pixel inset on each side leaves the fill 10 pixels shorter than the box.
        RectangleShape2.Height = PictureBoxBar.Height - 10
        ' The bar starts empty.
        RectangleShape2.Width = 0
    End Sub

    Private Sub LinkLabel2_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        ' The web address is opened through the shell's default handler for links.
        System.Diagnostics.Process.Start("http://www.learningboard.example")
    End Sub


    Private Sub CheckBox_savelog_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox_savelog.CheckedChanged
        If CheckBox_savelog.Checked = True Then
            MsgBox("Data log will be saved.", MsgBoxStyle.Information, "")
            ' Saving a log and reading a file are kept mutually exclusive: while the box is
            ' checked, the file-read button is disabled.
            ButtonReadFile.Enabled = False
        Else
            MsgBox("Data log will not be saved.", MsgBoxStyle.Information, "")
            ButtonReadFile.Enabled = True
        End If
    End Sub

    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        'Draw/Update the outputs: temperature, RGB bar, gauge needle, bar, and potentiometer
        'Retrieve the initial parameters
        Dim P1 As Coordinatesystem
        Dim g As Graphics

        ' The order matters: P1 is empty until getinitialdata fills it from PictureBox2, and
        ' Draw_initialize then uses it to draw the axes.
        Draw_initialize_Temperature()
        Initialize_Gauge()

        g = PictureBox2.CreateGraphics
        getinitialdata(P1, PictureBox2)
        Draw_initialize(g, P1)
        g.Dispose()
    End Sub

    Private Sub ButtonHelp_Click(sender As System.Object, e As System.EventArgs) Handles ButtonHelp.Click
        ' Installed_path is joined directly to the file name, so it needs to end with a path
        ' separator.
        OpenPDFFile(Installed_path & "ZenriFen_manual.pdf")
    End Sub
    ''' <summary>
    ''' Tries acrobat, then AcroRd32, then the file association. Any options in StringOptions go
    ''' in front of the path. Only FilePath is checked for existence.
    ''' </summary>
    Sub OpenPDFFile(ByVal FilePath As String, Optional ByVal StringOptions As String = "")
        Dim StringCommand As String

        If StringOptions = "" Then
            StringCommand = FilePath
        Else
            ' The options and the path are separated by two spaces.
            StringCommand = StringOptions & "  " & FilePath
        End If


        ' Nothing is launched for a missing file; only the "File not found!" message appears.
        If My.Computer.FileSystem.FileExists(FilePath) Then
            Try
                ' Process.Start throws when a program name cannot be resolved, which moves control
                ' on to the next fallback.
                System.Diagnostics.Process.Start("acrobat", StringCommand)
            Catch ex0 As Exception
                Try
                    System.Diagnostics.Process.Start("AcroRd32", StringCommand)
                Catch ex1 As Exception
                    Try
                        ' The last resort hands the string to the shell to open.
                        System.Diagnostics.Process.Start(StringCommand)
                    Catch except As Exception
                        ' This message appears only after all three launch attempts have failed.
                        MsgBox("Instal Acrobat Reader", MsgBoxStyle.Exclamation, "Warning!")
                    End Try
                End Try
            End Try
        Else
            MsgBox("File not found!", MsgBoxStyle.Exclamation, "Error!")
        End If
    End Sub

    Sub OpenExcelFile(ByVal FilePath As String, Optional ByVal StringOptions As String = "")

        If My.Computer.FileSystem.FileExists(FilePath) Then
            Try
                ' Excel is tried twice before falling back to the file association.
                ' StringOptions is not used here.
                System.Diagnostics.Process.Start("Excel", FilePath)
            Catch ex0 As Exception
                Try
                    System.Diagnostics.Process.Start("Excel", FilePath)
                Catch ex1 As Exception
                    Try
                        ' The file association is the last attempt; the message below appears only
                        ' if it fails too.
                        System.Diagnostics.Process.Start(FilePath)
                    Catch except As Exception
                        MsgBox("Instal MS Office", MsgBoxStyle.Exclamation, "Warning!")
                    End Try
                End Try
            End Try
        Else
            MsgBox("File not found!", MsgBoxStyle.Exclamation, "Error!")
        End If

    End Sub

    Private Sub ButtonPauseSerial_Click(sender As System.Object, e As System.EventArgs) Handles ButtonPauseSerial.Click

        ' The modal box blocks the UI thread until OK is pressed; that blocking is the pause.
        MsgBox("Paused! Press Ok to continue", vbOKOnly, "Paused!")
    End Sub

    Private Sub ButtonArduinoBasic_Click(sender As Object, e As EventArgs) Handles ButtonArduinoBasic.Click
        ' SelectedBox 0 is the LCD, which has no example file to open.
        If SelectedBox = 0 Then
            MsgBox("Please select a sensor or actuator first.", MsgBoxStyle.OkOnly, "Warning!")
        Else
            ' Both flags are True = -1, so they add 10 or 20 to the number. Box 4 gives "S4B" in
            ' the basic set, "S14B" in the extended set and "S24B" in the premium set, matching
            ' LabelNumber.
            OpenArduinoFile("S" & Trim(SelectedBox - flag_ExtendedSensors * 10 - flag_PremiumSensors * 20) & "B")
        End If
    End Sub

    Private Sub ButtonArduinoIntermediate_Click(sender As Object, e As EventArgs) Handles ButtonArduinoIntermediate.Click
        If SelectedBox = 0 Then
            MsgBox("Please select a sensor or actuator first.", MsgBoxStyle.OkOnly, "Warning!")
        Else
            OpenArduinoFile("S" & Trim(SelectedBox - flag_ExtendedSensors * 10 - flag_PremiumSensors * 20) & "I")
        End If
    End Sub

    Private Sub ButtonArduinoAdvanced_Click(sender As Object, e As EventArgs) Handles ButtonArduinoAdvanced.Click
        If SelectedBox = 0 Then
            MsgBox("Please select a sensor or actuator first.", MsgBoxStyle.OkOnly, "Warning!")
        Else
            OpenArduinoFile("S" & Trim(SelectedBox - flag_ExtendedSensors * 10 - flag_PremiumSensors * 20) & "A")
        End If
    End Sub


    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        ' "All" is passed in place of a per-sensor name.
        OpenArduinoFile("All")
    End Sub

    Private Sub LabelLCD_Click(sender As System.Object, e As System.EventArgs) Handles LabelLCD.Click
        LabelLCD.Text = "LCD"
        ' Automatic detection is switched on only when the extended flag is off. Since
        ' ButtonExtendedSensors clears that flag when it enters premium, this covers both the
        ' basic and premium sets.
        If flag_ExtendedSensors = False Then
            flagSensorAutomatic = True
            LabelSensorDetectionMode.Text = "Auto"
        End If
        BoxChangeUpdate(0)
    End Sub
    Private Sub ButtonGame_Click(sender As System.Object, e As System.EventArgs) Handles ButtonGame.Click
        Form5_Game.Show()
    End Sub

    Private Sub PictureBox_Animation_Click(sender As Object, e As EventArgs) Handles PictureBox_Animation.Click

    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' The flag is set before the form is shown.
        flagGame = True
        Form6_MassSpringDamper.Show()
    End Sub

    Private Sub ButtonExpand_Click(sender As Object, e As EventArgs) Handles ButtonExpand.Click
        flag_all_gauges = True
        Form7_Gauges.Show()
    End Sub

    Private Sub ButtonExtendedSensors_Click(sender As Object, e As EventArgs) Handles ButtonExtendedSensors.Click


        '----------------------------------------------------------------------
        'The 10 possible sensors can be displayed
        '----------------------------------------------------------------------
        If flag_PremiumSensors = True Then
            flag_PremiumSensors = False
            flag_ExtendedSensors = False
        ElseIf flag_ExtendedSensors = False Then
            flag_ExtendedSensors = True
        ElseIf flag_ExtendedSensors = True Then
            flag_ExtendedSensors = False
            flag_PremiumSensors = True

        End If
        ' The display of the new sensor set is refreshed only after the flags hold their final
        ' values.
        SwitchBetweenBasicExtended()

    End Sub

    Private Sub ButtonReadSerial_Click(sender As Object, e As EventArgs) Handles ButtonReadSerial.Click
        ' While serial reading runs, the port, baud rate and logging controls are locked, and only
        ' the stop button stays active.
        flagreadlog = False
        ButtonStopSerial.Enabled = True
        ButtonReadSerial.Enabled = False
        ButtonReadFile.Enabled = False
        cboComPort.Enabled = False
        ComboBoxBaudRate.Enabled = False
        CheckBox_savelog.Enabled = False
        If CheckBox_savelog.Checked Then
            ' A timestamp in the name gives each session its own log, and OpenMode.Output creates
            ' the file or overwrites an existing one.
            LogFileName = Installed_path & "ZenriFen_" & Format(Now, "yyyy-MM-dd_HH-mm-ss") & ".log"
            ' FreeFile returns the next unused file number, which is stored in LogFilenumber.
            LogFilenumber = FreeFile()
            FileOpen(LogFilenumber, LogFileName, OpenMode.Output)
        End If
        Dim coordinate As Coordinatesystem
        ' The plot is framed first so that ReceivePlotData draws on axes that have already been
        ' set up.
        Dim g As Graphics = FramePlot(coordinate)
        ReceivePlotData(g, coordinate)
    End Sub

    Private Sub ButtonReadFile_Click(sender As Object, e As EventArgs) Handles ButtonReadFile.Click
        Dim coordinate As Coordinatesystem
        ' ReadSampleFile draws with the same framed graphics as the serial path.
        Dim g As Graphics = FramePlot(coordinate)
        ReadSampleFile(g, coordinate)
        ' ReadSampleFile returns without reading when the sample file is missing.
        Form8_Progress.Hide()
    End Sub

    ''' <summary>
    ''' Shows the progress window and draws the axes of the plot PictureBox2, whose graphics it
    ''' returns.
    ''' </summary>
    Private Function FramePlot(ByRef coordinate As Coordinatesystem) As Graphics
        ' The progress window is shown before any drawing starts.
        Form8_Progress.Show()
        ' Because coordinate is ByRef, the values set up here reach the caller, who uses them with
        ' the returned graphics.
        getinitialdata(coordinate, PictureBox2)
        FramePlot = PictureBox2.CreateGraphics
        Draw_initialize(FramePlot, coordinate)
    End Function

    Private Sub ButtonStopSerial_Click(sender As Object, e As EventArgs) Handles ButtonStopSerial.Click
        StopDataTransfer()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Form2_Scope.Show()
    End Sub

    Private Sub PictureBox_i_Click(sender As Object, e As EventArgs) Handles PictureBox_1.Click, PictureBox_2.Click, PictureBox_3.Click, PictureBox_4.Click, PictureBox_5.Click, PictureBox_6.Click, PictureBox_7.Click, PictureBox_8.Click, PictureBox_9.Click, PictureBox_10.Click
        ' Picking a module by hand switches detection to Manual, as LabelLCD_Click switches it
        ' back to Auto. The box number follows "PictureBox_" in the name.
        flagSensorAutomatic = False
        LabelSensorDetectionMode.Text = "Manual"
        ' Len("PictureBox_") + 1 = 12, so Mid takes the text from the 12th character on.
        ' "PictureBox_7" gives "7" and "PictureBox_10" gives "10", which Val turns into the box
        ' number.
        BoxChangeUpdate(Val(Mid(sender.Name, Len("PictureBox_") + 1)))
    End Sub
End Class
