' Reads comma-separated sensor lines from a serial port, from a saved log file or from a random
' generator, and drives the whole dashboard from them until the data ends or the user stops. The
' function first shows progress and prepares a read source, a temperature bar and the port. For
' live serial input it then reads header lines until the first field shows which device edition is
' attached, and it sets the shared edition flags to match. A second loop strips the edition and
' version fields from each line, then updates the time, the optional log, the value labels, the
' gauges, the game forms, the rotated pointer, the percentage bar and two plots. Shared form state
' such as flagStop, flagPaused and SelectedBox steers both loops, and the function returns the
' text of the first line of each pair read from the port.
Imports System.IO
Imports System.IO.Ports
Imports System.Threading
Imports Microsoft.VisualBasic.PowerPacks
Partial Public Class Form1_Dashboard
    Inherits Form

    ''' <summary>
    ''' g and coordinate draw the main scrolling plot. gr8, coordinate8, MyPic8 and bm8 draw a
    ''' second plot that keeps growing to the right. The return value holds only serial lines, so it
    ''' is empty when replaying a log or simulating.
    ''' </summary>
    Public Function ReceiveSerialData(ByVal g As Graphics, ByVal coordinate As Coordinatesystem, ByVal gr8 As Graphics, ByVal coordinate8 As Coordinatesystem, ByVal MyPic8 As PictureBox, ByVal bm8 As Bitmap) As String
        ' Receive data from Arduino device

        Form8_Progress.BringToFront()
        ' The whole function runs on the UI thread, so DoEvents is what lets the progress form
        ' repaint at each milestone (30, 50 and 70 percent) before the blocking reads start.
        Form8_Progress.Focus()
        Form8_Progress.ProgressBar1.Value = 30
        System.Windows.Forms.Application.DoEvents()

        Dim SplitMessage() As String, SplitMessage2() As String
        Dim num_split, num_split2 As Integer
        Dim message As String
        Dim Version As String
        Dim VersionSerial As String
        Dim baudRateSerial As Double
        Dim CanvasTemp As ShapeContainer
        Dim flagupdate As Boolean
        Dim flagcolorchange As Boolean = False
        Dim pointerImage As Bitmap
        Dim text_return As String
        Dim graphminmax(,) As Integer
        Dim pen_temp As Pen
        Dim destinationPoints() As Point
        Dim rnd As Random
        Dim oFile As StreamReader
        Dim pencolor() As Color
        Dim ValueRatio As Object
        Dim selectedcolor As Color
        Dim GaugeAngle As Single
        Dim ScopeUserPrevious As Pointxy = New Pointxy
        Dim TempSingleValue As Single
        Dim SingleValue As Single
        Dim RectangleShapeTemp As RectangleShape
        Dim my_save_log_data As String
        Dim SplitMessageX As String
        Dim TimeSingle As Single
        Dim str1 As String
        Dim time_m, time_start As Date
        ' The plot origin in pixels. Each new x point is offset from x0_prev, and the first
        ' segment starts at this origin.
        Dim x0_prev As Integer = coordinate.x0 'Pixels
        Dim y0_prev As Integer = coordinate.y0 'Pixels
        Dim x_curr As Integer
        Dim y_curr As Integer
        Dim axis_offset As Integer
        Dim x0_prev8 As Integer 'Pixels
        Dim y0_prev8 As Integer 'Pixels
        pen_temp = New Pen(Color.Red, 2)
        str1 = ""
        SplitMessageX = ""
        my_save_log_data = ""

        ' ScopeUserPrevious carries the last drawn point, the pixel scales and the window offsets
        ' from one reading to the next, so the plot draws as joined segments.
        ScopeUserPrevious.x = x0_prev
        ScopeUserPrevious.y = y0_prev
        If Sensor.timeReset > 0 Then
            ' Pixels per second are chosen so one window of timeReset seconds fills the axis
            ' width. For example, an Xmax of 600 with a timeReset of 30 gives 20 pixels per
            ' second.
            ScopeUserPrevious.scx = coordinate.Xmax / Sensor.timeReset
        Else
            ' A zero or negative window length would divide by zero above, so a scale of one pixel
            ' per second is used instead.
            ScopeUserPrevious.scx = 1
        End If
        ' offsetx is the start time, in seconds, of the current plot window. It advances by
        ' timeReset each time the trace reaches the right edge.
        ScopeUserPrevious.offsetx = 0

        ' The second plot keeps its own previous point, separate from the main plot's, because it
        ' uses a different origin and never wraps.
        x0_prev8 = coordinate8.x0 'Pixels
        y0_prev8 = coordinate8.y0 'Pixels

        rnd = New Random()
        ' With no units the label shows only the parameter name. Otherwise a parameter P with
        ' units U shows as "P [U]".
        If Sensor.txtunits = "" Then
            LabelLCD2.Text = Sensor.txtparameter
        Else
            LabelLCD2.Text = Sensor.txtparameter & " [" & Sensor.txtunits & "]"
        End If
        LabelLCD2.Visible = False
        Initialize_Gauge()


        'pointer-R'

        pointerImage = My.Resources.pointerR

        ' Each row is a sensor box from 1 to 10, and row 0 is unused. Column 0 is the minimum and
        ' column 1 the maximum. The rows feed limit_data, update_gauge and the pointer scaling
        ' below. This starting table serves the Basic layouts, and the Premium, Extended and
        ' unknown branches replace it on every reading.
        graphminmax = New Integer(,) {{0, 0},
                                {0, 255},
                                {0, 180},
                                {0, 1000},
                                {0, 200},
                                {0, 1000},
                                {0, 1},
                                {0, 0},
                                {0, 100},
                                {0, 1024},
                                {0, 255}
                               }

        ' When replaying, the reader opens the chosen log file. Otherwise an empty temporary file
        ' is created, so the StreamReader below always has an existing file to open, although only
        ' log mode reads from it.
        If flagreadlog = True Then
            message = LogFileName
        Else
            message = IO.Path.GetTempPath + "temp.txt"
            ' FreeFile supplies an unused legacy file number. Opening with Output mode creates the
            ' file or empties it.
            Dim f As Integer = FreeFile()
            Try
                FileOpen(f, message, OpenMode.Output)
            Catch ex As Exception
            End Try
            FileClose(f)
        End If


        ' oFile is read only in log mode. It is closed after the main loop.
        oFile = New StreamReader(message)


        text_return = ""
        time_start = Now()
        time_m = Now()
        ' The shared time step is fixed at 0.02 seconds for this run.
        Sensor.timestep = 0.02
        ' With no box selected, flagupdate stays False, so the pointer, bar and plots stay idle
        ' until a box is picked, either by the user or by identifysensor_auto.
        SelectedBox = 0

        VersionSerial = ""
        Version = ""
        'temperature bar

        CanvasTemp = New ShapeContainer
        ' The temperature bar lives in its own ShapeContainer on PictureBoxTemp. It keeps a
        ' 5-pixel margin and grows upward from the bottom edge, because Top is always recomputed
        ' from Height.
        CanvasTemp.Parent = PictureBoxTemp

        RectangleShapeTemp = New RectangleShape

        With RectangleShapeTemp
            .Parent = CanvasTemp
            .Left = 5
            .Height = 0
            .Top = PictureBoxTemp.Height - 5 - .Height
            .Width = PictureBoxTemp.Width - 11
            .FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
            .BackColor = Color.Black
            .FillColor = Color.Green
            .Visible = True
        End With

        ' Val reads the leading number of the selected baud item. SelectedItem must not be
        ' Nothing, or ToString raises before the port is opened.
        baudRateSerial = Val(ComboBoxBaudRate.SelectedItem.ToString)
        ' The port is opened only for live reading. If opening fails, a message is shown and the
        ' code carries on; later use of com1 then lands in the read Try blocks, which end the
        ' loops with the error text.
        If CheckBoxSimulate.Checked = False And flagreadlog = False Then
            Try
                com1 = My.Computer.Ports.OpenSerialPort(cboComPort.Text)
                ' A 10-second timeout turns a silent port into a TimeoutException. The loops catch
                ' it and report it after the data ends.
                com1.ReadTimeout = 10000 'in case thete is a USB where can read com port IsOpen is still true
                com1.BaudRate = baudRateSerial
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End If

        'Reading the data from Arduino

        Form8_Progress.BringToFront()
        Form8_Progress.Focus()
        Form8_Progress.ProgressBar1.Value = 50
        System.Windows.Forms.Application.DoEvents()


        ' Log replay and simulation skip the header exchange. A log takes its edition from the
        ' flags already set, and an absence of both flags falls back to the legacy Basic layout.
        If flagreadlog Then
            If flag_PremiumSensors Then
                VersionSerial = "Premium"
            ElseIf flag_ExtendedSensors Then
                VersionSerial = "Extended"
            Else
                VersionSerial = "Basic-old"
            End If
        ElseIf CheckBoxSimulate.Checked Then
            ' Simulated lines are short Basic lines, so no kit header is awaited.
            VersionSerial = "Basic-old"
        Else

            ' Each pass reads two lines. The first is only added to the returned text, and the
            ' second is examined. A blank second line repeats the pass, and any non-blank line
            ' ends the loop, whether or not it names an edition.
            Do While True 'Continuously check for incomming messages
                Application.DoEvents()


                Try
                    If com1.IsOpen = False Then 'cable is disconnected
                        MsgBox("USB cable disconnected!", vbExclamation, "USB Cable")
                        PictureBox_Animation.Image = My.Resources.USB
                        Exit Do
                    End If
                    ' ReadLine waits for a full line, up to the ReadTimeout. A Nothing result also
                    ' ends the exchange.
                    message = com1.ReadLine() 'get the 1st row
                    If message Is Nothing Then
                        Exit Do
                    End If                               'exit when the end of file is reached
                    my_save_log_data = my_save_log_data + message + vbNewLine              'add string     
                    str1 = com1.ReadLine()
                Catch exc As TimeoutException
                    ' This Catch is listed before the general one because VB takes the first
                    ' matching Catch. A timeout therefore gets its own message rather than the raw
                    ' exception text.
                    text_return = "Error: Serial Port read timed out."
                    Exit Do
                Catch ex As Exception
                    text_return = ex.Message
                    Exit Do
                End Try

                'Detecting whether BELLATRO Kit is connected
                If str1 <> "" Then
                    ' UBound gives one less than the field count. For example, "a,b,c" gives 2, so
                    ' the counts 13, 18 and 15 tested below mean 14, 19 and 16 fields.
                    SplitMessage2 = Split(str1, ",")
                    num_split2 = UBound(SplitMessage2) 'getting the order number of parameters
                    ' The edition-specific prefixes must be tested before the bare "ZenriFen" test
                    ' further down, because that test also matches all of them.
                    If InStr(SplitMessage2(0), "ZenriFen_Premium") > 0 Then
                        Version = Trim(SplitMessage2(1))
                        ' The firmware counts as current only if both the version field and the
                        ' field count match. Otherwise UpdateArduinoFirmware is asked, and only a
                        ' Yes result stops the transfer and opens the matching sketch. The edition
                        ' is still adopted either way.
                        If Not (Version = BELLATRODashboard.ArduinoFirmware And num_split2 = 13) Then
                            Select Case UpdateArduinoFirmware(Version)
                                Case MsgBoxResult.Yes
                                    StopDataTransfer()
                                    OpenArduinoFile("All_Premium")
                                Case Else
                            End Select
                        End If

                        ' The Premium and Extended flags are kept mutually exclusive.
                        ' SwitchBetweenBasicExtended runs only when a flag actually changes, which
                        ' avoids a needless layout switch on every connection.
                        flag_ExtendedSensors = False
                        If flag_PremiumSensors = False Then
                            flag_PremiumSensors = True
                            SwitchBetweenBasicExtended()
                        End If
                        VersionSerial = "Premium"
                        Exit Do
                    ElseIf InStr(SplitMessage2(0), "ZenriFen_Extended") > 0 Then
                        ' The Extended header is handled like the Premium one but expects 19
                        ' fields. It then clears the Premium flag.
                        Version = Trim(SplitMessage2(1))
                        If Not (Version = BELLATRODashboard.ArduinoFirmware And num_split2 = 18) Then
                            Select Case UpdateArduinoFirmware(Version)
                                Case MsgBoxResult.Yes
                                    StopDataTransfer()
                                    OpenArduinoFile("All_Extended")
                                Case Else
                            End Select
                        End If

                        flag_PremiumSensors = False
                        If flag_ExtendedSensors = False Then
                            flag_ExtendedSensors = True
                            SwitchBetweenBasicExtended()
                        End If
                        VersionSerial = "Extended"
                        Exit Do
                    ElseIf InStr(SplitMessage2(0), "ZenriFen_Basic") > 0 Then
                        ' The Basic header expects 16 fields. It clears whichever richer edition
                        ' flag was set, so the layout switches back only when needed.
                        Version = Trim(SplitMessage2(1))
                        If Not (Version = BELLATRODashboard.ArduinoFirmware And num_split2 = 15) Then
                            Select Case UpdateArduinoFirmware(Version)
                                Case MsgBoxResult.Yes
                                    StopDataTransfer()
                                    OpenArduinoFile("All")
                                Case Else
                            End Select
                        End If

                        If flag_PremiumSensors = True Then
                            flag_PremiumSensors = False
                            SwitchBetweenBasicExtended()
                        ElseIf flag_ExtendedSensors = True Then
                            flag_ExtendedSensors = False
                            SwitchBetweenBasicExtended()
                        End If
                        VersionSerial = "Basic"
                        Exit Do
                    ElseIf InStr(SplitMessage2(0), "ZenriFen") > 0 Then
                        VersionSerial = "?"
                        Dim sensorboxes() As PictureBox = {PictureBox_1,
                                PictureBox_2,
                                PictureBox_3,
                                PictureBox_4,
                                PictureBox_5,
                                PictureBox_6,
                                PictureBox_7,
                                PictureBox_8,
                                PictureBox_9,
                                PictureBox_10}
                        ' The PictureBox array is zero-based, so box i is at index i - 1.
                        For i = 1 To 10
                            ToolTip_PictureBoxi.SetToolTip(sensorboxes(i - 1), "Sensor " & Trim(CStr(i)))
                        Next

                        flag_zenrifen_connected = False
                        flag_PremiumSensors = False
                        flag_ExtendedSensors = False
                        SwitchBetweenBasicExtended()

                        PictureBox_Animation.Image = My.Resources.USB
                        ButtonExpand.Enabled = False
                        flagSensorAutomatic = False
                        LabelSensorDetectionMode.Text = "Manual"
                        LabelPickaSensor.Visible = True
                        Exit Do
                    ElseIf num_split2 = 13 Then 'old basic, no ZenriFen
                        Version = "1.0"
                        Select Case UpdateArduinoFirmware(Version)
                            Case MsgBoxResult.Yes
                                StopDataTransfer()
                                OpenArduinoFile("All")
                            Case Else
                        End Select

                        If flag_PremiumSensors = True Then
                            flag_PremiumSensors = False
                            SwitchBetweenBasicExtended()
                        ElseIf flag_ExtendedSensors = True Then
                            flag_ExtendedSensors = False
                            SwitchBetweenBasicExtended()
                        End If
                        VersionSerial = "Basic-old"
                        Exit Do
                    ElseIf num_split2 > 0 Then
                        MsgBox("BELLATRO Kit is not connected! You can still use the BELLATRO Dashboard to plot sensor signals from your Arduino.", MsgBoxStyle.Critical, "BELLATRO Kit Not Present")
                        VersionSerial = "?"
                        Dim sensorboxes() As PictureBox = {PictureBox_1,
                                PictureBox_2,
                                PictureBox_3,
                                PictureBox_4,
                                PictureBox_5,
                                PictureBox_6,
                                PictureBox_7,
                                PictureBox_8,
                                PictureBox_9,
                                PictureBox_10}
                        For i = 1 To 10
                            ToolTip_PictureBoxi.SetToolTip(sensorboxes(i - 1), "Sensor " & Trim(CStr(i)))
                        Next

                        flag_zenrifen_connected = False
                        flag_PremiumSensors = False
                        flag_ExtendedSensors = False
                        SwitchBetweenBasicExtended()

                        PictureBox_Animation.Image = My.Resources.USB
                        ButtonExpand.Enabled = False
                        flagSensorAutomatic = False
                        LabelSensorDetectionMode.Text = "Manual"
                        LabelPickaSensor.Visible = True
                        Exit Do
                    Else
                        ' A single-field line ends the exchange with VersionSerial still empty. No
                        ' branch of the reading loop accepts lines in that case, so nothing is
                        ' shown or plotted.
                        Exit Do
                    End If
                End If
            Loop
            ' The progress form is brought forward again because the message boxes above may have
            ' covered it.
            Form8_Progress.BringToFront()
            Form8_Progress.Focus()
            Form8_Progress.ProgressBar1.Value = 70
        End If

        ' The colours are indexed by SelectedBox from 0 to 10, and box 0 maps to Transparent.
        ' identifysensor_auto's choice thus sets the pen colour.
        pencolor = New Color() {Color.Transparent,
                            Color.YellowGreen, Color.Green, Color.Blue, Color.Red,
                            Color.Gray, Color.Orange, Color.ForestGreen, Color.BlueViolet, Color.Brown, Color.SlateGray}

        ' The main loop ends when the user sets flagStop, when a log reaches its end, when the
        ' port disconnects, or on a read timeout or other read error. Errors are only recorded in
        ' text_return here and are shown after cleanup.
        Do While True  'Continuously check for incomming messages
            System.Windows.Forms.Application.DoEvents()
            If flagStop Then Exit Do

            ' While paused, nothing is read or drawn, but the DoEvents calls at the top and bottom
            ' of the loop keep the form responsive and let the user resume or stop.
            If flagPaused = True Then
            Else
                If flagreadlog Then  'read data from the log file
                    Try
                        ' Peek returning -1 means no characters are left, which is the normal end
                        ' of a replay.
                        If oFile.Peek = -1 Then  'check for end of the file
                            Exit Do
                        End If
                        str1 = oFile.ReadLine() + vbNewLine 'the next line in the file
                    Catch ex As Exception
                        MsgBox(ex.Message)
                    End Try

                    ' The 20-millisecond pause limits replay to about 50 lines per second, so the
                    ' plots animate rather than finish at once.
                    Thread.Sleep(20)
                ElseIf CheckBoxSimulate.Checked Then 'simulate the data from BELLATRO kit 
                    ' A simulated line holds seven random integers with no edition tag, for
                    ' example "23,41,32,10,49,18,30". Next's upper bound is exclusive, so most
                    ' values fall in 10 to 49 and the third falls in 30 to 34. The Basic-old
                    ' branch accepts such lines because the simulate box is checked.
                    str1 = Trim(rnd.Next(10, 50)) + ","
                    str1 = str1 + Trim(rnd.Next(10, 50)) + ","
                    str1 = str1 + Trim(rnd.Next(30, 35)) + ","
                    str1 = str1 + Trim(rnd.Next(10, 50)) + ","
                    str1 = str1 + Trim(rnd.Next(10, 50)) + ","
                    str1 = str1 + Trim(rnd.Next(10, 50)) + ","
                    str1 = str1 + Trim(rnd.Next(10, 50))
                Else
                    ' A short pause between serial reads yields CPU time. ReadLine itself still
                    ' blocks until a line or the timeout arrives.
                    Thread.Sleep(10)

                    System.Windows.Forms.Application.DoEvents()
                    Try
                        If com1.IsOpen = False Then 'cable is disconnected
                            MsgBox("USB cable disconnected!", vbExclamation, "USB Cable")
                            PictureBox_Animation.Image = My.Resources.USB
                            Exit Do
                        End If
                        ' Reading works as in the header exchange: the first line of each pair is
                        ' kept for the return value, and the second is the one parsed.
                        message = com1.ReadLine() 'get the 1st row
                        If message Is Nothing Then
                            Exit Do
                        End If                               'exit when the end of file is reached
                        my_save_log_data = my_save_log_data + message + vbNewLine              'add string     
                        str1 = com1.ReadLine()
                    Catch exc As TimeoutException
                        text_return = "Error: Serial Port read timed out."
                        Exit Do
                    Catch ex As Exception
                        text_return = ex.Message
                        Exit Do
                    End Try
                End If

                ' The progress form is hidden once the first reading arrives and stays hidden from
                ' then on.
                Form8_Progress.Visible = False

                SplitMessage2 = Split(str1, ",")
                num_split2 = UBound(SplitMessage2) 'getting the order number of parameters


                ' These branches drop the first two fields, the edition tag and the version. For
                ' example, "ZenriFen_Basic,v,12,34" becomes "12,34". A line that matches no branch
                ' leaves SplitMessageX unchanged, so the previous reading is shown and logged
                ' again.
                If VersionSerial = "Extended" And InStr(SplitMessage2(0), "ZenriFen_Extended") > 0 Then
                    SplitMessageX = Mid(str1, InStr(str1, ",") + 1)

                    SplitMessageX = Mid(SplitMessageX, InStr(SplitMessageX, ",") + 1)
                    ' flag_zenrifen_connected records whether the current line came from a
                    ' recognised edition. Unknown mode sets it False even when the generic tag is
                    ' present.
                    flag_zenrifen_connected = True
                ElseIf VersionSerial = "Premium" And InStr(SplitMessage2(0), "ZenriFen_Premium") > 0 Then
                    SplitMessageX = Mid(str1, InStr(str1, ",") + 1)

                    SplitMessageX = Mid(SplitMessageX, InStr(SplitMessageX, ",") + 1)
                    flag_zenrifen_connected = True
                ElseIf VersionSerial = "Basic" And InStr(SplitMessage2(0), "ZenriFen_Basic") > 0 Then
                    SplitMessageX = Mid(str1, InStr(str1, ",") + 1)

                    SplitMessageX = Mid(SplitMessageX, InStr(SplitMessageX, ",") + 1)
                    flag_zenrifen_connected = True
                ElseIf VersionSerial = "Basic-old" And (num_split2 = 13 Or CheckBoxSimulate.Checked) Then
                    SplitMessageX = str1
                    flag_zenrifen_connected = True

                ElseIf VersionSerial = "?" And InStr(SplitMessage2(0), "ZenriFen") > 0 Then
                    SplitMessageX = Mid(str1, InStr(str1, ",") + 1)
                    SplitMessageX = Mid(SplitMessageX, InStr(SplitMessageX, ",") + 1)
                    flag_zenrifen_connected = False
                ElseIf VersionSerial = "?" Then
                    ' An untagged line in unknown mode has its first field duplicated, so that
                    ' field 0 can be read as time while the sensors start at the original first
                    ' value. For example, "5,6,7" becomes "5,5,6,7", and sensor 1 reads 5.
                    SplitMessageX = SplitMessage2(0) + "," + str1
                    flag_zenrifen_connected = False
                End If

                time_m = Now()

                ' Elapsed wall-clock time since the loop began is formatted to two decimals, then
                ' read back with Val. TimeSingle is therefore the rounded value: 3.456 seconds
                ' shows as "3.46" and plots at 3.46.
                Label_time.Text = time_m.Subtract(time_start).TotalSeconds.ToString("0.00")
                TimeSingle = Val(Label_time.Text)

                'log the sensor readings
                Label3.Text = SplitMessageX


                ' Each log row starts with the computed time, followed by the data from the first
                ' comma onward. The device's own first field is replaced, so "100,12,34" at 3.46
                ' seconds is logged as the time 3.46 followed by ",12,34".
                If CheckBox_savelog.Checked Then
                    Print(LogFilenumber, TimeSingle)
                    If SplitMessageX <> "" Then
                        Print(LogFilenumber, Mid(SplitMessageX, InStr(SplitMessageX, ",")))
                    End If
                    PrintLine(LogFilenumber)

                End If
                ' num_split > 0 requires at least a time field and one value. A line with no comma
                ' is shown in Label3 but drives nothing else.
                SplitMessage = Split(SplitMessageX, ",")
                num_split = UBound(SplitMessage) 'getting the order number of parameters

                If num_split > 0 Then
                    readdata_zenrifen.time = Val(SplitMessage(0))

                    ' The Premium header check required 14 fields, which leaves 12 after the tag
                    ' and version are removed: time, ten sensor values and one more field. The
                    ' labels show the raw text.
                    If VersionSerial = "Premium" Then
                        graphminmax = New Integer(,) {{0, 0},
                                                     {0, 1},
                                                     {0, 1},
                                                     {0, 1},
                                                     {0, 1},
                                                     {0, 1},
                                                     {0, 1024},
                                                     {0, 1},
                                                     {0, 1},
                                                     {0, 1024},
                                                     {0, 1}}

                        LabelSensor1Value.Text = SplitMessage(1)
                        LabelSensor2Value.Text = SplitMessage(2)
                        LabelSensor3Value.Text = SplitMessage(3)
                        LabelSensor4Value.Text = SplitMessage(4)
                        LabelSensor5Value.Text = SplitMessage(5)
                        LabelSensor6Value.Text = SplitMessage(6)
                        LabelSensor7Value.Text = SplitMessage(7)
                        LabelSensor8Value.Text = SplitMessage(8)
                        LabelSensor9Value.Text = SplitMessage(9)
                        LabelSensor10Value.Text = SplitMessage(10)

                        ' Sensor.position picks the field for the main gauge. It must lie within
                        ' the 12 fields or the index raises.
                        SingleValue = Val(SplitMessage(Sensor.position))
                        LabelGage.Text = SingleValue

                        If flag_all_gauges Then
                            For i = 1 To 10
                                TempSingleValue = Val(SplitMessage(i))
                                Form7_Gauges.update_gauge(i, TempSingleValue, graphminmax(i, 0), graphminmax(i, 1))
                            Next
                        End If

                    ElseIf VersionSerial = "Extended" Then
                        ' In the Extended layout some boxes hold groups of values: box 3 holds
                        ' fields 1 to 3, box 4 holds fields 4 to 6, box 5 holds fields 7 and 8,
                        ' and box 6 holds fields 9 and 10. Boxes 1 and 2 have no data and show
                        ' blank.
                        graphminmax = New Integer(,) {{0, 0},
                                                  {0, 1},
                                                  {0, 1024},
                                                  {-500, 500},
                                                  {-20, 20},
                                                  {0, 1},
                                                  {0, 100},
                                                  {0, 1},
                                                  {0, 1024},
                                                  {0, 1024},
                                                  {0, 1024}
                                        }

                        LabelSensor1Value.Text = ""
                        LabelSensor2Value.Text = ""
                        LabelSensor3Value.Text = SplitMessage(1) + "," + SplitMessage(2) + "," + SplitMessage(3)
                        LabelSensor4Value.Text = SplitMessage(4) + "," + SplitMessage(5) + "," + SplitMessage(6)
                        LabelSensor5Value.Text = SplitMessage(7) + "," + SplitMessage(8)
                        LabelSensor6Value.Text = SplitMessage(9) + "," + SplitMessage(10)
                        LabelSensor7Value.Text = SplitMessage(11)
                        LabelSensor8Value.Text = SplitMessage(12)
                        LabelSensor9Value.Text = SplitMessage(13)
                        LabelSensor10Value.Text = SplitMessage(14)

                        ' CShort and CInt of True give -1. RadioButton2 therefore adds 1, and
                        ' RadioButton3 adds 2 because -(-1 * 2) is 2. The result selects the
                        ' second or third component of a group. For example, with RadioButton3
                        ' checked, box 4 reads field 6.
                        axis_offset = Math.Max((CShort(-RadioButton2.Checked)) * 1 - (CInt(RadioButton3.Checked)) * 2, 0)
                        Select Case Sensor.position
                            Case 1
                                SingleValue = 0
                            Case 2
                                SingleValue = 0
                            Case 3
                                SingleValue = Val(SplitMessage(1 + axis_offset))
                            Case 4
                                SingleValue = Val(SplitMessage(4 + axis_offset))
                            Case 5
                                SingleValue = Val(SplitMessage(7 + axis_offset))
                            Case 6
                                ' Box 6 is read only while field 10 is positive. Otherwise
                                ' SingleValue keeps its value from the previous reading.
                                If Val(SplitMessage(10)) > 0 Then
                                    SingleValue = Val(SplitMessage(9 + axis_offset))
                                End If
                            Case 7
                                SingleValue = Val(SplitMessage(11))
                            Case 8
                                SingleValue = Val(SplitMessage(12))
                            Case 9
                                SingleValue = Val(SplitMessage(13))
                            Case 10
                                SingleValue = Val(SplitMessage(14))
                        End Select
                        LabelGage.Text = SingleValue

                        ' The ten-gauge window always shows the first component of each group,
                        ' whichever axis button is chosen.
                        axis_offset = 0

                        If flag_all_gauges Then
                            For i = 1 To 10
                                Select Case i
                                    Case 1
                                        TempSingleValue = 0
                                    Case 2
                                        TempSingleValue = 0
                                    Case 3
                                        TempSingleValue = Val(SplitMessage(1 + axis_offset))
                                    Case 4
                                        TempSingleValue = Val(SplitMessage(4 + axis_offset))
                                    Case 5
                                        TempSingleValue = Val(SplitMessage(7 + axis_offset))
                                    Case 6
                                        If Val(SplitMessage(10)) > 0 Then
                                            TempSingleValue = Val(SplitMessage(9 + axis_offset))
                                        End If
                                    Case 7
                                        TempSingleValue = Val(SplitMessage(11))
                                    Case 8
                                        TempSingleValue = Val(SplitMessage(12))
                                    Case 9
                                        TempSingleValue = Val(SplitMessage(13))
                                    Case 10
                                        TempSingleValue = Val(SplitMessage(14))
                                End Select

                                ' Each gauge gets its box number, the value and that row's minimum
                                ' and maximum from the Extended table.
                                Form7_Gauges.update_gauge(i, TempSingleValue, graphminmax(i, 0), graphminmax(i, 1))
                            Next

                        End If

                        'PictureBoxTemp
                        readdata_zenrifen.Temperature = Val(SplitMessage(9))

                        ' The bar is empty below 10 and spans 45 degrees above that across the box
                        ' height less 10 pixels. For example, 32.5 in a box 110 pixels high gives
                        ' 0.5 * 100 = 50 pixels. Top is then recomputed so the bottom edge stays
                        ' fixed.
                        With RectangleShapeTemp
                            If readdata_zenrifen.Temperature < 10 Then
                                .Height = 0
                            Else
                                .Height = CInt(CSng((readdata_zenrifen.Temperature - 10) / 45) * (PictureBoxTemp.Height - 10))
                            End If
                            .Top = PictureBoxTemp.Height - 5 - .Height
                            ' The colour bands are tested from the top down: red above 35, yellow
                            ' above 30, green above 25, and cyan at 25 or below.
                            If readdata_zenrifen.Temperature > 35 Then
                                .FillColor = Color.Red
                            ElseIf readdata_zenrifen.Temperature > 30 Then
                                .FillColor = Color.Yellow
                            ElseIf readdata_zenrifen.Temperature > 25 Then
                                .FillColor = Color.Green
                            Else
                                .FillColor = Color.Cyan
                            End If
                        End With
                    ElseIf VersionSerial = "?" Then
                        ' An unknown device gives no ranges, so every row uses -1000 to 1000. This
                        ' non-zero minimum sends the pointer through the general scaling formula.
                        graphminmax = New Integer(,) {{-1000, 1000},
                                                 {-1000, 1000},
                                                 {-1000, 1000},
                                                 {-1000, 1000},
                                                 {-1000, 1000},
                                                 {-1000, 1000},
                                                 {-1000, 1000},
                                                 {-1000, 1000},
                                                 {-1000, 1000},
                                                 {-1000, 1000},
                                                 {-1000, 1000}
                                        }
                        ' A device may send fewer than ten values; the missing fields read empty.
                        ReDim Preserve SplitMessage(Math.Max(num_split, 10))

                        LabelSensor1Value.Text = SplitMessage(1)
                        LabelSensor2Value.Text = SplitMessage(2)
                        LabelSensor3Value.Text = SplitMessage(3)
                        LabelSensor4Value.Text = SplitMessage(4)
                        LabelSensor5Value.Text = SplitMessage(5)
                        LabelSensor6Value.Text = SplitMessage(6)
                        LabelSensor7Value.Text = SplitMessage(7)
                        LabelSensor8Value.Text = SplitMessage(8)
                        LabelSensor9Value.Text = SplitMessage(9)
                        LabelSensor10Value.Text = SplitMessage(10)

                        ' The array has been padded to at least 11 entries, so any position from 0
                        ' to 10 is a valid index even for short lines.
                        SingleValue = Val(SplitMessage(Sensor.position))
                        LabelGage.Text = SingleValue
                        If flag_all_gauges Then
                            For i = 1 To 10
                                TempSingleValue = Val(SplitMessage(i))
                                Form7_Gauges.update_gauge(i, TempSingleValue, graphminmax(i, 0), graphminmax(i, 1))
                            Next
                        End If

                    Else

                        ' Basic and Basic-old fields are read by position and each is assigned
                        ' only if the line is long enough. Most pass through limit_data with their
                        ' table row, while fields 1 and 7 are taken with Val directly.
                        readdata_zenrifen.LCDval = Val(SplitMessage(1))
                        If num_split >= 2 Then
                            readdata_zenrifen.ServoAngle = limit_data(SplitMessage(2), graphminmax(2, 0), graphminmax(2, 1))
                        End If

                        If num_split >= 3 Then
                            readdata_zenrifen.Moisture = limit_data(SplitMessage(3), graphminmax(3, 0), graphminmax(3, 1))
                        End If

                        If num_split >= 4 Then
                            readdata_zenrifen.Ultrasonic = limit_data(SplitMessage(4), graphminmax(4, 0), graphminmax(4, 1))
                        End If
                        If num_split >= 5 Then
                            readdata_zenrifen.Gas = limit_data(SplitMessage(5), graphminmax(5, 0), graphminmax(5, 1))
                        End If
                        If num_split >= 6 Then
                            readdata_zenrifen.motion = limit_data(SplitMessage(6), graphminmax(6, 0), graphminmax(6, 1))
                        End If
                        If num_split >= 7 Then
                            readdata_zenrifen.IR = Val(SplitMessage(7))
                        End If
                        If num_split >= 8 Then
                            readdata_zenrifen.light = limit_data(SplitMessage(8), graphminmax(8, 0), graphminmax(8, 1))
                        End If
                        If num_split >= 9 Then
                            readdata_zenrifen.slidervalue = limit_data(SplitMessage(9), graphminmax(9, 0), graphminmax(9, 1))
                        End If
                        ' Fields 10 to 12 form a colour triple. All three use row 10's range.
                        If num_split >= 10 Then
                            readdata_zenrifen.bluetooth_R = limit_data(SplitMessage(10), graphminmax(10, 0), graphminmax(10, 1))
                            If num_split >= 11 Then
                                readdata_zenrifen.bluetooth_G = limit_data(SplitMessage(11), graphminmax(10, 0), graphminmax(10, 1))
                            End If
                            If num_split >= 12 Then
                                readdata_zenrifen.bluetooth_B = limit_data(SplitMessage(12), graphminmax(10, 0), graphminmax(10, 1))
                            End If
                            ' Colour mode applies while any channel is non-zero or box 10 is
                            ' selected. The gauge value is the channel sum divided by 2.55, so
                            ' 255,0,0 gives 100.
                            If readdata_zenrifen.bluetooth_R + readdata_zenrifen.bluetooth_G + readdata_zenrifen.bluetooth_B > 0 Or SelectedBox = 10 Then
                                update_picturebox_rgb(readdata_zenrifen.bluetooth_R, _
                                                      readdata_zenrifen.bluetooth_G,
                                                      readdata_zenrifen.bluetooth_B)
                                SingleValue = (readdata_zenrifen.bluetooth_R + readdata_zenrifen.bluetooth_G + readdata_zenrifen.bluetooth_B) / 2.55
                                LabelGage.Text = "R" + CStr(readdata_zenrifen.bluetooth_R) + _
                                    ",G" + CStr(readdata_zenrifen.bluetooth_G) + _
                                    ",B" + CStr(readdata_zenrifen.bluetooth_B)
                                flagcolorchange = True
                            Else
                                ' When the colour falls back to zero, the swatch is set to black
                                ' and the axes redrawn once. flagcolorchange keeps this from
                                ' repeating on every following reading.
                                If flagcolorchange Then
                                    flagcolorchange = False
                                    update_picturebox_rgb(0, 0, 0)
                                    'Executes when you open a file when flagcolorchange was true.
                                    Draw_initialize(g, coordinate) 'Draw coordinate system and axis.
                                End If
                                'check bluetooth when in game mode gives zero values
                                If Not ((SingleValue = 0 And
                                        Val(SplitMessage(Sensor.position)) > graphminmax(Sensor.position, 1)) * 0.9) Then
                                    ' The Boolean product is -0.9 or 0, and Not turns these into
                                    ' False or True. The field is therefore skipped only when
                                    ' SingleValue is still 0 and the raw field exceeds its row
                                    ' maximum.
                                    SingleValue = Val(SplitMessage(Sensor.position))
                                End If
                                LabelGage.Text = SingleValue

                            End If
                            ' Automatic identification runs only for full 14-field lines. The old
                            ' pen is disposed before a width-3 pen in the identified box's colour
                            ' replaces it.
                            If (num_split = 13) And (flagSensorAutomatic = True) Then
                                identifysensor_auto(SplitMessage)
                                pen_temp.Dispose()
                                pen_temp = New Pen(pencolor(SelectedBox), 3)
                            End If

                            ' update_gauge is called for boxes 1 to 10 only on the colour-capable
                            ' lines, that is lines with at least 11 fields.
                            If flag_all_gauges Then
                                For i = 1 To 10
                                    Form7_Gauges.update_gauge(i, CSng(SplitMessage(i)), graphminmax(i, 0), graphminmax(i, 1))
                                Next
                            End If
                        ElseIf SelectedBox >= 1 Then
                            ' Short Basic lines take field SelectedBox, capped at the last field.
                            ' For example, 6 commas with box 9 selected read field 6.
                            SingleValue = Val(SplitMessage(Math.Min(num_split, SelectedBox)))
                        End If

                        ' These labels show the values stored in readdata_zenrifen, not the raw
                        ' fields. A field missing from a short line leaves the value from an
                        ' earlier reading in place.
                        LabelSensor2Value.Text = readdata_zenrifen.ServoAngle
                        LabelSensor3Value.Text = readdata_zenrifen.Moisture
                        LabelSensor4Value.Text = readdata_zenrifen.Ultrasonic
                        LabelSensor5Value.Text = CStr(Math.Round(readdata_zenrifen.Gas, 0))
                        LabelSensor6Value.Text = CStr(Math.Round(readdata_zenrifen.motion, 2))

                        ' An IR value of -1 leaves the label showing its previous text.
                        If readdata_zenrifen.IR <> -1 Then
                            LabelSensor7Value.Text = readdata_zenrifen.IR
                        End If


                        'light
                        Dim num_tempi As Integer
                        ' The light value is rounded into an integer for the label, then scaled by
                        ' 2.5 and passed through MinMax with 0 and 254 as a grey level. For
                        ' example, 40 gives 100, so the swatch becomes RGB 100,100,100.
                        num_tempi = CInt(Math.Round(CDec(readdata_zenrifen.light), 1))
                        LabelSensor8Value.Text = num_tempi
                        Dim IntensityLightTemp As Integer = MinMax(num_tempi * 2.5, 0, 254)

                        PictureBoxLight.BackColor = _
                                Color.FromArgb(IntensityLightTemp, _
                                               IntensityLightTemp, _
                                               IntensityLightTemp)

                        LabelSensor9Value.Text = readdata_zenrifen.slidervalue
                    End If

                    ' Game mode uses the gauge value of the selected box. Box 4 steers
                    ' horizontally and box 8 steers vertically, and any other box only shows the
                    ' logo.
                    If flagGame = True Then

                        If SelectedBox = 4 Then
                            With Form6_MassSpringDamper
                                Dim temppos As Integer
                                'Hand - Mass
                                temppos = Math.Min(150 + Math.Round(SingleValue, 2) * 90, .PictureBoxBackground.Width * 0.95)
                                ' The hand and mass are placed 90 pixels per unit to the right of
                                ' 150, but no further than 95 percent of the background width. For
                                ' example, 2.0 gives 330. The mass is hidden while it moves, then
                                ' shown again, and the spring is stretched to reach it.
                                .PictureBoxHand.Left = temppos
                                .PictureBoxHand.Refresh()
                                .PictureBoxMass.Visible = False
                                .PictureBoxMass.Left = temppos
                                .PictureBoxMass.Visible = True
                                .PictureBoxMass.Refresh()

                                .PictureBoxSpring.Width = .PictureBoxMass.Left - .PictureBoxSpring.Left
                                .PictureBoxSpring.Refresh()
                            End With

                            ' Values above 10 push the ball right in proportion to the excess, and
                            ' values between 0 and 8 push it left. For example, 13 moves it 3 *
                            ' m_Dx to the right. Values of 8 to 10, and 0 or below, form a dead
                            ' zone with both arrows hidden.
                            If SingleValue > 10 Then
                                With Form5_Game
                                    .m_X += Form5_Game.m_Dx * (SingleValue - 10)
                                    Form5_Game.Refresh()
                                    Form5_Game.PictureBoxLeft.Visible = False
                                    Form5_Game.PictureBoxRight.Visible = True
                                End With
                            ElseIf SingleValue > 0 And SingleValue < 8 Then
                                With Form5_Game
                                    .m_X -= Form5_Game.m_Dx * (8 - SingleValue)
                                    Form5_Game.Refresh()
                                    Form5_Game.PictureBoxLeft.Visible = True
                                    Form5_Game.PictureBoxRight.Visible = False
                                End With
                            Else
                                Form5_Game.PictureBoxLeft.Visible = False
                                Form5_Game.PictureBoxRight.Visible = False
                            End If

                            ' m_X is passed through MinMax with half the ball width and the maze
                            ' width less the ball width as bounds.
                            Form5_Game.m_X = CInt(MinMax(Form5_Game.m_X, _
                                                 CSng(Form5_Game.PictureBoxBall.Width / 2), _
                                                 Form5_Game.PictureBoxMaze.Width - Form5_Game.PictureBoxBall.Width))
                            Form5_Game.PictureBoxSensor.Image = My.Resources._4

                        ElseIf SelectedBox = 8 Then

                            ' Above 70 the ball steps up by one m_Dy, because y decreases upward.
                            ' Between 0 and 30 it steps down. Values from 30 to 70 hold it still.
                            If SingleValue > 70 Then
                                With Form5_Game
                                    .m_Y -= Form5_Game.m_Dy
                                    Form5_Game.Refresh()
                                    Form5_Game.PictureBoxUp.Visible = True
                                    Form5_Game.PictureBoxDown.Visible = False
                                End With

                            ElseIf SingleValue > 0 And SingleValue < 30 Then
                                With Form5_Game
                                    .m_Y += Form5_Game.m_Dy
                                    Form5_Game.Refresh()
                                    Form5_Game.PictureBoxUp.Visible = False
                                    Form5_Game.PictureBoxDown.Visible = True
                                End With

                            Else

                                Form5_Game.PictureBoxUp.Visible = False
                                Form5_Game.PictureBoxDown.Visible = False

                            End If

                            ' m_Y is passed through MinMax with half the ball width and the maze
                            ' height less the ball width as bounds.
                            Form5_Game.m_Y = CInt(MinMax(Form5_Game.m_Y, _
                                                 CSng(Form5_Game.PictureBoxBall.Width / 2), _
                                                 Form5_Game.PictureBoxMaze.Height - Form5_Game.PictureBoxBall.Width))
                            Form5_Game.PictureBoxSensor.Image = My.Resources._8

                        Else
                            Form5_Game.PictureBoxSensor.Image = My.Resources.logo_BELLATRO
                        End If

                    End If

                    'Updating pointer
                    If flag_PremiumSensors Then

                        ' With Premium, Extended or unknown data, any selected box enables the
                        ' pointer. The Basic layouts also require a positive table maximum and a
                        ' non-negative value.
                        If SelectedBox > 0 Then flagupdate = True Else flagupdate = False
                    ElseIf flag_ExtendedSensors Then

                        If SelectedBox > 0 Then flagupdate = True Else flagupdate = False
                    ElseIf VersionSerial = "?" Then
                        If SelectedBox > 0 Then flagupdate = True Else flagupdate = False
                    ElseIf SelectedBox > 0 And graphminmax(SelectedBox, 1) > 0 And SingleValue >= 0 Then
                        flagupdate = True
                    Else
                        flagupdate = False
                    End If

                    'Updating the gauge
                    If flagupdate Then

                        ' The pointer sweeps 285 degrees and is shifted back 5. For example, a
                        ' range of 0 to 1000 with a value of 500 gives 142.5, so the angle is
                        ' 137.5 and the ratio 0.5.
                        If (graphminmax(SelectedBox, 0) = 0) Then
                            GaugeAngle = MinMax((SingleValue * 285) / graphminmax(SelectedBox, 1), 0, 285) - 5
                            ValueRatio = MinMax(SingleValue / graphminmax(SelectedBox, 1), 0, 1)
                        Else
                            ' A non-zero minimum is subtracted first. For example, the range -500
                            ' to 500 with a value of 0 also gives 142.5 - 5 = 137.5.
                            GaugeAngle = MinMax(((SingleValue - graphminmax(SelectedBox, 0)) * 285) / (graphminmax(SelectedBox, 1) - graphminmax(SelectedBox, 0)), 0, 285) - 5
                            ValueRatio = MinMax((SingleValue - graphminmax(SelectedBox, 0)) / (graphminmax(SelectedBox, 1) - graphminmax(SelectedBox, 0)), 0, 1)
                        End If
                        'Scaling factor (285 - ending degree - starting degree) 
                        Dim oldPointer As Image = PictureBoxGaugePointer.Image
                        ' A fresh rotated copy of the pointer image is made for each reading. The
                        ' previous image is disposed only after the replacement is assigned, so
                        ' the box never holds a disposed image.
                        PictureBoxGaugePointer.Image = RotateImg(pointerImage, GaugeAngle)
                        oldPointer.Dispose()

                        'Centering the pointer in the gauge
                        PictureBoxGaugePointer.Left = _
                        Math.Round((PictureBoxGauge.Width - _
                                      PictureBoxGaugePointer.Width) / 2)

                        ' The rotated bitmap's size can change with the angle, so the pointer is
                        ' re-centred over the gauge after each rotation.
                        PictureBoxGaugePointer.Top = _
                       Math.Round((PictureBoxGauge.Height - _
                               PictureBoxGaugePointer.Height) / 2)

                        ' Bar 
                        Select Case ValueRatio
                            ' The ratio picks the bar colour. For example, 0.7 falls below 0.83,
                            ' so the bar turns orange.
                            Case Is < 0.165
                                selectedcolor = Color.Green
                            Case Is < 0.61
                                selectedcolor = Color.Yellow
                            Case Is < 0.83
                                selectedcolor = Color.Orange
                            Case Is <= 1
                                selectedcolor = Color.Red
                            Case Else
                                selectedcolor = Color.DarkRed
                        End Select

                        ' The bar uses the box width less a 10-pixel margin. For example, a width
                        ' of 210 with a ratio of 0.5 gives 100 pixels.
                        RectangleShape2.Width = (PictureBoxBar.Width - 10) * _
                             ValueRatio

                        RectangleShape2.FillColor = selectedcolor

                        ' The percentage is rounded to one decimal place, so a ratio of 0.4567
                        ' shows as "45.7%".
                        LabelPercentage.Text = Trim(CStr(Math.Round(ValueRatio * 100, 1))) & "%"

                        'Graph
                        ScopeUserPrevious.scy = Sensor.scy

                        'Update Position X,Y on PictureBox8 even if not visible for Form8

                        Dim x_m As Integer
                        ' The second plot places x by total elapsed time, with no window offset,
                        ' so it keeps moving right while the main plot wraps.
                        x_m = coordinate8.x0 + TimeSingle * ScopeUserPrevious.scx
                        'Last X, in pixels, on Form8

                        Dim y_m As Integer
                        ' This uses the offsety stored after the previous reading, because the
                        ' stored offset is only refreshed after this point is computed.
                        y_m = coordinate8.y0 - (SingleValue - ScopeUserPrevious.offsety) * ScopeUserPrevious.scy


                        destinationPoints = New Point() {New Point(x0_prev8, y0_prev8), New Point(x_m, y_m)}
                        gr8.DrawLines(pen_temp, destinationPoints)


                        ScopeUserPrevious.offsety = Sensor.offsety

                        'Retrieving the curent x,y position based on the sensor value
                        x_curr = x0_prev + (TimeSingle - ScopeUserPrevious.offsetx) * ScopeUserPrevious.scx

                        'Last y in pixels
                        y_curr = MinMax(y0_prev - (SingleValue - ScopeUserPrevious.offsety / Math.Max(Val(TextBox1.Text), 0.1)) * ScopeUserPrevious.scy,
                                        PictureBox2.Height * 0.1, PictureBox2.Height * 0.99)

                        'Draw the curve from the latest position to the current (x_curr, y_curr)
                        destinationPoints = New Point() {New Point(ScopeUserPrevious.x, ScopeUserPrevious.y), New Point(x_curr, y_curr)}
                        ' The main trace joins the last point to the new one. The y value is
                        ' limited to 10 to 99 percent of PictureBox2's height. The offset is
                        ' divided by TextBox1's value, but by no less than 0.1. For example, an
                        ' offset of 50 with "2" subtracts 25.
                        g.DrawLines(pen_temp, destinationPoints)

                        ' The new point becomes the start of the next segment.
                        ScopeUserPrevious.x = x_curr
                        ScopeUserPrevious.y = y_curr


                        'Form8
                        If ScopeUserPrevious.offsetx > 0 Then
                            ' After the first wrap, the second plot widens by one pixel per
                            ' reading and its panel scrolls to the right edge. Its picture box is
                            ' also made visible.
                            MyPic8.Width = MyPic8.Width + 1
                            Form2_Scope.Panel1.AutoScrollPosition = New Point(MyPic8.Width, 0)
                            If Not Form2_Scope.PictureBox2.Visible Then
                                Form2_Scope.PictureBox2.Visible = True
                            End If
                        End If

                        ' bm8 is assigned to MyPic8 again after each segment.
                        MyPic8.Image = bm8


                        'Update x0_prev8, y0_prev8.
                        x0_prev8 = x_m
                        ' The second plot's previous point is updated only when a segment is
                        ' drawn. While flagupdate is False, its line simply resumes from the last
                        ' drawn point.
                        y0_prev8 = y_m

                        ' When time reaches the end of the window, the window advances by
                        ' timeReset, the shared time_offset follows, and the axes are redrawn. The
                        ' last x then moves to the left edge. For example, with a 30-second window
                        ' at 30.02 seconds, the offset becomes 30 and x becomes x0_prev + 0.02 *
                        ' scx.
                        If TimeSingle >= ScopeUserPrevious.offsetx + Sensor.timeReset Then
                            ScopeUserPrevious.offsetx = ScopeUserPrevious.offsetx + Sensor.timeReset
                            time_offset = ScopeUserPrevious.offsetx

                            Draw_initialize(g, coordinate)

                            'Setting Last X back to the start of the new window
                            ScopeUserPrevious.x = x0_prev + (TimeSingle - ScopeUserPrevious.offsetx) * ScopeUserPrevious.scx
                        End If

                    End If



                End If

            End If
            ' DoEvents runs every pass, paused or not, so Stop and Pause clicks are seen.
            Application.DoEvents()
            ' Simulation has no read delay of its own, so a 1-millisecond sleep keeps it from
            ' using a full CPU core.
            If CheckBoxSimulate.Checked Then
                Thread.Sleep(1)
            End If
        Loop


        ' From here on the run is finished, whatever the reason the loop ended.
        Form8_Progress.Visible = False

        ' The log file is closed and offered for opening only for live or replayed data. A
        ' simulated run closes it only through the FileClose() call below.
        If CheckBoxSimulate.Checked = False And CheckBox_savelog.Checked Then
            FileClose(LogFilenumber)
            Select Case MsgBox("Log file saved as " & LogFileName & vbCr & _
                               "Would you like to open it?", MsgBoxStyle.YesNo + MsgBoxStyle.Information, "Log File Saved")
                Case MsgBoxResult.Yes
                    OpenExcelFile(LogFileName, "")
                Case Else
            End Select
        End If

        ' A recorded read error takes priority. Otherwise "End of data!" appears only when the
        ' data ran out, not when the user pressed Stop.
        If text_return <> "" Then
            MsgBox(text_return, MsgBoxStyle.Exclamation, "Error!")
        Else
            If Not flagStop Then
                MsgBox("End of data!", vbInformation, "")
            End If
        End If
        ' flagStop is cleared so the next run does not exit on its first pass.
        flagStop = False 'after game, allow to continue
        ' FileClose with no arguments closes every file opened with FileOpen, which includes the
        ' log if it is still open.
        FileClose()
        oFile.Close()

        'Close the com port 
        CloseCOMPort()

        ' The controls are returned to their idle state so a new serial or file run can be
        ' started.
        ButtonStopSerial.Enabled = False 'not OK when com port cannot be opened
        ButtonReadSerial.Enabled = True
        ButtonReadFile.Enabled = True
        cboComPort.Enabled = True
        ComboBoxBaudRate.Enabled = True
        CheckBox_savelog.Enabled = True
        ' The returned text holds only the first line of each serial pair, each followed by a
        ' newline.
        Return my_save_log_data
    End Function
End Class
