Imports System.IO
Imports System.Threading


Partial Public Class Form1_Dashboard
    Inherits System.Windows.Forms.Form

    Structure MySensor
        Dim timestep As Single 'this is the smallest unit of time that can be displayed on the graphic
        Dim timeReset As Integer 'the timer for this datapoint is measured in units of timestep. If it reaches timeReset, the measurement is made
        Dim ison As Boolean 'indicator for whether or not this datapoint is displayed on the scope
        Dim offsety As Single 'the y value offset on the scope
        Dim scy As Single 'the scale factor to convert measurement values to screen coordinates
        Dim position As Integer
        Dim txtparameter As String
        Dim txtunits As String
    End Structure

    Structure Coordinatesystem
        Dim x0 As Single 'screen coordinates of x=0 position
        Dim y0 As Single 'screen coordinate of y=0 position
        Dim Xmax As Single 'x-dimension of the screen
        Dim Ymax As Single ' y-dimension of the screen
    End Structure

    Structure Pointxy
        Dim x As Integer 'measurement detected from arduino 
        Dim y As Integer
        Dim scx As Single 'pointtoscreen factor
        Dim scy As Single 'pointtoscreen factor
        Dim offsetx As Single 'screen offset of the scope window
        Dim offsety As Single
    End Structure

    Structure readdata_zenrifen0 'this is the structure of data received from arduino
        Dim time As Single
        Dim LCDval As Integer
        Dim ServoAngle As Integer
        Dim Moisture As Single
        Dim Ultrasonic As Single
        Dim Gas As Single
        Dim motion As Single
        Dim IR As Single
        Dim light As Integer
        Dim slidervalue As Single
        Dim bluetooth_R As Single
        Dim bluetooth_G As Single
        Dim bluetooth_B As Single
        Dim Temperature As Single
    End Structure

    Structure sharedpoint0
        Dim x1 As Integer
        Dim x2 As Integer
        Dim y1 As Integer
        Dim y2 As Integer
    End Structure

    Public Sub SwitchBetweenBasicExtended()
        ' Re-enabled on every call, because only the unknown-device branch disables it. Every
        ' other branch leaves the group enabled.
        GroupBox9.Enabled = True

        ' Premium is tested before Extended, so Premium wins if both flags are ever true.
        ' ComboBoxBasicProPremium_SelectedIndexChanged only ever sets one of them.
        If flag_PremiumSensors = True Then 'Premium sensors =21-30
            'Premium sensors have their own tooltip, so change tooltip when switch basic/pro to premium sensors
            PictureBox_Animation.Image = My.Resources.PremiumAll1
            LabelNumber.Text = ""
            ' The display image and the LCD label are hidden while the image, size, font and text
            ' change. They are shown again last, so the half-updated layout is not drawn.
            PictureBox1.Image = Nothing
            LabelLCD.Visible = False
            PictureBox6.Visible = False
            PictureBox6.Image = My.Resources.Premium_BELLATRO
            ' Sized and placed as fractions of the board image width. For a 400 px wide image:
            ' Width 96, Left 166.
            LabelLCD.Width = PictureBox6.Width * 0.24
            LabelLCD.Left = PictureBox6.Width * 0.415
            Dim font_i As New Font("Lucida Console", 7.5, FontStyle.Regular)
            LabelLCD.Font = font_i
            LabelLCD.Text = "BELLATRO Kit" & vbCr & "Premium Sensors"
            PictureBox6.Visible = True
            LabelLCD.Visible = True

            'Tool Tip for sensor pictoureboxes:
            For k As Integer = 1 To 10
                Dim Box_sensors() As PictureBox = {PictureBox_1, PictureBox_2, PictureBox_3, PictureBox_4, PictureBox_5, PictureBox_6, PictureBox_7, PictureBox_8, PictureBox_9, PictureBox_10}
                ' Box_sensors is zero-based while the name arrays are read at indices 1 to 10.
                ' Each names array needs entries up to index 10. The tooltip reads e.g. "Module
                ' #21:" followed by the name.
                ToolTip_PictureBoxi.SetToolTip(Box_sensors(k - 1), "Module #" & Trim(CStr(20 + k)) & ":" & PremiumSensors_names(k))
            Next k

            ' Change name of sensors to their name in the code
            Dim Box_sensors_label() As Label = {LabelSensor1, LabelSensor2, LabelSensor3, LabelSensor4, LabelSensor5, LabelSensor6, LabelSensor7, LabelSensor8, LabelSensor9, LabelSensor10}
            For i As Integer = 1 To 10
                Box_sensors_label(i - 1).Text = Trim(CStr(20 + i)) & "-" & PremiumSensors_briefnames(i) & "="
            Next i

            Dim Box_sensors_Value_label() As Label = {LabelSensor1Value, LabelSensor2Value, LabelSensor3Value, LabelSensor4Value, LabelSensor5Value, LabelSensor6Value, LabelSensor7Value, LabelSensor8Value, LabelSensor9Value, LabelSensor10Value}
            For i As Integer = 1 To 10
                ' Runs after the names are set, so each value label sits just right of its name
                ' label using the width for the new text.
                Box_sensors_Value_label(i - 1).Left = Box_sensors_label(i - 1).Left + Box_sensors_label(i - 1).Width
            Next i

            LabelSensor2Unit.Visible = False
            GroupBoxRGBLED.Enabled = False
            PictureBox_RGB.Visible = False
            'Automatic Sensors Detection is not applicable for premium, extended, pro sensors as Detection can not be sure as some sensors with the same name can be connected to different ports
            flagSensorAutomatic = False
            LabelSensorDetectionMode.Text = "Manual"

            ' Called after all labels and tooltips for the new set are in place.
            BoxChangeUpdate(0)
            '___________________________________________________________
        ElseIf flag_ExtendedSensors = True Then 'pro sensors =11-20
            'Extended sensors have their own tooltip, so change tooltip when switch basic/premium to pro sensors
            PictureBox_Animation.Image = My.Resources.ExtendedAll1
            LabelNumber.Text = ""
            PictureBox1.Image = Nothing
            LabelLCD.Visible = False
            PictureBox6.Visible = False
            PictureBox6.Image = My.Resources.Extended_BELLATRO
            LabelLCD.Width = PictureBox6.Width * 0.297
            LabelLCD.Left = PictureBox6.Width * 0.375
            Dim font_i As New Font("Lucida Console", 7.5, FontStyle.Regular)
            LabelLCD.Font = font_i
            LabelLCD.Text = "BELLATRO Kit" & vbCr & "Extended Sensors"
            PictureBox6.Visible = True
            LabelLCD.Visible = True

            'Tool Tip for sensor pictoureboxes:
            For k As Integer = 1 To 10
                Dim Box_sensors() As PictureBox = {PictureBox_1, PictureBox_2, PictureBox_3, PictureBox_4, PictureBox_5, PictureBox_6, PictureBox_7, PictureBox_8, PictureBox_9, PictureBox_10}
                ToolTip_PictureBoxi.SetToolTip(Box_sensors(k - 1), "Module #" & Trim(CStr(10 + k)) & ":" & ExtendedSensors_names(k))
            Next k

            ' Change name of sensors to their name in the code
            Dim Box_sensors_label() As Label = {LabelSensor1, LabelSensor2, LabelSensor3, LabelSensor4, LabelSensor5, LabelSensor6, LabelSensor7, LabelSensor8, LabelSensor9, LabelSensor10}
            For i As Integer = 1 To 10
                ' Extended modules are numbered 11 to 20 in the label text.
                Box_sensors_label(i - 1).Text = Trim(CStr(10 + i)) & "-" & ExtendedSensors_briefnames(i) & "="
            Next i

            Dim Box_sensors_Value_label() As Label = {LabelSensor1Value, LabelSensor2Value, LabelSensor3Value, LabelSensor4Value, LabelSensor5Value, LabelSensor6Value, LabelSensor7Value, LabelSensor8Value, LabelSensor9Value, LabelSensor10Value}
            For i As Integer = 1 To 10
                Box_sensors_Value_label(i - 1).Left = Box_sensors_label(i - 1).Left + Box_sensors_label(i - 1).Width
            Next i

            LabelSensor2Unit.Visible = False
            GroupBoxRGBLED.Enabled = False
            PictureBox_RGB.Visible = False
            'Automatic Sensors Detection is not applicable for premium, extended, pro sensors as Detection can not be sure as some sensors with the same name can be connected to different ports
            flagSensorAutomatic = False
            LabelSensorDetectionMode.Text = "Manual"

            BoxChangeUpdate(0)
        ElseIf flag_zenrifen_connected = False Then
            LabelNumber.Text = ""
            PictureBox1.Image = Nothing
            GroupBox9.Enabled = False
            LabelLCD.Visible = False
            PictureBox6.Visible = False
            PictureBox6.Image = My.Resources.Unknown_BELLATRO
            ' Uses the same geometry as the basic board but with a larger font for the single-line
            ' message.
            LabelLCD.Width = PictureBox6.Width * 0.31
            LabelLCD.Left = PictureBox6.Width * 0.375
            Dim font_i As New Font("Lucida Console", 9, FontStyle.Regular)
            LabelLCD.Font = font_i
            LabelLCD.Text = "Unknown Device!"
            PictureBox6.Visible = True
            LabelLCD.Visible = True

            'Automatic Sensors Detection is not applicable for Unknown Unique Devices
            flagSensorAutomatic = False
            LabelSensorDetectionMode.Text = "Manual"

            'Tool Tip for sensor pictoureboxes:
            For k As Integer = 1 To 10
                Dim Box_sensors() As PictureBox = {PictureBox_1, PictureBox_2, PictureBox_3, PictureBox_4, PictureBox_5, PictureBox_6, PictureBox_7, PictureBox_8, PictureBox_9, PictureBox_10}
                ToolTip_PictureBoxi.SetToolTip(Box_sensors(k - 1), "Sensor #" & Trim(CStr(k)))
            Next k

            ' Change name of sensors to their name in the code
            Dim Box_sensors_label() As Label = {LabelSensor1, LabelSensor2, LabelSensor3, LabelSensor4, LabelSensor5, LabelSensor6, LabelSensor7, LabelSensor8, LabelSensor9, LabelSensor10}
            For i As Integer = 1 To 10
                ' Labels fall back to "Sensor #1=" through "Sensor #10=".
                Box_sensors_label(i - 1).Text = "Sensor #" + Trim(CStr(i)) + "="
            Next i

            Dim Box_sensors_Value_label() As Label = {LabelSensor1Value, LabelSensor2Value, LabelSensor3Value, LabelSensor4Value, LabelSensor5Value, LabelSensor6Value, LabelSensor7Value, LabelSensor8Value, LabelSensor9Value, LabelSensor10Value}
            For i As Integer = 1 To 10
                Box_sensors_Value_label(i - 1).Left = Box_sensors_label(i - 1).Left + Box_sensors_label(i - 1).Width
            Next i

            GroupBoxRGBLED.Enabled = False
            PictureBox_RGB.Visible = False
            BoxChangeUpdate(0)
        Else
            'basic sensors 1-10
            PictureBox_Animation.Image = My.Resources._3D
            LabelNumber.Text = ""
            PictureBox1.Image = Nothing
            LabelLCD.Visible = False
            PictureBox6.Visible = False
            PictureBox6.Image = My.Resources.Basic_BELLATRO1
            LabelLCD.Width = PictureBox6.Width * 0.31
            LabelLCD.Left = PictureBox6.Width * 0.375
            Dim font_i As New Font("Lucida Console", 9, FontStyle.Regular)
            LabelLCD.Font = font_i
            LabelLCD.Text = "BELLATRO Kit" & vbCr & "Basic Sensors"
            PictureBox6.Visible = True
            LabelLCD.Visible = True

            'Normal/Basic sensors have their own tooltip
            'Automatic Sensors Detection is available for 1-10 Normal/Basic sensors
            flagSensorAutomatic = True
            LabelSensorDetectionMode.Text = "Auto"

            'Tool Tip for sensor pictoureboxes:
            For k As Integer = 1 To 10
                Dim Box_sensors() As PictureBox = {PictureBox_1, PictureBox_2, PictureBox_3, PictureBox_4, PictureBox_5, PictureBox_6, PictureBox_7, PictureBox_8, PictureBox_9, PictureBox_10}
                ToolTip_PictureBoxi.SetToolTip(Box_sensors(k - 1), "Module #" & Trim(CStr(k)) & ":" & BasicSensors_names(k))
            Next k

            ' Change name of sensors to their name in the code
            Dim Box_sensors_label() As Label = {LabelSensor1, LabelSensor2, LabelSensor3, LabelSensor4, LabelSensor5, LabelSensor6, LabelSensor7, LabelSensor8, LabelSensor9, LabelSensor10}
            For i As Integer = 1 To 10
                Box_sensors_label(i - 1).Text = Trim(CStr(i)) & "-" & BasicSensors_briefnames(i) & "="
            Next i

            Dim Box_sensors_Value_label() As Label = {LabelSensor1Value, LabelSensor2Value, LabelSensor3Value, LabelSensor4Value, LabelSensor5Value, LabelSensor6Value, LabelSensor7Value, LabelSensor8Value, LabelSensor9Value, LabelSensor10Value}
            For i As Integer = 1 To 10
                Box_sensors_Value_label(i - 1).Left = Box_sensors_label(i - 1).Left + Box_sensors_label(i - 1).Width
            Next i

            ' Only the basic set shows the unit label and the RGB LED group. The other branches
            ' hide them, so switching back to basic is what restores them.
            LabelSensor2Unit.Visible = True
            GroupBoxRGBLED.Enabled = True
            PictureBox_RGB.Visible = True
            BoxChangeUpdate(0)
        End If

    End Sub

    Private Sub ComboBox_WhichDataPoint_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBox_WhichDataPoint.SelectedIndexChanged

    End Sub

    Private Sub UpdateRadioButton(text1 As String, text2 As String, text3 As String)
        'change the radio button according to each sensor's states
        RadioButton1.Text = text1
        RadioButton2.Text = text2
        RadioButton3.Text = text3
        ' In VB a Nothing string also equals "", so passing Nothing hides the third option too.
        If text3 = "" Then
            RadioButton3.Visible = False
        Else
            RadioButton3.Visible = True
        End If
        ' The group is shown on every call, whether two or three options are used.
        GroupBoxRadioButton.Visible = True

    End Sub

    Private Sub TextBox1_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress

        ' Only the Enter key applies the typed value. Other keys just edit the text.
        If e.KeyChar = ChrW(13) Then 'need to hit the enter key in order to update the scale factor
            ' Val returns 0 for text that is not a number, so such input is caught here and reset
            ' to 0.1. The clamping keeps the Log10 below finite and within 0 to 10.
            If Val(TextBox1.Text) < 0.1 Then
                MsgBox("Enter a value between 0.1 and 10")
                TextBox1.Text = "0.1"
            ElseIf Val(TextBox1.Text) > 10 Then
                MsgBox("Enter a value between 0.1 and 10")
                TextBox1.Text = "10"
            End If
            ' Maps the scale factor onto a 0 to 10 slider on a log scale: 0.1 gives 0, 1 gives 5,
            ' 10 gives 10. The result is rounded when stored as an Integer, so 2 gives
            ' log10(2)*5+5 = 6.5 and lands on a whole step.
            TrackBar1.Value = Math.Log10(Val(TextBox1.Text)) * 5 + 5
            update_sensor(Sensor.position)

            ' Redraws the scope frame right away, so the new scale shows without waiting for the
            ' next measurement.
            Dim g As Graphics = PictureBox2.CreateGraphics()
            Dim ScreenBoundsLR As New Coordinatesystem 'create object based on the coordinatesystem structure
            getinitialdata(ScreenBoundsLR, PictureBox2) 'from pixels to coordinates in screenbound
            Draw_initialize(g, ScreenBoundsLR)
            g.Dispose()
        End If
    End Sub

    Private Sub ComboBoxBaudRate_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBoxBaudRate.SelectedIndexChanged
        ' VB evaluates this left to right as (text = "9600") = False. The warning therefore shows
        ' for every rate except 9600, and choosing 9600 again shows nothing.
        If ComboBoxBaudRate.SelectedItem.ToString() = "9600" = False Then
            MsgBox("Baud rate updated! Make sure this baud rate matches the baud rate set in your Arduino code." & vbCr & "Recommended baud rate is 9600.")
        End If
    End Sub

    '* This function runs each time a user switch between Basic (1-10), Extended (11-20) and Premium (21-30) Sensors

    Private Sub ComboBoxBasicProPremium_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBoxBasicProPremium.SelectedIndexChanged
        '1. set the flags of the selected sensor set
        '2. load name and pictures of the selected sensors
        '3. Add a message "Make sure to upload a new code to Arduino"

        If ComboBoxBasicProPremium.SelectedIndex = 0 Then 'Basic sensors 1-10
            flag_PremiumSensors = False 'Premium Sensors
            flag_ExtendedSensors = False 'Extended Sensors
        ElseIf ComboBoxBasicProPremium.SelectedIndex = 1 Then 'Extended Sensors 11-20
            flag_PremiumSensors = False
            flag_ExtendedSensors = True
        ElseIf ComboBoxBasicProPremium.SelectedIndex = 2 Then 'Premium Sensors 21-30
            flag_PremiumSensors = True
            flag_ExtendedSensors = False
        End If

        ' The display is relabelled before the modal prompt, so the new set is already visible
        ' while the question is open.
        SwitchBetweenBasicExtended()

        ' Change C file for Arduino and send a alert message to users
        If flag_PremiumSensors = True Then
            Dim MsgDialog = MsgBox("When switching from Basic sensors (1-10) or Pro sensors (11-20) to Premium sensors (21-30), you need to upload a new C code to Arduino. Do you want to open the C code and upload it now?", MsgBoxStyle.YesNoCancel, "Upload Arduino Code")
            ' Only Yes opens the program file. No and Cancel both just close the prompt.
            If MsgDialog = vbYes Then
                ' The name picks both the folder and the file under ArduinoCodes.
                OpenArduinoFile("All_Premium")
            End If
        ElseIf flag_ExtendedSensors = True Then
            Dim MsgDialog = MsgBox("When switching from Basic sensors (1-10) or Premium sensros (21-30) to Pro sensors (11-20), you need to upload a new C code to Arduino. Do you want to open the C code and upload it now?", MsgBoxStyle.YesNoCancel, "Upload Arduino Code")
            If MsgDialog = vbYes Then
                OpenArduinoFile("All_Extended")
            End If
        Else
            Dim MsgDialog = MsgBox("When switching from Pro sensors (11-20) or Premium sensors (21-30) to Basic sensors (1-10), you need to upload a new C code to Arduino microcontroller. Do you want to open the C code and upload it now?", MsgBoxStyle.YesNoCancel, "Upload Arduino Code")
            If MsgDialog = vbYes Then
                OpenArduinoFile("All")
            End If
        End If

        'Move Control Window to front
        Me.BringToFront()
    End Sub

    ''' <summary>
    ''' Points Sensor at module box Boxi of the set in use. Box 0 leaves the name empty, which
    ''' Draw_initialize shows as "Sensor Signal". The y scale is 10 times the factor in TextBox1.
    ''' </summary>
    Sub update_sensor(ByVal Boxi As Integer)
        Sensor.position = Boxi
        If Boxi = 0 Then
            Sensor.txtparameter = ""
        ElseIf flag_PremiumSensors Then
            Sensor.txtparameter = PremiumSensors_names(Boxi)
        ElseIf flag_ExtendedSensors Then
            Sensor.txtparameter = ExtendedSensors_names(Boxi)
        Else
            Sensor.txtparameter = BasicSensors_names(Boxi)
        End If
        Sensor.scy = 10 * Val(TextBox1.Text)
    End Sub

    ''' <summary>
    ''' The last field of a Basic line is the module the kit reports in use. A box from 0 to 10
    ''' other than the selected one is selected; any other value is left alone.
    ''' </summary>
    Sub identifysensor_auto(ByVal SplitMessage() As String)
        Dim Boxi As Double = Val(SplitMessage(13))
        If Boxi >= 0 And Boxi <= 10 And Boxi = Int(Boxi) And Boxi <> SelectedBox Then
            BoxChangeUpdate(Boxi)
        End If
    End Sub

    Function UpdateArduinoFirmware(ByVal Version As String) As MsgBoxResult
        Return MsgBox("The BELLATRO Kit runs Arduino firmware " & Version & ", but this dashboard expects " & BELLATRODashboard.ArduinoFirmware & "." & vbCr & _
                      "Would you like to open the Arduino code to update the kit?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Arduino Firmware")
    End Function

    Sub StopDataTransfer()
        flagStop = True
    End Sub

    Public Sub OpenArduinoFile(Arduino_Filename As String)
        Dim Arduino_path As Object
        ' Installed_path is joined directly, so it must end with a path separator. "All" gives
        ' <Installed_path>ArduinoCodes\All\All.ino.
        Arduino_path = Installed_path & "ArduinoCodes\" & Arduino_Filename & "\" & Arduino_Filename & ".ino"
        ' A missing file is reported with its full path, so the install location can be checked.
        If Not IO.File.Exists(Arduino_path) Then
            MsgBox("File does not exist!" & vbCr & Arduino_path, MsgBoxStyle.Exclamation, "Error!")
        Else
            ' Opens the .ino file with whatever program Windows associates with that extension.
            System.Diagnostics.Process.Start(Arduino_path)
        End If
    End Sub
End Class
