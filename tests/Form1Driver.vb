Imports System.Reflection
Imports System.Windows.Forms
Imports Xunit

' Compiled into each part's tests, against that part's own Form1. Drives Form1 as the program
' shows it: controls found by name, Change1 clicked. Holds the jobs that both parts share.
Public MustInherit Class Form1Driver
    Implements IDisposable

    Protected ReadOnly form As New Form1

    Public Sub New()
        form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Close()
    End Sub

    Protected Function Find(ByVal name As String) As Control
        Return form.Controls(name)
    End Function

    ' Raises KeyPress on a control and tells whether its handler let the key through.
    Protected Shared Function Passes(ByVal control As Control, ByVal key As Char) As Boolean
        Dim e As New KeyPressEventArgs(key)
        GetType(Control).GetMethod("OnKeyPress", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(control, New Object() {e})
        Return Not e.Handled
    End Function

    Protected Sub Convert(ByVal number As String, ByVal baseIndex As Integer)
        CType(Find("Base1"), ComboBox).SelectedIndex = baseIndex
        Find("Num1").Text = number
        CType(Find("Change1"), Button).PerformClick()
    End Sub

    ' Converts and tells whether a message box came up; it is closed.
    Protected Function ConvertShowsMessage(ByVal number As String, ByVal baseIndex As Integer) As Boolean
        Dim boxShown As Boolean
        ' The message box is modal; this timer ticks inside its loop and closes it.
        Dim closer As New Timer With {.Interval = 200}
        AddHandler closer.Tick, Sub()
                                    For Each box As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f IsNot form).ToArray()
                                        boxShown = True
                                        box.Close()
                                    Next
                                End Sub
        closer.Start()
        Convert(number, baseIndex)
        closer.Dispose()
        Return boxShown
    End Function

    <Fact>
    Public Sub EmptyNumberAsksForOneAndConvertsNothing()
        Assert.True(ConvertShowsMessage("", 0))
        Assert.Equal("", Find("Ans1").Text)
        Assert.Equal("", Find("Result1").Text)
    End Sub

    <Fact>
    Public Sub BaseRefusesTyping()
        Assert.False(Passes(Find("Base1"), "8"c))
    End Sub

End Class
