' Draws the dashboard's plots with GDI+. getinitialdata turns a PictureBox size into an origin and
' axis lengths, and Draw_initialize clears a surface and draws labelled time and signal axes
' scaled by the shared Sensor settings. Draw_initialize_Temperature paints fixed Celsius and
' Fahrenheit scales and a thermometer frame. ReadSampleFile picks a sample log by the sensor flags
' and then hands over to ReceivePlotData. ReceivePlotData builds a wide bitmap for Form2_Scope,
' draws axes into it, and passes that bitmap and the caller's graphics on to ReceiveSerialData.
' Draw_initialize writes defaults back into Sensor, so it changes shared state as well as drawing.
Partial Public Class Form1_Dashboard
    Inherits System.Windows.Forms.Form

    Sub getinitialdata(ByRef drawcoordinate As Coordinatesystem, ByVal MyPic As PictureBox)
        ' The origin sits 10% in from the left and 10% up from the bottom, and each axis spans 80%
        ' of its side. For a 500x400 box that gives x0=50, y0=360, Xmax=400 and Ymax=320.
        drawcoordinate.x0 = MyPic.Width * 0.1
        drawcoordinate.y0 = MyPic.Height * 0.9
        drawcoordinate.Xmax = MyPic.Width * 0.8
        drawcoordinate.Ymax = MyPic.Height * 0.8
    End Sub

    Sub Draw_initialize(ByVal g As Graphics, ByVal coordinate As Coordinatesystem)

        ' Zero or empty settings are replaced in Sensor itself, not just for this drawing, so
        ' later readers see the defaults too.
        If Sensor.timeReset = 0 Then Sensor.timeReset = 10
        If Sensor.scy = 0 Then Sensor.scy = 10
        If Sensor.txtparameter = "" Then Sensor.txtparameter = "Sensor Signal"
        g.Clear(Color.White)
        Dim MyPen As New Pen(Color.Black, 3)
        Dim GridPen, GridPen2 As Pen
        GridPen = New Pen(Color.Black, 1)
        GridPen2 = New Pen(Color.LightGray, 1)
        Dim MyBrush As Brush = New SolidBrush(Color.Red)
        Dim myfont As Font = New Font("Arial", 14, FontStyle.Bold)
        Dim arrow() As Point
        Dim i, x0, y0, Xmax, Ymax, arrowsize, numberline, numberscale As Integer
        Dim Units As String
        x0 = coordinate.x0
        y0 = coordinate.y0
        Xmax = coordinate.Xmax
        Ymax = coordinate.Ymax
        arrowsize = 10
        ' The X axis runs 30 px past Xmax so the arrowhead clears the last tick.
        g.DrawLine(MyPen, x0, y0, x0 + Xmax + 30, y0)
        Dim org As Pointxy
        org.x = x0 + Xmax + 30
        org.y = y0

        '---Draw X axis arrow------
        arrow = New Point() {New Point(org.x, org.y), New Point(org.x - arrowsize, org.y - arrowsize / 2), New Point(org.x - arrowsize, org.y + arrowsize / 2), New Point(org.x, org.y)}
        g.DrawLines(MyPen, arrow)
        g.FillPolygon(MyBrush, arrow)
        g.DrawString("Time (s)", myfont, Brushes.Red, x0 + Xmax, y0 + 10)
        'Draw x-axis number line

        ' At least 1 px, so a window of more seconds than pixels still steps along the axis.
        numberline = Math.Max(Int(Xmax / Math.Max(Sensor.timeReset, 1)), 1)
        ' Y ticks fall on whole tens of pixels, one per 100 px of axis height times ten. Ymax=320
        ' gives Int(3.2)*10 = 30 px between ticks.
        numberscale = Int(Ymax / 100) * 10

        For i = 0 To Xmax Step numberline
            g.DrawLine(GridPen, x0 + i, y0 - 5, x0 + i, y0 + 5)
            g.DrawLine(GridPen2, x0 + i, y0, x0 + i, y0 - Ymax + 15)
            ' Each label is seconds since time_offset, rounded to a whole number. With Xmax=400
            ' and timeReset=10, numberline is 40 and the tick at i=200 reads time_offset+5.
            g.DrawString(Trim(CInt(time_offset + (i / Xmax) * Sensor.timeReset)), Me.Font, Brushes.Black, x0 + i - 10, y0 + 10)


        Next i
        '-----draw y axis------
        g.DrawLine(MyPen, x0, y0, x0, y0 - Ymax)
        org.x = x0
        org.y = y0 - Ymax
        '---Draw Y axis arrow------
        arrow = New Point() {New Point(org.x, org.y), New Point(org.x - arrowsize / 2, org.y + arrowsize), New Point(org.x + arrowsize / 2, org.y + arrowsize), New Point(org.x, org.y)}
        g.DrawLines(MyPen, arrow)
        g.FillPolygon(MyBrush, arrow)

        ' The unit is added in brackets only when txtunits is not empty.
        Units = Sensor.txtparameter & IIf(Sensor.txtunits = "", "", " (" & Sensor.txtunits & ")")
        'Draw parameter & units 
        g.DrawString(Units, myfont, Brushes.Red, x0 - 45, y0 - Ymax - 30)
        Dim a As Integer
        ' Labels get two decimals when the value at the top of the axis is under 20, and whole
        ' numbers otherwise. The offset is divided by the scale factor, taken as at least 0.1 as
        ' Enter keeps it, so a factor still being typed, empty or not a number, divides by no zero.
        If Ymax / Sensor.scy + Sensor.offsety / Math.Max(Val(TextBox1.Text), 0.1) < 20 Then
            a = 2
        Else
            a = 0
        End If
        ' With no offset, the first Y tick starts one step up, so no 0 label is drawn at the
        ' origin.
        For yValue As Object = IIf(Sensor.offsety = 0, numberscale, 0) To Ymax Step numberscale
            g.DrawLine(GridPen, x0 - 5, y0 - yValue, x0 + 5, y0 - yValue)
            g.DrawLine(GridPen2, x0, y0 - yValue, x0 + Xmax - 5, y0 - yValue)
            ' The label maps pixel height back to signal units: height divided by scy, plus the
            ' offset scaled by the same TextBox1 factor used in the decimals test above.
            g.DrawString(Trim(Math.Round(yValue / Sensor.scy + Sensor.offsety / Math.Max(Val(TextBox1.Text), 0.1), a)), Me.Font, Brushes.Black, x0 - 30, y0 - yValue - 5)
        Next
        MyPen.Dispose()
        GridPen.Dispose()
        GridPen2.Dispose()
        MyBrush.Dispose()
        myfont.Dispose()

    End Sub
    'Draw temperature scale
    Sub Draw_initialize_Temperature()
        Dim MyPen As Pen
        Dim GridPen, GridPen2 As Pen
        Dim myfont, myfont2 As Font
        Dim g As Graphics
        Dim x, y, i, scaleSize, Y_offset As Integer
        Dim numberscale, numberMin, numberMax As Integer
        'left scale 1
        With PictureBox4
            g = .CreateGraphics
            MyPen = New Pen(Color.Black, 3)
            GridPen = New Pen(Color.Black, 1)
            GridPen2 = New Pen(Color.LightGray, 1)
            myfont = New Font("Arial", 12, FontStyle.Bold)
            myfont2 = New Font("Arial", 10, FontStyle.Bold)
            ' The Celsius scale goes near the right edge of PictureBox4 so it faces the
            ' thermometer. Its height is 90% of the box.
            x = .Width * 0.95
            y = .Height * 0.95
            scaleSize = PictureBox4.Height * 0.9
            g.DrawLine(MyPen, x, y, x, y - scaleSize)
            g.DrawString("o", myfont2, Brushes.Blue, x - 30, y - scaleSize - 11)
            g.DrawString("C", myfont, Brushes.Blue, x - 23, y - scaleSize - 8)
            numberMin = 10
            numberMax = 50
            numberscale = 10
            ' Y_offset counts intervals: (50-10)/10 = 4 intervals, so 5 labels. i is the pixel gap
            ' between them, spread over 90% of the scale length.
            Y_offset = (numberMax - numberMin) / (numberscale)
            i = scaleSize * 0.9 / Y_offset
            For n = 0 To Y_offset
                g.DrawLine(GridPen, x - 5, y - n * (i), x, y - n * (i))
                g.DrawString(Trim(numberMin + n * numberscale), Me.Font, Brushes.Black, x - 30, y - n * (i) - 5)
            Next
            g.Dispose()
            ' x is moved to 5% of PictureBox4's width for the second scale. y, scaleSize and i
            ' carry over unchanged, so PictureBox5 is laid out with PictureBox4's sizes.
            x = .Width * 0.05
        End With
        'right scale 2
        With PictureBox5
            g = .CreateGraphics
            g.DrawLine(MyPen, x, y, x, y - scaleSize)
            g.DrawString("o", myfont2, Brushes.Blue, x + 5, y - scaleSize - 11)
            g.DrawString("F", myfont, Brushes.Blue, x + 12, y - scaleSize - 8)
            For n = 0 To Y_offset
                g.DrawLine(GridPen, x + 5, y - n * (i), x, y - n * (i))
                ' Labels are Celsius marks converted to Fahrenheit: the base is 10*1.8+32 = 50 and
                ' each step is 10*9/5 = 18, giving 50, 68, 86, 104 and 122.
                g.DrawString(Trim((numberMin * 1.8 + 32) + n * numberscale * 9 / 5), Me.Font, Brushes.Black, x + 5, y - n * (i) - 5)
            Next
            g.Dispose()
        End With
        GridPen.Dispose()
        GridPen2.Dispose()
        myfont.Dispose()
        myfont2.Dispose()
        MyPen.Dispose()
        With PictureBoxTemp
            ' A 2 px border drawn 2 px inside the control, so the whole pen width stays visible.
            g = .CreateGraphics
            MyPen = New Pen(Color.Black, 2)
            x = 2
            y = 2
            Dim rectWidth As Integer = .Width - 4
            scaleSize = .Height - 4
            g.DrawRectangle(MyPen, x, y, rectWidth, scaleSize)
            g.Dispose()
            MyPen.Dispose()
        End With
    End Sub

    Sub ReadSampleFile(ByVal g As Graphics, ByVal coordinate As Coordinatesystem)

        ' Premium takes priority over extended. The basic sample is used only when neither flag is
        ' set.
        If flag_PremiumSensors Then
            LogFileName = Installed_path & "\ZenriFen_samplefile_Premium.log"
        Else
            If flag_ExtendedSensors Then
                LogFileName = Installed_path & "\ZenriFen_samplefile_extended.log"
            Else
                LogFileName = Installed_path & "\ZenriFen_samplefile.log"
            End If
        End If

        If Not System.IO.File.Exists(LogFileName) Then
            MsgBox("File does not exist!", MsgBoxStyle.Exclamation, "Error!") : Exit Sub
        End If
        ' The flag is set only after the file is known to exist, right before the shared plotting
        ' path runs.
        flagreadlog = True
        ReceivePlotData(g, coordinate)
    End Sub

    ''' <summary>
    ''' Prepares the wide scope copy on Form2_Scope, then reads into the plot g and that copy.
    ''' </summary>
    Sub ReceivePlotData(ByVal g As Graphics, ByVal coordinate As Coordinatesystem)
        Dim pen_back As New Pen(Color.Gray, 1)
        Dim pointdraw(2) As Point
        Dim org As Pointxy
        org.scx = 50
        Dim i As Single
        Dim x_delta, y_delta, Xmax, Ymax As Integer
        Dim drawcoordinate As Coordinatesystem

        Dim myForm As Form2_Scope
        myForm = My.Forms.Form2_Scope
        With myForm.PictureBox1
            x_delta = .Width * 0.1
            y_delta = .Height * 0.9
            ' The scope bitmap is ten times the visible box width so it can hold a long trace at
            ' full height.
            Xmax = .Width * 10
            Ymax = .Height
        End With
        Dim myBitmap As Bitmap = New Bitmap(Xmax, Ymax)
        Dim g2 As Graphics = System.Drawing.Graphics.FromImage(myBitmap)
        Dim j As Point() = New Point(1) {New Point(x_delta, y_delta), New Point(x_delta + myForm.PictureBox1.Width * 10, y_delta)}
        g2.DrawLines(pen_back, j)
        ' Gray vertical lines every 50 px, from 90% down to 10% of the box height.
        For i = 0 To myForm.PictureBox1.Width * 10 Step org.scx
            pointdraw = New Point(1) {New Point(CInt(x_delta + i), y_delta), New Point(CInt(x_delta + i), myForm.PictureBox1.Height * 0.1)}
            g2.DrawLines(pen_back, pointdraw)
        Next
        ' The new image is assigned before the old one is disposed, so PictureBox1 never shows a
        ' disposed image. The bitmap then belongs to PictureBox1 and is not disposed here.
        Dim oldImage As Image = myForm.PictureBox1.Image
        myForm.PictureBox1.Image = myBitmap
        If oldImage IsNot Nothing Then oldImage.Dispose()

        getinitialdata(drawcoordinate, myForm.PictureBox1)
        ' This coordinate system keeps getinitialdata's y0 and Ymax, but fixes x0 at 50 px and
        ' stretches the time axis to ten times 80% of the width, to match the wide bitmap.
        drawcoordinate.x0 = 50
        drawcoordinate.Xmax = drawcoordinate.Xmax * 10
        Draw_initialize(g2, drawcoordinate)
        ReceiveSerialData(g, coordinate, g2, drawcoordinate, myForm.PictureBox1, myBitmap)
        ' g2 is disposed only after ReceiveSerialData returns, so anything drawn there can still
        ' use it.
        g2.Dispose()
    End Sub

    Sub PlotPoint(ByVal g As Graphics, ByVal x0 As Integer, ByVal y0 As Integer)
        Dim pentem As New Pen(Color.Red, 2)
        Dim pointdraw() As Point
        Dim prevPoint As Pointxy
        prevPoint.x = x0
        prevPoint.y = y0
        prevPoint.scx = 10
        prevPoint.scy = 30
        Dim i As Integer
        ' Only entries 1 to 15 become points. The first segment starts at (x0,y0) itself, which
        ' matches entry 0.
        Dim pattern() As Integer = {0, 4, 6, 2, 0, 6, 7, 1, 3, 0, 1, 1, 5, 6, 3, 2}
        ReDim pointdraw(2)


        For i = 1 To UBound(pattern)
            ' Each step moves 10 px right and rises by pattern value times 30 px. For i=1 the
            ' segment ends at (x0+10, y0-120).
            pointdraw = New Point() {New Point(prevPoint.x, prevPoint.y), New Point(CInt(x0 + i * prevPoint.scx), CInt(y0 - pattern(i) * prevPoint.scy))}
            g.DrawLines(pentem, pointdraw)
            prevPoint.x = CInt(x0 + i * prevPoint.scx)
            prevPoint.y = CInt(y0 - pattern(i) * prevPoint.scy)
        Next
    End Sub

    Private Sub MoveCursor()
        ' Set the Current cursor, move the cursor's Position, 
        ' and set its clipping rectangle to the form.  
        Cursor = New Cursor(Cursor.Current.Handle)
        ' Moves the pointer 50 px up and left, then keeps it inside the form's on-screen
        ' rectangle.
        Cursor.Position = New Point(Cursor.Position.X - 50, Cursor.Position.Y - 50)
        Cursor.Clip = New Rectangle(Me.Location, Me.Size)
    End Sub
End Class
