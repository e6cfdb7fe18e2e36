<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
 Partial Class lisd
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
        Me.TextBoxlisd_gif = New System.Windows.Forms.TextBox()
        Me.btnSavelisd_gif = New System.Windows.Forms.Button()
        Me.btnReload = New System.Windows.Forms.Button()
        Me.btnDosEditor = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'TextBoxlisd_gif
        '
        Me.TextBoxlisd_gif.Dock = System.Windows.Forms.DockStyle.Top
        Me.TextBoxlisd_gif.Location = New System.Drawing.Point(0, 0)
        Me.TextBoxlisd_gif.Multiline = True
        Me.TextBoxlisd_gif.Name = "TextBoxlisd_gif"
        Me.TextBoxlisd_gif.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBoxlisd_gif.Size = New System.Drawing.Size(484, 229)
        Me.TextBoxlisd_gif.TabIndex = 0
        '
        'btnSavelisd_gif
        '
        Me.btnSavelisd_gif.Location = New System.Drawing.Point(12, 235)
        Me.btnSavelisd_gif.Name = "btnSavelisd_gif"
        Me.btnSavelisd_gif.Size = New System.Drawing.Size(109, 23)
        Me.btnSavelisd_gif.TabIndex = 1
        Me.btnSavelisd_gif.Text = "שמור קובץ"
        Me.btnSavelisd_gif.UseVisualStyleBackColor = True
        '
        'btnReload
        '
        Me.btnReload.Location = New System.Drawing.Point(184, 235)
        Me.btnReload.Name = "btnReload"
        Me.btnReload.Size = New System.Drawing.Size(109, 23)
        Me.btnReload.TabIndex = 2
        Me.btnReload.Text = "רענן"
        Me.btnReload.UseVisualStyleBackColor = True
        '
        'btnDosEditor
        '
        Me.btnDosEditor.Location = New System.Drawing.Point(363, 235)
        Me.btnDosEditor.Name = "btnDosEditor"
        Me.btnDosEditor.Size = New System.Drawing.Size(109, 23)
        Me.btnDosEditor.TabIndex = 3
        Me.btnDosEditor.Text = "DOS EDITOR"
        Me.btnDosEditor.UseVisualStyleBackColor = True
        '
        'lisd
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(484, 267)
        Me.Controls.Add(Me.btnDosEditor)
        Me.Controls.Add(Me.btnReload)
        Me.Controls.Add(Me.btnSavelisd_gif)
        Me.Controls.Add(Me.TextBoxlisd_gif)
        Me.Name = "lisd"
        Me.Text = "רישיונות"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TextBoxlisd_gif As System.Windows.Forms.TextBox
    Friend WithEvents btnSavelisd_gif As System.Windows.Forms.Button
    Friend WithEvents btnReload As System.Windows.Forms.Button
    Friend WithEvents btnDosEditor As System.Windows.Forms.Button
End Class
