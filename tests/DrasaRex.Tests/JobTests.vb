''' <summary>One test for each job of JOBS.md, through Form1 and the lamp on the serial link.</summary>
Public Class JobTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit disposes the class after every test, so CloseForm runs whether the test's assertions
    ''' passed or failed.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        CloseForm()
    End Sub

    ''' <summary>
    ''' Builds the exact text of one ListBox1 row: a two-digit row number, the start and end times,
    ''' then each level as three digits, all joined by three spaces. For example, Row(1, "00:00",
    ''' "07:30", 40, ...) begins "01   00:00   07:30   040".
    ''' </summary>
    Private Shared Function Row(n As Integer, start As String, ending As String, ParamArray levels As Integer()) As String
        Return Format(n, "00") & "   " & start & "   " & ending & "   " & String.Join("   ", levels.Select(Function(l) Format(l, "000")))
    End Function

    <Fact>
    Public Sub StartAndCloseKeepThePortNameInTheIniFile()
        ' The ini is looked up beside the assembly that holds Form1. This is the same path the
        ' menu test expects the form to show.
        Dim ini As String = Path.Combine(Path.GetDirectoryName(GetType(Form1).Assembly.Location), "PSLLC.ini")
        ' Deleting the ini first makes the form start from its defaults, such as the "no data"
        ' port name, and not from an earlier run.
        File.Delete(ini)
        Dim form As Form1 = NewForm()
        Assert.Equal("DrasaRex 1.0", form.Text)
        Assert.Equal("no data", form.portcomname)
        Assert.Equal(40, form.ListBox1.Items.Count)
        ' With no ini, the table has 40 rows. The last row spans the whole day at level 100 on all
        ' eight channels.
        Assert.Equal(Row(40, "00:00", "23:59", 100, 100, 100, 100, 100, 100, 100, 100), form.ListBox1.Items(39))
        ' These seven tabs stay locked until a connection is made. The connect tests check that
        ' they unlock.
        Assert.All({form.TabPage2, form.TabPage3, form.TabPage4, form.TabPage5, form.TabPage6, form.TabPage7, form.TabPage8}, Sub(page) Assert.False(page.Enabled))

        ' Connecting before exit is what makes the saved Comportname equal ProgramPort.
        Click(form.Button2)
        Click(form.ExitToolStripMenuItem)
        Assert.True(form.IsDisposed)
        Assert.Contains("Comportname=" & ProgramPort, File.ReadAllLines(ini))
        Assert.Contains("Enable_tcrit=0", File.ReadAllLines(ini))

        ' A new form reads the saved port back, so the name survives a restart.
        Assert.Equal(ProgramPort, NewForm().portcomname)
    End Sub

    <Fact>
    Public Sub ConnectReadsTheLampIntoTheControls()
        Dim form As Form1 = NewForm()
        ' The lamp's memory is filled before connecting. The asserts show how each address is
        ' read: 390 minutes at 4 becomes 06:30, 1200 at 6 becomes 20:00, and 1800 at 18 shows as a
        ' transition of 30, one sixtieth of the stored value.
        SetMemory(4, "390")
        SetMemory(6, "1200")
        SetMemory(18, "1800")
        SetMemory(8, "75")
        SetMemory(22, "1")
        SetMemory(1040, "12")
        SetMemory(14, "1")
        SetMemory(948, "1")
        Click(form.Button2)
        Assert.Contains("Connected and settings refreshed", form.RTB1.Text)
        Assert.Equal(21, form.frmver)
        Assert.Equal("06:30", form.DateTimePicker1.Text)
        Assert.Equal("20:00", form.DateTimePicker2.Text)
        Assert.Equal(30D, Transition(form).Value)
        Assert.Equal(75D, form.NumericUpDown1.Value)
        Assert.True(form.VCheckBox1.Checked)
        Assert.Equal("12", form.NumericUpDown23.Text)
        Assert.Equal("Yes", form.Label111.Text)
        Assert.True(form.TabPage6.Enabled AndAlso form.TabPage8.Enabled AndAlso form.Button27.Enabled)
        ' This is the full command sequence of a connect. It sends "#89" and "#88", then one "#1"
        ' read per address, with 22, 8 and 940 each read twice. That makes 22 commands, which is
        ' why tests that begin with Connected look past the first 22 received.
        Assert.Equal({"#89", "#88", "#1 4", "#1 6", "#1 18", "#1 1100", "#1 1102", "#1 2210", "#1 22", "#1 22", "#1 8", "#1 948", "#1 14", "#1 940", "#1 934",
                      "#1 1040", "#1 1042", "#1 8", "#1 1104", "#1 1106", "#1 36", "#1 940"}, Received())
    End Sub

    <Fact>
    Public Sub EmergencyConnectUnlocksTheTabs()
        Dim form As Form1 = NewForm()
        ' Button49 sends only "#88", with no model check and no reads, yet it unlocks the same
        ' tabs as a full connect.
        Click(form.Button49)
        Assert.True(form.SerialPort1.IsOpen)
        Assert.Equal({"#88"}, Received())
        Assert.True(form.TabPage2.Enabled AndAlso form.TabPage8.Enabled)
    End Sub

    <Fact>
    Public Sub SetClockSendsThePickedDateAndTime()
        Dim form As Form1 = Connected()
        form.CheckBox4.Checked = True
        form.DateTimePicker4.Value = New Date(2025, 3, 7)
        form.DateTimePicker3.Value = New Date(2025, 3, 7, 14, 5, 9)
        Raise(form.Timer1, "OnTick")
        Click(form.Button5)
        ' "#2 968 0" writes 0 to address 968. The "#3" frame then carries the year as two digits,
        ' followed by month, day, hour, minute and second, none of them zero-padded.
        Assert.Equal({"#2 968 0", "#3 25 3 7 14 5 9"}, Received().Skip(22))
    End Sub

    <Fact>
    Public Sub ReadScheduleDrawsThePowerCurveAndEditsRedrawIt()
        Dim form As Form1 = Connected()
        SetMemory(4, "480")
        SetMemory(6, "1200")
        SetMemory(18, "1800")
        SetMemory(8, "75")
        ' The curve is in minutes of the day. It is 0 until the start at 480, ramps over the
        ' 30-minute transition to 75 at 510, and holds until the end at 1200. It then falls to 0
        ' at 1230 and runs on to 1440.
        Click(form.Button16)
        Dim uart = form.Chart1.Series("UART")
        Assert.Equal("ChartArea1", uart.ChartArea)
        Assert.Equal({Tuple.Create(0.0, 0.0), Tuple.Create(480.0, 0.0), Tuple.Create(510.0, 75.0), Tuple.Create(1200.0, 75.0), Tuple.Create(1230.0, 0.0), Tuple.Create(1440.0, 0.0)}, Points(uart))
        Assert.Equal(1440.0, form.Chart1.ChartAreas("ChartArea1").AxisX.Maximum)

        ' Edits redraw the curve without another read. Level 50 lowers the plateau, and an end of
        ' 21:00 moves the plateau's end to 1260.
        form.NumericUpDown1.Value = 50
        Assert.Equal(Tuple.Create(510.0, 50.0), Points(uart)(2))
        form.DateTimePicker2.Text = "21:00"
        Assert.Equal(Tuple.Create(1260.0, 50.0), Points(uart)(3))
    End Sub

    <Fact>
    Public Sub SaveSettingsWritesScheduleAndPreset()
        Dim form As Form1 = Connected()
        form.DateTimePicker1.Text = "08:00"
        form.DateTimePicker2.Text = "20:00"
        Transition(form).Value = 30
        form.NumericUpDown1.Value = 75
        form.ComboBox4.SelectedIndex = 12
        Click(form.Button18)
        ' The schedule is stored in minutes, so 08:00 is 480 and 20:00 is 1200. A transition of 30
        ' is stored as 1800, and the preset's index, 12, goes to address 968.
        Assert.Equal({"75", "480", "1200", "1800", "12"}, {8, 4, 6, 18, 968}.Select(AddressOf Memory))
        ' The preset also writes its eight channel levels to the even addresses from 902 to 916.
        Assert.Equal({"100", "56", "69", "72", "100", "59", "100", "100"}, {902, 904, 906, 908, 910, 912, 914, 916}.Select(AddressOf Memory))
    End Sub

    <Fact>
    Public Sub MoonWritesItsSettingsShowsThePhaseAndReadsThemBack()
        Dim form As Form1 = Connected()
        form.DateTimePicker5.Value = Date.Today.AddDays(-31)
        form.NumericUpDown2.Value = 35
        form.CheckBox2.Checked = True
        Click(form.Button17)
        ' The start date is stored as a day count from the fixed base date in the expected value.
        Assert.Equal(CStr((Date.Today.AddDays(-31) - New Date(1999, 12, 31)).Days), Memory(12))
        Assert.Equal({"35", "0", "1", "0"}, {16, 14, 932, 1034}.Select(AddressOf Memory))
        ' Moon days run round a 29-day cycle, so a start 31 days back shows day 2.
        Assert.Equal("2", form.Label55.Text)
        Assert.Equal("Full moon", form.Label53.Text)
        Assert.NotNull(form.PictureBox2.Image)

        ' Reading back turns 32 into the date 32 days after the base date. A 0 at address 932
        ' clears CheckBox2, which the write above stored as 1.
        SetMemory(12, "32")
        SetMemory(16, "40")
        SetMemory(932, "0")
        Click(form.Button4)
        Assert.Equal(New Date(2000, 2, 1), form.DateTimePicker5.Value.Date)
        Assert.Equal(40D, form.NumericUpDown2.Value)
        Assert.False(form.CheckBox2.Checked)
    End Sub

    <Fact>
    Public Sub NominalPowerIsReadAndWritten()
        Dim form As Form1 = Connected()
        ' Nominal power lives at address 920. Button13 reads it and Button11 writes it.
        SetMemory(920, "33")
        Click(form.Button13)
        Assert.Equal(33D, form.NumericUpDown3.Value)
        form.NumericUpDown3.Value = 44
        Click(form.Button11)
        Assert.Equal("44", Memory(920))
    End Sub

    <Fact>
    Public Sub ModeAndProgramAreWritten()
        Dim form As Form1 = Connected()
        ' With CheckBox1 checked, 0 is written to the level at address 8. The ListBox2 index goes
        ' to 930, and Button50 later writes ComboBox3's index to that same address.
        form.CheckBox1.Checked = True
        form.ListBox2.SelectedIndex = 2
        Click(form.Button9)
        Assert.Equal({"0", "2"}, {8, 930}.Select(AddressOf Memory))
        form.ComboBox3.SelectedIndex = 1
        Click(form.Button50)
        Assert.Equal("1", Memory(930))
    End Sub

    <Fact>
    Public Sub ChannelSlidersDrawTheSpectrumAndAreReadAndWritten()
        Dim form As Form1 = Connected()
        ' Moving a slider redraws the 28-point spectrum at once. VTrackBar2 at 100 puts 100 at x
        ' 450, while x 410 stays at 5. The Y axis maximum of 110 leaves room above full level.
        form.VTrackBar2.Value = 100
        Assert.Equal("100", form.Label38.Text)
        Dim spectrum = Points(form.Chart3.Series("spektrum"))
        Assert.Equal(28, spectrum.Count)
        Assert.Equal(Tuple.Create(410.0, 5.0), spectrum(2))
        Assert.Equal(Tuple.Create(450.0, 100.0), spectrum(6))
        Assert.Equal(110.0, form.Chart3.ChartAreas("ChartArea1").AxisY.Maximum)

        ' The addresses are listed in the order of the sliders asserted below: 906 to VTrackBar6,
        ' 908 to VTrackBar4, and so on. Each gets a distinct value from 10 to 80, so a swapped
        ' pair shows up.
        Dim addresses = {906, 908, 904, 902, 912, 914, 916, 910}
        For i = 0 To 7
            SetMemory(addresses(i), CStr(10 * (i + 1)))
        Next
        Click(form.Button40)
        Assert.Equal({10, 20, 30, 40, 50, 60, 70, 80}, {form.VTrackBar6, form.VTrackBar4, form.VTrackBar9, form.VTrackBar5, form.VTrackBar2, form.VTrackBar7, form.VTrackBar8, form.VTrackBar10}.Select(Function(t) t.Value))

        ' Clicking Button41 and then Button39 leaves 100 at all eight channel addresses and 0 at
        ' 968.
        Click(form.Button41)
        Click(form.Button39)
        Assert.All(addresses.Select(AddressOf Memory), Sub(value) Assert.Equal("100", value))
        Assert.Equal("0", Memory(968))
    End Sub

    <Fact>
    Public Sub ParTableIsEditedWrittenAndReadBack()
        Dim form As Form1 = Connected()
        ' Row 1 is read with level 250. Moving the slider to 100 shows 40 in NumericUpDown4, since
        ' 100 of 250 is 40, and writes 100 to address 950 straight away.
        Click(form.Button8)
        form.ListBox1.SelectedIndex = 0
        Assert.Equal("23:59", form.DateTimePicker7.Text)
        Assert.Equal(250, form.VTrackBar19.Value)
        form.VTrackBar19.Value = 100
        Assert.Equal({40D, 100D}, {form.NumericUpDown4.Value, CDec(Memory(950))})

        ' Editing row 1 to end at 07:30 moves row 2's start one minute later, to 07:31.
        form.DateTimePicker7.Text = "07:30"
        Click(form.Button3)
        Dim edited = form.ListBox1.Items.Cast(Of String)().ToList()
        Assert.Equal(Row(1, "00:00", "07:30", 40, 100, 100, 100, 100, 100, 100, 100), edited(0))
        Assert.StartsWith("02   07:31   23:59", edited(1))

        Click(form.Button7)
        ' Row 1 is written as 0, 450 and 40 at 32, 34 and 36. Row 2's start of 451 and end of 1439
        ' go to 52 and 54, 20 addresses after row 1's.
        Assert.Equal({"0", "450", "40", "451", "1439"}, {32, 34, 36, 52, 54}.Select(AddressOf Memory))
        Click(form.Button8)
        Click(form.Button6)
        ' Reading back with Button8 and Button6 must give exactly the edited rows.
        Assert.Equal(edited, form.ListBox1.Items.Cast(Of String)())
    End Sub

    <Fact>
    Public Sub ScenarioFileIsOpenedAndSent()
        Dim form As Form1 = Connected()
        Dim scenario As String = Path.Combine(Path.GetTempPath(), "drasarex-test.pss")
        ' The file is saved as RTF through a RichTextBox, so RichTextBox1 loads it as the plain
        ' text "5,,6,7,".
        Using box As New RichTextBox With {.Text = "5,,6,7,"}
            File.WriteAllText(scenario, box.Rtf)
        End Using
        WithDialogs(Sub() Click(form.Button20), Sub(dialog) ChooseFile(dialog, scenario))
        Assert.Equal("5,,6,7,", form.RichTextBox1.Text.TrimEnd())
        Click(form.Button27)
        ' The empty field is skipped. The values 5, 6 and 7 go to the consecutive addresses 32, 34
        ' and 36.
        Assert.Equal({"#2 32 5", "#2 34 6", "#2 36 7"}, Received().Where(Function(c) c.StartsWith("#2 ")).Take(3))

        Dim sent As Integer = Received().Count
        form.RichTextBox1.Clear()
        ' An empty scenario sends no commands at all.
        Click(form.Button27)
        Assert.Equal(sent, Received().Count)
    End Sub

    <Fact>
    Public Sub ResetAndLightTestAreSent()
        Dim form As Form1 = Connected()
        Click(form.Button23)
        Click(form.Button12)
        ' The two clicks send exactly these two commands, and rx is left at "Resetting...".
        Assert.Equal({"#100", "#202"}, Received().Skip(22))
        Assert.Equal("Resetting...", form.rx)
    End Sub

    <Fact>
    Public Sub FactoryDefaultsAreWritten()
        Dim form As Form1 = Connected()
        Click(form.Button1)
        ' Factory defaults store the schedule in the same units the connect reads: 660 and 960
        ' minutes, and a transition of 7200.
        Assert.Equal({"660", "960", "7200", "30", "0", "100", "100"}, {4, 6, 18, 920, 32, 36, 830}.Select(AddressOf Memory))
        Assert.Equal({"600", "900", "100", "0"}, {832, 834, 836, 992}.Select(AddressOf Memory))
        Assert.Contains("#87 Metis HyperionR2", Received())
        Assert.Contains("Done. Please restart", form.RTB1.Text)
    End Sub

    <Fact>
    Public Sub EraseMemoryAfterYes()
        Dim form As Form1 = Connected()
        ' Address 1000 is set to 7 so the test can see that the erase clears it.
        SetMemory(1000, "7")
        Dim asked = WithDialogs(Sub() Click(form.Button26), Sub(dialog) Press(dialog, "Yes"))
        Assert.StartsWith("Are you sure", asked.Single())
        Assert.Equal({"0", "1", "0"}, {0, 2, 1000}.Select(AddressOf Memory))
        ' After the erase, the last command is "#100", the same command Button23 sends.
        Assert.Equal("#100", Received().Last())
    End Sub

    <Fact>
    Public Sub FirmwareImageArrivesWholeAtTheLamp()
        Dim form As Form1 = Connected()
        Dim image = UploadFirmware(form, 256)
        ' The image is padded with byte 26 up to whole 128-byte blocks, and an exact multiple
        ' still gets one extra block. So 256 bytes gain 128, and 65000 gain 24, because 65000 mod
        ' 128 is 104. Afterwards, address 2 holds 1.
        Assert.Equal(image.Concat(Enumerable.Repeat(CByte(26), 128)), TheLamp.Firmware)
        Assert.Equal("1", Memory(2))
        Assert.Contains("Firmware updated", form.RTB1.Text)

        image = UploadFirmware(form, 65000)
        Assert.Equal(image.Concat(Enumerable.Repeat(CByte(26), 24)), TheLamp.Firmware)
    End Sub

    <Fact>
    Public Sub TemperaturesArePolledWhileThePortIsOpen()
        Dim form As Form1 = Connected()
        ' Timer3 polls both temperatures and shows each with one decimal and ºC.
        Raise(form.Timer3, "OnTick")
        Assert.Equal("25.3ºC", form.Label42.Text)
        Assert.Equal("24.1ºC", form.Label28.Text)
    End Sub

    <Fact>
    Public Sub MenusShowAboutAndTheIniPath()
        Dim form As Form1 = Connected()
        Click(form.AboutToolStripMenuItem)
        Dim about As firmware = DrasaRex.My.MyProject.Forms.firmware
        Assert.True(about.Visible)
        ' The about form shows the title and frmver, as read at connect.
        Assert.Equal("DrasaRex 1.0" & vbCrLf & "Lamp firmware version: 21", about.Label1.Text)
        about.Close()

        ' The menu item shows the ini path in a message box, which is closed with OK.
        Dim shown = WithDialogs(Sub() Click(form.PołożeniePlikuiniToolStripMenuItem), Sub(dialog) Press(dialog, "OK"))
        Assert.Equal(Path.GetDirectoryName(GetType(Form1).Assembly.Location) & "\PSLLC.ini", shown.Single())
    End Sub
End Class
