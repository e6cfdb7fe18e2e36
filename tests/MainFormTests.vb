''' <summary>
''' Checks what the main form does when it is shown and behind its own buttons, without going
''' through the Password dialog. Each test writes lisd.gif in the data folder that ftd.ssi names,
''' then shows the form so that its Load reads both files. It then clicks buttons through Click and
''' reads back the fields, the two list boxes and the files. A line's licensed modules come from the
''' case of its licence letters, and its user entry is the line without its key and letters.
''' </summary>
Public Class MainFormTests
    Inherits InstallTest

    <Fact>
    Public Sub StartFillsFieldsMovesThisComputersLineLastAndListsUsersAndModules()
        ' Mine carries this computer's key and is written first, while Joe's key is built by Key
        ' from another MAC. After Load, this computer's line is moved last, and each user entry is
        ' id_machine_user without the key or the letters.
        Dim Mine = "12345" & ThisKey & "FILENGiLGN_PC1_bob"
        Dim Ann = "54321" & OtherKey & "fILENGiLGN_PC2_ann"
        Dim Joe = "11111" & Key("22-22-22-22-22-22") & "FILENGiLGN_PC3_joe"
        WriteLisd(Data, Mine, Ann, Joe)
        Form.Show()

        Assert.Equal("12345", Form.txtBxUserId1.Text)
        Assert.Equal(Data, Form.txtBxPath1.Text)
        Assert.Equal({Ann, Joe, Mine}, ReadLisd(Data))
        Assert.Equal({"54321_PC2_ann", "11111_PC3_joe", "12345_PC1_bob"}, Form.CheckedListBoxUsers.Items.Cast(Of String))
        Assert.Equal(Form.UnCheckedListBoxLicense.Items.Cast(Of Object), Form.CheckedListBoxLicense.Items.Cast(Of Object))
        Assert.Equal("", Form.LicenseWarninglbl.Text)
    End Sub

    ''' <summary>
    ''' Each of the first six letters stands for the module at the same index, and a capital means
    ''' licensed. In fIlENGiLGN the f and l are lowercase, so items 1, 3, 4 and 5 are listed, and
    ''' leaving item 0 out sets the warning.
    ''' </summary>
    <Fact>
    Public Sub StartWarnsWhereTheBasePackageIsNotLicensed()
        WriteLisd(Data, "12345" & ThisKey & "fIlENGiLGN_PC1_bob")
        Form.Show()

        Assert.NotEqual("", Form.LicenseWarninglbl.Text)
        Assert.Equal({Form.UnCheckedListBoxLicense.Items(1), Form.UnCheckedListBoxLicense.Items(3), Form.UnCheckedListBoxLicense.Items(4), Form.UnCheckedListBoxLicense.Items(5)}, Form.CheckedListBoxLicense.Items.Cast(Of Object))
    End Sub

    <Fact>
    Public Sub StartOutsideTheInstallFolderSaysItCantRun()
        ' Without Triple-A.exe beside the program, Load shows this message and leaves the user id
        ' field empty.
        File.Delete(Path.Combine(InstallFolder, "Triple-A.exe"))
        WriteLisd(Data, "12345" & ThisKey & "FILENGiLGN_PC1_bob")
        Form.Show()

        Assert.Equal("התוכנה לא יכולה לפעול. היא לא נמצאת בנתיב ההתקנה הראשי", Form.lblMsgToclient.Text)
        Assert.Equal("", Form.txtBxUserId1.Text)
    End Sub

    <Fact>
    Public Sub ReloadAndRefreshReadTheFilesAgain()
        WriteLisd(Data, "12345" & ThisKey & "FILENGiLGN_PC1_bob")
        Form.Show()
        ' lisd.gif changes after Load. FIlengiLGN has capitals only at F and I, so Refresh lists
        ' items 0 and 1, and Reload rebuilds the user list from the new file.
        WriteLisd(Data, "54321" & OtherKey & "FILENGiLGN_PC2_ann", "12345" & ThisKey & "FIlengiLGN_PC1_bob")

        Click(Form.btnRefreshModels)
        Assert.Equal({Form.UnCheckedListBoxLicense.Items(0), Form.UnCheckedListBoxLicense.Items(1)}, Form.CheckedListBoxLicense.Items.Cast(Of Object))

        Click(Form.btnReloadForm)
        Assert.Equal({"54321_PC2_ann", "12345_PC1_bob"}, Form.CheckedListBoxUsers.Items.Cast(Of String))
    End Sub

    <Fact>
    Public Sub PathFillsThePathFieldFromTheFolderBrowser()
        Form.Show()
        ' The folder browser is modal, so a timer polls for it while Click blocks. It sets
        ' SelectedPath through the browser's private owner field and presses OK, which lets Click
        ' return.
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick,
            Sub()
                Dim Browser = System.Windows.Forms.Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Text = "Browse For Folder")
                If Browser Is Nothing Then Return
                t.Stop()
                CType(Browser.GetType().GetField("owner", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(Browser), FolderBrowserDialog).SelectedPath = Data
                Browser.Controls.OfType(Of Button).First(Function(b) b.Text = "OK").PerformClick()
            End Sub
        t.Start()

        Click(Form.btnGetDirPath)
        Assert.Equal(Data, Form.txtBxPath1.Text)
    End Sub

    <Fact>
    Public Sub CreateMainFileWritesFtdSsiOrSaysWhatIsMissing()
        Form.Show()
        ' The folder is written to ftd.ssi although it does not exist yet. With an empty user id
        ' the form reports the gap and leaves the file as it was.
        Form.txtBxPath1.Text = Path.Combine(Data, "New")
        Form.txtBxUserId1.Text = "67890"
        Click(Form.btnCreatFTDSSI)
        Assert.Equal({Path.Combine(Data, "New"), "67890"}, File.ReadAllLines(FtdSsi))

        Form.txtBxUserId1.Text = ""
        Click(Form.btnCreatFTDSSI)
        Assert.Equal("לא קיימת שורת כתובת או שם משתמש", Form.lblMsgToclient.Text)
        Assert.Equal({Path.Combine(Data, "New"), "67890"}, File.ReadAllLines(FtdSsi))
    End Sub

    <Fact>
    Public Sub ExitClosesTheForm()
        Form.Show()
        Click(Form.btnExit)
        Assert.True(Form.IsDisposed)
    End Sub
End Class
