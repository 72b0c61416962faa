''' <summary>
''' Counts down a time entered in minutes and seconds: Start converts it to total seconds in
''' timeLeft and starts a one-second timer, each tick shows the remaining time and then decrements
''' it, and at zero the timer stops and a message appears with the form on top; Stop halts the
''' countdown and clears the inputs.
''' </summary>
Public Class Timer_Main

    'Declaration of variables
    Dim timeLeft As Integer

    Private Sub btnStart_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnStart.Click
        ' For example, 2 minutes and 5 seconds gives 125.
        timeLeft = numMin.Value * 60 + numSec.Value
        Timer1.Interval = 1000
        Timer1.Enabled = True
    End Sub

    Private Sub btnStop_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnStop.Click
        Timer1.Enabled = False
        setText()
        numMin.Value = 0
        numSec.Value = 0
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer1.Tick
        setText()
        ' The display updates before this check, so 00:00 is shown before the message appears.
        If timeLeft = 0 Then
            Timer1.Enabled = False
            Me.TopMost = True
            Me.Enabled = True
            MsgBox("Countdown finished!", , "Status")
            Me.TopMost = False
        Else
            timeLeft -= 1
        End If
    End Sub

    Private Sub setText()
        Dim min As Integer
        Dim sec As Integer

        ' For example, 125 splits into 2 minutes and 5 seconds and is shown as 02:05.
        min = timeLeft \ 60
        sec = timeLeft Mod 60

        If (min < 10) Then
            If (sec < 10) Then
                lblTime.Text = "0" & min.ToString & ":" & "0" & sec.ToString
            Else
                lblTime.Text = "0" & min.ToString & ":" & sec.ToString
            End If
        ElseIf (sec < 10) Then
            lblTime.Text = min.ToString & ":" & "0" & sec.ToString
        Else
            lblTime.Text = min.ToString & ":" & sec.ToString
        End If

    End Sub
    
End Class
