''' <summary>
''' This is a console form of the code generator, using local time captured once when the module is
''' initialized. Main sets black text on black so the typed phrase is hidden, and accepts only one
''' fixed phrase, compared case-insensitively. It then reads an integer and prints π × day × year ×
''' that integer, rounded to Long. Any other phrase prints a refusal, and both paths wait for a key.
''' </summary>
Module Password_old
  
    Dim dateNow As DateTime = DateTime.Now
    Dim day As Integer = dateNow.Day
    Dim hour As Integer = dateNow.Hour
    Dim milisec As Integer = dateNow.Millisecond
    Dim year As Integer = dateNow.Year
    Dim month As Integer = dateNow.Month
    Dim min As Integer = dateNow.Minute

    Sub Main()
        Dim seriale As Long

        Console.WriteLine("Enter velrovik registry number")
        Console.ForegroundColor = ConsoleColor.Black
        Console.BackgroundColor = ConsoleColor.Black
        If Console.ReadLine.ToLower = "showmethemoney" Then
            Console.ResetColor()
            Console.WriteLine("Enter the code")
            Dim extraNum As Integer = Convert.ToInt32(Console.ReadLine())
            seriale = (Math.PI * day * year * extraNum)
            Console.WriteLine("The code is:")
            Console.WriteLine(seriale)
            Console.ReadKey()

        Else
            Console.ResetColor()
            Console.WriteLine("Wrong velrovik code")
            Console.ReadKey()

        End If

    End Sub

End Module
