''' <summary>
''' Holds state shared across the dashboard: connection and mode flags, a dictionary of PictureBoxes
''' keyed by integer, a firmware version string, and parallel tables of sensor names. It also has
''' helpers that rotate a bitmap onto a canvas sized to fit and that clamp numbers to a range.
''' </summary>
Module Module1
  
    Public flag_zenrifen_connected As Object = True
    Public flagGame As Object = False
    Public Picbox_arrow As New Dictionary(Of Integer, PictureBox) 'Global Dictionary for graphic commands
    Public flag_all_gauges As Object = False

#Region "BELLATRODashboard Structure"
    Public Structure BELLATRODashboard
        Public Const version As String = "1.8"
        Public Const release As String = "0227"
        ''' <summary>
        ''' The two constants join with a dot, giving "1.8.0227".
        ''' </summary>
        Public Const ArduinoFirmware As String = version & "." & release
    End Structure
#End Region

#Region "Basic Dashboard"

    ''' <summary>
    ''' Slot 0 is empty so sensors can be looked up by numbers 1 to 10. The brief-name table below
    ''' uses the same positions, so the two arrays must be kept in step.
    ''' </summary>
    Public BasicSensors_names As Object = New String() {"", "RGB LED", "Servomotor", "Moisture", "Ultrasonic", "Gas/Alcohol", "Motion", "Infrared (IR)", "Light", "Potentiometer", "Bluetooth"} 'BELLATRO Basic

    Public BasicSensors_briefnames As Object = New String() {"", "RGB LED", "Servo", "Moisture", "Distance", "Gas", "Motion", "IR Code", "Light", "Pot", "BT"} 'BELLATRO Basic

#End Region

#Region "Extended Dashboard"
    ' ------ Extended Dashboard ------
    Public flag_ExtendedSensors As Boolean
    Public ExtendedSensors_names As Object = New String() {"", "Relay", "Buzzer", "3-Axis Accelerometer", "2-D Joystick", "Line Tracking", "Temperature & Humidity", "Touch", "Sound", "Soft Pot", "Pressure"} 'BELLATRO Extension
    Public ExtendedSensors_briefnames As Object = New String() {"", "Relay", "Tone", "A(xyz)", "Joystick(xyc)", "Track(12)", "Temp/Hum", "Touch", "Sound", "Soft", "Pressure"} 'BELLATRO Extension

#End Region


#Region "Premium Dashboard"
    ' --------- Premium Dashboard --------
    Public flag_PremiumSensors As Boolean
    Public PremiumSensors_names As Object = New String() {"", "DC Motor", "Laser", "Pump", "Solenoid Valve", "Fan Motor", "Pulse", "Flame", "Vibration", "Hall Effect", "Tilt"} 'BELLATRO+
    Public PremiumSensors_briefnames As Object = New String() {"", "DC Motor", "Laser", "Pump", "Solenoid", "Fan", "Pulse", "Flame", "Vibration", "Magnetic", "Tilt"} 'BELLATRO Plus

#End Region

    ''' <summary>
    ''' Returns a new bitmap that the caller must dispose. The input bitmap is only read and is
    ''' never disposed here.
    ''' </summary>
    Public Function RotateImg(ByVal bmpimage As Bitmap, ByVal angle As Single) As Bitmap
        Dim w As Integer = bmpimage.Width
        Dim h As Integer = bmpimage.Height
        Dim pf As System.Drawing.Imaging.PixelFormat = bmpimage.PixelFormat
        Dim tempImg As New Bitmap(w, h, pf)
        Dim g As Graphics = Graphics.FromImage(tempImg)
        g.DrawImageUnscaled(bmpimage, 0, 0)
        g.Dispose()
        Dim path As New System.Drawing.Drawing2D.GraphicsPath()
        path.AddRectangle(New RectangleF(0.0F, 0.0F, w, h))
        Dim mtrx As New System.Drawing.Drawing2D.Matrix()

        ' A NaN angle, or one beyond ±360, returns an unrotated copy in the original pixel format.
        If Double.IsNaN(angle) Then
            path.Dispose()
            mtrx.Dispose()
            Return tempImg
        ElseIf angle < -360 Or angle > 360 Then
            path.Dispose()
            mtrx.Dispose()
            Return tempImg
        End If

        mtrx.Rotate(angle)
        ' The bounds of the rotated rectangle set the canvas size. For example, 100x50 rotated by
        ' 90 degrees gives a 50x100 canvas.
        Dim rct As System.Drawing.RectangleF = path.GetBounds(mtrx)
        path.Dispose()
        mtrx.Dispose()
        Dim newImg As New Bitmap(Convert.ToInt32(rct.Width), Convert.ToInt32(rct.Height), pf)
        g = Graphics.FromImage(newImg)
        ' Both transforms prepend, so points are rotated first and then shifted by the negative
        ' bounds offset. This places the whole rotated image inside newImg.
        g.TranslateTransform(-rct.X, -rct.Y)
        g.RotateTransform(angle)
        g.InterpolationMode = System.Drawing.Drawing2D.InterpolationMode.HighQualityBilinear
        g.DrawImageUnscaled(tempImg, 0, 0)
        g.Dispose()
        tempImg.Dispose()
        Return newImg

    End Function

    ''' <summary>
    ''' Val reads only the leading number, so "12abc" gives 12 and text that is not a number gives
    ''' 0. With limits 0 to 10, "12abc" returns 10. If minimum exceeds maximum, the result is
    ''' minimum.
    ''' </summary>
    Public Function limit_data(x As String, minimum As Single, maximum As Single) As Single
        Return Math.Max(Math.Min(Val(x), maximum), minimum)

    End Function
    ''' <summary>
    ''' Clamps the same way as limit_data. For example, 150 with limits 0 to 100 returns 100.
    ''' </summary>
    Public Function MinMax(x As Single, minimum As Single, maximum As Single) As Single
        Return Math.Max(Math.Min(Val(x), maximum), minimum)

    End Function
End Module
