' Defines the dashboard window's fields and its creation and disposal, as one part of a partial
' form class. The controls are declared WithEvents so that event handlers can attach to them
' through Handles clauses. The fields hold a user-specific application data path, a serial port
' reference that starts empty, timing and log values, and state flags. The constructor builds the
' designer controls, and Dispose releases the component container before handing off to the base
' form.
Imports System.IO.Ports
Imports System.Security.Permissions
Imports System.ComponentModel
Imports System.Runtime.InteropServices

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1_Dashboard
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods of this class subscribe to each control's events with Handles
    ''' clauses, and it rebinds those handlers whenever a field is reassigned.
    ''' </summary>
    Friend WithEvents ButtonPauseSerial As System.Windows.Forms.Button
    Friend WithEvents LabelTimePaused As System.Windows.Forms.Label
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents ButtonArduinoAdvanced As System.Windows.Forms.Button
    Friend WithEvents ButtonArduinoIntermediate As System.Windows.Forms.Button
    Friend WithEvents ButtonArduinoBasic As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents LabelNumber As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ButtonGame As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents ButtonExpand As System.Windows.Forms.Button
    Friend WithEvents ButtonExtendedSensors As System.Windows.Forms.Button
    Friend WithEvents ComboBox_WhichDataPoint As System.Windows.Forms.ComboBox
    Friend WithEvents LabelSensor1Value As System.Windows.Forms.Label
    Friend WithEvents LabelSensor1 As System.Windows.Forms.Label
    Friend WithEvents LabelSensor10Value As System.Windows.Forms.Label
    Friend WithEvents LabelSensor10 As System.Windows.Forms.Label
    Friend WithEvents GroupBoxRadioButton As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents LabelSensorDetectionMode As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LabelPickaSensor As System.Windows.Forms.Label
    Friend WithEvents ComboBoxBaudRate As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxBasicProPremium As System.Windows.Forms.ComboBox

    Dim sharedpoint As sharedpoint0
    Dim Sensor As MySensor
    Dim time_offset As Integer
    ''' <summary>
    ''' Resolves to the current user's roaming application data folder, and Installed_path appends
    ''' "\ZenriFen\" to it.
    ''' </summary>
    Dim appData As String = System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData)
    ''' <summary>
    ''' Field initializers run in declaration order, so Installed_path must stay above
    ''' Installed_path_images, which is built from it.
    ''' </summary>
    Dim Installed_path = appData + "\ZenriFen\"
    ''' <summary>
    ''' This is derived from Installed_path, so it ends in ZenriFen\images\ and image file names can
    ''' be appended directly.
    ''' </summary>
    Dim Installed_path_images As String = Installed_path & "images\"
    Dim flagStop = False
    Dim SelectedBox As Integer
    Dim LogFileName As String
    Dim LogFilenumber As Integer
    Dim flagreadlog As Boolean = False
    Dim flagSensorAutomatic = True
    'form state save and restore
    Public Declare Auto Function FindWindow Lib "USER32.DLL" (ByVal lpClassName As String, _
        ByVal lpWindowName As String) As IntPtr

    'Set focus to another program
    Public Declare Auto Function SetForegroundWindow Lib "USER32.DLL" (ByVal hWnd As IntPtr) As Boolean
    'Tooltip
    Dim ToolTip_PictureBoxi As New ToolTip()

    Dim readdata_zenrifen As readdata_zenrifen0
    ''' <summary>
    ''' Holds no port until one is assigned, so code using it must handle Nothing.
    ''' </summary>
    Dim com1 As System.IO.Ports.SerialPort = Nothing
    Dim flag_nodata_counter As Integer = 0
    Dim flagPaused As Boolean

    ''' <summary>
    ''' InitializeComponent creates and lays out every designer control; the controls are Nothing
    ''' until it has run.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base form is disposed even when disposing the component
        ' container throws.
        Try
            ' The components container is disposed only on an explicit Dispose call, and only if
            ' it was ever created; on the finalizer path (disposing False), managed objects are
            ' left alone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
