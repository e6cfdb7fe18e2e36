' The Password dialog, PasswordAccess and the licence editor.
Public Class DialogTests
    Inherits InstallTest

    ''' <summary>
    ''' Answer is queued before the click because the box is modal. Click returns only once the box
    ''' is closed and its text has been recorded in Shown.
    ''' </summary>
    <Fact>
    Public Sub PasswordShowsASerialAndStaysOpenOnAWrongPassword()
        Dim Pwd As New Password
        Pwd.Show()
        Assert.Matches("^\d+$", Pwd.LblSerial.Text)

        Pwd.txtbxPass.Text = "wrong"
        Answer("OK")
        Click(Pwd.OK_Button)
        Assert.Equal({"נסה שנית בבקשה"}, Shown)
        Assert.NotEqual(DialogResult.OK, Pwd.DialogResult)
        Assert.True(Pwd.Visible)
    End Sub

    <Fact>
    Public Sub CtrlZInThePasswordDialogOpensPasswordAccess()
        Dim Pwd As New Password
        Pwd.Show()
        ' &H100 is the key-down message. ProcessCmdKey is protected on Form, so it is invoked by
        ' reflection with Ctrl+Z as the key data.
        Dim CtrlZ = Message.Create(Pwd.txtbxPass.Handle, &H100, New IntPtr(Keys.Z), IntPtr.Zero)
        GetType(Form).GetMethod("ProcessCmdKey", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Pwd, {CtrlZ, Keys.Control Or Keys.Z})

        Assert.Single(System.Windows.Forms.Application.OpenForms.OfType(Of PasswordAccess))
    End Sub

    <Fact>
    Public Sub PasswordAccessGivesACodeForTheSecretAndASerial()
        ' TextBox3 takes the secret and TextBox2 the serial. Button1 puts a code of digits only in
        ' TextBox1.
        Dim Access As New PasswordAccess
        Access.Show()
        Access.TextBox3.Text = "megama"
        Access.TextBox2.Text = "1234"
        Click(Access.Button1)
        Assert.Matches("^\d+$", Access.TextBox1.Text)
    End Sub

    ''' <summary>
    ''' A wrong secret is reported on the label with no box. A serial that is not a number raises a
    ''' box, so Answer is queued only before the second click.
    ''' </summary>
    <Fact>
    Public Sub PasswordAccessRefusesAWrongSecretAndASerialThatIsNoNumber()
        Dim Access As New PasswordAccess
        Access.Show()
        Access.TextBox3.Text = "wrong"
        Access.TextBox2.Text = "1234"
        Click(Access.Button1)
        Assert.Equal("Try Again!", Access.lblMsgToclient.Text)
        Assert.Equal("", Access.TextBox1.Text)

        Access.TextBox3.Text = "megama"
        Access.TextBox2.Text = "12a"
        Answer("OK")
        Click(Access.Button1)
        Assert.StartsWith("מחרוזת הקלט לא נומרית", Shown.Single())
        Assert.Equal("", Access.TextBox1.Text)
    End Sub

    <Fact>
    Public Sub LisdLoadsReloadsSavesAndOpensTheDosEditor()
        ' The file has an empty line between its two entries and ends in a newline. The editor
        ' shows the entries without the empty line, with an empty last line after the final
        ' newline.
        File.WriteAllText(Path.Combine(Data, "lisd.gif"), "12345" & ThisKey & "FILENGiLGN_PC1_bob" & vbLf & vbLf & "54321" & OtherKey & "FILENGiLGN_PC2_ann" & vbLf)
        ' As Edit licences (radbtnEditLicense) shows it after the Password check: the form's default instance.
        Dim Editor = Global.Application.My.MyProject.Forms.lisd
        Editor.Show()
        Assert.Equal({"12345" & ThisKey & "FILENGiLGN_PC1_bob", "54321" & OtherKey & "FILENGiLGN_PC2_ann", ""}, Editor.TextBoxlisd_gif.Lines)

        WriteLisd(Data, "11111" & OtherKey & "FILENGiLGN_PC3_joe")
        Click(Editor.btnReload)
        Assert.Equal({"11111" & OtherKey & "FILENGiLGN_PC3_joe", ""}, Editor.TextBoxlisd_gif.Lines)

        ' What the Save button runs after the Password check.
        Editor.TextBoxlisd_gif.Text = "22222" & OtherKey & "fILENGiLGN_PC4_sue"
        ' SaveTextToFile returns True after writing, and the entry comes back exactly as typed,
        ' lowercase f included.
        Assert.True(Editor.SaveTextToFile(Editor.TextBoxlisd_gif.Text, Editor.LocateLisd_gif()))
        Assert.Equal({"22222" & OtherKey & "fILENGiLGN_PC4_sue"}, ReadLisd(Data))

        ' Recorder puts a script named edit first on PATH. The button passes it the lisd.gif path,
        ' joined to the data folder with a backslash.
        Dim Edit = Recorder("edit")
        Click(Editor.btnDosEditor)
        Assert.Equal({Data & "\lisd.gif"}, Recorded(Edit))
    End Sub
End Class
