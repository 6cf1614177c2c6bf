Public Class Form1

    'Variables for time, shared by sub procedures:
    Dim tidHH As Integer
    Dim tidMM As Integer

    Dim tidHHAlarm As Integer
    Dim tidMMAlarm As Integer


    Dim alarmON As Boolean

    'The filename, keeps track o the path
    Dim filename As String

    'Standard click settings
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        alarmON = False
        filename = Application.ExecutablePath
        ' The trailing backslash is kept so the file name can be appended directly.
        filename = filename.Substring(0, filename.LastIndexOf("\") + 1)
        filename += "ring.wav"      'Assumes the soundfile named Ring.wav
    End Sub

    'Run start every time cursor gets on the text box
    Private Sub txtbox_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtACWood.GotFocus, txtADWood.GotFocus, txtAPHWood.GotFocus, txtACMud.GotFocus, txtADMud.GotFocus, txtAPHMud.GotFocus, txtACIron.GotFocus, txtADIron.GotFocus, txtAPHIron.GotFocus, _
             txtACWeat.GotFocus, txtADWeat.GotFocus, txtAPHWeat.GotFocus

        sender.SelectionStart = 0
        sender.SelectionLength = Len(sender.Text)
    End Sub

    'Function calculates the time, after you press the calculate button:
    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click

        Dim diff As Integer
        Dim tid As String

        Dim tidW, tidM, tidI, tidC, tidL As Double

        If IsNumeric(txtADWood.Text) And IsNumeric(txtACWood.Text) Then diff = CInt(txtADWood.Text) - CInt(txtACWood.Text) Else diff = 0

        If IsNumeric(txtAPHWood.Text) AndAlso CInt(txtAPHWood.Text) <> 0 Then
            tidW = diff / CInt(txtAPHWood.Text)
        Else
            tidW = 0
        End If

        If IsNumeric(txtADMud.Text) And IsNumeric(txtACMud.Text) Then diff = CInt(txtADMud.Text) - CInt(txtACMud.Text) Else diff = 0
        If IsNumeric(txtAPHMud.Text) AndAlso CInt(txtAPHMud.Text) <> 0 Then
            tidM = diff / CInt(txtAPHMud.Text)
        Else
            tidM = 0
        End If

        If IsNumeric(txtADIron.Text) And IsNumeric(txtACIron.Text) Then diff = CInt(txtADIron.Text) - CInt(txtACIron.Text) Else diff = 0
        If IsNumeric(txtAPHIron.Text) AndAlso CInt(txtAPHIron.Text) <> 0 Then
            tidI = diff / CInt(txtAPHIron.Text)
        Else
            tidI = 0
        End If

        If IsNumeric(txtADWeat.Text) And IsNumeric(txtACWeat.Text) Then diff = CInt(txtADWeat.Text) - CInt(txtACWeat.Text) Else diff = 0
        If IsNumeric(txtAPHWeat.Text) AndAlso CInt(txtAPHWeat.Text) <> 0 Then
            tidC = diff / CInt(txtAPHWeat.Text)
        Else
            tidC = 0
        End If

        'Time
        tidL = tidW
        lblType.Text = "(Wood)"

        ' Strict > means a tie keeps the resource checked first, in the order Wood, Mud, Iron,
        ' Weat.
        If tidM > tidL Then tidL = tidM : lblType.Text = "(Mud)"
        If tidI > tidL Then tidL = tidI : lblType.Text = "(Iron)"
        If tidC > tidL Then tidL = tidC : lblType.Text = "(Weat)"
        If tidL < 0 Then tidL = 0

        tidHH = Int(tidL)
        ' The product is taken Mod 60 as a Double and then rounded into an Integer. For example,
        ' 2.5 hours gives 150 Mod 60 = 30 minutes, but 2.999 hours gives 59.94, which rounds to
        ' 60.
        tidMM = tidL * 60 Mod 60

        'Adds your current timer
        If Not IsNumeric(mtxtTimeCurrentHH.Text) Then mtxtTimeCurrentHH.Text = "00"
        tidHH += CInt(mtxtTimeCurrentHH.Text)
        If Not IsNumeric(mtxtTimeCurrentMM.Text) Then mtxtTimeCurrentMM.Text = "00"
        tidMM += CInt(mtxtTimeCurrentMM.Text)

        'Rensar tid så inte timmen är mer än 24, och minuterna mer än 60...
        While tidMM >= 60
            tidMM -= 60
            tidHH += 1
        End While
        ' Only the time of day is kept, so a result 26 hours ahead shows as 02 with no day count.
        While tidHH >= 24
            tidHH -= 24
        End While

        'Added zero at the start of the figure if under ten!.
        If tidHH < 10 Then tid = "0" Else tid = ""
        tid &= tidHH & ":"
        If tidMM < 10 Then tid &= "0"
        tid &= tidMM


        txtTimeCalculated.Text = tid
    End Sub

    'Function to record the current time, in the MaskedText Box:
    Private Sub btnTimeCurrent_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTimeCurrent.Click

        Dim tH As Integer = Now.Hour
        Dim tM As Integer = Now.Minute

        If tH < 10 Then mtxtTimeCurrentHH.Text = "0" Else mtxtTimeCurrentHH.Text = ""
        mtxtTimeCurrentHH.Text &= tH

        If tM < 10 Then mtxtTimeCurrentMM.Text = "0" Else mtxtTimeCurrentMM.Text = ""
        mtxtTimeCurrentMM.Text &= tM

    End Sub

  
    'Funktion to start the alarm clock, triggering the playsound function;
    Private Sub btnAlarm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAlarm.Click

        If alarmON = False Then

            ' The time is copied when the alarm is set, so pressing Calculate again does not move
            ' a running alarm.
            tidHHAlarm = tidHH
            tidMMAlarm = tidMM

            alarmON = True
            Alarmtimer.Start()

            btnAlarm.Text = "Alarm set for " & txtTimeCalculated.Text
        Else
            alarmON = False
            Alarmtimer.Stop()

            ' This also stops PlaysoundTimer, so the sound is not restarted on its next tick.
            stopsound()

            btnAlarm.Text = "Tell me when!"
        End If

    End Sub

    Public Sub playsound()
        'plays the alarm sound
        Try

            My.Computer.Audio.Play(filename, AudioPlayMode.Background)

        Catch ex As Exception
            btnAlarm.Text = "Ljudfil ej funnen!"
        End Try

    End Sub

    Public Sub stopsound()
        'Stofunktion for the alarm 
        PlaysoundTimer.Stop()

        My.Computer.Audio.Stop()

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Alarmtimer.Tick
        'Click time, (Time on the clock, is the same time as the countdown whistle)
        If tidHHAlarm = Now.Hour And tidMMAlarm = Now.Minute And alarmON Then

            btnAlarm.Text = "It's time!"
            PlaysoundTimer.Start()
        End If
    End Sub

    'starts playsound (rings the alarm)
    Private Sub PlaysoundTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PlaysoundTimer.Tick
        playsound()

    End Sub
End Class
