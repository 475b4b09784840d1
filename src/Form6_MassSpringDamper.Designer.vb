<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form6_MassSpringDamper
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PictureBoxBackground = New System.Windows.Forms.PictureBox()
        Me.PictureBoxHand = New System.Windows.Forms.PictureBox()
        Me.PictureBoxMass = New System.Windows.Forms.PictureBox()
        Me.PictureBoxSpring = New System.Windows.Forms.PictureBox()
        CType(Me.PictureBoxBackground, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxHand, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxMass, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxSpring, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBoxBackground
        '
        Me.PictureBoxBackground.BackColor = System.Drawing.Color.Gainsboro
        Me.PictureBoxBackground.Location = New System.Drawing.Point(12, 12)
        Me.PictureBoxBackground.Name = "PictureBoxBackground"
        Me.PictureBoxBackground.Size = New System.Drawing.Size(900, 220)
        Me.PictureBoxBackground.TabIndex = 0
        Me.PictureBoxBackground.TabStop = False
        '
        'PictureBoxHand
        '
        Me.PictureBoxHand.BackColor = System.Drawing.Color.PeachPuff
        Me.PictureBoxHand.Location = New System.Drawing.Point(150, 40)
        Me.PictureBoxHand.Name = "PictureBoxHand"
        Me.PictureBoxHand.Size = New System.Drawing.Size(60, 40)
        Me.PictureBoxHand.TabIndex = 1
        Me.PictureBoxHand.TabStop = False
        '
        'PictureBoxMass
        '
        Me.PictureBoxMass.BackColor = System.Drawing.Color.SteelBlue
        Me.PictureBoxMass.Location = New System.Drawing.Point(150, 80)
        Me.PictureBoxMass.Name = "PictureBoxMass"
        Me.PictureBoxMass.Size = New System.Drawing.Size(60, 60)
        Me.PictureBoxMass.TabIndex = 2
        Me.PictureBoxMass.TabStop = False
        '
        'PictureBoxSpring
        '
        Me.PictureBoxSpring.BackColor = System.Drawing.Color.DimGray
        Me.PictureBoxSpring.Location = New System.Drawing.Point(20, 105)
        Me.PictureBoxSpring.Name = "PictureBoxSpring"
        Me.PictureBoxSpring.Size = New System.Drawing.Size(130, 10)
        Me.PictureBoxSpring.TabIndex = 3
        Me.PictureBoxSpring.TabStop = False
        '
        'Form6_MassSpringDamper
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(924, 244)
        Me.Controls.Add(Me.PictureBoxHand)
        Me.Controls.Add(Me.PictureBoxMass)
        Me.Controls.Add(Me.PictureBoxSpring)
        Me.Controls.Add(Me.PictureBoxBackground)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "Form6_MassSpringDamper"
        Me.Text = "Mass-Spring System"
        CType(Me.PictureBoxBackground, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxHand, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxMass, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxSpring, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PictureBoxBackground As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxHand As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxMass As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSpring As System.Windows.Forms.PictureBox
End Class
