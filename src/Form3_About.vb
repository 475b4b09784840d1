''' <summary>
''' Fills the version, release and firmware labels from BELLATRODashboard on load, and closes the
''' form when OK is clicked.
''' </summary>
Public Class Form3_About

    Private Sub Form3_About_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LabelVersion.Text = "Version " & BELLATRODashboard.version & " (release " & BELLATRODashboard.release & ")"
        LabelFirmware.Text = "Arduino firmware " & BELLATRODashboard.ArduinoFirmware
    End Sub

    Private Sub ButtonOK_Click(sender As Object, e As EventArgs) Handles ButtonOK.Click
        Me.Close()
    End Sub
End Class
