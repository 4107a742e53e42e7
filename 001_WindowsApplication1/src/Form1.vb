''' <summary>
''' Converts a number typed in Num1, in the base picked in Base1, to decimal with Convert.ToInt32.
''' It then writes two workings into Result1, a digit*base^power expansion and a nested Horner form,
''' and puts the value in Ans1. Num1_KeyPress limits typed keys by Base1's selected index. A change
''' of base clears Num1. Form1_Load selects index 0 so a base is set before any input.
''' </summary>
Public Class Form1

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click

    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Setting the index also raises SelectedIndexChanged, which clears Num1.
        Base1.SelectedIndex = 0
    End Sub

    Private Sub Change1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Change1.Click
        If Num1.Text = "" Then MsgBox("変換したい数を入れてください") : Exit Sub

        Result1.Text = vbCrLf
        Ans1.Text = ""
        Dim Sum As Integer
        Dim Digit As Integer
        Dim i As Integer
        Try
            ' An OverflowException from too many digits is mapped to -1, so the single sign check
            ' below rejects both overflow and a set 32nd bit.
            Sum = Convert.ToInt32(Num1.Text, Int(Base1.SelectedItem))
        Catch ex As OverflowException
            Sum = -1
        End Try
        ' Convert.ToInt32 gives a negative number when the 32nd bit is set, as in FFFFFFFF.
        If Sum < 0 Then MsgBox("2147483647以下の数を入れてください") : Exit Sub
        ' The loop stops one digit short. For "1A" in base 16 it writes "1*16^1 + " and leaves i
        ' at 2, the last digit, for the closing term.
        For i = 1 To Len(Num1.Text) - 1
            Digit = Convert.ToInt32(Mid(Num1.Text, i, 1), Int(Base1.SelectedItem))
            Result1.Text = Result1.Text & Digit & "*" & Base1.SelectedItem & "^" & Len(Num1.Text) - i & " + "
        Next
        ' For a single digit the loop never ran, so i is 1 and only this ^0 term appears.
        Result1.Text = Result1.Text & Convert.ToInt32(Mid(Num1.Text, i, 1), Int(Base1.SelectedItem)) & "*" & Base1.SelectedItem & "^0 = " & Sum & vbCrLf
        Result1.Text = Result1.Text & vbCrLf & "ホーナー法では" & vbCrLf & vbCrLf

        '開始行
        For i = 1 To Len(Num1.Text) - 2
            Result1.Text = Result1.Text & "("
        Next
        ' Len-2 parentheses are opened first, then the leading digit follows, so "101" starts as
        ' "(1".
        Digit = Convert.ToInt32(Mid(Num1.Text, 1, 1), Int(Base1.SelectedItem))
        Result1.Text = Result1.Text & Digit

        ' The opening parentheses number Len-2, one closed per pass here. For "101" in base 2:
        ' (1*2 + 0)*2 + 1 = 5. With two or more digits i ends at the last digit; a single digit
        ' has no digit behind it, so its line is just "7 = 7".
        For i = 2 To Len(Num1.Text) - 1
            Result1.Text = Result1.Text & "*" & Base1.SelectedItem & " + " & Convert.ToInt32(Mid(Num1.Text, i, 1), Int(Base1.SelectedItem)) & ")"
        Next
        If Len(Num1.Text) > 1 Then Result1.Text = Result1.Text & "*" & Base1.SelectedItem & " + " & Convert.ToInt32(Mid(Num1.Text, i, 1), Int(Base1.SelectedItem))
        Result1.Text = Result1.Text & " = " & Sum
        Ans1.Text = Sum

    End Sub

    Private Sub Num1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Num1.KeyPress
        If Base1.SelectedIndex = 0 Then
            ' Marking a key handled makes the TextBox drop it, and Backspace is always let
            ' through.
            If e.KeyChar <> "0" And e.KeyChar <> "1" And e.KeyChar <> vbBack Then e.Handled = True
        ElseIf Base1.SelectedIndex = 1 Then
            If (e.KeyChar < "0" Or "7" < e.KeyChar) And e.KeyChar <> vbBack Then e.Handled = True
        Else
            If (e.KeyChar < "0" Or "9" < e.KeyChar) And (e.KeyChar < "A" Or "F" < e.KeyChar) And (e.KeyChar < "a" Or "f" < e.KeyChar) And e.KeyChar <> vbBack Then e.Handled = True
        End If
    End Sub

    Private Sub Base1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Base1.SelectedIndexChanged
        ' Without clearing, digits typed for one base could stay and be parsed in another.
        Num1.Text = ""
    End Sub

    Private Sub Base1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Base1.KeyPress
        ' Every key is swallowed, so the base changes only by picking from the list.
        e.Handled = True
    End Sub

End Class
