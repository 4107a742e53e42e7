Imports Xunit

''' <summary>
''' Checks the part that turns a decimal number into another base, shown as a ladder of divisions by
''' the base with each remainder.
''' </summary>
Public Class Form1Tests
    Inherits Form1Driver

    <Fact>
    Public Sub DecimalNumberShowsLadderAndAnswer()
        ' 255 / 16 = 15 remainder 15, then 15 / 16 = 0 remainder 15; reading the remainders upward
        ' gives FF.
        Convert("255", 2)
        Assert.Equal("FF", Find("Ans1").Text)
        Assert.Equal("16", Find("basenum").Text)
        Assert.Equal("16 )  255" & vbCrLf & "    ------" & vbCrLf &
                     "16 )   15 ... 15   ( 255 =   15 * 16 + 15)" & vbCrLf & "    ------" & vbCrLf &
                     "        0 ... 15   (  15 =    0 * 16 + 15)" & vbCrLf, Find("Result1").Text)
    End Sub

    <Fact>
    Public Sub NumberUpToIntegerMaxConvertsAndAboveAsksForLess()
        Convert("2147483647", 2)
        Assert.Equal("7FFFFFFF", Find("Ans1").Text)
        Assert.StartsWith("16 ) 2147483647" & vbCrLf, Find("Result1").Text)
        ' 2147483648 is one above Integer.MaxValue, so a message comes up and Ans1 keeps the
        ' previous answer.
        Assert.True(ConvertShowsMessage("2147483648", 2))
        Assert.Equal("7FFFFFFF", Find("Ans1").Text)
    End Sub

    <Fact>
    Public Sub NumberTakesDigitsAndBackspaceOnly()
        Dim num1 = Find("Num1")
        Assert.True(Passes(num1, "0"c))
        Assert.True(Passes(num1, "9"c))
        Assert.True(Passes(num1, ControlChars.Back))
        ' Letters and minus are refused, so only non-negative decimal digits can be typed.
        Assert.False(Passes(num1, "a"c))
        Assert.False(Passes(num1, "-"c))
    End Sub

End Class
