''' <summary>
''' Drives a Timer_Main form in-process. Each test sets the minute and second inputs, clicks Start,
''' then pumps messages while an extra handler on the form's Timer1 records the label after every
''' tick. A helper timer closes any other open form and keeps its title and text, so the finish
''' message can be asserted. The constructor gives each test a fresh form, and Dispose releases it.
''' </summary>
Public Class TimerMainTests
    Implements IDisposable

    Private ReadOnly form As New Timer_Main()
    ''' <summary>
    ''' Timer1 is non-public, so it is read through reflection once for each test instance.
    ''' </summary>
    Private ReadOnly timer1 As Timer = CType(GetType(Timer_Main).GetProperty("Timer1", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(form), Timer)
    Private ReadOnly labels As New List(Of String)
    Private message As String

    Public Sub New()
        form.Show()
        ' Runs after the form's own Timer1_Tick, so it sees the label that tick left.
        AddHandler timer1.Tick, Sub() labels.Add(form.Controls("lblTime").Text)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
    End Sub

    Private Sub Start(min As Integer, sec As Integer)
        CType(form.Controls("numMin"), NumericUpDown).Value = min
        CType(form.Controls("numSec"), NumericUpDown).Value = sec
        CType(form.Controls("btnStart"), Button).PerformClick()
    End Sub

    ''' <summary>Pumps messages until Timer1 has ticked the given number of times.</summary>
    Private Sub WaitForTicks(count As Integer)
        ' Closes the finish message, noting its title and text.
        Dim closer As New Timer With {.Interval = 50}
        AddHandler closer.Tick,
            Sub()
                For Each open As Form In Application.OpenForms
                    If open IsNot form Then
                        ' The dialog text comes from its non-public msgbox_text field. A dialog
                        ' titled Status gives "Status: Countdown finished!".
                        message = open.Text & ": " & CStr(open.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(open))
                        open.Close()
                        Exit For
                    End If
                Next
            End Sub
        closer.Start()
        ' Allows one second for each expected tick plus five spare seconds, so three ticks get an
        ' eight-second limit. After that, the assertions see whatever labels were recorded.
        Dim deadline = DateTime.Now.AddSeconds(count + 5)
        Do While labels.Count < count AndAlso DateTime.Now < deadline
            ' DoEvents lets both timers' Tick handlers run on this thread.
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        closer.Dispose()
    End Sub

    <Fact>
    Public Sub StartCountsDownOnceASecond()
        Start(1, 5)
        WaitForTicks(2)
        ' A start of 1:05 shows 01:05 on the first tick and 01:04 on the second. No dialog has
        ' appeared yet.
        Assert.Equal({"01:05", "01:04"}, labels)
        Assert.Null(message)
    End Sub

    <Fact>
    Public Sub FinishShowsMessageAndStops()
        Start(0, 2)
        WaitForTicks(3)
        Assert.Equal({"00:02", "00:01", "00:00"}, labels)
        Assert.Equal("Status: Countdown finished!", message)
        Assert.False(timer1.Enabled)
    End Sub

    <Fact>
    Public Sub StopKeepsTimeLeftAndZeroesInputs()
        Start(0, 5)
        WaitForTicks(2)
        CType(form.Controls("btnStop"), Button).PerformClick()
        Assert.False(timer1.Enabled)
        Assert.Equal("00:03", form.Controls("lblTime").Text)
        Assert.Equal(0D, CType(form.Controls("numMin"), NumericUpDown).Value)
        Assert.Equal(0D, CType(form.Controls("numSec"), NumericUpDown).Value)
    End Sub

    <Fact>
    Public Sub StartAtZeroFinishesOnFirstTick()
        ' With both inputs at zero, the first tick already shows 00:00 and finishes.
        Start(0, 0)
        WaitForTicks(1)
        Assert.Equal({"00:00"}, labels)
        Assert.Equal("Status: Countdown finished!", message)
        Assert.False(timer1.Enabled)
    End Sub

    ''' <summary>
    ''' 100 minutes shows as three digits, because the padding only sets a minimum width.
    ''' </summary>
    <Theory>
    <InlineData(100, 0, "100:00")>
    <InlineData(0, 59, "00:59")>
    <InlineData(12, 34, "12:34")>
    Public Sub LabelPadsEachPartToTwoDigits(min As Integer, sec As Integer, shown As String)
        Start(min, sec)
        WaitForTicks(1)
        Assert.Equal({shown}, labels)
    End Sub

End Class
