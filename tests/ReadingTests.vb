Public Class ReadingTests

    <Fact>
    Sub ReadingTheKitShowsItsEditionAndValuesUntilStopped()
        Ui.WithKit(Ui.BasicKitLines().Take(15), Sub(kit) Ui.WithDashboard(Sub(dashboard)
                                 dashboard.cboComPort.Text = Ui.KitPort
                                 Ui.ReadUntil(dashboard, Function() dashboard.LabelGage.Text <> "0.0" AndAlso dashboard.LabelPercentage.Text <> "0%")
                                 Assert.Empty(Ui.Boxes)
                                 Assert.Equal(4, Ui.Field(dashboard, "SelectedBox"))
                                 Assert.Equal("Auto", dashboard.LabelSensorDetectionMode.Text)
                                 Dim fields = dashboard.Label3.Text.Split(","c)
                                 Assert.Equal(fields(4), dashboard.LabelSensor4Value.Text)
                                 Assert.Equal(fields(4), dashboard.LabelGage.Text)
                                 Assert.Equal(fields(9), dashboard.LabelSensor9Value.Text)
                                 Assert.Equal(Math.Round(Val(fields(4)) / 200 * 100, 1) & "%", dashboard.LabelPercentage.Text)
                                 Dim bar = CType(Ui.Field(dashboard, "_RectangleShape2"), Microsoft.VisualBasic.PowerPacks.RectangleShape)
                                 Assert.Equal(dashboard.PictureBoxBar.ClientSize, bar.Parent.Size)
                                 Assert.Equal(CInt((dashboard.PictureBoxBar.Width - 10) * Val(fields(4)) / 200), bar.Width)
                                 Assert.False(DirectCast(Ui.Field(dashboard, "com1"), IO.Ports.SerialPort).IsOpen)
                                 Assert.True(dashboard.ButtonReadSerial.Enabled)
                                 Assert.False(dashboard.ButtonStopSerial.Enabled)
                             End Sub))
        Dim extended = File.ReadAllLines(Path.Combine(Ui.Installed, "ZenriFen_samplefile_extended.log"))
        Ui.WithKit(extended, Sub(kit) Ui.WithDashboard(Sub(dashboard)
                                 dashboard.cboComPort.Text = Ui.KitPort
                                 Ui.ReadUntil(dashboard, Function() dashboard.Label3.Text <> "")
                                 Assert.Empty(Ui.Boxes)
                                 Assert.True(flag_ExtendedSensors)
                                 Assert.Equal("11-Relay=", dashboard.LabelSensor1.Text)
                                 Dim fields = dashboard.Label3.Text.Split(","c)
                                 Assert.Equal(String.Join(",", fields(4), fields(5), fields(6)), dashboard.LabelSensor4Value.Text)
                             End Sub))
    End Sub

    <Fact>
    Sub AModuleClickedWhileReadingStaysPickedInManualMode()
        Ui.WithKit(Ui.BasicKitLines().Take(15), Sub(kit) Ui.WithDashboard(Sub(dashboard)
                                 dashboard.cboComPort.Text = Ui.KitPort
                                 Ui.Once(Function() dashboard.Label3.Text <> "", Sub() Ui.Click(dashboard.PictureBox_2))
                                 Dim readings = 0
                                 Ui.ReadUntil(dashboard, Function()
                                                          readings += 1
                                                          Return dashboard.LabelSensorDetectionMode.Text = "Manual" AndAlso readings > 20
                                                      End Function)
                                 Assert.Equal(2, Ui.Field(dashboard, "SelectedBox"))
                                 Assert.Equal("2", dashboard.LabelNumber.Text)
                             End Sub))
    End Sub

    <Fact>
    Sub AnotherFirmwareVersionOrFieldCountAsksToUpdateTheKit()
        For Each header In {"ZenriFen_Basic,1.7.0001,", "ZenriFen_Basic,1.8.0227,0,"}
            Ui.WithKit(Ui.BasicKitLines().Take(15).Select(Function(line) line.Replace("ZenriFen_Basic,1.8.0227,", header)), Sub(kit) Ui.WithDashboard(Sub(dashboard)
                                     dashboard.cboComPort.Text = Ui.KitPort
                                     Ui.ReadUntil(dashboard, Function() Ui.Boxes.Count > 0)
                                     Dim version = header.Split(","c)(1)
                                     Assert.Equal("Arduino Firmware: The BELLATRO Kit runs Arduino firmware " & version & ", but this dashboard expects 1.8.0227." & vbCr &
                                                  "Would you like to open the Arduino code to update the kit?", String.Join("|", Ui.Boxes))
                                 End Sub))
        Next
    End Sub

    <Fact>
    Sub SavingALogWritesOneRowPerReadingAndOffersIt()
        Ui.WithKit(Ui.BasicKitLines(), Sub(kit) Ui.WithDashboard(Sub(dashboard)
                                 File.Delete(Ui.Opened)
                                 dashboard.cboComPort.Text = Ui.KitPort
                                 dashboard.CheckBox_savelog.Checked = True
                                 Ui.Answers("Log File Saved") = DialogResult.Yes
                                 Dim times As New HashSet(Of String)
                                 Ui.ReadUntil(dashboard, Function() times.Add(dashboard.Label_time.Text) AndAlso times.Count > 10)
                                 Dim log = CStr(Ui.Field(dashboard, "LogFileName"))
                                 Assert.Equal({": Data log will be saved.", "Log File Saved: Log file saved as " & log & vbCr & "Would you like to open it?"}, Ui.Boxes)
                                 ' The kit ends its lines with a carriage return that the row keeps, so rows are
                                 ' told apart by their line feeds.
                                 Dim rows = File.ReadAllText(log).Split({vbLf}, StringSplitOptions.RemoveEmptyEntries)
                                 Assert.InRange(rows.Length, 10, 1000)
                                 Assert.All(rows, Sub(row) Assert.Equal(14, row.Split(","c).Length))
                                 Ui.Pump(Function() File.Exists(Ui.Opened))
                                 Assert.Equal({"Excel stand-in asked to open: " & log.Replace("\", "")}, File.ReadAllLines(Ui.Opened))
                             End Sub))
    End Sub

    <Fact>
    Sub SimulationShowsGeneratedReadingsAndStopsWithoutError()
        Ui.WithDashboard(Sub(dashboard)
                             dashboard.CheckBoxSimulate.Checked = True
                             Ui.Once(Function() dashboard.Label3.Text <> "", Sub() Ui.Click(dashboard.PictureBox_4))
                             Ui.ReadUntil(dashboard, Function() dashboard.LabelPercentage.Text <> "0%")
                             Assert.Empty(Ui.Boxes)
                             Assert.Equal(7, dashboard.Label3.Text.Split(","c).Length)
                             Assert.Equal(dashboard.Label3.Text.Split(","c)(4), dashboard.LabelSensor4Value.Text)
                             Assert.Equal(Math.Round(Val(dashboard.LabelSensor4Value.Text) / 200 * 100, 1) & "%", dashboard.LabelPercentage.Text)
                         End Sub)
    End Sub

    <Fact>
    Sub EachSetReplaysItsSampleFile()
        Ui.WithDashboard(Sub(dashboard)
                             For Each replay In {(0, "ZenriFen_samplefile.log", 0), (1, "ZenriFen_samplefile_extended.log", 2), (2, "ZenriFen_samplefile_Premium.log", 2)}
                                 dashboard.ComboBoxBasicProPremium.SelectedIndex = replay.Item1
                                 Ui.Boxes.Clear()
                                 dashboard.ButtonReadFile.PerformClick()
                                 Assert.Equal({": End of data!"}, Ui.Boxes)
                                 Dim last = File.ReadAllLines(Path.Combine(Ui.Installed, replay.Item2)).Last().Split(","c).Skip(replay.Item3).ToArray()
                                 Select Case replay.Item1
                                     Case 0
                                         Assert.Equal(last(2), dashboard.LabelSensor2Value.Text)
                                         Assert.Equal(last(9), dashboard.LabelSensor9Value.Text)
                                         Assert.Equal(10, Ui.Field(dashboard, "SelectedBox"))
                                     Case 1
                                         Assert.Equal(String.Join(",", last(1), last(2), last(3)), dashboard.LabelSensor3Value.Text)
                                         Assert.Equal(last(14), dashboard.LabelSensor10Value.Text)
                                     Case 2
                                         Assert.Equal(last(6), dashboard.LabelSensor6Value.Text)
                                         Assert.Equal(last(9), dashboard.LabelSensor9Value.Text)
                                 End Select
                                 Assert.False(Global.ZenriFen.My.MyProject.Forms.Form8_Progress.Visible)
                             Next
                         End Sub)
    End Sub

    <Fact>
    Sub AMissingSampleFileLeavesTheDashboardUsable()
        Dim sample = Path.Combine(Ui.Installed, "ZenriFen_samplefile.log")
        File.Move(sample, sample & ".away")
        Try
            Ui.WithDashboard(Sub(dashboard)
                                 dashboard.ButtonReadFile.PerformClick()
                                 Assert.Equal({"Error!: File does not exist!"}, Ui.Boxes)
                                 Assert.True(dashboard.ButtonReadFile.Enabled)
                                 Assert.True(dashboard.ButtonReadSerial.Enabled)
                                 Assert.False(Global.ZenriFen.My.MyProject.Forms.Form8_Progress.Visible)
                             End Sub)
        Finally
            File.Move(sample & ".away", sample)
        End Try
    End Sub

    <Fact>
    Sub ReadingErrorsAreReported()
        Ui.WithDashboard(Sub(dashboard)
                             dashboard.cboComPort.Text = "/dev/ttyUSB-none"
                             dashboard.ButtonReadSerial.PerformClick()
                             Assert.Equal(2, Ui.Boxes.Count)
                             Dim refusal = Assert.ThrowsAny(Of Exception)(Sub() Call New IO.Ports.SerialPort("/dev/ttyUSB-none").Open())
                             Assert.EndsWith(": " & refusal.Message, Ui.Boxes(0))
                             Assert.StartsWith("Error!: ", Ui.Boxes(1))
                             Assert.True(dashboard.ButtonReadSerial.Enabled)
                         End Sub)
        Ui.WithKit(Ui.BasicKitLines(), Sub(kit) Ui.WithDashboard(Sub(dashboard)
                                 dashboard.cboComPort.Text = Ui.KitPort
                                 Ui.Once(Function() dashboard.Label3.Text <> "", Sub() Process.Start("kill", "-STOP " & kit.Id).WaitForExit())
                                 dashboard.ButtonReadSerial.PerformClick()
                                 Assert.Equal({"Error!: Error: Serial Port read timed out."}, Ui.Boxes)
                             End Sub))
        Ui.WithKit({"5,6,7,8,9,10,11,12,13,14,15"}, Sub(kit) Ui.WithDashboard(Sub(dashboard)
                                 dashboard.cboComPort.Text = Ui.KitPort
                                 Ui.ReadUntil(dashboard, Function() dashboard.LabelSensor10Value.Text = "14")
                                 Assert.Equal({"BELLATRO Kit Not Present: BELLATRO Kit is not connected! You can still use the BELLATRO Dashboard to plot sensor signals from your Arduino."}, Ui.Boxes)
                                 Assert.Equal("Unknown Device!", dashboard.LabelLCD.Text)
                                 Assert.Equal("Sensor #1=", dashboard.LabelSensor1.Text)
                                 Assert.Equal("5", dashboard.LabelSensor1Value.Text)
                                 Assert.False(dashboard.ButtonExpand.Enabled)
                             End Sub))
        Ui.WithKit({"5,6,7"}, Sub(kit) Ui.WithDashboard(Sub(dashboard)
                                 dashboard.cboComPort.Text = Ui.KitPort
                                 Ui.ReadUntil(dashboard, Function() dashboard.LabelSensor3Value.Text = "7")
                                 Assert.Equal(1, Ui.Boxes.Count)
                                 Assert.Equal("", dashboard.LabelSensor4Value.Text)
                             End Sub))
    End Sub

End Class
