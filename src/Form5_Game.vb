' A maze game form in which the arrow keys step a ball picture across a maze picture, and a timer
' shows elapsed time until the ball reaches a target area. KeyDown changes m_X and m_Y by the step
' sizes and calls Invalidate, and Paint then moves PictureBoxBall to those coordinates. Button1
' records the start time and starts Timer1, whose ticks show time and position and end the game on
' a win. Button2, a win, and closing the form each clear flagGame.
Imports System.Windows.Forms
Public Class Form5_Game
    Const BALL_WID = 50
    Const BALL_HGT = 50
    Friend m_Dx, m_Dy As Integer
    Friend m_X, m_Y As Integer
    Private timestart_game As DateTime

    Private Sub Form5_Game_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        flagGame = False
    End Sub


    Private Sub Form5_Game_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        Dim key As Keys = e.KeyData
        Label1.Text = key
        Select Case key
            Case Keys.Left
                m_X = m_X - m_Dx
            Case Keys.Right
                m_X = m_X + m_Dx
            Case Keys.Down
                m_Y = m_Y + m_Dy
            Case Keys.Up
                m_Y = m_Y - m_Dy
        End Select

        Invalidate()
    End Sub

    Private Sub Form5_Game_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        m_Dx = 5
        m_Dy = 5
        m_X = 580
        m_Y = 30
        ' User painting with double buffering lets the form redraw in one pass each time a key
        ' press calls Invalidate.
        SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.DoubleBuffer, True)
        UpdateStyles()

        ' With the maze as the ball's parent, the ball's transparent background shows the maze,
        ' and m_X and m_Y are measured in the maze's coordinates.
        PictureBoxBall.Parent = PictureBoxMaze
        PictureBoxBall.BackColor = Color.Transparent
    End Sub
    Private Sub tmrMoveBall_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrMoveBall.Tick
    End Sub
    ''' <summary>
    ''' Reverses the step on each axis where the ball leaves the client area; with m_X = 600 and
    ''' width 640, 600 + 50 &gt; 640 flips m_Dx from 5 to -5.
    ''' </summary>
    Sub CheckBoundaries()

        If m_X < 0 Then
            m_Dx = -m_Dx
            Beep()

        ElseIf m_X + BALL_WID > Me.ClientSize.Width Then
            m_Dx = -m_Dx
            Beep()
        End If

        If m_Y < 0 Then
            m_Dy = -m_Dy
            Beep()
        ElseIf m_Y + BALL_HGT > Me.ClientSize.Height Then
            m_Dy = -m_Dy
            Beep()
        End If
    End Sub
    Private Sub Form5_Game_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint

        PictureBoxBall.Visible = False
        PictureBoxBall.Left = m_X
        PictureBoxBall.Top = m_Y
        PictureBoxBall.Refresh()
        PictureBoxBall.Visible = True

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        flagGame = True
        Timer1.Start()
        timestart_game = Now()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        flagGame = False
        Timer1.Stop()
        PictureBoxLeft.Visible = False
        PictureBoxRight.Visible = False
        PictureBoxUp.Visible = False
        PictureBoxDown.Visible = False
    End Sub

    Private Sub Buttons_PreviewKeyDown(ByVal sender As Object, ByVal e As PreviewKeyDownEventArgs) Handles Button1.PreviewKeyDown, Button2.PreviewKeyDown
        ' The arrow keys move the ball instead of the focus.
        e.IsInputKey = True
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim time_Game As DateTime = Now()
        ' Only minutes, seconds and hundredths are shown, so 65.25 seconds reads 01:05.25.
        LabelTime.Text = time_Game.Subtract(timestart_game).ToString("mm\:ss\.ff")
        LabelX.Text = m_X
        LabelY.Text = m_Y


        ' The bounds are exclusive; starting from 580,30 with steps of 5, a win needs X from 15 to
        ' 30 and Y from 575 to 585.
        If m_X > 10 And m_X < 35 And m_Y > 570 And m_Y < 590 Then
            flagGame = False
            Timer1.Stop()
            MsgBox("You Won!")

        End If


    End Sub

End Class
