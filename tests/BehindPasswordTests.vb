' The jobs behind the Password dialog: each test calls the code that runs after the check.
Public Class BehindPasswordTests
    Inherits InstallTest

    ' Licence lines as the program writes them end in _machine_user.
    Private ReadOnly Here As String = "_" & Environment.MachineName & "_" & Environment.UserName

    ''' <summary>
    ''' The form is shown first so that its Load reads ftd.ssi. ChangePath takes the folder from
    ''' FolderBrowserDialog1, so the OK answer is queued before the call, and the user id 12345
    ''' written by NewInstall is kept in the second line.
    ''' </summary>
    <Fact>
    Public Sub ChangePathRewritesFtdSsiWithTheChosenFolder()
        Form.Show()
        Dim NewData = Path.Combine(Data, "Moved")
        Form.FolderBrowserDialog1.SelectedPath = NewData
        Answer("OK")
        Form.ChangePath()

        Assert.Equal({NewData, "12345"}, File.ReadAllLines(FtdSsi))
        Assert.Equal(NewData, Form.txtBxPath1.Text)
    End Sub

    <Fact>
    Public Sub ChangeUserRenamesTheUserInLisdGifAndFtdSsi()
        ' Only the line with this computer's key gets the new id. Ann's line, which has another
        ' key, must come back unchanged and still first.
        Dim Ann = "54321" & OtherKey & "FILENGiLGN_PC2_ann"
        WriteLisd(Data, Ann, "12345" & ThisKey & "FILENGiLGN_PC1_bob")
        Form.Show()
        Form.txtBxUserId1.Text = "67890"
        Form.ChangeUserId(Form.txtBxUserId1.Text, Form.LocateLisd_gif())

        Assert.Equal({Ann, "67890" & ThisKey & "FILENGiLGN_PC1_bob"}, ReadLisd(Data))
        Assert.Equal({Data, "67890"}, File.ReadAllLines(FtdSsi))
    End Sub

    ''' <summary>
    ''' ftd.ssi holds only the data folder here, so there is no user id to replace. ChangeUserId
    ''' returns False and NewLicense leaves lisd.gif as it was, both with one line and after an
    ''' empty second line is added.
    ''' </summary>
    <Fact>
    Public Sub ChangeUserAndNewLicenseLeaveTheFilesWhereFtdSsiHasNoUserId()
        Dim Bob = "12345" & ThisKey & "FILENGiLGN_PC1_bob"
        WriteLisd(Data, Bob)
        File.WriteAllText(FtdSsi, Data & vbCrLf)
        Form.Show()
        Form.txtBxUserId1.Text = "67890"
        ' Unchecking the radio button runs its handler too.
        GetType(RadioButton).GetMethod("OnCheckedChanged", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Form.radbtnChgUsr, {EventArgs.Empty})

        ' Running the handler must not wipe the id that was typed.
        Assert.Equal("67890", Form.txtBxUserId1.Text)
        Assert.Equal(False, Form.ChangeUserId(Form.txtBxUserId1.Text, Form.LocateLisd_gif()))
        ' NewLicense is private, so it is reached by reflection. Its arguments here are the
        ' lisd.gif path, an empty string, False and the all-capital default letters.
        Dim NewLicense = GetType(TripleSolneNor).GetMethod("NewLicense", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        NewLicense.Invoke(Form, {Form.LocateLisd_gif(), "", False, "FILENGiLGN"})
        File.WriteAllText(FtdSsi, Data & vbCrLf & vbCrLf)
        NewLicense.Invoke(Form, {Form.LocateLisd_gif(), "", False, "FILENGiLGN"})

        Assert.Equal({Bob}, ReadLisd(Data))
        Assert.Equal("אין מספר משתמש בקובץ המקומי", Form.lblMsgToclient.Text)
    End Sub

    <Fact>
    Public Sub NewLicenseReplacesTheUsersLineWithTheDefaultLicence()
        ' Bob's line has this computer's key and mixed-case letters. It is kept as a line starting
        ' with Deleted, and a new line is appended with the default letters and this machine and
        ' user. Ann's line keeps its place.
        Dim Ann = "54321" & OtherKey & "fILENGiLGN_PC2_ann"
        WriteLisd(Data, "12345" & ThisKey & "fIlengiLGN_PC1_bob", Ann)
        Form.Show()
        Dim NewLicense = GetType(TripleSolneNor).GetMethod("NewLicense", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        NewLicense.Invoke(Form, {Form.LocateLisd_gif(), "", False, "FILENGiLGN"})

        Dim Lines = ReadLisd(Data)
        Assert.Equal(Ann, Lines(0))
        Assert.StartsWith("Deleted", Lines(1))
        Assert.StartsWith("12345" & ThisKey & "FILENGiLGN" & Here, Lines(2))
        Assert.Equal(3, Lines.Length)
    End Sub

    <Fact>
    Public Sub ChangeComputerRewritesTheLineWhereTheKeyMatches()
        ' The key matches although the machine and user differ, so the line is replaced. The old
        ' line is marked Deleted, and the new one keeps the letters FIlengiLGN and ends in this
        ' machine and user.
        Dim Ann = "54321" & OtherKey & "fILENGiLGN_PC2_ann"
        WriteLisd(Data, "12345" & ThisKey & "FIlengiLGN_OLDPC_old", Ann)
        Form.Show()
        Form.ChangeComputer()

        Dim Lines = ReadLisd(Data)
        Assert.Equal(Ann, Lines(0))
        Assert.StartsWith("Deleted", Lines(1))
        Assert.Equal("12345" & ThisKey & "FIlengiLGN" & Here, Lines(2))
        Assert.Equal("כתיבה לקובץ בוצעה בהצלחה", Form.lblMsgToclient.Text)
    End Sub

    <Fact>
    Public Sub ChangeComputerLeavesALineOfAnotherComputer()
        ' With another computer's key, only the message changes and lisd.gif reads back line for
        ' line as it was.
        Dim Lines = {"12345" & OtherKey & "FILENGiLGN_OLDPC_old"}
        WriteLisd(Data, Lines)
        Form.Show()
        Form.ChangeComputer()

        Assert.Equal("שם מפתח לא תואם למחשב זה", Form.lblMsgToclient.Text)
        Assert.Equal(Lines, ReadLisd(Data))
    End Sub

    ''' <summary>
    ''' Items 1 and 3 are ticked and item 0 is not. Refresh rereads lisd.gif, so seeing just these
    ''' two listed shows the change reached the file, and the unlicensed item 0 keeps the warning
    ''' set.
    ''' </summary>
    <Fact>
    Public Sub ChangeModulesLicensesTheTickedModules()
        WriteLisd(Data, "12345" & ThisKey & "FILENGiLGN_PC1_bob")
        Form.Show()
        For i = 0 To 5
            Form.UnCheckedListBoxLicense.SetItemChecked(i, i = 1 Or i = 3)
        Next
        Form.ChangeModules()
        Click(Form.btnRefreshModels)

        Assert.Equal({Form.UnCheckedListBoxLicense.Items(1), Form.UnCheckedListBoxLicense.Items(3)}, Form.CheckedListBoxLicense.Items.Cast(Of Object))
        Assert.NotEqual("", Form.LicenseWarninglbl.Text)
    End Sub
End Class
