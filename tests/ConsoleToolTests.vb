' The console tool Password_old, with its input and output redirected.
Public Class ConsoleToolTests
    ''' <summary>
    ''' Feeds Input to Main as its keyboard and returns what it printed, one entry per non-empty
    ''' line. The Finally restores the real streams even when Main throws, so later output does not
    ''' go to a discarded writer.
    ''' </summary>
    Private Function Run(ByVal Input As String) As String()
        Dim Output As New StringWriter
        Console.SetIn(New StringReader(Input))
        Console.SetOut(Output)
        Try
            Password_old.Main()
        Finally
            Console.SetIn(New StreamReader(Console.OpenStandardInput()))
            Console.SetOut(New StreamWriter(Console.OpenStandardOutput()) With {.AutoFlush = True})
        End Try
        Return Output.ToString().Split({Environment.NewLine}, StringSplitOptions.RemoveEmptyEntries)
    End Function

    <Fact>
    Public Sub TheRightWordAndANumberPrintACode()
        ' The first two lines come before the heading, so the code itself is the fourth line.
        Dim Lines = Run("showmethemoney" & vbLf & "4321" & vbLf)
        Assert.Equal("The code is:", Lines(2))
        Assert.Matches("^\d+$", Lines(3))
    End Sub

    <Fact>
    Public Sub AWrongWordIsRefused()
        Assert.Equal({"Enter velrovik registry number", "Wrong velrovik code"}, Run("money" & vbLf))
    End Sub
End Class
