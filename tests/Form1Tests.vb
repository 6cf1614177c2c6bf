Imports System.Windows.Forms
Imports TravianTimeCalculator
Imports Xunit

' Windows Forms under Mono wants one UI thread at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Tests Form1 by showing it and using its controls directly, pressing buttons with PerformClick
''' and pumping the message loop so that timers and focus changes take effect.
''' </summary>
Public Class Form1Tests

    ''' <summary>
    ''' Each test gets a fresh shown form. One DoEvents call runs the pending show and layout
    ''' messages before any control is read or written.
    ''' </summary>
    Private Function ShowForm() As Form1
        Dim form As New Form1()
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    ' Fills one resource's current, per hour and desired fields.
    Private Sub Fill(form As Form1, resource As String, c As String, p As String, d As String)
        ' Controls are found by name in the form's own collection. A resource name that does not
        ' form an existing name such as "txtACWood" gives Nothing and fails with a
        ' NullReferenceException.
        form.Controls("txtAC" & resource).Text = c
        form.Controls("txtAPH" & resource).Text = p
        form.Controls("txtAD" & resource).Text = d
    End Sub

    ''' <summary>
    ''' Writes the masked hour and minute fields directly instead of pressing the current-time
    ''' button, so each calculation starts from a fixed clock.
    ''' </summary>
    Private Sub SetTime(form As Form1, hh As String, mm As String)
        form.mtxtTimeCurrentHH.Text = hh
        form.mtxtTimeCurrentMM.Text = mm
    End Sub

    ' Sets the alarm for the current minute, with the form's timers shortened.
    Private Function SetAlarmForNow() As Form1
        ' Keeps the calculated minute from passing before the alarm's first tick.
        If Now.Second >= 58 Then Threading.Thread.Sleep(3000)
        Dim form = ShowForm()
        ' Intervals of 50 ms let both timers fire well within the few seconds that PumpUntil
        ' waits.
        form.Alarmtimer.Interval = 50
        form.PlaysoundTimer.Interval = 50
        ' The order is needed: the current time comes first, then Calculate fills
        ' txtTimeCalculated. With no resource filled, that time equals the current minute, so the
        ' alarm is due at once.
        form.btnTimeCurrent.PerformClick()
        form.btnCalculate.PerformClick()
        form.btnAlarm.PerformClick()
        ' The caption proves the alarm is armed for exactly the calculated text.
        Assert.Equal("Alarm set for " & form.txtTimeCalculated.Text, form.btnAlarm.Text)
        Return form
    End Function

    ''' <summary>
    ''' Runs the message loop in 10 ms steps until done returns True or the time runs out. A timeout
    ''' returns quietly, so callers assert afterwards. Function() False just pumps for the whole
    ''' time.
    ''' </summary>
    Private Sub PumpUntil(done As Func(Of Boolean), seconds As Double)
        Dim limit = Now.AddSeconds(seconds)
        While Not done() AndAlso Now < limit
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
    End Sub

    <Fact>
    Public Sub StartOpensForm1WithItsFieldsAndButtons()
        Dim shown As Form = Nothing
        Dim visible As Boolean
        Dim fields As String() = Nothing, buttons As String() = Nothing
        ' Runs on the first idle of the application's message loop, once the startup form is up.
        ' It records that form and its controls, then closes it so that Run returns.
        Dim closeIt As EventHandler = Sub()
                                          shown = Application.OpenForms(0)
                                          visible = shown.Visible
                                          fields = shown.Controls.OfType(Of TextBoxBase)().Select(Function(c) c.Name).ToArray()
                                          buttons = shown.Controls.OfType(Of Button)().Select(Function(c) c.Text).ToArray()
                                          shown.Close()
                                      End Sub
        AddHandler Application.Idle, closeIt
        Try
            ' Starts the project's own application framework, so the form checked is the one it
            ' starts, not one the test creates.
            TravianTimeCalculator.My.MyProject.Application.Run(New String() {})
        Finally
            RemoveHandler Application.Idle, closeIt
        End Try
        Assert.IsType(Of Form1)(shown)
        Assert.True(visible)
        ' Twelve resource fields, two masked time fields and the calculated time field. Only
        ' controls placed directly on the form are counted.
        Assert.Equal(12 + 2 + 1, fields.Length)
        ' Sorting the captions makes the check independent of control order.
        Assert.Equal({"Calculate", "Current Time :", "Tell me when!"}, buttons.OrderBy(Function(t) t))
    End Sub

    <Fact>
    Public Sub CurrentTimeWritesHourAndMinuteAsTwoDigits()
        Dim form = ShowForm()
        ' Reading the clock before and after the click lets the test pass when a minute boundary
        ' falls in between.
        Dim before = Now.ToString("HH:mm")
        form.btnTimeCurrent.PerformClick()
        Dim after = Now.ToString("HH:mm")
        Assert.Contains(form.mtxtTimeCurrentHH.Text & ":" & form.mtxtTimeCurrentMM.Text, {before, after})
        form.Close()
    End Sub

    <Fact>
    Public Sub CalculateAddsTheHoursToTheCurrentTime()
        Dim form = ShowForm()
        ' Wood needs (200−100)/50 = 2 hours, so 05:07 becomes 07:07.
        SetTime(form, "05", "07")
        Fill(form, "Wood", "100", "50", "200")
        form.btnCalculate.PerformClick()
        Assert.Equal("07:07", form.txtTimeCalculated.Text)
        Assert.Equal("(Wood)", form.lblType.Text)
        form.Close()
    End Sub

    <Fact>
    Public Sub EnteringAResourceFieldSelectsItsText()
        Dim form = ShowForm()
        Dim fields = {form.txtACWood, form.txtAPHWood, form.txtADWood, form.txtACMud, form.txtAPHMud, form.txtADMud,
                      form.txtACIron, form.txtAPHIron, form.txtADIron, form.txtACWeat, form.txtAPHWeat, form.txtADWeat}
        For Each field In fields
            field.Text = "1234"
            ' DoEvents lets the form's focus handling run before the selection is checked. All
            ' four characters must then be selected.
            field.Focus()
            Application.DoEvents()
            Assert.True(field.Focused, field.Name)
            Assert.Equal(4, field.SelectionLength)
        Next
        form.Close()
    End Sub

    <Theory>
    <InlineData("Wood")>
    <InlineData("Mud")>
    <InlineData("Iron")>
    <InlineData("Weat")>
    Public Sub TheLongestResourceWinsAndIsNamed(longest As String)
        Dim form = ShowForm()
        SetTime(form, "10", "00")
        For Each resource In {"Wood", "Mud", "Iron", "Weat"}
            ' One hour each, three for the longest.
            Dim desired = If(resource = longest, "300", "100")
            ' Each resource needs desired/100 hours: 1 hour for three of them and 3 hours for the
            ' longest. So 10:00 becomes 13:00 whichever resource is the longest.
            Fill(form, resource, "0", "100", desired)
        Next
        form.btnCalculate.PerformClick()
        Assert.Equal("13:00", form.txtTimeCalculated.Text)
        Assert.Equal("(" & longest & ")", form.lblType.Text)
        form.Close()
    End Sub

    <Fact>
    Public Sub ATieKeepsTheFirstResource()
        Dim form = ShowForm()
        SetTime(form, "10", "00")
        ' Mud (200/100) and Weat (100/50) both need 2 hours. The label names Mud, the earlier of
        ' the two.
        Fill(form, "Mud", "0", "100", "200")
        Fill(form, "Weat", "0", "50", "100")
        form.btnCalculate.PerformClick()
        Assert.Equal("12:00", form.txtTimeCalculated.Text)
        Assert.Equal("(Mud)", form.lblType.Text)
        form.Close()
    End Sub

    <Fact>
    Public Sub MinutesPast59CarryIntoTheHour()
        Dim form = ShowForm()
        SetTime(form, "10", "45")
        ' 1.5 hours
        Fill(form, "Iron", "100", "100", "250")
        form.btnCalculate.PerformClick()
        ' (250−100)/100 = 1.5 hours, which is 90 minutes. 10:45 plus 90 minutes carries one hour
        ' into 12:15.
        Assert.Equal("12:15", form.txtTimeCalculated.Text)
        form.Close()
    End Sub

    <Fact>
    Public Sub OnlyTheTimeOfDayIsKeptPast24Hours()
        Dim form = ShowForm()
        SetTime(form, "22", "30")
        ' 28 hours
        Fill(form, "Wood", "0", "10", "280")
        form.btnCalculate.PerformClick()
        ' 280/10 = 28 hours. 22:30 plus 28 hours is 02:30 two days later, and the day is dropped.
        Assert.Equal("02:30", form.txtTimeCalculated.Text)
        form.Close()
    End Sub

    <Fact>
    Public Sub EmptyFieldsCountAsNothing()
        Dim form = ShowForm()
        ' Mud has no per hour, Iron no current amount: both count as 0 hours.
        Fill(form, "Mud", "0", "", "500")
        Fill(form, "Iron", "", "10", "500")
        form.btnCalculate.PerformClick()
        ' No time was entered, yet both time fields read back as 00 after Calculate. Every
        ' resource needs no time, so the label names Wood, the first resource.
        Assert.Equal("00", form.mtxtTimeCurrentHH.Text)
        Assert.Equal("00", form.mtxtTimeCurrentMM.Text)
        Assert.Equal("00:00", form.txtTimeCalculated.Text)
        Assert.Equal("(Wood)", form.lblType.Text)
        form.Close()
    End Sub

    <Fact>
    Public Sub AZeroPerHourOrTextThatIsNoNumberCountsAsAnEmptyField()
        Dim form = ShowForm()
        ' "ab" is no hour, so the hour reads back as 00 while minute 07 stays. Iron's hour then
        ' gives 01:07.
        SetTime(form, "ab", "07")
        ' Wood is not produced and Mud's current amount is no number; Iron takes an hour.
        Fill(form, "Wood", "100", "0", "200")
        Fill(form, "Mud", "x", "10", "500")
        Fill(form, "Iron", "0", "100", "100")
        form.btnCalculate.PerformClick()
        Assert.Equal("00", form.mtxtTimeCurrentHH.Text)
        Assert.Equal("01:07", form.txtTimeCalculated.Text)
        Assert.Equal("(Iron)", form.lblType.Text)
        form.Close()
    End Sub

    <Fact>
    Public Sub ResourcesAlreadyThereAreReadyNow()
        Dim form = ShowForm()
        SetTime(form, "10", "00")
        For Each resource In {"Wood", "Mud", "Iron", "Weat"}
            ' Half an hour past the desired amount.
            Fill(form, resource, "150", "100", "100")
        Next
        form.btnCalculate.PerformClick()
        ' A resource already past its desired amount does not move the time back, so the result
        ' stays at 10:00.
        Assert.Equal("10:00", form.txtTimeCalculated.Text)
        form.Close()
    End Sub

    <Fact>
    Public Sub TheAlarmRingsAtTheSetMinuteAndPressingTheButtonStopsIt()
        Dim form = SetAlarmForNow()
        ' The sound timer starting shows that the alarm's check reached the set minute.
        PumpUntil(Function() form.PlaysoundTimer.Enabled, 5)
        Assert.Equal("It's time!", form.btnAlarm.Text)
        ' ring.wav sits beside the program, so its plays do not fail; the alarm's own ticks no longer
        ' write over what they show.
        form.Alarmtimer.Interval = 60000
        ' Half a second of pumping lets the fast sound timer tick several times. The caption must
        ' survive those ticks.
        PumpUntil(Function() False, 0.5)
        Assert.Equal("It's time!", form.btnAlarm.Text)
        ' A second press stops both timers and restores the caption.
        form.btnAlarm.PerformClick()
        Assert.Equal("Tell me when!", form.btnAlarm.Text)
        Assert.False(form.Alarmtimer.Enabled)
        Assert.False(form.PlaysoundTimer.Enabled)
        form.Close()
    End Sub

    <Fact>
    Public Sub AMissingSoundFileIsShownAndTheProgramGoesOn()
        ' Saved so the Finally block can restore the working folder for the tests that run after
        ' this one.
        Dim folder = Environment.CurrentDirectory
        ' On Linux the program looks for ring.wav in the current folder.
        Environment.CurrentDirectory = IO.Path.GetTempPath()
        Try
            Dim form = SetAlarmForNow()
            ' ring.wav is not in the temporary folder, so the play fails. The failure must show up
            ' as this caption on the button, not as a crash.
            PumpUntil(Function() form.btnAlarm.Text = "Ljudfil ej funnen!", 5)
            Assert.Equal("Ljudfil ej funnen!", form.btnAlarm.Text)
            PumpUntil(Function() False, 0.5)
            ' Still being visible after further ticks shows the failure did not end the program.
            Assert.True(form.Visible)
            ' Pressing the button stops the alarm's timers before the form closes.
            form.btnAlarm.PerformClick()
            form.Close()
        Finally
            Environment.CurrentDirectory = folder
        End Try
    End Sub
End Class
