''' <summary>
''' Converts a non-negative whole number in Num1 to the base picked in Base1 by repeated division.
''' Each division step is shown as long division in Result1, and the digit string goes to Ans1. The
''' key handlers restrict input, and myFormat right-aligns every number.
''' </summary>
Public Class Form1

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click

    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Sets SelectedItem so the click handler can read a base at once.
        Base1.SelectedIndex = 0
    End Sub

    Private Sub Change1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Change1.Click
        Dim n, a, K, n1 As Integer
        Dim t As String
        If Num1.Text = "" Then
            MsgBox("変換したい数を入れてください")
        ElseIf Val(Num1.Text) > Integer.MaxValue Then
            MsgBox("2147483647以下の数を入れてください")
        Else
            Result1.Text = vbCrLf
            t = ""
            Ans1.Text = ""
            basenum.Text = Base1.SelectedItem
            K = Int(Base1.SelectedItem)
            n = Int(Num1.Text)
            Result1.Text = myFormat(K, 2) & " ) " & myFormat(n, 4) & vbCrLf & _
                           "    ------" & vbCrLf
            ' Each pass prepends the remainder as a digit, so 10 in base 2 gives remainders
            ' 0,1,0,1 and builds "1010". The loop runs at least once, so 0 gives "0".
            Do
                a = n Mod K
                n1 = n \ K
                t = Hex(a) & t
                If n1 > 0 Then
                    Result1.Text = Result1.Text & myFormat(K, 2) & " ) " & myFormat(n1, 4) & " ... " & myFormat(a, 2)
                    Result1.Text = Result1.Text & "   (" & myFormat(n, 4) & " = " & myFormat(n1, 4) & " * " & myFormat(K, 2) & " + " & myFormat(a, 2) & ")" & vbCrLf
                    Result1.Text = Result1.Text & "    ------" & vbCrLf
                Else
                    Result1.Text = Result1.Text & "     " & myFormat(n1, 4) & " ... " & myFormat(a, 2)
                    Result1.Text = Result1.Text & "   (" & myFormat(n, 4) & " = " & myFormat(n1, 4) & " * " & myFormat(K, 2) & " + " & myFormat(a, 2) & ")" & vbCrLf
                End If
                n = n1
            Loop While n > 0
            Ans1.Text = t
        End If
    End Sub
    ''' <summary>
    ''' Format with "######" yields an empty string for zero, hence the separate branch.
    ''' </summary>
    Private Function myFormat(ByVal d As Integer, ByVal n As Integer) As String
        If d = 0 Then
            myFormat = Space(n - 1) & "0"
        Else
            myFormat = Format(d, "######").PadLeft(n)
        End If
    End Function

    Private Sub Num1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Num1.KeyPress
        ' Only digits and backspace pass, so no sign or decimal point can be typed.
        If (e.KeyChar < "0" Or "9" < e.KeyChar) And e.KeyChar <> vbBack Then
            e.Handled = True
        End If
    End Sub

    Private Sub Base1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Base1.KeyPress
        ' Blocks typing so the base comes only from the list.
        e.Handled = True
    End Sub
End Class
