Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' Checks, through the shared driver, the part that turns a number written in a chosen base into
''' decimal. It covers the answer, the place-value sum, the Horner nesting, and that the keys Num1
''' accepts follow the base picked in Base1.
''' </summary>
Public Class Form1Tests
    Inherits Form1Driver

    <Fact>
    Public Sub MultiDigitNumberShowsSumHornerAndAnswer()
        ' Index 2 is base 16: 1f9 gives 1*256 + 15*16 + 9 = 505, and Horner's (1*16 + 15)*16 + 9
        ' gives the same.
        Convert("1f9", 2)
        Assert.Equal("505", Find("Ans1").Text)
        Assert.Equal(vbCrLf & "1*16^2 + 15*16^1 + 9*16^0 = 505" & vbCrLf & vbCrLf & "ホーナー法では" & vbCrLf & vbCrLf &
                     "(1*16 + 15)*16 + 9 = 505", Find("Result1").Text)
    End Sub

    <Fact>
    Public Sub OneDigitNumberHasNoHornerTerm()
        ' Index 1 is base 8; a single digit leaves nothing to nest, so the Horner line is just 7 =
        ' 7.
        Convert("7", 1)
        Assert.Equal("7", Find("Ans1").Text)
        Assert.Equal(vbCrLf & "7*8^0 = 7" & vbCrLf & vbCrLf & "ホーナー法では" & vbCrLf & vbCrLf & "7 = 7", Find("Result1").Text)
    End Sub

    <Fact>
    Public Sub NumberKeysFollowTheBase()
        Dim num1 = Find("Num1")
        Assert.True(Passes(num1, "1"c))
        Assert.False(Passes(num1, "2"c))
        CType(Find("Base1"), ComboBox).SelectedIndex = 1
        Assert.True(Passes(num1, "7"c))
        Assert.False(Passes(num1, "8"c))
        ' Index 2 also admits hex letters in either case, while backspace passes in every base.
        CType(Find("Base1"), ComboBox).SelectedIndex = 2
        Assert.True(Passes(num1, "9"c))
        Assert.True(Passes(num1, "f"c))
        Assert.True(Passes(num1, "F"c))
        Assert.False(Passes(num1, "g"c))
        Assert.True(Passes(num1, ControlChars.Back))
    End Sub

    <Fact>
    Public Sub ChangeOfBaseClearsTheNumber()
        Find("Num1").Text = "101"
        ' Picking another base empties Num1, so text typed for the old base is not kept.
        CType(Find("Base1"), ComboBox).SelectedIndex = 1
        Assert.Equal("", Find("Num1").Text)
    End Sub

End Class
