Imports System.IO.Ports
Imports System.Reflection

Public Class StartTests

    <Fact>
    Sub StartOpensTheDashboardWithItsModulesAndPorts()
        Ui.Run(Sub()
                   Dim app As New Global.ZenriFen.My.MyApplication()
                   Dim type = GetType(Global.ZenriFen.My.MyApplication)
                   type.GetMethod("OnCreateMainForm", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(app, Nothing)
                   Assert.IsType(Of Form1_Dashboard)(type.GetProperty("MainForm", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(app))
               End Sub)
        Ui.WithDashboard(Sub(dashboard)
                             Assert.Equal("BELLATRO Dashboard 1.8", dashboard.Text)
                             Dim tips = CType(Ui.Field(dashboard, "ToolTip_PictureBoxi"), ToolTip)
                             Assert.Equal("Module#Ultrasonic", tips.GetToolTip(dashboard.PictureBox_4))
                             Assert.Equal("Module#Bluetooth", tips.GetToolTip(dashboard.PictureBox_10))
                             Assert.Equal(SerialPort.GetPortNames(), dashboard.cboComPort.Items.Cast(Of String)())
                             Assert.Empty(Ui.Boxes)
                         End Sub)
    End Sub

    <Fact>
    Sub WithoutTheInstalledFolderItWarnsAndEnds()
        Dim config = Path.Combine(Ui.Config, "uninstalled")
        Directory.CreateDirectory(config)
        Dim start As New ProcessStartInfo("mono", """" & GetType(Form1_Dashboard).Assembly.Location & """") With {.UseShellExecute = False}
        start.EnvironmentVariables("XDG_CONFIG_HOME") = config
        Using dashboard = Process.Start(start)
            ' xdotool finds the warning's window and answers it as a user's Enter key does.
            Dim found = ""
            For i = 1 To 100
                Dim search = Process.Start(New ProcessStartInfo("xdotool", "search --name ^Warning!$") With {.UseShellExecute = False, .RedirectStandardOutput = True})
                found = search.StandardOutput.ReadToEnd().Trim()
                search.WaitForExit()
                If found <> "" OrElse dashboard.HasExited Then Exit For
                Threading.Thread.Sleep(200)
            Next
            Assert.NotEqual("", found)
            Process.Start("xdotool", "key --window " & found.Split()(0) & " Return").WaitForExit()
            Assert.True(dashboard.WaitForExit(10000))
            Assert.Equal(0, dashboard.ExitCode)
        End Using
    End Sub

    <Fact>
    Sub AboutShowsTheVersionAndFirmware()
        Ui.WithDashboard(Sub(dashboard)
                             Ui.Click(dashboard.PictureBox7)
                             Dim about = Global.ZenriFen.My.MyProject.Forms.Form3_About
                             Assert.True(about.Visible)
                             Assert.Equal("Version 1.8 (release 0227)", about.LabelVersion.Text)
                             Assert.Equal("Arduino firmware 1.8.0227", about.LabelFirmware.Text)
                             about.ButtonOK.PerformClick()
                             Assert.True(about.IsDisposed)
                         End Sub)
    End Sub

    <Fact>
    Sub PauseHoldsWhileItsBoxIsOpen()
        Ui.WithDashboard(Sub(dashboard)
                             dashboard.ButtonPauseSerial.PerformClick()
                             Assert.Equal({"Paused!: Paused! Press Ok to continue"}, Ui.Boxes)
                         End Sub)
    End Sub

    <Fact>
    Sub BaudRateOtherThan9600BringsTheReminderAndOpensThePort()
        Ui.WithKit(Ui.BasicKitLines(), Sub(kit) Ui.WithDashboard(Sub(dashboard)
                                 dashboard.ComboBoxBaudRate.SelectedItem = "9600"
                                 Assert.Empty(Ui.Boxes)
                                 dashboard.ComboBoxBaudRate.SelectedItem = "19200"
                                 Assert.StartsWith("Baud rate updated!", Ui.Boxes.Single().Substring(Ui.Boxes(0).IndexOf(": ") + 2))
                                 dashboard.cboComPort.Text = Ui.KitPort
                                 Ui.ReadUntil(dashboard, Function() dashboard.Label3.Text <> "")
                                 Assert.Equal(19200, DirectCast(Ui.Field(dashboard, "com1"), IO.Ports.SerialPort).BaudRate)
                             End Sub))
    End Sub

    <Fact>
    Sub QuitThanksTheUserAndClosesThePort()
        Ui.WithKit(Ui.BasicKitLines(), Sub(kit) Ui.WithDashboard(Sub(dashboard)
                                 dashboard.cboComPort.Text = Ui.KitPort
                                 ' Posted, since Mono does not tick the box watcher again inside its own tick.
                                 Ui.Once(Function() dashboard.Label3.Text <> "", Sub() dashboard.BeginInvoke(New Action(Sub() Ui.Raise(dashboard, "OnFormClosing", New FormClosingEventArgs(CloseReason.UserClosing, False)))))
                                 dashboard.ButtonReadSerial.PerformClick()
                                 Assert.Equal("Quitting ...: Thank you for using the BELLATRO Dashboard!", Ui.Boxes(0))
                                 ' The program ends after this box; here reading goes on, and when the close came
                                 ' within its read step, that step next finds the port closed.
                                 Assert.All(Ui.Boxes.Skip(1), Sub(box) Assert.Equal("USB Cable: USB cable disconnected!", box))
                                 Assert.False(DirectCast(Ui.Field(dashboard, "com1"), IO.Ports.SerialPort).IsOpen)
                             End Sub))
    End Sub

End Class
