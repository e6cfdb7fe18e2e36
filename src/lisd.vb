Public Class lisd
    ''' <summary>
    ''' Field initializers run in declaration order, so this must be set before ftd_ssi uses it, and
    ''' ftd_ssi before lisd_gifPath calls LocateLisd_gif.
    ''' </summary>
    Dim RootDirpath As String = System.Windows.Forms.Application.StartupPath
    Dim ftd_ssi As String = RootDirpath + "\ftd.ssi"
    ''' <summary>
    ''' Resolved once when the form is built; load, reload and save all reuse this path.
    ''' </summary>
    Dim lisd_gifPath As String = LocateLisd_gif()
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

    End Sub
    Public Sub lisd_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Read_from_File returns Nothing for a missing or unreadable file, which leaves the box
        ' empty.
        Dim lines() As String = Read_from_File(lisd_gifPath)

        TextBoxlisd_gif.Clear()

        If lines Is Nothing Then Return

        For i = 0 To lines.Length - 1

            ' Blank lines are dropped, so lines "a", "", "b" display as "a" and "b", each ending
            ' in a newline.
            If lines(i) <> "" Then
                TextBoxlisd_gif.Text = TextBoxlisd_gif.Text + lines(i) + System.Environment.NewLine
            End If

        Next

    End Sub

    'פתיחת קובץ הפעלה 
    Public Function LocateLisd_gif() As String
        If System.IO.File.Exists(ftd_ssi) = False Then
            MessageBox.Show("אין קובץ הפעלה ראשוני. התקשרו לתמיכה 03-5550123. SSI")
            Me.Close()
        End If
        Dim lines() As String = Read_from_File(ftd_ssi)
        If lines Is Nothing Then Return ""
        ' Only the first line of the startup file is used, as a folder, e.g. C:\Data becomes
        ' C:\Data\lisd.gif.
        Dim lisd_gif_Location = lines(0)
        lisd_gif_Location += "\lisd.gif"

        Return lisd_gif_Location

    End Function
    ' פונקציית קריאת קובץ
    Public Function Read_from_File(ByVal FileFullPath As String) As String()

        If System.IO.File.Exists(FileFullPath) Then
            Try
                ' Read errors show a message box instead of being thrown.
                Return System.IO.File.ReadAllLines(FileFullPath, System.Text.Encoding.UTF8)
            Catch ex As Exception
                MessageBox.Show("Read_from_File : " + ex.Message)
                Return Nothing
            End Try
        Else
            Return Nothing
        End If
    End Function
    ' פונקציית שמירה
    Function SaveTextToFile(ByVal strData As String, _
            ByVal FullPath As String, _
            Optional ByVal ErrInfo As String _
            = "") As Boolean
        Dim bAns As Boolean
        Dim objWriter As System.IO.StreamWriter
        bAns = False
        Try
            ' False for append means the file is overwritten.
            objWriter = New System.IO.StreamWriter(FullPath, False)

            objWriter.Write(strData + System.Environment.NewLine)
            objWriter.Close()
            bAns = True


        Catch Ex As Exception
            ErrInfo = Ex.Message
        End Try
        Return bAns
    End Function
    Private Sub btnSavelisd_gif_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSavelisd_gif.Click
        Dim psd As New Password()
        ' Cancelling the password dialog exits the whole application instead of skipping the save.
        If psd.ShowDialog() <> Windows.Forms.DialogResult.OK Then
            System.Windows.Forms.Application.Exit()
        Else
            ' Blank lines dropped on load are not written back.
            Dim result As Boolean = SaveTextToFile(TextBoxlisd_gif.Text, lisd_gifPath)
            If result = True Then
                MessageBox.Show("קובץ רישיונות חודש בהצלחה")
            End If
        End If
    End Sub

    Private Sub btnReload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReload.Click
        ' Same steps as lisd_Load, discarding unsaved edits.
        Dim lines() As String = Read_from_File(lisd_gifPath)

        TextBoxlisd_gif.Clear()

        If lines Is Nothing Then Return

        For i = 0 To lines.Length - 1
            If lines(i) <> "" Then
                TextBoxlisd_gif.Text = TextBoxlisd_gif.Text + lines(i) + System.Environment.NewLine
            End If
        Next
    End Sub

    Private Sub btnDosEditor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDosEditor.Click
        ' Resolves the path again from the startup file instead of using the stored field.
        Dim LisdPath As String = LocateLisd_gif()
        ' Chr(34) is a double quote, so a path with spaces reaches the editor as one argument.
        LisdPath = Chr(34) + LisdPath + Chr(34)
        System.Diagnostics.Process.Start("edit", LisdPath)
    End Sub
End Class
