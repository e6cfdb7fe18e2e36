<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ScreenCapture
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PictureBoxScreen = New System.Windows.Forms.PictureBox()
        Me.lblSavedTo = New System.Windows.Forms.Label()
        CType(Me.PictureBoxScreen, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBoxScreen
        '
        Me.PictureBoxScreen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBoxScreen.Name = "PictureBoxScreen"
        Me.PictureBoxScreen.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBoxScreen.TabIndex = 0
        Me.PictureBoxScreen.TabStop = False
        '
        'lblSavedTo
        '
        Me.lblSavedTo.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblSavedTo.Name = "lblSavedTo"
        Me.lblSavedTo.Size = New System.Drawing.Size(640, 20)
        Me.lblSavedTo.TabIndex = 1
        '
        'ScreenCapture
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(640, 420)
        Me.Controls.Add(Me.PictureBoxScreen)
        Me.Controls.Add(Me.lblSavedTo)
        Me.Name = "ScreenCapture"
        Me.Text = "צילום מסך"
        CType(Me.PictureBoxScreen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PictureBoxScreen As System.Windows.Forms.PictureBox
    Friend WithEvents lblSavedTo As System.Windows.Forms.Label
End Class
