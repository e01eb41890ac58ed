''' <summary>The rules, branches and error paths that the jobs rest on.</summary>
Public Class RuleTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit disposes the class after every test, so CloseForm runs even when an assertion fails.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        CloseForm()
    End Sub

    <Theory>
    <InlineData(65, "01:05")>
    <InlineData(390, "06:30")>
    <InlineData(605, "10:05")>
    <InlineData(1439, "23:59")>
    Public Sub MinutesAndTimeConvertBothWays(minutes As Integer, time As String)
        ' A bare Form1 is enough here, because the conversion needs neither a port nor a shown
        ' form. For example, 605 minutes is 10 hours and 5 minutes, which gives "10:05".
        Dim form As New Form1()
        form.convert_int_time(minutes)
        Assert.Equal(time, form.str_time)
        form.convert_time_int(time)
        Assert.Equal(minutes, form.int_time)
    End Sub

    <Fact>
    Public Sub RowEditMovesTheNextStartAndWrapsAtMidnight()
        Dim form As Form1 = NewForm()
        ' Editing row 1 unchanged makes row 2 start one minute after 23:59, which wraps to 00:00.
        form.ListBox1.SelectedIndex = 0
        Click(form.Button3)
        Assert.StartsWith("02   00:00   23:59", CStr(form.ListBox1.Items(1)))

        ' Editing the last row changes its start time but adds no row, so the count stays at 40.
        form.ListBox1.SelectedIndex = 39
        form.DateTimePicker6.Text = "12:00"
        Click(form.Button3)
        Assert.StartsWith("40   12:00   23:59", CStr(form.ListBox1.Items(39)))
        Assert.Equal(40, form.ListBox1.Items.Count)
    End Sub

    <Theory>
    <InlineData(15, "15", "New moon")>
    <InlineData(5, "5", "I quarter")>
    <InlineData(-3, "26", "II quarter")>
    <InlineData(29, "29", "Full moon")>
    Public Sub MoonDayAndPhaseName(daysAgo As Integer, moonDay As String, phase As String)
        Dim form As Form1 = Connected()
        ' A negative daysAgo puts the start date in the future. A start three days ahead gives day
        ' 26 of the 29-day cycle, and 29 days back gives day 29, not 0.
        form.DateTimePicker5.Value = Date.Today.AddDays(-daysAgo)
        Click(form.Button17)
        Assert.Equal(moonDay, form.Label55.Text)
        Assert.Equal(phase, form.Label53.Text)
    End Sub

    <Theory>
    <InlineData("Err", "!!Please check manufacturer website", "#89|#88")>
    <InlineData("3ch", "Not supported firmware", "#89")>
    Public Sub ConnectRefusesAnErrorOrAnotherModel(model As String, logged As String, commands As String)
        ' With "Err", connecting stops after "#88" and logs a firmware message. With a different
        ' model, it stops right after "#89". In both cases the port closes and Button2 stays
        ' enabled for another try.
        Dim form As Form1 = NewForm(model)
        Click(form.Button2)
        Assert.Contains(logged, form.RTB1.Text)
        Assert.False(form.SerialPort1.IsOpen)
        Assert.False(form.TabPage2.Enabled)
        Assert.True(form.Button2.Enabled)
        Assert.Equal(commands.Split("|"c), Received())
    End Sub

    <Fact>
    Public Sub ConnectToAPortThatWontOpenKeepsTheTabsLocked()
        Dim form As Form1 = NewForm()
        ' A port that cannot open sends nothing and leaves the tabs locked.
        form.ComboBox1.Text = "/nonexistent/port"
        Click(form.Button2)
        Assert.Contains("Please check manufacturer website for latest firmware upgrades.", form.RTB1.Text)
        Assert.False(form.TabPage2.Enabled)
        Assert.Empty(Received())
    End Sub

    <Fact>
    Public Sub SecondPresetReplacesTheFirstAndTheSchedule()
        Dim form As Form1 = Connected()
        ' When CheckBox32 is checked, ComboBox6's index, 4, is what goes to address 968, and its
        ' preset sets both the levels and the schedule.
        form.ComboBox4.SelectedIndex = 19
        form.CheckBox32.Checked = True
        form.ComboBox6.SelectedIndex = 4
        Click(form.Button18)
        Assert.Equal({"90", "90", "40", "95", "100"}, {904, 906, 912, 914, 916}.Select(AddressOf Memory))
        Assert.Equal({"50", "900", "1260", "7200", "4"}, {8, 4, 6, 18, 968}.Select(AddressOf Memory))
    End Sub

    <Fact>
    Public Sub SilentLampIsReportedOnceAndNoCommandWaitsOnIt()
        ' The far end of this cable never answers. Three commands in a row must raise just one
        ' dialog and leave the port closed.
        Dim silent As String = ProgramPort & "-silent"
        Dim link As Process = Cable(silent, silent & "-end")
        Try
            Dim form As Form1 = NewForm()
            form.ComboBox1.Text = silent
            Dim shown = WithDialogs(Sub()
                                        Click(form.Button49)
                                        Click(form.Button40)
                                        Click(form.Button12)
                                    End Sub, Sub(dialog) Press(dialog, "OK"))
            Assert.Equal({"Connection attempt error."}, shown)
            Assert.False(form.SerialPort1.IsOpen)
        Finally
            ' Killing the link in Finally frees the cable even when an assertion fails.
            link.Kill()
        End Try
    End Sub

    <Fact>
    Public Sub MountedParProgramLeavesTheTimesUnwritten()
        Dim form As Form1 = Connected()
        ' With 948 set to 1, saving writes no start, end or transition time, but it still writes
        ' to address 1100.
        SetMemory(948, "1")
        Click(form.Button18)
        Assert.Equal({Nothing, Nothing, Nothing}, {4, 6, 18}.Select(AddressOf Memory))
        Assert.NotNull(Memory(1100))
    End Sub

    <Fact>
    Public Sub EraseMemoryAnsweredNoWritesNothing()
        Dim form As Form1 = Connected()
        ' Answering No logs "Cancelled." and sends no write command.
        WithDialogs(Sub() Click(form.Button26), Sub(dialog) Press(dialog, "No"))
        Assert.Contains("Cancelled.", form.RTB1.Text)
        Assert.DoesNotContain(Received(), Function(c) c.StartsWith("#2 "))
    End Sub

    <Fact>
    Public Sub FirmwarePadsAnImageToWholeBlocks()
        Dim form As Form1 = Connected()
        ' 200 bytes are 72 past one whole block, so 56 bytes of 26 complete the second block.
        Dim image = UploadFirmware(form, 200)
        Assert.Equal(image.Concat(Enumerable.Repeat(CByte(26), 56)), TheLamp.Firmware)
    End Sub
End Class
