Public Class ScreenCapture

    Private Sub ScreenCapture_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The file that goes to support, in the install folder that SendBug_Click opens in explorer.
        Dim CapturePath As String = IO.Path.Combine(System.Windows.Forms.Application.StartupPath, "ScreenCapture.png")
        Dim Bounds As Rectangle = Screen.PrimaryScreen.Bounds
        Dim Shot As New Bitmap(Bounds.Width, Bounds.Height)
        Using g As Graphics = Graphics.FromImage(Shot)
            g.CopyFromScreen(Bounds.Location, Point.Empty, Bounds.Size)
        End Using
        PictureBoxScreen.Image = Shot
        Shot.Save(CapturePath, Imaging.ImageFormat.Png)
        lblSavedTo.Text = CapturePath
    End Sub
End Class
