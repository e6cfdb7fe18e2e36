Imports System.Reflection

' The forms share the install folder (Application.StartupPath) and the screen: one test at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' What the tests share: an install folder set up as the program finds it, and answers to its modal boxes.
Public Module Support
    Public ReadOnly InstallFolder As String = System.Windows.Forms.Application.StartupPath
    Public ReadOnly FtdSsi As String = Path.Combine(InstallFolder, "ftd.ssi")
    ' The texts of the message boxes that Answer closed, in order.
    Public Shown As New List(Of String)

    ' A data folder whose name has capitals and a space, ftd.ssi naming it with user 12345, and Triple-A.exe beside the exe.
    Function NewInstall(Optional ByVal WithTripleA As Boolean = True) As String
        Dim Data As String = Path.Combine(Path.GetTempPath(), "Triple Tests", "Data Folder " & Guid.NewGuid().ToString("N").Substring(0, 6).ToUpper())
        Directory.CreateDirectory(Data)
        File.WriteAllText(FtdSsi, Data & vbCrLf & "12345" & vbCrLf)
        If WithTripleA Then File.WriteAllText(Path.Combine(InstallFolder, "Triple-A.exe"), "")
        Shown.Clear()
        Return Data
    End Function

    Sub RemoveInstall(ByVal Data As String)
        For Each f As Form In System.Windows.Forms.Application.OpenForms.Cast(Of Form).ToList()
            f.Dispose()
        Next
        For Each name In {"ftd.ssi", "Triple-A.exe", "MyZipFile.zip", "ScreenCapture.png", "log.txt"}
            File.Delete(Path.Combine(InstallFolder, name))
        Next
        If Directory.Exists(Path.Combine(InstallFolder, "app_db")) Then Directory.Delete(Path.Combine(InstallFolder, "app_db"), True)
        Directory.Delete(Data, True)
    End Sub

    ' The key of a computer in lisd.gif: the base64 of its MAC address written AA-BB-CC-DD-EE-FF.
    Function Key(ByVal Mac As String) As String
        Return Convert.ToBase64String(Text.Encoding.ASCII.GetBytes(Mac))
    End Function

    Sub WriteLisd(ByVal Data As String, ByVal ParamArray Lines() As String)
        File.WriteAllLines(Path.Combine(Data, "lisd.gif"), Lines)
    End Sub

    Function ReadLisd(ByVal Data As String) As String()
        Return File.ReadAllLines(Path.Combine(Data, "lisd.gif")).Where(Function(l) l <> "").ToArray()
    End Function

    ' A click as the form's Handles clauses receive it, whichever tab the control is on.
    Sub Click(ByVal Target As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Target, {EventArgs.Empty})
    End Sub

    ' Presses the button with this text in the next modal box or dialog that opens on this thread.
    Sub Answer(ByVal ButtonText As String)
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick,
            Sub()
                For Each f As Form In System.Windows.Forms.Application.OpenForms.Cast(Of Form).Reverse()
                    Dim b = f.Controls.OfType(Of Button).FirstOrDefault(Function(x) x.Text.Replace("&", "") = ButtonText)
                    If b IsNot Nothing Then
                        t.Stop()
                        Dim Msg = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                        Shown.Add(If(Msg Is Nothing, f.Text, CStr(Msg.GetValue(f))))
                        b.PerformClick()
                        Return
                    End If
                Next
            End Sub
        t.Start()
    End Sub

    ' Closes the next form of this type that opens on this thread (a modal dialog of the program's).
    Sub CloseWhenShown(ByVal FormType As Type)
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick,
            Sub()
                Dim f = System.Windows.Forms.Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(x) x.GetType() Is FormType)
                If f IsNot Nothing Then
                    t.Stop()
                    f.Close()
                End If
            End Sub
        t.Start()
    End Sub

    ' Puts a program of this name first on PATH that writes the arguments it gets, one a line, to the file returned.
    Function Recorder(ByVal Program As String) As String
        Dim Folder As String = Path.Combine(Path.GetTempPath(), "Triple Tests", "bin")
        Directory.CreateDirectory(Folder)
        Dim Args As String = Path.Combine(Folder, Program & ".args")
        File.Delete(Args)
        Dim Script As String = Path.Combine(Folder, Program)
        File.WriteAllText(Script, "#!/bin/sh" & vbLf & "printf '%s\n' ""$@"" > '" & Args & "'" & vbLf)
        Process.Start("chmod", "+x """ & Script & """").WaitForExit()
        Dim PathVar As String = Environment.GetEnvironmentVariable("PATH")
        If Not PathVar.StartsWith(Folder & ":") Then Environment.SetEnvironmentVariable("PATH", Folder & ":" & PathVar)
        Return Args
    End Function

    ' The recorded arguments, once the program has run.
    Function Recorded(ByVal Args As String) As String()
        Dim Until As Date = Date.Now.AddSeconds(10)
        Do Until File.Exists(Args) AndAlso File.ReadAllText(Args).EndsWith(vbLf) OrElse Date.Now > Until
            Threading.Thread.Sleep(100)
        Loop
        Return File.ReadAllLines(Args)
    End Function
End Module

' A test with its own install: ftd.ssi, Triple-A.exe and a data folder, removed after; the main form made as the program makes it.
Public MustInherit Class InstallTest
    Implements IDisposable
    Protected ReadOnly Data As String = NewInstall()
    Protected ReadOnly Form As New TripleSolneNor
    ' This computer's key, as the program reads it.
    Protected ReadOnly ThisKey As String = Form.TextCodec(Form.ReadMacAddress(), False)
    Protected ReadOnly OtherKey As String = Key("11-22-33-44-55-66")

    Public Sub Dispose() Implements IDisposable.Dispose
        RemoveInstall(Data)
    End Sub
End Class
