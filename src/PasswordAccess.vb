''' <summary>
''' Button1 computes an access code only when TextBox3 holds one fixed word. It multiplies π, the
''' current local day and year, and the integer parsed from TextBox2, then writes the rounded Long
''' to TextBox1. For example, day 2, year 2000 and input 3 give about 37699.1, shown as 37699. A
''' wrong word only sets the label to "Try Again!", and a non-numeric input is caught and shown in a
''' message box. The load handler calls VerifyPassword, whose body, like the TextBox1 Leave handler,
''' is empty. IsValidInteger checks text for presence, numeric form, parsing and range, and reports
''' failures to the console.
''' </summary>
Public Class PasswordAccess

    Public Sub PasswordAccess_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        VerifyPassword()
    End Sub

    Sub VerifyPassword()

    End Sub


    Private Sub TextBox1_Leave(sender As Object, e As EventArgs) Handles TextBox1.Leave

    End Sub

    'Return True only if txt is parseable as an integer.
    Private Shared Function IsValidInteger(ByRef result As Integer, ByVal txt As String, ByVal field_name As String, Optional ByVal min_value As Integer = -2147483648, Optional ByVal max_value As Integer = 2147483647) As Boolean
        ' See if it is absent.
        If txt.Length < 1 Then
            Console.WriteLine("Please enter " & field_name & ".")
            Return False
        End If

        ' See if it is not numeric.
        If Not IsNumeric(txt) Then
            Console.WriteLine(field_name & " must be a number.")
            Return False
        End If

        ' See if it is a number.
        Try
            result = Integer.Parse(txt)
        Catch ex As Exception
            Console.WriteLine("Error in " & field_name & "." & vbCrLf & ex.Message)
            Return False
        End Try

        ' See if it outside our valid range.
        If result < min_value Or result > max_value Then
            Console.WriteLine(field_name & _
                " must be between " & _
                min_value.ToString & " and " & _
                max_value.ToString & ".")
            Return False
        End If

        ' If we made it this far, the value is good.
        Return True
    End Function

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim dateNow = DateTime.Now
        Dim day As Integer = dateNow.Day
        Dim hour As Integer = dateNow.Hour
        Dim milisec As Integer = dateNow.Millisecond
        Dim year As Integer = dateNow.Year
        Dim month As Integer = dateNow.Month
        Dim min As Integer = dateNow.Minute

        Dim seriale As Long = 0
        If TextBox3.Text = "megama" Then
            lblMsgToclient.Text = "OK"
            Try
                Dim extraNum As Integer = Convert.ToInt32(TextBox2.Text)
                seriale = (Math.PI * day * year * extraNum)
                TextBox1.Text = seriale
            Catch ex As Exception
                MessageBox.Show("מחרוזת הקלט לא נומרית" & Environment.NewLine & ex.ToString)
            End Try
       
        
        Else
            lblMsgToclient.Text = "Try Again!"
        End If
    End Sub

  
End Class
