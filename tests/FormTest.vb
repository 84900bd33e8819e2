Imports System.Reflection
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' A Random that hands out the values a test chooses, in order, so the cards and reels are fixed.
''' </summary>
Friend Class FixedRandom
    Inherits Random

    Private ReadOnly values As Queue(Of Integer)

    Public Sub New(values As IEnumerable(Of Integer))
        Me.values = New Queue(Of Integer)(values)
    End Sub

    Public Overrides Function [Next](minValue As Integer, maxValue As Integer) As Integer
        Return values.Dequeue()
    End Function
End Class

''' <summary>
''' Each test plays on a Form1 shown as the program's start shows it.
''' </summary>
Public MustInherit Class FormTest
    Implements IDisposable

    Protected ReadOnly form As New CS489_Casino.Form1()

    Protected Sub New()
        form.Show()
    End Sub

    Protected Function Ctl(name As String) As Control
        Return form.Controls(name)
    End Function

    ''' <summary>The menu entries are labels, which have no PerformClick.</summary>
    Protected Sub Open(label As String)
        GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Ctl(label), {EventArgs.Empty})
    End Sub

    Protected Sub Press(button As String)
        DirectCast(Ctl(button), Button).PerformClick()
    End Sub

    Protected Sub Bet(text As String)
        Ctl("Bettxt").Text = text
    End Sub

    ''' <summary>Card indexes in draw order: 0 to 3 aces, 4 to 7 twos, ..., 36 to 51 tens and faces.</summary>
    Protected Sub Cards(ParamArray indexes As Integer())
        SetField("cards", New FixedRandom(indexes))
    End Sub

    ''' <summary>The symbols each reel stops on; every frame of the spin shows them.</summary>
    Protected Sub Reels(a As Integer, b As Integer, c As Integer)
        Dim frames As New List(Of Integer)
        For i = 1 To 6 : frames.AddRange({a, b, c}) : Next
        For i = 1 To 6 : frames.AddRange({b, c}) : Next
        For i = 1 To 6 : frames.Add(c) : Next
        SetField("slot", New FixedRandom(frames))
    End Sub

    Private Sub SetField(name As String, value As Random)
        GetType(CS489_Casino.Form1).GetField(name, BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(form, value)
    End Sub

    Protected Sub AssertBalance(amount As Double)
        Assert.Equal(amount.ToString("C2"), Ctl("Moneylbl").Text)
    End Sub

    Protected Sub AssertShown(ParamArray names As String())
        For Each name In names
            Assert.True(Ctl(name).Visible, name & " should show")
        Next
    End Sub

    Protected Sub AssertMenu()
        AssertShown("Title", "PromptLbl", "BJlbl", "SlotsLbl", "HighLow", "baccaratbtn")
    End Sub

    Protected Sub AssertHidden(ParamArray names As String())
        For Each name In names
            Assert.False(Ctl(name).Visible, name & " should be hidden")
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
    End Sub
End Class
