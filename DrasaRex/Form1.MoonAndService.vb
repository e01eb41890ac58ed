' Event handlers of Form1 that send settings to a connected lamp, read them back, show a moon
' phase and draw a power curve. Each device exchange goes through write with a frame made of a
' command such as #1 or #2, an address and an optional value, each part ended by vbCr, and the
' code reads the reply from rx right after each call. Button17 writes the date, a number and three
' checkbox settings, and Button4 reads the same addresses back into those controls, so both must
' keep the same address for each control. Button1 rewrites a long default table in a fixed order,
' with pauses between groups. The two ValueChanged handlers rebuild the same on-off power curve on
' Chart1.
Imports VIBlend.WinForms.Controls

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Mirrors address 14: Button17 sends 1 or 0 from it, and Button4 sets it from the reply.
    ''' </summary>
    Friend WithEvents CheckBox7 As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Source of the day count sent to address 12 and the start date for the moon age. Button4 also
    ''' sets it from address 12.
    ''' </summary>
    Friend WithEvents DateTimePicker5 As System.Windows.Forms.DateTimePicker
    ''' <summary>
    ''' Holds the value of address 920. Button11 writes it and Button13 reads it back.
    ''' </summary>
    Friend WithEvents NumericUpDown3 As System.Windows.Forms.NumericUpDown
    ''' <summary>
    ''' Mirrors address 932 in the same 1 or 0 form as CheckBox7.
    ''' </summary>
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' Label52, Label53 and Label55 show the picked date, the phase name and the moon day, in that
    ''' order.
    ''' </summary>
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    ''' <summary>
    ''' VIBlend progress bar that Button1 moves in step with VProgressBar1 through the 40 passes of
    ''' its table loop.
    ''' </summary>
    Friend WithEvents VProgressBar1a As vProgressBar
    ''' <summary>
    ''' Mirrors address 1034 in the same 1 or 0 form.
    ''' </summary>
    Friend WithEvents CheckBox31 As System.Windows.Forms.CheckBox


    ''' <summary>
    ''' Sends the date, the numeric setting and the three checkboxes in one batch between statustx
    ''' and statusrx, then updates the moon display from the same date.
    ''' </summary>
    Private Sub Button17_Click_1(sender As Object, e As EventArgs) Handles Button17.Click
        statustx()
        ' The date goes as whole days counted from 1999-12-31, so 2000-01-01 is sent as 1 and
        ' 2000-02-01 as 32. Button4 reverses this with AddDays(value - 1).
        write("#2" & vbCr & 12 & vbCr & DateTimePicker5.Value.Subtract(New Date(2000, 1, 1).AddDays(-1)).Days & vbCr)
        write("#2" & vbCr & 16 & vbCr & NumericUpDown2.Value & vbCr)

        If (CheckBox7.Checked = True) Then
            write("#2" & vbCr & 14 & vbCr & "1" & vbCr)

        Else
            write("#2" & vbCr & 14 & vbCr & "0" & vbCr)
        End If


        If (CheckBox2.Checked = True) Then
            write("#2" & vbCr & 932 & vbCr & "1" & vbCr)
        Else
            write("#2" & vbCr & 932 & vbCr & "0" & vbCr)
        End If


        ' Today is midnight, and TimeSpan.Days drops the fraction, so a pick of ten days ago at
        ' noon gives 9.5 days and a Days value of 9.
        Dim fazackaobliczenia = Date.Today - DateTimePicker5.Value
        ' Adding 29 before the second Mod keeps the result in 0 to 28 even when the picked date
        ' lies after today and Days is negative; 0 is then day 29. Example: 31 days gives 2, -3
        ' days gives 26 and 29 days gives 29.
        Dim Daymoon As Byte = CByte((fazackaobliczenia.Days Mod 29 + 29) Mod 29)

        Daymoon = Daymoon Mod 29
        If Daymoon = 0 Then Daymoon = 29
        ' Label53 gets the raw day difference first. The phase blocks below overwrite it.
        Label52.Text = CStr(DateTimePicker5.Value)
        Label52.Update()
        Label53.Text = CStr(fazackaobliczenia.Days)
        Label53.Update()
        Label55.Text = CStr(Daymoon)

        Label55.Update()
        ' Daymoon is 1 to 29 here, so every day has its image.
        Select Case Daymoon
            Case 1
                PictureBox2.Image = Global.My.Resources._1

            Case 2
                PictureBox2.Image = Global.My.Resources._2
            Case 3
                PictureBox2.Image = Global.My.Resources._3
            Case 4
                PictureBox2.Image = Global.My.Resources._4

            Case 5
                PictureBox2.Image = Global.My.Resources._5
            Case 6
                PictureBox2.Image = Global.My.Resources._6
            Case 7
                PictureBox2.Image = Global.My.Resources._7
            Case 8
                PictureBox2.Image = Global.My.Resources._8

            Case 9
                PictureBox2.Image = Global.My.Resources._9
            Case 10
                PictureBox2.Image = Global.My.Resources._10
            Case 11
                PictureBox2.Image = Global.My.Resources._11
            Case 12
                PictureBox2.Image = Global.My.Resources._12


            Case 13
                PictureBox2.Image = Global.My.Resources._13
            Case 14
                PictureBox2.Image = Global.My.Resources._14
            Case 15
                PictureBox2.Image = Global.My.Resources._15
            Case 16
                PictureBox2.Image = Global.My.Resources._16


            Case 17
                PictureBox2.Image = Global.My.Resources._17
            Case 18
                PictureBox2.Image = Global.My.Resources._18
            Case 19
                PictureBox2.Image = Global.My.Resources._19
            Case 20
                PictureBox2.Image = Global.My.Resources._20


            Case 21
                PictureBox2.Image = Global.My.Resources._21
            Case 22
                PictureBox2.Image = Global.My.Resources._22
            Case 23
                PictureBox2.Image = Global.My.Resources._23
            Case 24
                PictureBox2.Image = Global.My.Resources._24


            Case 25
                PictureBox2.Image = Global.My.Resources._25
            Case 26
                PictureBox2.Image = Global.My.Resources._26
            Case 27
                PictureBox2.Image = Global.My.Resources._27
            Case 28
                PictureBox2.Image = Global.My.Resources._28
            Case 29
                PictureBox2.Image = Global.My.Resources._29
        End Select


        PictureBox2.Update()

        ' These blocks replace the day count put in Label53 above with a phase name.
        If (Daymoon = 1 Or Daymoon = 2 Or Daymoon = 3 Or Daymoon = 27 Or Daymoon = 28 Or Daymoon = 29) Then
            Label53.Text = "Full moon"
            Label53.Update()
        End If
        ' These ranges, together with the blocks before and after (1–3 and 27–29, 14–16, 4–13,
        ' 17–26), cover each day from 1 to 29 exactly once, so exactly one name is set.
        If (Daymoon = 14 Or Daymoon = 15 Or Daymoon = 16) Then
            Label53.Text = "New moon"
            Label53.Update()
        End If

        If (Daymoon = 4 Or Daymoon = 5 Or Daymoon = 6 Or Daymoon = 7 Or Daymoon = 8 Or Daymoon = 9 Or Daymoon = 10 Or Daymoon = 11 Or Daymoon = 12 Or Daymoon = 13) Then
            Label53.Text = "I quarter"
            Label53.Update()
        End If
        If (Daymoon = 17 Or Daymoon = 18 Or Daymoon = 19 Or Daymoon = 20 Or Daymoon = 21 Or Daymoon = 22 Or Daymoon = 23 Or Daymoon = 24 Or Daymoon = 25 Or Daymoon = 26) Then
            Label53.Text = "II quarter"
            Label53.Update()
        End If
        ' Sent last, after the display update, so it still falls inside the statustx and statusrx
        ' pair.
        If CheckBox31.Checked = True Then 'linear to decimal
            write("#2" & vbCr & 1034 & vbCr & 1 & vbCr)
        Else
            write("#2" & vbCr & 1034 & vbCr & 0 & vbCr)
        End If
        statusrx()

    End Sub

    ''' <summary>
    ''' Each tick puts VProgressBar1 back to its minimum, which clears the fill Button1 leaves.
    ''' VProgressBar1a is not reset.
    ''' </summary>
    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        VProgressBar1.Value = VProgressBar1.Minimum

    End Sub

    ''' <summary>
    ''' Restores defaults in a fixed order: a #88 command, the clock, several groups of single
    ''' settings, a 40-row table, the #87 name, a 31-second countdown, and a final group of writes.
    ''' The UI thread is held through the whole sequence.
    ''' </summary>
    Private Sub Button1_Click_1(sender As Object, e As EventArgs) Handles Button1.Click
        RTB1.Text = RTB1.Text & "Default settings programming in progress. Please wait..." & vbCr
        RTB1.Refresh()
        Label89.Text = " Default settings programing process.."
        Label89.Update()
        ' Both buffers are emptied first, so the reply logged after #88 comes from that command
        ' and not from leftover bytes.
        SerialPort1.DiscardInBuffer()
        SerialPort1.DiscardOutBuffer()
        write("#88" & vbCr)
        RTB1.Text = RTB1.Text & rx & vbCr
        RTB1.Refresh()
        statustx()


        Dim i As Integer

        ' The year goes as an offset from 2000, so 2024 is sent as 24, followed by month, day,
        ' hour, minute and second, each ended by vbCr.
        write("#3" & vbCr & yr - 2000 & vbCr & mh & vbCr & dy & vbCr & hr & vbCr & mt & vbCr & sd & vbCr)

        statusrx()


        ' Each group of writes is closed with statusrx and followed by a one-second pause before
        ' the next group opens with statustx.
        pause(1000)
        statustx()
        write("#2" & vbCr & 4 & vbCr & 660 & vbCr)

        write("#2" & vbCr & 6 & vbCr & 960 & vbCr)

        write("#2" & vbCr & 18 & vbCr & 7200 & vbCr)
        statusrx()


        pause(1000)
        statustx()


        write("#2" & vbCr & 8 & vbCr & 50 & vbCr)

        write("#2" & vbCr & 10 & vbCr & 180 & vbCr)

        statusrx()
        pause(1000)
        statustx()


        write("#2" & vbCr & 12 & vbCr & 3830 & vbCr)

        write("#2" & vbCr & 16 & vbCr & 10 & vbCr)

        write("#2" & vbCr & 14 & vbCr & 0 & vbCr)

        write("#2" & vbCr & 912 & vbCr & 100 & vbCr)
        write("#2" & vbCr & 914 & vbCr & 100 & vbCr)


        write("#2" & vbCr & 906 & vbCr & 100 & vbCr)
        write("#2" & vbCr & 908 & vbCr & 100 & vbCr)


        write("#2" & vbCr & 904 & vbCr & 100 & vbCr)
        write("#2" & vbCr & 902 & vbCr & 100 & vbCr)


        write("#2" & vbCr & 910 & vbCr & 100 & vbCr)
        write("#2" & vbCr & 916 & vbCr & 100 & vbCr)

        write("#2" & vbCr & 30 & vbCr & 0 & vbCr)
        write("#2" & vbCr & 26 & vbCr & 0 & vbCr)


        write("#2" & vbCr & 28 & vbCr & 0 & vbCr)
        write("#2" & vbCr & 22 & vbCr & 0 & vbCr)

        ' This value of 10 at address 920 does not stay. The final group writes 30 to the same
        ' address.
        write("#2" & vbCr & 920 & vbCr & 10 & vbCr)

        write("#2" & vbCr & 1100 & vbCr & 600 & vbCr)


        write("#2" & vbCr & 1102 & vbCr & 960 & vbCr)
        statusrx()
        pause(1000)


        ' Both bars span 0 to 39, the same range as z below, so Value = z stays within the bar's
        ' limits on every pass.
        VProgressBar1.Maximum = 39
        VProgressBar1.Minimum = 0

        VProgressBar1a.Maximum = 39
        VProgressBar1a.Minimum = 0
        Dim z As Byte

        For z = 0 To 39
            VProgressBar1.Value = z
            VProgressBar1.Update()
            VProgressBar1a.Value = z
            VProgressBar1a.Update()

            ' Each pass fills ten addresses two apart, starting at z * 20 + 32. The first two get
            ' 0 and the other eight get 100. For z = 0 that is 32 to 50, for z = 1 it is 52 to 70,
            ' and for z = 39 it is 812 to 830, so the blocks meet with no gap.
            i = z * 20
            i = i + 32
            write("#2" & vbCr & i & vbCr & 0 & vbCr)
            i = i + 2
            write("#2" & vbCr & i & vbCr & 0 & vbCr)
            i = i + 2
            write("#2" & vbCr & i & vbCr & 100 & vbCr)
            i = i + 2
            write("#2" & vbCr & i & vbCr & 100 & vbCr)
            i = i + 2
            write("#2" & vbCr & i & vbCr & 100 & vbCr)

            i = i + 2
            write("#2" & vbCr & i & vbCr & 100 & vbCr)
            i = i + 2
            write("#2" & vbCr & i & vbCr & 100 & vbCr)
            i = i + 2
            write("#2" & vbCr & i & vbCr & 100 & vbCr)
            i = i + 2
            write("#2" & vbCr & i & vbCr & 100 & vbCr)
            i = i + 2
            write("#2" & vbCr & i & vbCr & 100 & vbCr)

        Next
        ' The three values after the table go to the next addresses, 832, 834 and 836.
        i = i + 2
        write("#2" & vbCr & i & vbCr & 600 & vbCr)
        i = i + 2
        write("#2" & vbCr & i & vbCr & 900 & vbCr)
        i = i + 2
        write("#2" & vbCr & i & vbCr & 100 & vbCr)
        RTB1.Text = RTB1.Text & "Setting BT name, please wait..." & vbCr
        RTB1.Refresh()
        pause(2000)
        ' #87 carries a text value instead of an address and number. The reply is logged right
        ' after it.
        write("#87" & vbCr & "Metis HyperionR2" & vbCr)
        RTB1.Text = RTB1.Text & rx & vbCr
        RTB1.Text = RTB1.Text & "Factory settings restored" & vbCr
        RTB1.Refresh()



        ' The text is saved once, so each countdown step replaces the same trailing line instead
        ' of adding one. Counting from 30 down to 0 gives 31 one-second steps.
        Dim txt1 As String = RTB1.Text
        Dim k As Integer
        For k = 30 To 0 Step -1
            RTB1.Text = txt1 & vbCr & "Data saving in progress. Please wait..  " & k
            RTB1.Refresh()
            pause(1000)
        Next

        write("#2" & vbCr & 972 & vbCr & "0" & vbCr)
        write("#2" & vbCr & 974 & vbCr & "0" & vbCr)
        write("#2" & vbCr & 976 & vbCr & "0" & vbCr)
        write("#2" & vbCr & 978 & vbCr & "0" & vbCr)
        write("#2" & vbCr & 980 & vbCr & "0" & vbCr)
        write("#2" & vbCr & 982 & vbCr & "0" & vbCr)
        write("#2" & vbCr & 984 & vbCr & "0" & vbCr)

        write("#2" & vbCr & 1200 & vbCr & "0" & vbCr)
        write("#2" & vbCr & 944 & vbCr & "1" & vbCr)

        write("#2" & vbCr & 990 & vbCr & "0" & vbCr)
        write("#2" & vbCr & 992 & vbCr & "0" & vbCr)
        write("#2" & vbCr & 994 & vbCr & "0" & vbCr)
        write("#2" & vbCr & 996 & vbCr & "0" & vbCr)
        write("#2" & vbCr & 998 & vbCr & "0" & vbCr)
        write("#2" & vbCr & 942 & vbCr & "100" & vbCr)


        write("#2" & vbCr & 930 & vbCr & "0" & vbCr)
        ' This later write leaves 30 as the final value at address 920.
        write("#2" & vbCr & 920 & vbCr & "30" & vbCr)
        write("#2" & vbCr & 948 & vbCr & "0" & vbCr)

        write("#2" & vbCr & 940 & vbCr & "0" & vbCr)


        ' Addresses 22 and 26 were already set to 0 earlier in this method and are set to 0 again
        ' here.
        write("#2" & vbCr & 22 & vbCr & "0" & vbCr)
        write("#2" & vbCr & 26 & vbCr & "0" & vbCr)


        RTB1.Text = RTB1.Text & vbCr & "Done. Please restart your lamp and software.." & vbCr
        RTB1.Refresh()


    End Sub


    ''' <summary>
    ''' Reads addresses 12, 14, 16, 932 and 1034 back into the controls that Button17 writes from.
    ''' Each value is taken from rx right after its #1 request.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        statustx()
        Dim lintoAs, linprogramAs, linManoverOverrideAs As String
        Dim NDayCheck, NPrlamp, NShedEnable As Byte
        Dim NYr As Integer
        Dim datatemp As Date
        write("#1" & vbCr & 12 & vbCr)
        lintoAs = rx
        write("#1" & vbCr & 14 & vbCr)
        linprogramAs = rx
        write("#1" & vbCr & 16 & vbCr)
        linManoverOverrideAs = rx

        statusrx()
        ' Val turns non-numeric text into 0, which gives a date of 1999-12-31. A reply of 1 gives
        ' 2000-01-01, matching Button17's encoding.
        NYr = CInt(Val(lintoAs))
        datatemp = New Date(2000, 1, 1)
        datatemp = datatemp.AddDays(NYr - 1)
        DateTimePicker5.Value = datatemp

        write("#1" & vbCr & 16 & vbCr)
        ' CDec needs numeric reply text, unlike the Val calls around it. NumericUpDown2 also
        ' rejects values outside its Minimum to Maximum range.
        NumericUpDown2.Value = CDec(rx)
        NumericUpDown2.Update()

        write("#1" & vbCr & 14 & vbCr)
        ' Only 0 or 1 changes the checkbox. Any other number, such as 2, leaves it as it was. Val
        ' turns text it cannot read into 0, which clears the box.
        NDayCheck = CByte(Val(rx))
        If NDayCheck = 1 Then
            CheckBox7.Checked = True
            CheckBox7.Update()
        End If

        If NDayCheck = 0 Then
            CheckBox7.Checked = False
            CheckBox7.Update()
        End If

        write("#1" & vbCr & 932 & vbCr)
        NShedEnable = CByte(Val(rx))
        If NShedEnable = 1 Then
            CheckBox2.Checked = True
            CheckBox2.Update()

        End If

        If NShedEnable = 0 Then
            CheckBox2.Checked = False
            CheckBox2.Update()

        End If

        write("#1" & vbCr & 1034 & vbCr)
        NPrlamp = CByte(Val(rx))


        If NPrlamp = 1 Then
            CheckBox31.Checked = True
            CheckBox31.Update()

        End If

        If NPrlamp = 0 Then
            CheckBox31.Checked = False
            CheckBox31.Update()

        End If
    End Sub

    Private Sub Button10_Click(sender As Object, e As EventArgs)


    End Sub

    ''' <summary>
    ''' Connected to ListBox1.Click with an empty body, so a click on the list runs nothing here.
    ''' </summary>
    Private Sub ListBox1_Click(sender As Object, e As EventArgs) Handles ListBox1.Click


    End Sub

    Private Sub Label9_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub Label1_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub Label17_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub Button10_Click_1(sender As Object, e As EventArgs)

    End Sub

    Private Sub VButton1_Click(sender As Object, e As EventArgs) Handles VButton1.Click

    End Sub


    Private Sub RadPageViewPage2_Paint(sender As Object, e As PaintEventArgs)

    End Sub

    Private Sub Label23_Click(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Writes the value that Button13 reads back from the same address, 920.
    ''' </summary>
    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click
        statustx()
        write("#2" & vbCr & 920 & vbCr & NumericUpDown3.Value & vbCr)
        statusrx()

    End Sub

    Private Sub Button12_Click(sender As Object, e As EventArgs) Handles Button12.Click
        RTB1.Text = "Manual Override light test"

        statustx()
        write("#202" & vbCr)
        ' Reads the lamp's replies until one is exactly "Resetting...". A lamp that stays silent
        ' ends the wait through write's read timeout, which closes the port.
        Do Until rx = "Resetting..." Or Not SerialPort1.IsOpen
            write("")
        Loop

    End Sub

    Private Sub Button13_Click(sender As Object, e As EventArgs) Handles Button13.Click
        statustx()
        write("#1" & vbCr & 920 & vbCr)

        Dim temp1 As Integer
        temp1 = CInt(Val(rx))

        ' Val can return a fraction, and CInt rounds it. NumericUpDown3 rejects a result outside
        ' its Minimum to Maximum range.
        NumericUpDown3.Value = temp1 'read nominal power
        statusrx()
        NumericUpDown3.Update()
    End Sub

    ''' <summary>
    ''' Rebuilds the curve only while CheckBox6 is checked. Otherwise the chart keeps its last
    ''' points.
    ''' </summary>
    Private Sub NumericUpDown1_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown1.ValueChanged
        If CheckBox6.Checked = True Then

            Chart1.Series("UART").Points.Clear()

            ' int_time is read right after each convert_time_int call because the second call
            ' replaces it. Changing this order would use the end time twice.
            convert_time_int(DateTimePicker1.Text)

            Dim tempa As Integer = int_time
            Dim linia As Integer = tempa + NumericUpDown5.Value
            Label33.Text = CStr(tempa)
            convert_time_int(DateTimePicker2.Text)

            Dim tempb As Integer = int_time
            Dim linib As Integer = tempb + NumericUpDown5.Value
            ' The points make a trapezoid with NumericUpDown5 as the ramp width. With start 360,
            ' ramp 30, end 1080 and power 80, the points are (0,0), (360,0), (390,80), (1080,80),
            ' (1110,0) and (1440,0).
            Chart1.Series("UART").Points.AddXY(0, 0)
            Chart1.Series("UART").Points.AddXY(tempa, 0)
            Label8.Text = CStr(linia)
            Chart1.Series("UART").Points.AddXY(linia, CDbl(NumericUpDown1.Value))
            Chart1.Series("UART").Points.AddXY(tempb, CDbl(NumericUpDown1.Value))
            Label9.Text = CStr(linib)
            Chart1.Series("UART").Points.AddXY(linib, 0)
            Chart1.Series("UART").Points.AddXY(1440, 0)
            Chart1.Series("UART").ChartType = DataVisualization.Charting.SeriesChartType.Line
            Chart1.ChartAreas("ChartArea1").AxisX.Minimum = 0 ' Or any value here...
            Chart1.ChartAreas("ChartArea1").AxisX.Maximum = 1440 ' Or any value here...
            Chart1.ChartAreas("ChartArea1").AxisY.Minimum = 0 ' Or any value here...
            ' The y axis is fixed at 0 to 100 to match the "power [%]" title. Larger values from
            ' NumericUpDown1 would plot above the visible area.
            Chart1.ChartAreas("ChartArea1").AxisY.Maximum = 100 ' Or any value here...

            Chart1.ChartAreas("ChartArea1").AxisY.Interval = 20 ' Or any value here...
            Chart1.ChartAreas("ChartArea1").AxisY.IntervalOffset = 20 ' Or any value here...

            Chart1.ChartAreas("ChartArea1").AxisY.Title = "power [%]"
            Chart1.ChartAreas("ChartArea1").AxisX.MinorGrid.Enabled = True
            Chart1.ChartAreas("ChartArea1").AxisX.MajorGrid.Enabled = True
            Chart1.ChartAreas("ChartArea1").AxisX.MinorGrid.Interval = 180
            Chart1.ChartAreas("ChartArea1").AxisX.MajorGrid.Interval = 720
            Chart1.ChartAreas("ChartArea1").AxisX.Title = " Day"
        End If

    End Sub

    Private Sub RectangleShape1_Click(sender As Object, e As EventArgs)
    End Sub

    Private Sub Label40_Click(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Same body as NumericUpDown1_ValueChanged, so the curve looks the same whichever control
    ''' changed, and any change must be made in both handlers.
    ''' </summary>
    Private Sub DateTimePicker2_ValueChanged(sender As Object, e As EventArgs) Handles DateTimePicker2.ValueChanged
        If CheckBox6.Checked = True Then

            Chart1.Series("UART").Points.Clear()

            convert_time_int(DateTimePicker1.Text)

            Dim tempa As Integer = int_time
            Dim linia As Integer = tempa + NumericUpDown5.Value
            Label33.Text = CStr(tempa)
            convert_time_int(DateTimePicker2.Text)

            Dim tempb As Integer = int_time
            Dim linib As Integer = tempb + NumericUpDown5.Value
            Chart1.Series("UART").Points.AddXY(0, 0)
            Chart1.Series("UART").Points.AddXY(tempa, 0)
            Label8.Text = CStr(linia)
            Chart1.Series("UART").Points.AddXY(linia, CDbl(NumericUpDown1.Value))
            Chart1.Series("UART").Points.AddXY(tempb, CDbl(NumericUpDown1.Value))
            Label9.Text = CStr(linib)
            Chart1.Series("UART").Points.AddXY(linib, 0)
            Chart1.Series("UART").Points.AddXY(1440, 0)
            Chart1.Series("UART").ChartType = DataVisualization.Charting.SeriesChartType.Line
            Chart1.ChartAreas("ChartArea1").AxisX.Minimum = 0 ' Or any value here...
            Chart1.ChartAreas("ChartArea1").AxisX.Maximum = 1440 ' Or any value here...
            Chart1.ChartAreas("ChartArea1").AxisY.Minimum = 0 ' Or any value here...
            Chart1.ChartAreas("ChartArea1").AxisY.Maximum = 100 ' Or any value here...

            Chart1.ChartAreas("ChartArea1").AxisY.Interval = 20 ' Or any value here...
            Chart1.ChartAreas("ChartArea1").AxisY.IntervalOffset = 20 ' Or any value here...

            Chart1.ChartAreas("ChartArea1").AxisY.Title = "power [%]"
            Chart1.ChartAreas("ChartArea1").AxisX.MinorGrid.Enabled = True
            Chart1.ChartAreas("ChartArea1").AxisX.MajorGrid.Enabled = True
            Chart1.ChartAreas("ChartArea1").AxisX.MinorGrid.Interval = 180
            Chart1.ChartAreas("ChartArea1").AxisX.MajorGrid.Interval = 720
            Chart1.ChartAreas("ChartArea1").AxisX.Title = " Day"
        End If

    End Sub

    Private Sub Label40_Click_1(sender As Object, e As EventArgs)

    End Sub

    Private Sub Label41_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub Button14_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub PictureBox1_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub label16_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub Label43_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub Button14_Click_1(sender As Object, e As EventArgs)

    End Sub

    Private Sub Label42_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub Label44_Click(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Connected to Label10.Click with an empty body, so clicks on that label run nothing here.
    ''' </summary>
    Private Sub Label10_Click(sender As Object, e As EventArgs) Handles Label10.Click

    End Sub

    Private Sub Label33_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub Button15_Click(sender As Object, e As EventArgs)

    End Sub

End Class
