Imports System.Drawing

' Screenshot, mail and files to support, and the computer's details.
Public Class SupportTests
    Inherits InstallTest

    ''' <summary>
    ''' CloseWhenShown is queued before the click so that the ScreenCapture window opened by SendBug
    ''' gets closed. Explorer receives the install folder, the capture saved there matches the
    ''' primary screen's size, and the main form stays shown.
    ''' </summary>
    <Fact>
    Public Sub ScreenshotOpensExplorerAndSavesTheScreenInTheInstallFolder()
        Dim Explorer = Recorder("explorer.exe")
        Form.Show()
        CloseWhenShown(GetType(ScreenCapture))
        Click(Form.SendBug)

        Assert.Equal({InstallFolder}, Recorded(Explorer))
        Using Shot As New Bitmap(Path.Combine(InstallFolder, "ScreenCapture.png"))
            Assert.Equal(Screen.PrimaryScreen.Bounds.Size, Shot.Size)
        End Using
        Assert.True(Form.Visible)
    End Sub

    <Fact>
    Public Sub ErrorMailWithOutlookStartsItWithTheSupportMail()
        ' The first three arguments make Outlook open a new message. The fourth carries the two
        ' recipients, the subject and the body in mail-link form.
        Dim Outlook = Recorder("Outlook.exe")
        Form.Show()
        Answer("Yes")
        Click(Form.BtnSendErrEmailOutlook)

        Dim Args = Recorded(Outlook)
        Assert.Equal({"/c", "ipm.note", "/m"}, Args.Take(3))
        Assert.StartsWith("support@helpdesk.example; service@helpdesk.example?subject=Triple-A Problem&body=", Args(3))
    End Sub

    <Fact>
    Public Sub FilesToSupportZipsTheDatabasesAndLogForOutlook()
        ' The six databases are placed in app_db and log.txt beside the exe. The zip holds all
        ' seven under their bare names, and its path is the last argument Outlook receives.
        Dim Names = {"cash.mdb", "bond.mdb", "FXrates.mdb", "FXdeval.mdb", "bondlist.mdb", "conv.mdb"}
        Directory.CreateDirectory(Path.Combine(InstallFolder, "app_db"))
        For Each Name In Names
            File.WriteAllText(Path.Combine(InstallFolder, "app_db", Name), Name)
        Next
        File.WriteAllText(Path.Combine(InstallFolder, "log.txt"), "log")
        Dim Outlook = Recorder("Outlook.exe")
        Form.Show()
        Answer("Yes")
        Click(Form.btnSendzipFiles)

        Dim Zip = Path.Combine(InstallFolder, "MyZipFile.zip")
        Using Archive = Ionic.Zip.ZipFile.Read(Zip)
            Assert.Equal(Names.Concat({"log.txt"}).OrderBy(Function(n) n), Archive.EntryFileNames.OrderBy(Function(n) n))
        End Using
        Assert.EndsWith("MyZipFile.zip", Recorded(Outlook).Last())
    End Sub

    <Fact>
    Public Sub FilesToSupportSaysSoWhereBondMdbIsMissing()
        ' With no databases in app_db, the form shows a box instead of zipping, and no
        ' MyZipFile.zip is left behind.
        Form.Show()
        Answer("OK")
        Click(Form.btnSendzipFiles)

        Assert.Equal({"קבצים לשליחה אינם בסיפריה"}, Shown)
        Assert.False(File.Exists(Path.Combine(InstallFolder, "MyZipFile.zip")))
    End Sub

    <Fact>
    Public Sub ComputerInformationShowsTheComputersDetails()
        ' ComputerInfo separates its details with %0A, which the window turns into line breaks, so
        ' the OS version and the machine name each stand on a line of their own.
        Form.Show()
        Click(Form.btnCompInfo)

        Dim Info = System.Windows.Forms.Application.OpenForms.OfType(Of ComputerInformation).Single()
        Assert.Contains(Environment.OSVersion.ToString(), Info.TextBoxInfo.Lines)
        Assert.Contains(Environment.MachineName, Info.TextBoxInfo.Lines)
    End Sub
End Class
