''' <summary>
''' Drives the application's real forms through the shared Ui helpers and checks how its secondary
''' windows respond to clicks, keys and incoming readings. Each test opens a window from the
''' dashboard, feeds it data from a kit port, a sample log or direct calls, and then compares
''' positions, sizes, texts and colours with fixed expectations. The kit-backed test runs inside
''' Ui.WithKit, which wraps Ui.WithDashboard, so the simulated device is in place before the
''' dashboard reads from it.
''' </summary>
Public Class WindowTests

    <Fact>
    Sub ScopeShowsTheWideCopyThatReadingDrawsAndWraps()
        ' Only the first 15 kit lines are served, so reading has to widen the scope within that
        ' budget.
        Ui.WithKit(Ui.BasicKitLines().Take(15), Sub(kit) Ui.WithDashboard(Sub(dashboard)
                                 dashboard.Button2.PerformClick()
                                 Dim scope = Global.ZenriFen.My.MyProject.Forms.Form2_Scope
                                 Assert.True(scope.Visible)
                                 Dim width = scope.PictureBox1.Width
                                 dashboard.cboComPort.Text = Ui.KitPort
                                 ' Reading stops once the plot is wider than its panel, or after
                                 ' 40 steps, so later asserts see the wrapped state rather than a
                                 ' growing one.
                                 Ui.ReadUntil(dashboard, Function() scope.PictureBox1.Width > scope.Panel1.ClientSize.Width, 40)
                                 Assert.True(scope.PictureBox2.Visible)
                                 Assert.Equal(10, Ui.Field(dashboard, "time_offset"))
                                 Assert.True(scope.PictureBox1.Width > width)
                                 ' The wide image is aligned right: its right edge meets the
                                 ' panel's client edge, so the newest samples stay in view.
                                 Assert.Equal(scope.Panel1.ClientSize.Width, scope.PictureBox1.Left + scope.PictureBox1.Width)
                                 Dim copy = CType(scope.PictureBox1.Image, Bitmap)
                                 ' With time_offset at 10, the bitmap is ten times the width the
                                 ' picture box had before reading began.
                                 Assert.Equal(10 * width, copy.Width)
                                 Dim red = Color.Red.ToArgb()
                                 ' Only even x columns are sampled, so the red trace must show up
                                 ' on at least one of them.
                                 Assert.Contains(Enumerable.Range(0, copy.Width \ 2), Function(x) Enumerable.Range(0, copy.Height).Any(Function(y) copy.GetPixel(x * 2, y).ToArgb() = red))
                             End Sub))
    End Sub

    <Fact>
    Sub AllGaugesShowTheSetAndMoveWithItsReadings()
        Ui.WithDashboard(Sub(dashboard)
                             ' Index 2 selects the Premium set, which has ten gauges.
                             dashboard.ComboBoxBasicProPremium.SelectedIndex = 2
                             dashboard.ButtonExpand.PerformClick()
                             Dim gauges = Global.ZenriFen.My.MyProject.Forms.Form7_Gauges
                             Assert.True(gauges.Visible)
                             Dim names = CType(Ui.Field(gauges, "LabelNameGaugei"), Dictionary(Of Integer, Label))
                             ' The first entry of PremiumSensors_names is skipped, so gauge i
                             ' takes name i.
                             Assert.Equal(CType(PremiumSensors_names, String()).Skip(1), Enumerable.Range(1, 10).Select(Function(i) names(i).Text))
                             dashboard.ButtonReadFile.PerformClick()
                             Dim values = CType(Ui.Field(gauges, "LabelGaugei"), Dictionary(Of Integer, Label))
                             Dim last = File.ReadAllLines(Path.Combine(Ui.Installed, "ZenriFen_samplefile_Premium.log")).Last().Split(","c)
                             ' Log fields are offset by two from gauge numbers: field 8 goes to
                             ' gauge 6 and field 11 to gauge 9.
                             Assert.Equal(last(8), values(6).Text)
                             Assert.Equal(last(11), values(9).Text)

                             Dim bars = CType(Ui.Field(gauges, "RectangleShapei"), Microsoft.VisualBasic.PowerPacks.RectangleShape())
                             Dim shown As New List(Of String)
                             ' Each tuple is value, minimum, maximum, and gauge 1 is redrawn after
                             ' each one.
                             For Each reading In {(150.0F, 0.0F, 100.0F), (10.0F, 0.0F, 100.0F), (50.0F, 0.0F, 100.0F), (70.0F, 0.0F, 100.0F), (-5.0F, -10.0F, 10.0F), (5.0F, 0.0F, 0.0F)}
                                 gauges.update_gauge(1, reading.Item1, reading.Item2, reading.Item3)
                                 shown.Add(values(1).Text & " " & bars(1).Width & " " & bars(1).FillColor.Name)
                             Next
                             ' The widths fit a 190 px bar scaled by (value − min)/(max − min).
                             ' 150 is clamped to 100, giving 190. For (-5, -10, 10) the fraction
                             ' is 5/20, so 47.5 rounds to 48. A zero range gives 0 and shows value
                             ' 0.
                             Assert.Equal({"100 190 Red", "10 19 Green", "50 95 Yellow", "70 133 Orange", "-5 48 Yellow", "0 0 Green"}, shown)
                         End Sub)
    End Sub

    <Fact>
    Sub MazeBallFollowsTheKeysTheClockAndModulesFourAndEight()
        Ui.WithDashboard(Sub(dashboard)
                             dashboard.ButtonGame.PerformClick()
                             Dim game = Global.ZenriFen.My.MyProject.Forms.Form5_Game
                             Assert.True(game.Visible)
                             Dim moves As New List(Of String)
                             game.Button1.Focus()
                             ' Each arrow press moves the ball 5 px. The trace starts from 580,30.
                             For Each key In {Keys.Right, Keys.Down, Keys.Left, Keys.Up}
                                 Ui.Press(game.Button1, key)
                                 moves.Add(game.m_X & "," & game.m_Y)
                             Next
                             ' Shift with Right, raised straight on the form, leaves the ball
                             ' where it was.
                             Ui.Raise(game, "OnKeyDown", New KeyEventArgs(Keys.Shift Or Keys.Right))
                             moves.Add(game.m_X & "," & game.m_Y)
                             Assert.Equal({"585,30", "585,35", "580,35", "580,30", "580,30"}, moves)

                             game.Button1.PerformClick()
                             Assert.True(game.Timer1.Enabled)
                             ' Placing the ball at 20,580 while the timer runs makes the next tick
                             ' report a win and stop the timer.
                             game.m_X = 20
                             game.m_Y = 580
                             Ui.Pump(Function() Ui.Boxes.Count > 0)
                             Assert.Equal({"ZenriFen: You Won!"}, Ui.Boxes)
                             Assert.False(game.Timer1.Enabled)

                             ' Button2 hides this picture box and clears flagGame.
                             game.PictureBoxLeft.Visible = True
                             game.Button2.PerformClick()
                             Assert.False(game.PictureBoxLeft.Visible)
                             Assert.False(flagGame)

                             game.m_X = 300
                             game.m_Y = 300
                             game.Button1.PerformClick()
                             ' With the game restarted, reading the sample file has to move the
                             ' ball off 300,300 on both axes.
                             dashboard.ButtonReadFile.PerformClick()
                             Assert.NotEqual(300, game.m_X)
                             Assert.NotEqual(300, game.m_Y)
                         End Sub)
    End Sub

    <Fact>
    Sub MassSpringFollowsModuleFour()
        Ui.WithDashboard(Sub(dashboard)
                             dashboard.Button3.PerformClick()
                             Dim window = Global.ZenriFen.My.MyProject.Forms.Form6_MassSpringDamper
                             Assert.True(window.Visible)
                             Dim start = window.PictureBoxMass.Left
                             ' The sample file's readings push the mass to the right of where it
                             ' started.
                             dashboard.ButtonReadFile.PerformClick()
                             Assert.True(window.PictureBoxMass.Left > start)
                             ' The hand follows the mass, and the spring stretches from its own
                             ' left edge to the mass.
                             Assert.Equal(window.PictureBoxMass.Left, window.PictureBoxHand.Left)
                             Assert.Equal(window.PictureBoxMass.Left - window.PictureBoxSpring.Left, window.PictureBoxSpring.Width)
                         End Sub)
    End Sub

End Class
