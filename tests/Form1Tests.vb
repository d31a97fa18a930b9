' Drives Form1 as a user would, on the stand-in driver of stubs/P100x.vb.
Public Class Form1Tests

    'Shows a new Form1, runs the test on it, and closes it again
    Private Sub WithForm(ByVal test As Action(Of Form1))
        ' Dispose runs in Finally, so a failing assertion still closes this form before the next
        ' test opens its own.
        Dim form As New Form1
        Try
            form.Show()
            test(form)
        Finally
            form.Dispose()
        End Try
    End Sub

    'Pumps the form's events until done holds, for 5 seconds at the most
    Private Sub Pump(ByVal done As Func(Of Boolean))
        ' The loop ends when done holds or when the deadline passes. A timeout returns without an
        ' error, so the caller's next assertion is what reports it. DoEvents lets Form1's timer
        ' ticks and handlers run on this thread.
        Dim dtEnd As Date = Now.AddSeconds(5)
        Do Until done() Or Now > dtEnd
            Application.DoEvents()
        Loop
    End Sub

    'Runs action, closes the message box it shows and returns its text and caption; fails if none came
    Private Function CloseMessage(ByVal action As Action, Optional ByRef sCaption As String = Nothing) As String
        Dim box As Form = Nothing
        ' A WinForms Timer ticks on the UI thread. It keeps ticking while a message box's modal
        ' loop blocks action, and every 100 ms it closes the first open form that is not a Form1
        ' and keeps it in box.
        Dim closer As New Timer With {.Interval = 100}
        AddHandler closer.Tick,
            Sub()
                For Each f As Form In Application.OpenForms
                    If Not TypeOf f Is Form1 Then
                        box = f
                        f.Close()
                        Exit For
                    End If
                Next
            End Sub
        closer.Start()
        Try
            action()
        Finally
            closer.Dispose()
        End Try
        ' box is still Nothing if no other form opened while action ran, and that fails the test
        ' here.
        Assert.NotNull(box)
        sCaption = box.Text
        'Mono's message box form keeps its text for UI automation
        Return box.GetType().GetProperty("UIAMessage", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box)
    End Function

    'Clicks Active and waits for the first channel's reading of a tick
    Private Sub Acquire(ByVal form As Form1)
        ' Clearing the box means Pump waits for a new reading. The text becomes non-empty only
        ' once a tick writes one.
        form.tbxADF.Text = ""
        form.btnActive.PerformClick()
        Pump(Function() form.tbxADF.Text <> "")
    End Sub

    'Reading k of channel c on ±10 V as the stand-in simulates it, at a pacer divisor, in the form's format
    Private Function Reading(ByVal c As Integer, ByVal k As Integer, ByVal divisor As Integer) As String
        ' Uses the driver's sine formula and rounds to Single, as the driver stores it.
        ' "###,###.000" gives no digit before the point for values under 1, so 0.5 shows as
        ' ".500".
        Return Format(CSng(10 / (c + 1) * Math.Sin(2 * Math.PI * 100 * (c + 1) * k * divisor / 4000000)), "###,###.000")
    End Function

    <Fact>
    Public Sub Start_FindsOneBoardAndSetsDefaults()
        WithForm(Sub(form)
                     Assert.Equal("1", form.tbxTotal.Text)
                     Assert.Equal(0, form.cbxChannel.SelectedIndex)
                     Assert.Equal(1, form.cbxChannel2.SelectedIndex)
                     ' The spaces inside the text must match the padded item text exactly.
                     Assert.Equal("-10   ~ 10", form.cbxInput.Text)
                     Assert.Equal("10", form.lblYup.Text)
                     Assert.Equal("-10", form.lblYdown.Text)
                     Assert.True(form.btnActive.Enabled)
                 End Sub)
    End Sub

    <Fact>
    Public Sub JP1Setting_ListsChannelsOfTheMode()
        WithForm(Sub(form)
                     ' Index 1 gives 16 channels (items 0 to 15) and index 0 gives 32. The
                     ' selected indices 0 and 1 survive each refill.
                     form.cbxJP1.SelectedIndex = 1
                     For Each cbx In {form.cbxChannel, form.cbxChannel2}
                         Assert.Equal(16, cbx.Items.Count)
                         Assert.Equal(15, cbx.Items(15))
                     Next
                     Assert.Equal(0, form.cbxChannel.SelectedIndex)
                     Assert.Equal(1, form.cbxChannel2.SelectedIndex)
                     form.cbxJP1.SelectedIndex = 0
                     Assert.Equal(32, form.cbxChannel.Items.Count)
                     Assert.Equal(32, form.cbxChannel2.Items.Count)
                 End Sub)
    End Sub

    <Fact>
    Public Sub CardType_ListsItsInputRanges()
        WithForm(Sub(form)
                     ' Card type 1 ranges fall by tens, like the driver's config codes 16 to 19.
                     ' Card type 0 ranges halve, like codes 0 to 3. For example, code 18 gives 10
                     ' / 10^2 = 0.1 V.
                     form.cbxCardType.SelectedIndex = 1
                     Assert.Equal({"-10   ~ 10", "-1    ~ 1", "-0.1  ~ 0.1", "-0.01 ~ 0.01"}, form.cbxInput.Items.Cast(Of String))
                     Assert.Equal(0, form.cbxInput.SelectedIndex)
                     form.cbxCardType.SelectedIndex = 0
                     Assert.Equal({"-10   ~ 10", "-5    ~ 5", "-2.5  ~ 2.5", "-1.25 ~ 1.25"}, form.cbxInput.Items.Cast(Of String))
                 End Sub)
    End Sub

    <Fact>
    Public Sub InputRange_SetsTheAxisAndReachesTheBoard()
        WithForm(Sub(form)
                     form.cbxInput.SelectedIndex = 2
                     Assert.Equal("2.5", form.lblYup.Text)
                     Assert.Equal("-2.5", form.lblYdown.Text)
                     form.cbxCardType.SelectedIndex = 1
                     form.cbxInput.SelectedIndex = 2
                     Assert.Equal("0.1", form.lblYup.Text)
                     Assert.Equal("-0.1", form.lblYdown.Text)
                     Acquire(form)
                     ' At reading 99 the sines of channels 0 and 1 are far beyond 0.1 V, so the
                     ' driver clips both to ±0.1. Only the magnitude is compared because the sign
                     ' depends on the wave's phase. ".100" reads back as 0.1 through Val.
                     Assert.Equal(0.1, Math.Abs(Val(form.tbxADF.Text)), 6)
                     Assert.Equal(0.1, Math.Abs(Val(form.tbxADF2.Text)), 6)
                 End Sub)
    End Sub

    <Fact>
    Public Sub Active_ScansBothChannelsAtTheRate()
        WithForm(Sub(form)
                     Acquire(form)
                     ' While scanning, the button reads Stop and Exit stays disabled.
                     Assert.Equal("Stop", form.btnActive.Text)
                     Assert.False(form.btnExit.Enabled)
                     '15 kHz divides the 4 MHz clock by 267; the boxes show the last of 100 readings
                     Assert.Equal(Reading(0, 99, 267), form.tbxADF.Text)
                     Assert.Equal(Reading(1, 99, 267), form.tbxADF2.Text)
                     ' Stops the scan before the channels and rate are changed, then starts again
                     ' with the new settings.
                     form.btnActive.PerformClick()
                     form.cbxChannel.SelectedIndex = 2
                     form.cbxChannel2.SelectedIndex = 3
                     form.tbxSamRate.Text = "10"
                     Acquire(form)
                     ' 10 kHz divides the 4 MHz clock exactly: 4000000 / 10000 = 400.
                     Assert.Equal(Reading(2, 99, 400), form.tbxADF.Text)
                     Assert.Equal(Reading(3, 99, 400), form.tbxADF2.Text)
                 End Sub)
    End Sub

    <Fact>
    Public Sub Stop_EndsTheScan()
        WithForm(Sub(form)
                     Acquire(form)
                     form.btnActive.PerformClick()
                     Assert.Equal("Active", form.btnActive.Text)
                     Assert.True(form.btnExit.Enabled)
                     ' A stopped form has its acquisition timer off and Exit enabled again.
                     Assert.False(form.Timer1.Enabled)
                 End Sub)
    End Sub

    <Fact>
    Public Sub Exit_ClosesTheForm()
        WithForm(Sub(form)
                     form.btnExit.PerformClick()
                     Assert.True(form.IsDisposed)
                 End Sub)
    End Sub

    <Fact>
    Public Sub Active_RefusesABoardNumberBeyondTheBoards()
        WithForm(Sub(form)
                     ' With P100X_BOARDS unset the driver finds one board, so board 3 fails
                     ' wBoardNo >= wBoards.
                     form.nudActive.Text = "3"
                     Assert.Equal("Invalid Board Number,Please Retry!!!", CloseMessage(Sub() form.btnActive.PerformClick()))
                     Assert.Equal("Active", form.btnActive.Text)
                     Assert.False(form.Timer1.Enabled)
                 End Sub)
    End Sub

    <Fact>
    Public Sub Tick_StopsTheScanWhenThePacerRefusesTheRate()
        WithForm(Sub(form)
                     'An empty rate is read as 0 kHz
                     For Each sRate In {"-15", ""}
                         form.tbxSamRate.Text = sRate
                         form.btnActive.PerformClick()
                         ' The pacer error comes from a timer tick rather than from the click, so
                         ' the message box opens inside Pump, and CloseMessage has to wrap the
                         ' pumping.
                         Assert.Equal("PCI-1002 AD Pacer Error!!!", CloseMessage(Sub() Pump(Function() form.btnActive.Text = "Active")))
                         Assert.True(form.btnExit.Enabled)
                         Assert.False(form.Timer1.Enabled)
                     Next
                 End Sub)
    End Sub

    <Fact>
    Public Sub Start_WithNoBoardDisablesActive()
        ' Environ returns "" when the variable is unset. Restoring "" later removes the variable,
        ' which the driver again reads as one board.
        Dim sBoards As String = Environ("P100X_BOARDS")
        ' With 0 boards P100X_DriverInit reports an error, so the form shows its message while
        ' being shown and leaves Active disabled.
        Environment.SetEnvironmentVariable("P100X_BOARDS", "0")
        Try
            Dim form As New Form1
            Dim sCaption As String = Nothing
            Try
                Assert.Equal("Can not initial Driver!!!", CloseMessage(Sub() form.Show(), sCaption))
                Assert.Equal("PCI1002 Card Error", sCaption)
                Assert.False(form.btnActive.Enabled)
            Finally
                form.Dispose()
            End Try
        Finally
            ' Restored in Finally so later tests see the original board count even if an assertion
            ' fails.
            Environment.SetEnvironmentVariable("P100X_BOARDS", sBoards)
        End Try
    End Sub

End Class
