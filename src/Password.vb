Imports System.Drawing.Printing
Imports System.Net.Mail
Imports Ionic.Zip
Imports System.Drawing
Imports System.Security.Cryptography
''' <summary>
''' Cancel restarts the whole application instead of only closing this dialog.
''' </summary>
Public Class Password


    ''' <summary>
    ''' These fields are read once, when the form instance is created. The load and OK handlers
    ''' therefore both use the same UTC moment. A new instance is needed to get new numbers.
    ''' </summary>
    Dim dateNow As DateTime = DateTime.UtcNow
    Dim day As Integer = dateNow.Day
    Dim hour As Integer = dateNow.Hour
    Dim milisec As Integer = dateNow.Millisecond
    Dim year As Integer = dateNow.Year
    Dim month As Integer = dateNow.Month
    Dim min As Integer = dateNow.Minute

    Private Sub Password_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.TopMost = True

        Me.Location = New System.Drawing.Point(380, 376)

        LblSerial.Text = ""
        Dim seriale As Integer = 0

        ' The shown serial is hour × millisecond × month. For example, hour 14, millisecond 250
        ' and month 3 give 10500. A zero hour or millisecond shows 0.
        seriale = (hour * milisec * month)
        LblSerial.Text = seriale.ToString
    End Sub


    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Dim seriale As Long = 0
        ' The Double product is rounded to Long on assignment and compared as text, so the entry
        ' must match its digits exactly. For example, π × day 2 × hour 1 × year 2000 × month 1 ×
        ' millisecond 1 ≈ 12566.37, which becomes 12566.
        seriale = (Math.PI * day * hour * year * month * milisec)
        If txtbxPass.Text = seriale.ToString Then
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            MsgBox("הסיסמה הוכנסה בהצלחה.")
            Me.Close()
        Else
            MsgBox("נסה שנית בבקשה")
        End If

    End Sub

 
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        System.Windows.Forms.Application.Restart()
    End Sub

    Private Sub RegCodetoolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RegCodetoolStripMenuItem.Click
        ' Each click opens a new modeless PasswordAccess window, and this dialog stays open beside
        ' it.
        Dim PassWindow As New PasswordAccess
        PassWindow.Show()

    End Sub
End Class
