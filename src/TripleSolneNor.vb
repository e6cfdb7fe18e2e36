Imports System.IO
Imports System.Text
Imports System.Text.RegularExpressions
Imports System.Net.NetworkInformation
Public Class TripleSolneNor
    ''' <summary>
    ''' Folder the running executable started from; every data file this form reads or writes is
    ''' located relative to it.
    ''' </summary>
    Public RootDirpath As String = System.Windows.Forms.Application.StartupPath
    Dim ftd_ssi As String = RootDirpath + "\ftd.ssi"
    Public VelrovikPhoneNo As String = " 03-5550100  שלוחה 1 "

    ''' <summary>
    ''' Runs when the form loads and again from btnReloadForm. Duplicate licence lines for this
    ''' computer are collapsed first, so the licence and user lists filled next see at most one line
    ''' for it. After that, ftd.ssi is read into the text boxes only when Triple-A.exe sits in the
    ''' startup folder.
    ''' </summary>
    Sub TripleSolneNor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim VersionInForm As String
        CheckDuplicatedMacAddressInLISD_LSB()
        VersionInForm = GetVersionNumber()
        VersionNumber.Text = VersionInForm

        LicenseTab1()
        UsersLicensesList()
        Dim FTD() As String
        If File.Exists(RootDirpath + "\" + "Triple-A.exe") Then
            If File.Exists(ftd_ssi) Then
                FTD = Read_from_File(ftd_ssi)
                ' Both lines of ftd.ssi are needed (path and user id); a file holding only the
                ' path is reported as missing its main user.
                If FTD.Length > 1 Then
                    txtBxUserId1.Text = FTD(1)
                    txtBxPath1.Text = FTD(0)
                Else
                    lblMsgToclient.Text = "קובץ משתמש ראשי לא קיים"
                End If
            End If
        Else
            lblMsgToclient.Text = "התוכנה לא יכולה לפעול. היא לא נמצאת בנתיב ההתקנה הראשי"
            Return
        End If

    End Sub

    Function LocateLisd_gif() As String
        Dim FTD() As String
        Dim LisdPath As String

        If Not File.Exists(ftd_ssi) Then
            lblMsgToclient.Text = "אין קובץ הפעלה ראשוני. התקשרו לתמיכה 03-5550100. SSI"
            Return ""
        End If

        FTD = Read_from_File(ftd_ssi)
        If FTD.Length > 0 Then
            LisdPath = FTD(0)
            If LisdPath <> "" Then
                LisdPath += "\lisd.gif"
                Return LisdPath
            Else
                lblMsgToclient.Text = "נדרשת יצירת קובץ ראשי חדש"
                Return ""
            End If
        Else
            lblMsgToclient.Text = "נדרשת יצירת קובץ ראשי חדש"
            Return ""
        End If


    End Function

    ''' <summary>
    ''' Returns every line of the file read as UTF-8, or Nothing when the file does not exist or the
    ''' read throws. Callers must test for Nothing before using Length.
    ''' </summary>
    Function Read_from_File(ByVal FileFullPath As String) As String()
        If File.Exists(FileFullPath) Then
            Try
                Return File.ReadAllLines(FileFullPath, System.Text.Encoding.UTF8)
            Catch err As Exception
                lblMsgToclient.Text = "Read_from_File : " & err.Message
                Return Nothing

            End Try
        Else
            Return Nothing
        End If

    End Function

    ''' <summary>
    ''' Reads the whole file through a StreamReader that detects a byte-order mark. On any exception
    ''' it puts the message in the ByRef ErrInfo and returns "", so an unreadable file and an empty
    ''' file look the same to callers.
    ''' </summary>
    Function GetFileContents(ByVal FullPath As String, _
                        Optional ByRef ErrInfo As String = "") As String
        Dim strContents As String

        Try

            Dim sr As StreamReader = New StreamReader(FullPath, True)
            strContents = sr.ReadToEnd()
            sr.Close()
            Return strContents
        Catch Ex As Exception

            ErrInfo = Ex.Message
        End Try
        Return ""
    End Function

    ''' <summary>
    ''' Writes strData followed by one NewLine. By default it appends and creates the file if
    ''' needed; passing Append False overwrites. Returns True only when the write and close both
    ''' succeed.
    ''' </summary>
    Public Function SaveTextToFile(ByVal strData As String, _
                     ByVal FullPath As String, _
                      Optional ByVal ErrInfo As String = "", _
                      Optional ByVal Append As Boolean = True) As Boolean
        Dim bAns As Boolean = False
        Dim objWriter As StreamWriter
        Dim Eof_strData As String = System.Environment.NewLine

        Try
            objWriter = New StreamWriter(FullPath, Append) ' !!append true!!
            objWriter.Write(strData + Eof_strData)
            objWriter.Close()
            bAns = True
        Catch Ex As Exception
            ErrInfo = Ex.Message
        End Try
        Return bAns
    End Function

    ''' <summary>
    ''' Returns the MAC address of the first non-loopback interface, formatted with dashes. Example:
    ''' a PhysicalAddress of "001A2B3C4D5E" (12 hex digits) becomes "00-1A-2B-3C-4D-5E", 17
    ''' characters. An interface with an empty address makes Insert throw; the Catch then shows a
    ''' no-network message and "" is returned.
    ''' </summary>
    Function ReadMacAddress()
        Dim MacAddress As String
        Dim NetAdd As String
        Dim NI As NetworkInterface
        Try

            ' The loop returns on the first interface it formats, so the order
            ' GetAllNetworkInterfaces reports decides which MAC identifies this computer.
            For Each NI In NetworkInterface.GetAllNetworkInterfaces
                If NI.NetworkInterfaceType = NetworkInterfaceType.Loopback Then Continue For

                NetAdd = NI.GetPhysicalAddress.ToString
                MacAddress = NetAdd

                MacAddress = MacAddress.Insert(2, "-")
                MacAddress = MacAddress.Insert(5, "-")
                MacAddress = MacAddress.Insert(8, "-")
                MacAddress = MacAddress.Insert(11, "-")
                MacAddress = MacAddress.Insert(14, "-")

                Return MacAddress
            Next

        Catch Ex As Exception
            lblMsgToclient.Text = "אין או לא זוהה חיבור לרשת במחשב"
        End Try
        Return ""

    End Function

    Function GetComputerName()
        Dim ComputerName As String = ""

        Return ComputerName
    End Function
    Function GetUserName()
        Dim UserName As String = ""

        Return UserName
    End Function

    ''' <summary>
    ''' CheckedChanged fires on uncheck as well, hence the Checked test. The user must confirm, and
    ''' then pass the Password dialog; cancelling that dialog exits the whole application rather
    ''' than just this action.
    ''' </summary>
    Private Sub radbtnChgMacAdd_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radbtnChgMacAdd.CheckedChanged
        If radbtnChgMacAdd.Checked = True Then

            If MsgBox("האם אתה בטוח שברצונך לשנות את כתובת המחשב", vbYesNo, "שינוי כתובת מחשב") = MsgBoxResult.No Then Return

            Dim PWD As New Password
            If Not PWD.ShowDialog() = Windows.Forms.DialogResult.OK Then
                System.Windows.Forms.Application.Exit()
                Return
            End If
            ChangeComputer()

        End If

    End Sub

    ' Change computer (radbtnChgMacAdd), after the Password check: rewrites this user's line where its key matches this computer.
    Sub ChangeComputer()
        Dim UserId As String
        Dim ComputerMac As String
        Dim FileLicense As String
        ' Finds the user id from lisd.gif that also appears in ftd.ssi. An empty result means no
        ' licence line belongs to this installation, and nothing is changed.
        UserId = CheckedUserId(LocateLisd_gif)
        If Not UserId = "" Then

            ' The encoded MAC is Base64 of the 17-character dashed address, giving 24 characters.
            ' That is exactly the field stored after the 5-character user id in each licence line.
            ComputerMac = TextCodec(ReadMacAddress(), False)
            FileLicense = GetLicenseFromFile(LocateLisd_gif)
            ' The rewrite proceeds only when the MAC stored on the user's licence line equals this
            ' computer's encoded MAC.
            Dim ParamFound As Boolean = CompareMacAddress(ComputerMac, ReadMacFromFilebyUserId(ftd_ssi, UserId))
            If ParamFound = True Then
                ' Replaces each of the user's lines with a "Deleted" timestamp before the new line
                ' is appended. This keeps a single live line per user id.
                DeleteUserId(UserId, LocateLisd_gif)

                ' New licence line layout: user id (5) + encoded MAC (24) + licence code (10) +
                ' "_machine_user". Later code relies on these offsets, 0, 5, 29 and 39.
                If SaveTextToFile(UserId + ComputerMac + FileLicense + "_" + System.Environment.MachineName.ToString + "_" + System.Environment.UserName.ToString, LocateLisd_gif) Then
                    lblMsgToclient.Text = "כתיבה לקובץ בוצעה בהצלחה"
                End If

            Else
                lblMsgToclient.Text = "שם מפתח לא תואם למחשב זה"
            End If
        End If
    End Sub

    ''' <summary>
    ''' After a successful Password check, renames the user id inside lisd.gif to the text box
    ''' value. Whether or not the rename happens, the text boxes are then reloaded from ftd.ssi,
    ''' because ChangeUserId rewrites that file too.
    ''' </summary>
    Private Sub radbtnChgUsr_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radbtnChgUsr.CheckedChanged
        Dim UserIdInFile() As String
        If radbtnChgUsr.Checked = True Then

            Dim PWD As New Password
            If Not PWD.ShowDialog() = Windows.Forms.DialogResult.OK _
            Then
                System.Windows.Forms.Application.Exit()
                Return
            End If

            Dim NewUserid As String

            If Not txtBxUserId1.Text = "" Then
                NewUserid = txtBxUserId1.Text
                If ChangeUserId(NewUserid, LocateLisd_gif) = False Then
                    lblMsgToclient.Text = "לא ניתן לשנות שם משתמש"
                    Return
                End If
                lblMsgToclient.Text = " שם משתמש השתנה " + NewUserid
            End If

        End If
        UserIdInFile = Read_from_File(ftd_ssi)
        If UserIdInFile IsNot Nothing AndAlso UserIdInFile.Length > 1 Then
            txtBxUserId1.Text = UserIdInFile(1)
            txtBxPath1.Text = UserIdInFile(0)
        End If
    End Sub

    Private Sub radbtnChgPath_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radbtnChgPath.CheckedChanged
        If radbtnChgPath.Checked = True Then

            Dim PWD As New Password
            If Not PWD.ShowDialog() = Windows.Forms.DialogResult.OK Then
                System.Windows.Forms.Application.Exit()
                Return
            End If
            ChangePath()

        End If
    End Sub

    ' Change path (radbtnChgPath), after the Password check: ftd.ssi rewritten with the folder chosen.
    Sub ChangePath()
        Dim UserIdInFile() As String
        Dim NewPath As String

        FolderBrowserDialog1.ShowDialog()
        NewPath = FolderBrowserDialog1.SelectedPath


        ' Both lines of ftd.ssi are needed, so no write happens without a user id in the text box.
        If txtBxUserId1.Text = "" Then
            lblMsgToclient.Text = "כתיבה לקובץ ראשי נכשלה"
            Return
        End If


        ' Append is False, so ftd.ssi is replaced by exactly two lines: the folder and the user
        ' id.
        If SaveTextToFile(NewPath + System.Environment.NewLine + txtBxUserId1.Text, ftd_ssi, , False) Then
            lblMsgToclient.Text = "כתיבה לקובץ ראשי בוצעה בהצלחה"

        Else
            lblMsgToclient.Text = "כתיבה לקובץ ראשי נכשלה"

            Return

        End If
        ' Reads the file back so the text boxes show what was actually written.
        UserIdInFile = Read_from_File(ftd_ssi)
        txtBxUserId1.Text = UserIdInFile(1)
        txtBxPath1.Text = UserIdInFile(0)
    End Sub

    ''' <summary>
    ''' Offers two ways to report a problem. With Outlook, the command line asks Outlook for a new
    ''' message with the recipients, subject and body, and attaches a log file whose path is built
    ''' from character codes. Without Outlook, it opens a mailto link and, after a one-second pause,
    ''' an Explorer window on the install folder.
    ''' </summary>
    Private Sub BtnSendErrEmailOutlook_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSendErrEmailOutlook.Click
        If MessageBox.Show("האם יש ברשותך אווטלוק/outlook?", "Outlook Or Not?", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1, MessageBoxOptions.DefaultDesktopOnly, False) = DialogResult.Yes Then

            Dim Cmd As String
            Dim q As String
            q = Chr(34)
            ' In Outlook's command line, q (a double quote) wraps the recipient/subject/body
            ' argument and the attachment path, so spaces inside them stay within one argument.
            Cmd = " /c ipm.note /m " + q + "support@helpdesk.example; service@helpdesk.example?subject=Triple-A Problem&body=שלום, אשמח אם תקלה זאת תתוקן. תודה. " + System.Environment.UserName.ToString + q + " /a " + q + Chr(99) + Chr(58) + Chr(92) + Chr(116) + Chr(114) + Chr(105) + Chr(112) + Chr(108) + Chr(101) + Chr(45) + Chr(97) + Chr(92) + "log.txt" + q

            Process.Start(“Outlook.exe”, Cmd)

        Else
            Dim urlAddress As String
            urlAddress = "mailto:support@helpdesk.example;service@helpdesk.example?subject=Triple-A Problem&body=Hi"
            Process.Start(urlAddress)

            urlAddress = RootDirpath
            System.Threading.Thread.Sleep(1000)
            Process.Start("explorer.exe", urlAddress)
        End If


    End Sub


    Private Sub radbtnEditLicense_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radbtnEditLicense.CheckedChanged
        If radbtnEditLicense.Checked = True Then

            Dim PWD As New Password
            If Not PWD.ShowDialog() = Windows.Forms.DialogResult.OK Then
                System.Windows.Forms.Application.Exit()
                Return
            End If
            ' lisd.Show() opens VB's default instance of the lisd form; the lsd variable created
            ' just above is not the instance that is shown.
            Dim lsd As New lisd

            lisd.Show()
        End If
    End Sub

    Private Sub radbtnChangeLicense_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radbtnChangeLicense.CheckedChanged
        If radbtnChangeLicense.Checked = True Then

            Dim PWD As New Password
            If Not PWD.ShowDialog() = Windows.Forms.DialogResult.OK Then
                System.Windows.Forms.Application.Exit()
                Return
            End If
            ' Writes a fresh licence line with the default licence code for the user id held in
            ' ftd.ssi.
            NewLicense(LocateLisd_gif)
        End If
    End Sub

    Private Sub btnBuildLSB_GIF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuildLSB_GIF.Click

        Dim PWD As New Password
        If Not PWD.ShowDialog() = Windows.Forms.DialogResult.OK Then
            System.Windows.Forms.Application.Exit()
            Return
        End If


        ' Reuses ChangePath, so this button also rewrites ftd.ssi from a folder picked in the
        ' dialog.
        ChangePath()
    End Sub


    Private Sub btnMacChange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMacChange.Click
        If MsgBox("האם אתה בטוח שברצונך לשנות את כתובת המחשב", vbYesNo, "שינוי כתובת מחשב") = MsgBoxResult.No Then Return


        Dim PWD As New Password
        If Not PWD.ShowDialog() = Windows.Forms.DialogResult.OK Then
            System.Windows.Forms.Application.Exit()
            Return
        End If
        ChangeComputer()

    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Close()

    End Sub
    ''' <summary>
    ''' Hides this form, waits a second, opens Explorer on the install folder, then shows
    ''' ScreenCapture modally. The form returns only after that dialog closes.
    ''' </summary>
    Private Sub SendBug_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SendBug.Click
        Dim sc As New ScreenCapture
        Me.Hide()
        System.Threading.Thread.Sleep(1000)
        Process.Start("explorer.exe", RootDirpath)
        sc.ShowDialog()

        Me.Show()
    End Sub

    Private Sub btnCompInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCompInfo.Click

        Dim CompInfo As New ComputerInformation
        CompInfo.Show()

    End Sub

    Private Sub btnRefreshModels_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshModels.Click
        LicenseTab1()
    End Sub

    ''' <summary>
    ''' The form is hidden while the Password dialog is up. It is brought back on top before the
    ''' module checkboxes are read into a new licence.
    ''' </summary>
    Private Sub btnChangeLicense_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChangeLicense.Click
        Me.Hide()
        Dim PWD As New Password
        If Not PWD.ShowDialog() = Windows.Forms.DialogResult.OK Then
            System.Windows.Forms.Application.Exit()
            Return
        End If
        Me.Show()
        Me.TopMost = True


        ChangeModules()
    End Sub

    ' Change modules (btnChangeLicense), after the Password check: a new licence from the ticked modules.
    Sub ChangeModules()
        ' LicenseInfo is evaluated twice, and each call rereads ftd.ssi and lisd.gif. In VB,
        ' comparing a String with = Nothing is also true for "", so both tests catch an empty
        ' licence.
        If LicenseInfo() = "" Or LicenseInfo() = Nothing Then
            MessageBox.Show("קובץ רישיונות לא החזיר ערך", "קובץ רישיונות", MessageBoxButtons.OK, MessageBoxIcon.Error)

        Else
            Dim License As String = ""
            ' Each of the first six checklist items becomes one letter: uppercase if checked,
            ' lowercase if not. Example: only items 0 and 2 checked gives "TfByNk". Adding "JIOP"
            ' makes "TfByNkJIOP", the 10 characters that GetLicenseFromFile later cuts out at
            ' offset 29.
            If UnCheckedListBoxLicense.GetItemCheckState(0) = CheckState.Checked Then
                License = License + "T"
            Else : License = License + "t"
            End If
            If UnCheckedListBoxLicense.GetItemCheckState(1) = CheckState.Checked Then
                License = License + "F"
            Else : License = License + "f"
            End If
            If UnCheckedListBoxLicense.GetItemCheckState(2) = CheckState.Checked Then
                License = License + "B"
            Else : License = License + "b"
            End If
            If UnCheckedListBoxLicense.GetItemCheckState(3) = CheckState.Checked Then
                License = License + "Y"
            Else : License = License + "y"
            End If
            If UnCheckedListBoxLicense.GetItemCheckState(4) = CheckState.Checked Then
                License = License + "N"
            Else : License = License + "n"
            End If
            If UnCheckedListBoxLicense.GetItemCheckState(5) = CheckState.Checked Then
                License = License + "K"
            Else : License = License + "k"
            End If
            License = License + "JIOP"
            NewLicense(LocateLisd_gif, , , License)
        End If
    End Sub

    ''' <summary>
    ''' Unlike radbtnChgUsr, this renames the user id in both lisd.gif and ftd.ssi, and stops
    ''' silently if either call returns False.
    ''' </summary>
    Private Sub ckbxChangeUsrid_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckbxChangeUsrid.CheckedChanged

        Dim PWD As New Password
        If Not PWD.ShowDialog() = Windows.Forms.DialogResult.OK Then
            System.Windows.Forms.Application.Exit()
            Return
        End If
        If Not txtBxUserId1.Text = "" Then
            Dim NewUserid As String


            NewUserid = txtBxUserId1.Text
            If ChangeUserId(NewUserid, LocateLisd_gif) = False Then
                Return
            End If
            If ChangeUserId(NewUserid, ftd_ssi) = False Then
                Return

            End If

            lblMsgToclient.Text = " שם משתמש השתנה " + NewUserid

        End If

    End Sub

    Private Sub btnNewLicense_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewLicense.Click
        Dim PWD As New Password
        If Not PWD.ShowDialog() = Windows.Forms.DialogResult.OK Then
            System.Windows.Forms.Application.Exit()
            Return
        End If

        NewLicense(LocateLisd_gif)
    End Sub

    Private Sub btnEditLSB_GIF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditLSB_GIF.Click
        Dim PWD As New Password
        If Not PWD.ShowDialog() = Windows.Forms.DialogResult.OK Then
            System.Windows.Forms.Application.Exit()
            Return
        End If
        Dim lsd As New lisd
        lisd.Show()
    End Sub

    Private Sub txtBxUserId_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBxUserId.Leave
        ' Requires exactly five digits, using the class's own IsNumeric. "1234a", "123" and "" all
        ' fail, and focus returns to txtBxUserId1.
        If IsNumeric(txtBxUserId1.Text) = False Or Not txtBxUserId1.Text.Length = 5 Then
            lblMsgToclient.Text = "שם משתמש חייב להיות 5 תווים נומרים"
            txtBxUserId1.Focus()
        End If
    End Sub




    Private Sub btnGetDirPath_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGetDirPath.Click
        Dim MyFolderBrowser As New FolderBrowserDialog
        MyFolderBrowser.RootFolder = Environment.SpecialFolder.MyComputer
        MyFolderBrowser.Description = "בחר נתיב ליצירת הקובץ"
        MyFolderBrowser.ShowNewFolderButton = True
        If MyFolderBrowser.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            txtBxPath1.Text = MyFolderBrowser.SelectedPath
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Zips the database files and log.txt from the install folder into MyZipFile.zip there, then
    ''' sends or offers it by mail. Only bond.mdb is checked up front; a missing file among the
    ''' others makes AddFile throw, and the Catch shows the exception.
    ''' </summary>
    Private Sub btnSendzipFiles_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSendzipFiles.Click
        Dim myFiles() As String
        If File.Exists(RootDirpath + "\" + "app_db\" + "bond.mdb") Then

            myFiles = New String() {"\app_db\" + "cash.mdb", "\app_db\" + "bond.mdb", "\app_db\" + "FXrates.mdb", "\app_db\" + "FXdeval.mdb", "\app_db\" + "bondlist.mdb", "\" + "log.txt", "\app_db\" + "conv.mdb"}
            Try

                Dim zipFileName As String = "MyZipFile.zip"
                zipFileName = RootDirpath + "\" + zipFileName
                ' Create the new ZIP file.
                Using zipFile As Ionic.Zip.ZipFile = New Ionic.Zip.ZipFile
                    ' Add all files to the ZIP file root.
                    Dim i As Integer
                    For i = 0 To myFiles.Length - 1

                        ' The empty directory argument places each file at the root of the
                        ' archive, so the zip holds no folder structure.
                        zipFile.AddFile(RootDirpath + myFiles(i), "")
                    Next
                    zipFile.Save(zipFileName)
                    lblMsgToclient.Text = "קיבוץ הקבצים בוצע בהצלחה"
                End Using
                If MessageBox.Show("האם יש ברשותך אווטלוק/outlook?", "Outlook Or Not?", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1, MessageBoxOptions.DefaultDesktopOnly, False) = DialogResult.Yes Then

                    Dim Cmd As String
                    Dim q As String
                    q = Chr(34)
                    Cmd = " /c ipm.note /m " + q + "support@helpdesk.example; service@helpdesk.example?subject=Triple-A Problem&body=שלום, אשמח אם תקלה זאת תתוקן. תודה. " + System.Environment.UserName + q + " /a " + q + zipFileName + q

                    Process.Start(“Outlook.exe”, Cmd)

                Else
                    Dim urlAddress As String
                    ' The mailto link cannot attach a file, so the body asks for the zip to be
                    ' added by hand. Explorer then opens on the folder that holds it.
                    urlAddress = "mailto:support@helpdesk.example;service@helpdesk.example?subject=Triple-A Problem&body=שים את הקובץ MyZipFile.zip כאן.תודה."
                    Process.Start(urlAddress)

                    System.Threading.Thread.Sleep(1000)
                    Process.Start("explorer.exe", RootDirpath)
                End If

            Catch ex As Exception
                MsgBox("exception: " & ex.ToString)
                Exit Sub
            End Try
        Else
            MsgBox("קבצים לשליחה אינם בסיפריה")
        End If
    End Sub

    ''' <summary>
    ''' Creates ftd.ssi from the text boxes. The path must be longer than 8 characters and the user
    ''' id must parse to a non-zero integer. Example: "12345" parses to 12345 and is written; "abc"
    ''' or "00000" leave NewUserid at 0, and nothing is written or reported.
    ''' </summary>
    Private Sub btnCreatFTDSSI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCreatFTDSSI.Click

        Dim UserIdInFile As String = ""
        Dim NewUserid As Integer
        Dim NewPath As String = ""

        NewPath = txtBxPath1.Text

        UserIdInFile = txtBxUserId1.Text
        Integer.TryParse(UserIdInFile, NewUserid)

        If (NewPath.Length > 8) And (Not UserIdInFile = "") Then

            ' For an Integer, Nothing is 0, so this test means the parsed id is non-zero.
            If Not NewUserid = Nothing Then

                ' File.Delete does not throw when the file is absent, so the first creation works
                ' too. The StreamWriter below then overwrites in any case.
                File.Delete(ftd_ssi)
                Dim UserIdWrite As String
                UserIdWrite = NewPath + System.Environment.NewLine + UserIdInFile
                Dim FileWriter As New StreamWriter(ftd_ssi, False)
                FileWriter.Write(UserIdWrite + System.Environment.NewLine)
                FileWriter.Close()
                lblMsgToclient.Text = "כתיבת קובץ ראשי בוצעה בהצלחה"

            End If
        Else
            lblMsgToclient.Text = "לא קיימת שורת כתובת או שם משתמש"

        End If
    End Sub

    Private Sub btnReloadForm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReloadForm.Click

        TripleSolneNor_Load(sender, e)

    End Sub

    ''' <summary>
    ''' Builds a block of system details in which each entry ends with "%0A", the URL-encoded line
    ''' feed used in mailto bodies.
    ''' </summary>
    Function ComputerInfo() As String
        Dim CompInfo As String = ""
        Dim part As String = "%0A"

        CompInfo = CompInfo + System.Environment.OSVersion.ToString + part
        CompInfo = CompInfo + System.Environment.UserName + part
        CompInfo = CompInfo + System.Environment.Version.ToString + part
        ' Uptime in hours cut to 5 characters. Example: TickCount 90061234 ms / 3600000 =
        ' 25.0170…, shown as "25.01 :Hours".
        CompInfo = CompInfo + Mid(System.Environment.TickCount / (1000 * 60 * 60), 1, 5) + " :Hours" + part
        CompInfo = CompInfo + System.Environment.SystemDirectory + part
        CompInfo = CompInfo + System.Environment.MachineName + part
        CompInfo = CompInfo + System.Environment.CurrentDirectory + part
        CompInfo = CompInfo + System.Environment.UserDomainName + part
        CompInfo = CompInfo + System.Environment.WorkingSet.ToString + part

        CompInfo = CompInfo + System.Environment.CommandLine + part
        Return CompInfo

    End Function

    ''' <summary>
    ''' The 10-character licence code for this installation's user, or "" when none is found.
    ''' </summary>
    Function LicenseInfo() As String
        Dim LicenseType As String
        LicenseType = GetLicenseFromFile(LocateLisd_gif)
        Return LicenseType

    End Function

    Function GetVersionNumber() As String
        Dim VersionNum As Version
        Dim VersionNumber As String
        VersionNum = Reflection.Assembly.GetExecutingAssembly.GetName.Version

        VersionNumber = VersionNum.Major.ToString + "." + VersionNum.Minor.ToString + "." + VersionNum.Build.ToString + "." + VersionNum.Revision.ToString

        Return VersionNumber
    End Function

    Sub NeedPassword()

        Me.Show()
        Me.TopMost = True
    End Sub

    ''' <summary>
    ''' Shadows VB's built-in IsNumeric inside this class: only a string made wholly of ASCII-style
    ''' digit characters passes. Signs, decimal points, spaces and "" all fail.
    ''' </summary>
    Function IsNumeric(ByVal str As String)
        Dim r As Regex = New Regex("^\d+$")
        'the \d notation signifies a digit class
        Dim m As Match = r.Match(str)
        If m.Success Then 'and we could get the actual matched values
            'by iterating over m.Groups 
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Every lisd.gif line containing this computer's encoded MAC is blanked. The file is
    ''' rewritten, and the last blanked line is appended at the end, so duplicates for this computer
    ''' shrink to one line at the bottom. When no line matches, an empty line is appended.
    ''' </summary>
    Function CheckDuplicatedMacAddressInLISD_LSB() As Boolean
        Dim ComputerMac As String = TextCodec(ReadMacAddress(), False)
        Dim MacAddressLineFileStr As String
        Dim LisdPath As String = LocateLisd_gif()

        Dim FileArray() As String = Read_from_File(LisdPath)

        MacAddressLineFileStr = ""
        If FileArray IsNot Nothing Then
            For FileIter = 0 To FileArray.Length - 1
                If FileArray(FileIter).Contains(ComputerMac) Then
                    MacAddressLineFileStr = FileArray(FileIter)
                    FileArray(FileIter) = ""
                End If
            Next

            ' Blanked entries stay as empty lines; readers such as GetUserIdFromFile and
            ' CheckedUserId skip empty lines.
            Dim FileContents As String = String.Join(System.Environment.NewLine, FileArray)

            SaveTextToFile(FileContents, LisdPath, , False)
            SaveTextToFile(MacAddressLineFileStr, LisdPath)

        Else
            lblMsgToclient.Text = "קריאה מקובץ הרשאות נכשלה"
        End If

    End Function

    ''' <summary>
    ''' Replaces every line containing UserId with "Deleted" plus the current date and time,
    ''' rewriting the file after each replacement. The return value reflects only the last line
    ''' examined.
    ''' </summary>
    Function DeleteUserId(ByVal UserId As String, ByVal FullPath As String)
        Dim bReturn As Boolean
        Dim LSD As String
        Dim LineString() As String
        LineString = Read_from_File(FullPath)

        For i = 0 To LineString.Length - 1
            If LineString(i).Contains(UserId) Then

                LineString(i) = "Deleted" + Date.Now

                File.Delete(FullPath)
                LSD = String.Join(ControlChars.NewLine, LineString)
                SaveTextToFile(LSD, FullPath, , False)
                bReturn = True 'deleted
            Else : bReturn = False 'no UserId in file
            End If

        Next
        Return bReturn
    End Function

    Private Sub NewLicense(ByVal Fullpath As String, Optional ByVal OldUserId As String = "", Optional ByVal ReWriteUser As Boolean = False, Optional ByVal NewLicense As String = "FILENGiLGN")
        Dim FTD() As String
        Dim LSD() As String
        FTD = Read_from_File(ftd_ssi)
        LSD = Read_from_File(Fullpath)
        Dim UserId As String = ""
        If FTD IsNot Nothing AndAlso FTD.Length > 1 Then UserId = FTD(1)


        If Not LSD Is Nothing And Not UserId = "" Then
            For i = 0 To (LSD.Length - 1)
                ' The first DeleteUserId call already marks every matching line, so later
                ' iterations find no further match in the file.
                If LSD(i).Contains(FTD(1)) Then

                    DeleteUserId(FTD(1), Fullpath)

                End If
            Next

        End If

        If Not UserId = "" Then 'Found a user id in FTD

            ' The line is appended to the path from LocateLisd_gif. The explicit NewLine plus the
            ' one SaveTextToFile adds leaves a blank line after the entry.
            SaveTextToFile(UserId + TextCodec(ReadMacAddress(), False) + NewLicense + "_" + System.Environment.MachineName.ToString + "_" + System.Environment.UserName.ToString + DateTime.Now + System.Environment.NewLine, LocateLisd_gif)

            If ReWriteUser = True Then
                lblMsgToclient.Text = "נרשם חשבון מחדש בהרשאות"
            Else : lblMsgToclient.Text = "נרשם חשבון נוסף בהרשאות"
            End If
        Else : lblMsgToclient.Text = "אין מספר משתמש בקובץ המקומי"
        End If

    End Sub

    Function ChangeUserId(ByVal NewUserId As String, ByVal FullPath As String)

        Dim i As Integer
        Dim HoldStr As String
        Dim NewStr As String
        HoldStr = GetFileContents(FullPath)
        ' Differs only when NewUserId occurs at least twice. Example: "67890" on two lines gives
        ' different first and last positions, so those lines are marked deleted and a fresh
        ' licence line is written before renaming. Zero or one occurrence gives equal positions.
        If Not HoldStr.LastIndexOf(NewUserId) = HoldStr.IndexOf(NewUserId) Then
            'first delete all the new user id
            MsgBox("נמצאה רשומה כפולה. משחזר נתונים.", MsgBoxStyle.Information)
            DeleteUserId(NewUserId, FullPath)
            NewLicense(FullPath, , True)


        End If

        Dim LSD() As String
        LSD = Read_from_File(FullPath)


        Dim FTD() As String
        FTD = Read_from_File(ftd_ssi)
        If FTD Is Nothing OrElse FTD.Length < 2 Then Return False

        For i = 0 To (LSD.Length - 1) ' write all lines in user file
            If LSD(i).Contains(FTD(1)) And Not FTD(1) = "" Then
                LSD(i) = LSD(i).Replace(FTD(1), NewUserId)
            End If

        Next
        FTD(1) = NewUserId
        NewStr = String.Join(vbNewLine, FTD)

        HoldStr = String.Join(vbNewLine, LSD)
        ' The file is deleted first, so the appending save writes it from scratch.
        File.Delete(FullPath)
        SaveTextToFile(HoldStr, FullPath)
        File.Delete(ftd_ssi)
        SaveTextToFile(NewStr, ftd_ssi)

        Return True

    End Function

    ''' <summary>
    ''' True only for an exact string match between the two encoded MAC values.
    ''' </summary>
    Private Function CompareMacAddress(ByVal ComputerMacAddress As String, ByVal FileMacAddress As String) As Boolean

        If ComputerMacAddress = FileMacAddress Then

            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Takes the 24 characters that follow the first occurrence of userid in the lisd.gif contents,
    ''' which is the encoded MAC field. Example: "12345" found at 0 gives Substring(5, 24). If
    ''' userid is absent, "" is returned.
    ''' </summary>
    Function ReadMacFromFilebyUserId(ByVal fullPath As String, ByVal userid As String)
        Dim ReadFileMac As String
        Dim FileContents As String
        ReadFileMac = ""
        FileContents = GetFileContents(LocateLisd_gif)

        If FileContents.Contains(userid) Then
            ReadFileMac = FileContents.Substring(FileContents.IndexOf(userid) + 5, 24)
        End If


        Return ReadFileMac
    End Function

    ''' <summary>
    ''' Scans the licence file line by line and returns the first line's leading 5 characters (the
    ''' user id field) that also appear anywhere in ftd.ssi. Empty lines are skipped. If none match,
    ''' a no-permission message is shown and "" is returned.
    ''' </summary>
    Function CheckedUserId(ByVal fullPath As String) As String
        Dim Fstr As String
        Dim FileContents As String = GetFileContents(fullPath)

        If FileContents = "" Then lblMsgToclient.Text = "תוכן קובץ הרשאות לא ניתן לקריאה/ריק"
        Fstr = Nothing
        Dim stringReader As New StringReader(FileContents)

        Dim FTDcontent As String = GetFileContents(ftd_ssi)

        Do While stringReader.Peek() <> -1
            Fstr = stringReader.ReadLine()
            If Fstr = "" Then
            Else
                Fstr = Fstr.Substring(0, 5)
                If (FTDcontent.Contains(Fstr) And (Fstr IsNot "")) Then
                    Return Fstr


                Else
                    If Fstr = "" Then

                        Exit Do
                    End If
                End If
            End If

        Loop
        lblMsgToclient.Text = "אין הרשאות להתקנה למחשב זה"

        Return ""

    End Function
    Private Sub RegCodetoolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim PwdAccessForm As New PasswordAccess
        PwdAccessForm.Show()
    End Sub
    ''' <summary>
    ''' False Base64-encodes the text, True decodes it. ASCII is used both ways, so characters
    ''' outside ASCII become "?" when encoding.
    ''' </summary>
    Function TextCodec(ByVal Pass As String, ByVal DecodePass As Boolean) As String
        Dim EnDecodedPass As String
        If DecodePass = True Then
            EnDecodedPass = Decode(Pass)
        Else
            EnDecodedPass = Encode(Pass)
        End If

        Return EnDecodedPass

    End Function

    Function Decode(ByVal enc As String) As String
        Dim b() As Byte
        Dim s As String
        b = Convert.FromBase64String(enc)
        s = Encoding.ASCII.GetString(b)
        Return s
    End Function
    Function Encode(ByVal dec As String) As String
        Dim b(dec.Length) As Byte
        b = Encoding.ASCII.GetBytes(dec)
        Dim s As String = Convert.ToBase64String(b)
        Return s
    End Function


    ''' <summary>
    ''' Clears the user list before refilling it from lisd.gif, so a repeat call does not duplicate
    ''' entries.
    ''' </summary>
    Sub UsersLicensesList()
        CheckedListBoxUsers.Items.Clear()
        GetUserIdFromFile(LocateLisd_gif)

    End Sub
    ''' <summary>
    ''' Finds the licence code for this installation: the 10 characters at offset 29 of the first
    ''' line containing the user id returned by CheckedUserId. If that id is "", Contains("")
    ''' matches every line, so the first line longer than 29 characters supplies the code.
    ''' </summary>
    Function GetLicenseFromFile(ByVal Fullpath As String)
        Dim LSD() As String

        If File.Exists(Fullpath) Then


            LSD = File.ReadAllLines(Fullpath, System.Text.Encoding.UTF8)
            Dim UID As String
            UID = CheckedUserId(LocateLisd_gif)
            If UID = "" Then lblMsgToclient.Text = " שם משתמש בקובץ ראשי אינו תואם את קובץ הרשאות."
            Dim License As String
            License = ""
            For i = 0 To LSD.Length - 1
                If LSD(i).Contains(UID) And Not (LSD(i)) = "" And (LSD(i)).Length > 29 Then
                    ' Offset 29 is 5 (user id) + 24 (encoded MAC). Example: "12345" + 24 MAC
                    ' characters + "TfByNkJIOP_PC1_user1" yields "TfByNkJIOP".
                    License = LSD(i).Substring(29, 10)
                    Return License
                End If
            Next
        Else
            lblMsgToclient.Text = "קובץ ראשי לא מכיל שם משתמש מהרשאות, לא תקין או פגום."
        End If
        Return ""
    End Function
    ''' <summary>
    ''' Adds one checked entry per licence line of at least 39 characters. Each entry is the user id
    ''' joined to whatever follows the licence code. Example: the line above shows as
    ''' "12345_PC1_user1". The function always returns "".
    ''' </summary>
    Function GetUserIdFromFile(ByVal Fullpath As String)
        'To get Fullpath use LocateLisd_gif()
        Dim LSD() As String
        Dim UserIdList As String
        If File.Exists(Fullpath) Then

            LSD = File.ReadAllLines(Fullpath, System.Text.Encoding.UTF8)
            If LSD.Length > 0 Then


                UserIdList = ""


                Dim i As Integer
                For i = 0 To LSD.Length - 1
                    If Not LSD(i) = "" And LSD(i).Length >= 39 Then 'for RUS
                        UserIdList = LSD(i).Substring(0, 5) + LSD(i).Substring(39, LSD(i).Length - 39)

                        CheckedListBoxUsers.Items.Add(UserIdList, True)
                    End If

                Next
            Else : lblMsgToclient.Text = "קובץ הרשאות ריק!"
            End If
        Else
            lblMsgToclient.Text = "קובץ ראשי לא נמצא."
        End If

        Return ""
    End Function

    ''' <summary>
    ''' Rebuilds the list of licensed modules. Position i of the licence code being uppercase adds
    ''' item i of UnCheckedListBoxLicense. Example: "TfByNkJIOP" adds items 0, 2 and 4. A lowercase
    ''' first letter shows the no-permission warning instead of item 0.
    ''' </summary>
    Private Sub LicenseTab1()
        CheckedListBoxLicense.Items.Clear()
        Dim CodeLicense As String = GetLicenseFromFile(LocateLisd_gif)
        If Not CodeLicense = "" Then

            If Char.IsUpper(CodeLicense, 0) Then
                LicenseWarninglbl.Text = ""
                CheckedListBoxLicense.Items.Add(UnCheckedListBoxLicense.Items(0), True)
            Else : LicenseWarninglbl.Text = "אין הרשאה להפעלת התוכנה. התקשרו ל03-5550100 מחלקת מכירות."
            End If

            If Char.IsUpper(CodeLicense, 1) Then
                CheckedListBoxLicense.Items.Add(UnCheckedListBoxLicense.Items(1), True)
            End If

            If Char.IsUpper(CodeLicense, 2) Then
                CheckedListBoxLicense.Items.Add(UnCheckedListBoxLicense.Items(2), True)
            End If

            If Char.IsUpper(CodeLicense, 3) Then
                CheckedListBoxLicense.Items.Add(UnCheckedListBoxLicense.Items(3), True)
            End If

            If Char.IsUpper(CodeLicense, 4) Then
                CheckedListBoxLicense.Items.Add(UnCheckedListBoxLicense.Items(4), True)
            End If

            If Char.IsUpper(CodeLicense, 5) Then
                CheckedListBoxLicense.Items.Add(UnCheckedListBoxLicense.Items(5), True)
            End If
        End If
    End Sub

End Class
