Option Explicit On
Imports Microsoft.VisualBasic.PowerPacks
Imports System.Math
Imports System.IO
Imports System.IO.Ports
Imports System.Runtime.InteropServices

Public Class Form7_Gauges

    ''' <summary>
    ''' All per-gauge dictionaries are keyed 1 to 10, matching the loop in CreateFormObjects.
    ''' </summary>
    Dim PictureBoxGaugei As New Dictionary(Of Integer, PictureBox) 'Picture box gauge
    Dim PictureBoxGaugePointeri As New Dictionary(Of Integer, PictureBox) 'Picture box pointer
    Dim LabelGaugei As New Dictionary(Of Integer, Label)   'Pointer label
    Dim PictureBoxBari As New Dictionary(Of Integer, PictureBox) 'Picture box bar
    Dim PictureBoxImagei As New Dictionary(Of Integer, PictureBox) 'Picture box image
    Dim LabelNameGaugei As New Dictionary(Of Integer, Label)   'Gauge name label
    ''' <summary>
    ''' Sized 0 to 10; only indices 1 to 10 are filled, and slot 0 stays Nothing.
    ''' </summary>
    Dim Canvasi(10) As ShapeContainer
    Dim RectangleShapei(10) As RectangleShape

    ''' <summary>
    ''' Toggled by Button2; its loop runs while this is True.
    ''' </summary>
    Dim flag_run = False

    Private Sub Form7_Gauges_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Runs on every closing, even one later cancelled by another handler; flag_all_gauges is
        ' declared outside this class. It also ends Button2's loop, which would go on with the
        ' form's controls disposed.
        flag_all_gauges = False
        flag_run = False
    End Sub

    Private Sub Form7_Gauges_Load(sender As Object, e As EventArgs) Handles Me.Load
        CreateFormObjects()
    End Sub

    ''' <summary>
    ''' Builds the ten gauges and their bar, picture and name, then sizes the group box and form to
    ''' fit them.
    ''' </summary>
    Sub CreateFormObjects()
        'Parameters
        Dim Top_Row1 = 70    'top of the upper row of five gauges
        Dim Top_Row2 = 430   'top of the lower row
        'Positions of the Gauges 
        Dim Gauge_layout(,) As Integer = New Integer(,) {{0, 0},
                                                          {50, Top_Row1},
                                                         {300, Top_Row1},
                                                         {550, Top_Row1},
                                                         {800, Top_Row1},
                                                        {1050, Top_Row1},
                                                         {50, Top_Row2},
                                                        {300, Top_Row2},
                                                        {550, Top_Row2},
                                                        {800, Top_Row2},
                                                        {1050, Top_Row2}}
        'Define font
        Dim FontGauge_values = New Font("Copperplate Gothic", 12, FontStyle.Bold)
        Dim FontGauge_names = New Font("Copperplate Gothic", 12, FontStyle.Bold)
        'Load images
        Dim BasicSensor_images() As Bitmap = New Bitmap(10) {My.Resources._3D, My.Resources._1, My.Resources._2, My.Resources._3, My.Resources._4, My.Resources._5, My.Resources._6, My.Resources._7, My.Resources._8, My.Resources._9, My.Resources._10}
        Dim ExtendedSensor_images() As Bitmap = New Bitmap(10) {My.Resources.Extended_BELLATRO, My.Resources.Extended11, My.Resources.Extended12, My.Resources.Extended13, My.Resources.Extended14, My.Resources.Extended15, My.Resources.Extended16, My.Resources.Extended17, My.Resources.Extended18, My.Resources.Extended19, My.Resources.Extended20}
        Dim PremiumSensor_images() As Bitmap = New Bitmap(10) {My.Resources.PremiumAll1, My.Resources.Extended21, My.Resources.Extended22, My.Resources.Extended23, My.Resources.Extended24, My.Resources.Extended25, My.Resources.Extended26, My.Resources.Extended27, My.Resources.Extended28, My.Resources.Extended29, My.Resources.Extended30}

        ' UBound of the first dimension is 10, so row 0 of the layout and image 0 of each image
        ' array are never used.
        For i = 1 To UBound(Gauge_layout)

            'Picture box gauge
            Dim Gaugei As New PictureBox              'Dim as new picturebox
            ' Setting Parent below moves the control out of the form's collection into GroupBox8.
            Me.Controls.Add(Gaugei)                 'Add Gaugei to the form controls
            PictureBoxGaugei.Add(i, Gaugei)         'Add Gaugei to the dictionary
            With PictureBoxGaugei(i)               'Refer to PictureBoxGaugei(i)
                .Parent = GroupBox8
                .Image = My.Resources.gauge                'Load image from resource file
                .SizeMode = PictureBoxSizeMode.StretchImage        'Stretch image on background
                .Left = Gauge_layout(i, 0)
                .Top = Gauge_layout(i, 1)
                .Width = 200
                .Height = 200
                .Visible = True
            End With

            'Picture box pointer
            Dim Pointeri As New PictureBox              'Dim as new picturebox
            Me.Controls.Add(Pointeri)
            PictureBoxGaugePointeri.Add(i, Pointeri) 'Add Pointeri to the dictionary

            'Pointer value
            Dim LabelCurrent As New Label   'Dim as new Label
            Me.Controls.Add(LabelCurrent)   'Add LabelCurrent to the form controls
            LabelGaugei.Add(i, LabelCurrent) 'Add LabelCurrent to the dictionary
            With LabelGaugei(i)   'Refer to LabelGaugei(i)
                .Visible = True
                .Font = FontGauge_values      'Font used
                .TextAlign = ContentAlignment.MiddleCenter     'Center text
            End With

            'Picture box Bar
            Dim Barj As New PictureBox              'Dim as new picturebox
            Me.Controls.Add(Barj)                 'Add Barj to the form controls
            PictureBoxBari.Add(i, Barj)         'Add Barj to the dictionary
            With PictureBoxBari(i)               'Refer to PictureBoxBari(i)
                .Parent = GroupBox8
                .Width = PictureBoxGaugei(i).Width
                .Height = 54
                .Left = PictureBoxGaugei(i).Left
                ' Bar sits 10 px under the dial, e.g. 70 + 200 + 10 = 280 on the top row.
                .Top = PictureBoxGaugei(i).Top + PictureBoxGaugei(i).Height + 10
                .BorderStyle = BorderStyle.FixedSingle
            End With

            're-Initiate the shapes everytime
            Dim Canvasj As New ShapeContainer
            Canvasj.Parent = PictureBoxBari(i)
            Dim nRectanglei As New RectangleShape
            With nRectanglei
                .Parent = Canvasj
                .BackColor = Color.Red
                .Left = 5
                .Top = 5
                ' Starts full width, 188 px on a 200 px bar; update_gauge resizes it from the
                ' value.
                .Width = PictureBoxBari(i).Width - 12
                .Height = PictureBoxBari(i).Height - 12
                .Visible = True
            End With
            ' The only reference kept for the bar; update_gauge recolours and resizes it through
            ' this array.
            RectangleShapei(i) = nRectanglei

            'Picture box Image
            Dim PictureBoxImagej As New PictureBox              'Dim as new picturebox
            Me.Controls.Add(PictureBoxImagej)                 'Add PictureBoxImagej to the form controls
            PictureBoxImagei.Add(i, PictureBoxImagej)     'Add PictureBoxImagej to the dictionary
            With PictureBoxImagei(i)
                .Parent = GroupBox8
                .Width = 55
                .Height = 55
                .Left = PictureBoxGaugei(i).Left
                ' 55 px tall from 50 px above the dial, so it overlaps the dial by 5 px;
                ' BringToFront keeps it on top.
                .Top = PictureBoxGaugei(i).Top - 50
                ' Premium wins over Extended when both flags are set; the same order picks the
                ' names below.
                If flag_PremiumSensors = True Then
                    .Image = PremiumSensor_images(i)
                ElseIf flag_ExtendedSensors = True Then
                    .Image = ExtendedSensor_images(i)
                Else
                    .Image = BasicSensor_images(i)
                End If
                .SizeMode = PictureBoxSizeMode.Zoom
                .BringToFront()
                .Visible = True
            End With

            'Gauge name
            Dim NameGaugei As New Label 'Dim as new Label
            Me.Controls.Add(NameGaugei)   'Add NameGaugei to the form controls
            LabelNameGaugei.Add(i, NameGaugei) 'Add NameGaugei to the dictionary
            With LabelNameGaugei(i)   'Refer to LabelNameGaugei(i)
                .Font = FontGauge_names      'Font used
                .TextAlign = ContentAlignment.MiddleCenter     'Center text
                .Visible = True
                If flag_PremiumSensors = True Then
                    .Text = PremiumSensors_names(i)
                ElseIf flag_ExtendedSensors = True Then
                    .Text = ExtendedSensors_names(i)
                Else
                    .Text = BasicSensors_names(i)
                End If
                .Parent = GroupBox8
                .AutoSize = True
                .Left = PictureBoxImagei(i).Left + PictureBoxImagei(i).Width
                .Top = PictureBoxGaugei(i).Top - 40
                .BackColor = Color.Transparent
                .ForeColor = Color.Gray
                .BringToFront()
            End With

            'Initialize Gauge
            Initialize_Gauge(PictureBoxGaugei(i),
                             PictureBoxGaugePointeri(i),
                             LabelGaugei(i),
                             PictureBoxBari(i),
                             PictureBoxImagei(i))

        Next i

        'Resize groupbox and form
        GroupBox8.Width = PictureBoxBari(1).Left + PictureBoxBari(10).Left + PictureBoxBari(10).Width
        ' Right margin equals the left one: 50 + 1050 + 200 = 1300. Height: 640 + 54 + 20 = 714.
        GroupBox8.Height = PictureBoxBari(10).Top + PictureBoxBari(10).Height + 20
        Me.Width = GroupBox8.Width + 2 * GroupBox8.Left + 20
        Me.Height = GroupBox8.Height + 2 * GroupBox8.Top + 40

    End Sub

    ''' <summary>
    ''' Resets one gauge to zero and parents its label and pointer to the dial, so a Transparent
    ''' back colour shows the dial image.
    ''' </summary>
    Public Sub Initialize_Gauge(ByVal PictureBoxGauge As PictureBox,
                                ByVal PictureBoxGaugePointer As PictureBox,
                                ByVal LabelGauge As Label,
                                ByVal PictureBoxBar As PictureBox,
                                ByVal PictureBoxImage As PictureBox)

        'Position of gauge value in the center of the gauge
        LabelGauge.Text = "0.0"
        LabelGauge.Parent = PictureBoxGauge
        LabelGauge.Width = 60
        LabelGauge.AutoSize = False
        LabelGauge.Left = PictureBoxGauge.Width / 2 - LabelGauge.Width / 2
        ' Label centred horizontally and placed at 80% of the dial height, 160 px on a 200 px
        ' dial.
        LabelGauge.Top = PictureBoxGauge.Height * 0.8 - LabelGauge.Height / 2
        LabelGauge.BackColor = Color.Transparent
        LabelGauge.ForeColor = Color.Gray

        'Initialize gauge pointer 
        Dim pointerImage = My.Resources.pointerR
        Dim oldPointer As Image = PictureBoxGaugePointer.Image
        PictureBoxGaugePointer.Image = RotateImg(pointerImage, 0)   'Load correct rotated pointer image from resource file
        If oldPointer IsNot Nothing Then oldPointer.Dispose()
        pointerImage.Dispose()
        PictureBoxGaugePointer.Parent = PictureBoxGauge
        PictureBoxGaugePointer.BackColor = Color.Transparent
        ' AutoSize resizes the box to the rotated image, so it must come before the centring
        ' below.
        PictureBoxGaugePointer.SizeMode = PictureBoxSizeMode.AutoSize
        PictureBoxGaugePointer.Left = PictureBoxGauge.Width / 2 - PictureBoxGaugePointer.Width / 2
        PictureBoxGaugePointer.Top = PictureBoxGauge.Height / 2 - PictureBoxGaugePointer.Height / 2
        PictureBoxGaugePointer.Visible = True
        ' Lets pending layout and paint run before drawing on the bar.
        Application.DoEvents()

        With PictureBoxBar
            ' Drawing through CreateGraphics is not kept; the next repaint of the bar erases this
            ' border.
            Dim g As Graphics = .CreateGraphics
            Dim myPen As New Pen(Drawing.Color.Black, 2)                  'pen to draw shape
            g.DrawRectangle(myPen, 0, 0, .Width - 1, .Height - 1)
            g.Dispose()
            myPen.Dispose()

        End With

    End Sub

    ''' <summary>
    ''' Button1 and Button2 are hidden in the designer, so these handlers run only if the buttons
    ''' are made visible.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        For i = 1 To 10
            Initialize_Gauge(PictureBoxGaugei(i),
                             PictureBoxGaugePointeri(i),
                             LabelGaugei(i),
                             PictureBoxBari(i),
                             PictureBoxImagei(i))
        Next
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim parsedValue As Single
        Dim objRandom As New System.Random
        ' A second click flips this to False while the first call is still inside DoEvents, ending
        ' that loop.
        flag_run = Not flag_run
        While flag_run
            For i = 1 To 10
                parsedValue = objRandom.Next(0, 100)
                update_gauge(i, parsedValue, 0.0, 100.0)
                ' Keeps the form responsive so the toggle click and repaints are processed.
                Application.DoEvents()
            Next
        End While
    End Sub

    Sub update_gauge(ByVal i As Integer, ByVal gauge_value0 As Single, ByVal Limitvalue_Gauge_min As Single, ByVal Limitvalue_Gauge_max As Single)
        '------------------------------------------------------------------'
        ' UPdate Gauge position and colour
        ' gauge_value0: current gauge value
        '------------------------------------------------------------------'

        'Limit the gauge value
        Dim gauge_valuei As Single
        ' The clamped value, not gauge_value0, drives the text, the angle and the bar.
        gauge_valuei = MinMax(gauge_value0, Limitvalue_Gauge_min, Limitvalue_Gauge_max)

        'Assign value to the corresponding gauge
        LabelGaugei(i).Text = gauge_valuei

        Dim pointerImage = My.Resources.pointerR

        'Scale to fit available range
        Dim Angle As Integer
        Dim ValueRatio As Object
        ' With a maximum of 0 or below, the needle stays at angle 0 and the bar is empty.
        If Limitvalue_Gauge_max > 0 Then
            If Limitvalue_Gauge_min = 0 Then
                ' Full scale is 285 degrees less a 5 degree offset, e.g. 50 on 0 to 100 gives
                ' 142.5 - 5; Angle is Integer, so the result is rounded.
                Angle = MinMax(gauge_valuei * 285 / Limitvalue_Gauge_max, 0, 285) - 5            '  Maximum 285* angle
                ValueRatio = MinMax(gauge_valuei / Limitvalue_Gauge_max, 0, 1)
            Else
                Angle = MinMax((gauge_valuei - Limitvalue_Gauge_min) * 285 / (Limitvalue_Gauge_max - Limitvalue_Gauge_min), 0, 285) - 5            '  Maximum 285* angle
                ValueRatio = MinMax((gauge_valuei - Limitvalue_Gauge_min) / (Limitvalue_Gauge_max - Limitvalue_Gauge_min), 0, 1)
            End If
        Else
            Angle = 0
            ValueRatio = 0
        End If


        'Update gauge pointer position
        Dim oldPointer As Image = PictureBoxGaugePointeri(i).Image
        PictureBoxGaugePointeri(i).Image = RotateImg(pointerImage, Angle)   'Rotate image
        oldPointer.Dispose()
        pointerImage.Dispose()
        ' Re-centred after every rotation because AutoSize gives the box the new image's size.
        PictureBoxGaugePointeri(i).Left = (PictureBoxGaugei(i).Width - PictureBoxGaugePointeri(i).Width) / 2   'Set Left
        PictureBoxGaugePointeri(i).Top = (PictureBoxGaugei(i).Height - PictureBoxGaugePointeri(i).Height) / 2   'Set Top

        'Update bar and colour
        With RectangleShapei(i)
            'Choose colour
            Dim valuecolor As Color
            ' ValueRatio is Object, so these comparisons are late bound; 0.7 falls in Orange, 0.9
            ' in Red.
            Select Case ValueRatio
                Case Is < 0.165
                    valuecolor = Color.Green
                Case Is < 0.61
                    valuecolor = Color.Yellow
                Case Is < 0.83
                    valuecolor = Color.Orange
                Case Is <= 1
                    valuecolor = Color.Red
                Case Else
                    valuecolor = Color.DarkRed
            End Select

            'Update colour and width of the bar
            .Width = (PictureBoxBari(i).Width - 10) * ValueRatio
            .FillColor = valuecolor
            .FillStyle = FillStyle.Solid
            .Visible = True

        End With
    End Sub

End Class
