Public Class ComputerInformation

    Private Sub ComputerInformation_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' ComputerInfo() separates the details with "%0A", the line break of a mail link.
        TextBoxInfo.Text = My.Forms.TripleSolneNor.ComputerInfo().Replace("%0A", System.Environment.NewLine)
    End Sub
End Class
