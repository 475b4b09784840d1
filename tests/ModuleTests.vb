''' <summary>
''' Drives the dashboard inside Ui.WithDashboard and checks what a user sees after picking modules,
''' switching sensor sets, typing a scale factor and pressing the sketch and help buttons. Ui.Boxes
''' lists each message box as its title, a colon and its text, and Ui.Answers presets a reply by
''' title, so each test asserts on the dialogs in the order they appear. Private fields are read
''' through Ui.Field, and the sensor through Ui.Sensor.
''' </summary>
Public Class ModuleTests

    <Fact>
    Sub PickingAModuleShowsItAndPointsTheSensorAtIt()
        Ui.WithDashboard(Sub(dashboard)
                             ' The factor is set to 2 before any pick, and the loop expects a scy
                             ' of 20; a later test expects 100 at factor 10, so scy is ten times
                             ' the factor.
                             dashboard.TextBox1.Text = "2"
                             ' Each tuple is (set index, module number, sensor name): slot 4 is
                             ' module 4, 14 or 24, that is the slot plus ten times the set index.
                             For Each pick In {(0, "4", "Ultrasonic"), (1, "14", "2-D Joystick"), (2, "24", "Solenoid Valve")}
                                 dashboard.ComboBoxBasicProPremium.SelectedIndex = pick.Item1
                                 Ui.Click(dashboard.PictureBox_4)
                                 Assert.Equal(pick.Item2, dashboard.LabelNumber.Text)
                                 Assert.Equal("Manual", dashboard.LabelSensorDetectionMode.Text)
                                 ' Picbox_arrow is read with no form reference, so the arrows are
                                 ' shared rather than held per form.
                                 Assert.True(Picbox_arrow(4).Visible)
                                 Dim sensor = Ui.Sensor(dashboard)
                                 ' In every set, position is the slot, 4, not the module number on
                                 ' the label.
                                 Assert.Equal(4, sensor.position)
                                 Assert.Equal(pick.Item3, sensor.txtparameter)
                                 Assert.Equal(20.0F, sensor.scy)
                             Next
                             dashboard.ComboBoxBasicProPremium.SelectedIndex = 0
                             Ui.Click(dashboard.PictureBox_10)
                             ' Clicking LabelLCD returns to Auto mode: SelectedBox drops to 0, the
                             ' picked arrow hides and the sensor name clears.
                             Ui.Click(dashboard.LabelLCD)
                             Assert.Equal("Auto", dashboard.LabelSensorDetectionMode.Text)
                             Assert.Equal(0, Ui.Field(dashboard, "SelectedBox"))
                             Assert.False(Picbox_arrow(10).Visible)
                             Assert.Equal("", Ui.Sensor(dashboard).txtparameter)
                         End Sub)
    End Sub

    <Fact>
    Sub ChoosingASetRelabelsTheBoardAndOffersItsSketch()
        Ui.WithDashboard(Sub(dashboard)
                             Dim tips = CType(Ui.Field(dashboard, "ToolTip_PictureBoxi"), ToolTip)
                             ' Yes is preset for the dialog that leaving the Basic set raises, and
                             ' a second box then ends with the All_Extended sketch path.
                             Ui.Answers("Upload Arduino Code") = DialogResult.Yes
                             dashboard.ComboBoxBasicProPremium.SelectedIndex = 1
                             Assert.Equal("11-Relay=", dashboard.LabelSensor1.Text)
                             Assert.Equal("20-Pressure=", dashboard.LabelSensor10.Text)
                             Assert.Equal("Module #13:3-Axis Accelerometer", tips.GetToolTip(dashboard.PictureBox_3))
                             Assert.StartsWith("Upload Arduino Code: When switching from Basic sensors (1-10) or Premium sensros (21-30) to Pro sensors", Ui.Boxes(0))
                             Assert.EndsWith("ArduinoCodes\All_Extended\All_Extended.ino", Ui.Boxes(1))
                             dashboard.ComboBoxBasicProPremium.SelectedIndex = 2
                             Assert.Equal("21-DC Motor=", dashboard.LabelSensor1.Text)
                             Assert.Equal("Module #30:Tilt", tips.GetToolTip(dashboard.PictureBox_10))
                             dashboard.ComboBoxBasicProPremium.SelectedIndex = 0
                             Assert.Equal("1-RGB LED=", dashboard.LabelSensor1.Text)
                             Assert.Equal("Module #4:Ultrasonic", tips.GetToolTip(dashboard.PictureBox_4))
                             Assert.Equal("Auto", dashboard.LabelSensorDetectionMode.Text)
                             ' Three set changes give six boxes, two per change, and the last one
                             ' names the All sketch for the Basic set.
                             Assert.Equal(6, Ui.Boxes.Count)
                             Assert.EndsWith("ArduinoCodes\All\All.ino", Ui.Boxes(5))

                             Dim sets As New List(Of String)
                             ' Starting from Basic, each press moves to the next set (Pro,
                             ' Premium, Basic) and sets the flag that belongs to the new set.
                             For i = 1 To 3
                                 dashboard.ButtonExtendedSensors.PerformClick()
                                 sets.Add(dashboard.LabelSensor1.Text & flag_ExtendedSensors & "/" & flag_PremiumSensors)
                             Next
                             Assert.Equal({"11-Relay=True/False", "21-DC Motor=False/True", "1-RGB LED=False/False"}, sets)
                         End Sub)
    End Sub

    <Fact>
    Sub ScaleFactorStaysWithinItsRangeAndMovesTheSlider()
        Ui.WithDashboard(Sub(dashboard)
                             Dim slider As New List(Of String)
                             For Each typed In {"20", "0.05", "abc", "1", "10"}
                                 dashboard.TextBox1.Text = typed
                                 ' The typed value is applied only on Enter (character 13), so the
                                 ' protected OnKeyPress is raised directly.
                                 Ui.Raise(dashboard.TextBox1, "OnKeyPress", New KeyPressEventArgs(ChrW(13)))
                                 slider.Add(dashboard.TextBox1.Text & "@" & dashboard.TrackBar1.Value)
                             Next
                             ' Values above 10 clamp to 10, and values below 0.1 or non-numbers
                             ' become 0.1, each with a warning box; the slider reads 10, 5 and 0
                             ' for 10, 1 and 0.1.
                             Assert.Equal({"10@10", "0.1@0", "0.1@0", "1@5", "10@10"}, slider)
                             Assert.Equal(3, Ui.Boxes.Count)
                             Assert.All(Ui.Boxes, Sub(box) Assert.EndsWith("Enter a value between 0.1 and 10", box))
                             Assert.Equal(100.0F, Ui.Sensor(dashboard).scy)
                             ' A factor still being typed, empty, draws the axes as the least factor does.
                             Dim axes = Function(factor As String)
                                            dashboard.TextBox1.Text = factor
                                            Dim frame As Form1_Dashboard.Coordinatesystem
                                            dashboard.getinitialdata(frame, dashboard.PictureBox2)
                                            ' The axes are saved as PNG bytes so that two drawings
                                            ' can be compared for equality.
                                            Using plot As New Bitmap(dashboard.PictureBox2.Width, dashboard.PictureBox2.Height), drawn As New MemoryStream
                                                dashboard.Draw_initialize(Graphics.FromImage(plot), frame)
                                                plot.Save(drawn, Imaging.ImageFormat.Png)
                                                Return drawn.ToArray()
                                            End Using
                                        End Function
                             Assert.Equal(axes("0.1"), axes(""))
                         End Sub)
    End Sub

    <Fact>
    Sub ArduinoButtonsOpenTheSketchOfThePickedModule()
        Ui.WithDashboard(Sub(dashboard)
                             ' With no module picked, the button shows only the warning.
                             dashboard.ButtonArduinoBasic.PerformClick()
                             Assert.Equal({"Warning!: Please select a sensor or actuator first."}, Ui.Boxes)
                             dashboard.Button1.PerformClick()
                             Dim sketches = Ui.Field(dashboard, "Installed_path") & "ArduinoCodes\"
                             ' The expected path is Installed_path directly followed by
                             ' ArduinoCodes, so Installed_path must end with a separator.
                             Assert.Equal("Error!: File does not exist!" & vbCr & sketches & "All\All.ino", Ui.Boxes(1))
                             For Each pick In {(0, dashboard.ButtonArduinoBasic, "S3B"), (1, dashboard.ButtonArduinoIntermediate, "S13I"), (2, dashboard.ButtonArduinoAdvanced, "S23A")}
                                 dashboard.ComboBoxBasicProPremium.SelectedIndex = pick.Item1
                                 Ui.Click(dashboard.PictureBox_3)
                                 pick.Item2.PerformClick()
                                 Assert.EndsWith(sketches & pick.Item3 & "\" & pick.Item3 & ".ino", Ui.Boxes.Last())
                             Next
                         End Sub)
    End Sub

    <Fact>
    Sub HelpHandsTheManualToTheReader()
        Ui.WithDashboard(Sub(dashboard)
                             Dim manual = Ui.Field(dashboard, "Installed_path") & "ZenriFen_manual.pdf"
                             ' Deleting the viewer's output first lets Ui.Pump wait for the file
                             ' that this click writes.
                             File.Delete(Ui.Opened)
                             dashboard.ButtonHelp.PerformClick()
                             Ui.Pump(Function() File.Exists(Ui.Opened))
                             ' Mono splits a program's arguments as a POSIX shell does, so the backslashes of the
                             ' code's path do not reach the program.
                             Assert.Equal({"acrobat stand-in asked to open: " & manual.Replace("\", "")}, File.ReadAllLines(Ui.Opened))
                             Assert.Empty(Ui.Boxes)
                             ' With the manual moved away the click fails, and Finally puts the
                             ' manual back even if the click throws.
                             File.Move(Path.Combine(Ui.Installed, "ZenriFen_manual.pdf"), Path.Combine(Ui.Config, "manual.pdf"))
                             Try
                                 dashboard.ButtonHelp.PerformClick()
                             Finally
                                 File.Move(Path.Combine(Ui.Config, "manual.pdf"), Path.Combine(Ui.Installed, "ZenriFen_manual.pdf"))
                             End Try
                             Assert.Equal({"Error!: File not found!"}, Ui.Boxes)
                         End Sub)
    End Sub

End Class
