' Handlers that exchange commands with a lamp over a serial link through the shared write routine
' and the rx field, and that save, load and replay scenarios held in RichTextBox1. A scenario is
' read by stepping addresses 32 to 352 by two with "#1" commands and collecting each rx value as
' comma-separated text. Button20_Click loads that text back from an RTF file, and Button27_Click_2
' writes each value to the same address with "#2". Other handlers send the slider values, poll two
' temperatures on a timer, and draw a spectrum preview on Chart3 and a one-day power profile on
' Chart1. The ver field is set to 1 when the connect handshake answers ABCDEFGH, and while it is 1
' several control handlers open the firmware form.
Imports System.Math
Imports VIBlend.WinForms.Controls
Imports VIBlend.Utilities
Imports System.IO
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set to 1 only by Button39_Click when the handshake reply is ABCDEFGH. Every handler here
    ''' that tests it does nothing except show the firmware form.
    ''' </summary>
    Public ver As Integer

    Friend WithEvents Timer3 As System.Windows.Forms.Timer
    ''' <summary>
    ''' Eight sliders. Button39_Click_1 pairs each with one device address and one label, and
    ''' VTabControl1_SelectedIndexChanged weights each into the Chart3 spectrum.
    ''' </summary>
    Friend WithEvents VTrackBar9 As VIBlend.WinForms.Controls.vTrackBar
    Friend WithEvents VTrackBar8 As VIBlend.WinForms.Controls.vTrackBar
    Friend WithEvents VTrackBar7 As VIBlend.WinForms.Controls.vTrackBar
    Friend WithEvents VTrackBar6 As VIBlend.WinForms.Controls.vTrackBar
    Friend WithEvents VTrackBar5 As VIBlend.WinForms.Controls.vTrackBar
    Friend WithEvents VTrackBar4 As VIBlend.WinForms.Controls.vTrackBar
    Friend WithEvents VTrackBar2 As VIBlend.WinForms.Controls.vTrackBar
    Friend WithEvents VTrackBar10 As VIBlend.WinForms.Controls.vTrackBar
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents ListBox2 As System.Windows.Forms.ListBox
    Friend WithEvents Chart3 As System.Windows.Forms.DataVisualization.Charting.Chart

    ''' <summary>
    ''' Writes 0 to address 8 when CheckBox1 is checked and 100 otherwise, then writes ListBox2's
    ''' selected index to address 930. With no selection, SelectedIndex is -1 and is sent as is.
    ''' </summary>
    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        If CheckBox1.Checked = True Then
            write("#2" & vbCr & 8 & vbCr & 0 & vbCr)
        Else
            write("#2" & vbCr & 8 & vbCr & 100 & vbCr)
        End If
        write("#2" & vbCr & 930 & vbCr & ListBox2.SelectedIndex & vbCr)
    End Sub
    Private Sub Label48_Click(sender As Object, e As EventArgs)
    End Sub
    Private Sub Label53_Click(sender As Object, e As EventArgs)
    End Sub
    Private Sub Button19_Click(sender As Object, e As EventArgs)
    End Sub
    Private Sub RadPageViewPage4_Paint(sender As Object, e As PaintEventArgs)
    End Sub
    Private Sub Label55_Click(sender As Object, e As EventArgs) Handles Label55.Click

    End Sub

    Private Sub Label53_Click_1(sender As Object, e As EventArgs) Handles Label53.Click

    End Sub

    Private Sub NumericUpDown2_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown2.ValueChanged

    End Sub

    Private Sub CheckedListBox1_SelectedIndexChanged(sender As Object, e As EventArgs)
        If ver = 1 Then firmware.Show()
    End Sub

    ''' <summary>
    ''' Like the other ver checks, this does nothing until the handshake has set ver to 1.
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox2.CheckedChanged
        If ver = 1 Then firmware.Show()
    End Sub

    Private Sub ComboBox2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox2.SelectedIndexChanged
        If ver = 1 Then firmware.Show()
    End Sub

    Private Sub Button14_Click_2(sender As Object, e As EventArgs) Handles Button14.Click
        If ver = 1 Then firmware.Show()
    End Sub

    ''' <summary>
    ''' Reads 161 values, from addresses 32 to 352 in steps of two, and appends each rx followed by
    ''' a comma. The box therefore ends with a trailing comma, and Button27_Click_2 drops the empty
    ''' piece that comma leaves.
    ''' </summary>
    Private Sub Button19_Click_1(sender As Object, e As EventArgs)
        RTB1.Text = RTB1.Text & "PAR scenario during encoding. Please wait.." & vbCr
        RTB1.Refresh()
        RichTextBox1.Clear()
        Dim i As Integer
        ' The bar range matches the loop bounds, so every Value set inside the loop stays in
        ' range, ending exactly at the maximum of 352.
        VProgressBar1.Minimum = 32
        VProgressBar1.Maximum = 352
        i = 32
        For i = 32 To 352 Step 2
            VProgressBar1.Value = i
            VProgressBar1.Refresh()
            ' rx is read on the next line straight after write returns, so the text appended is
            ' whatever rx holds at that moment; there is no separate wait for a reply.
            write("#1" & vbCr & i & vbCr)
            RichTextBox1.Text = RichTextBox1.Text & rx & ","
        Next i
        RTB1.Text = RTB1.Text & "PAR scenario reading is finished.." & vbCr & " Preparing for file export.." & vbCr
        RTB1.Refresh()
        Dim objSaveFileDialog As New SaveFileDialog
        Dim objWriter As StreamWriter
        objSaveFileDialog.Filter = "DrasaRex Script [*.pss*]|*.pss|All Files [*.*]|*.*"
        objSaveFileDialog.CheckPathExists = True
        objSaveFileDialog.Title = "Save PAR scenario "
        objSaveFileDialog.ShowDialog(Me)
        Try
            ' The scenario is stored as RichTextBox RTF, which Button20_Click loads back through
            ' the Rtf property; it replaces an existing file. A cancelled dialog leaves FileName
            ' empty; the exception that follows is caught and nothing is written. Any other
            ' failure is shown.
            objWriter = File.CreateText(objSaveFileDialog.FileName)
            objWriter.Write(RichTextBox1.Rtf)
            objWriter.Flush()
            objWriter.Close()
        Catch ex As System.Exception
            If objSaveFileDialog.FileName <> "" Then MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub MenuStrip1_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles MenuStrip1.ItemClicked

    End Sub

    ''' <summary>
    ''' Loads a saved scenario into RichTextBox1. Button27_Click_2 later takes the box's plain Text,
    ''' split on commas, as the values to send.
    ''' </summary>
    Private Sub Button20_Click(sender As Object, e As EventArgs) Handles Button20.Click
        Dim objReader As StreamReader
        Dim objOpenFile As New OpenFileDialog
        RichTextBox1.Clear()
        objOpenFile.Filter = "DrasaRex Script [*.pss*]|*.pss|All Files [*.*]|*.*"
        objOpenFile.CheckFileExists = True
        objOpenFile.Title = "Open PAR scenario file"

        objOpenFile.ShowDialog(Me)

        Try
            ' Opening and closing the chosen file first makes a bad choice throw into the Catch.
            ' RichTextBox1 was cleared above, so a cancelled dialog or a file that is not valid
            ' RTF leaves it empty; the latter is reported.
            objOpenFile.OpenFile().Close()
            objReader = File.OpenText(objOpenFile.FileName)
            RichTextBox1.Rtf = objReader.ReadToEnd
        Catch ex As System.Exception
            If objOpenFile.FileName <> "" Then MsgBox(ex.Message)
        Finally
            ' objReader is still Nothing when OpenFile throws before OpenText runs, so this check
            ' keeps the Finally block from failing on a cancelled or unreadable choice.
            If objReader IsNot Nothing Then objReader.Close()
        End Try
        RichTextBox1.Update()


    End Sub

    Private Sub Button21_Click(sender As Object, e As EventArgs)
    End Sub

    Private Sub Button27_Click_1(sender As Object, e As EventArgs)
        RichTextBox1.Clear()
    End Sub

    Private Sub Button22_Click(sender As Object, e As EventArgs)
    End Sub

    Private Sub Button21_Click_1(sender As Object, e As EventArgs)
        firmware.Show()
    End Sub

    Private Sub Button22_Click_1(sender As Object, e As EventArgs)
        firmware.Show()
    End Sub

    Private Sub VTabPage1_Paint(sender As Object, e As PaintEventArgs)
    End Sub

    Private Sub PictureBox2_Click(sender As Object, e As EventArgs) Handles PictureBox2.Click

    End Sub

    Private Sub Label54_Click(sender As Object, e As EventArgs) Handles Label54.Click

    End Sub

    ''' <summary>
    ''' Replays the scenario in RichTextBox1. The n-th non-empty comma-separated value goes to
    ''' address 32 + 2n, the same address the read loop took it from, with pause(200) between
    ''' writes.
    ''' </summary>
    Private Sub Button27_Click_2(sender As Object, e As EventArgs) Handles Button27.Click

        Dim Scenario As String = RichTextBox1.Text
        Dim ArrScenario() As String = Split(Scenario, ",")

        Dim e1 As Integer = -1
        Dim g As Integer
        Dim Ad As Integer
        Dim fin As String
        ' Moves the non-empty entries to the front, keeping their order; e1 ends as the index of
        ' the last entry kept. Example: "5,,7," splits into 5, empty, 7, empty and compacts to 5,
        ' 7 with e1 = 1.
        For g = 0 To ArrScenario.Length - 1
            If Not ArrScenario(g) = "" Then    ' the check to remove your blanks from the array
                e1 = e1 + 1
                ArrScenario(e1) = ArrScenario(g)
            End If
        Next
        ReDim Preserve ArrScenario(e1) ' once the looping is complete redim the array to remove all other null elements

        Dim i As Integer
        Ad = 0

        ' If the box is empty or holds only commas, e1 stays -1 and the array becomes zero-length.
        ' Math.Max then keeps the bar range at 0 to 0, and the loop below is skipped.
        VProgressBar1.Maximum = Math.Max(ArrScenario.Length - 1, 0)
        VProgressBar1.Minimum = 0

        For i = 0 To ArrScenario.Length - 1 'this loop outputs the changed array
            VProgressBar1.Value = i
            VProgressBar1.Update()
            fin = ArrScenario(i)

            ' Example: the third value, i = 2, goes to address 36, which is also the third address
            ' the read loop visits.
            Ad = i * 2
            Ad = Ad + 32
            write("#2" & vbCr & Ad & vbCr & fin & vbCr)
            ' RTB1 is replaced here, not appended to, so it shows only the latest address and
            ' value.
            RTB1.Text = "Address" & Ad & "value" & fin
            pause(200)

        Next
    End Sub
    Private Sub VToggleButton1_Click(sender As Object, e As EventArgs)
    End Sub

    Private Sub VToggleButton2_Click(sender As Object, e As EventArgs)
    End Sub

    ''' <summary>
    ''' Sends #1 for address 32, then writes the numeric value of rx to address 4. Val gives 0 for a
    ''' reply with no leading number.
    ''' </summary>
    Private Sub Button28_Click(sender As Object, e As EventArgs)
        statustx()
        write("#1" & vbCr & 32 & vbCr)
        write("#2" & vbCr & 4 & vbCr & Val(rx) & vbCr)
        statusrx()
    End Sub

    Private Sub VToggleButton1_Click_1(sender As Object, e As EventArgs)
    End Sub

    Private Sub DateTimePicker6_ValueChanged(sender As Object, e As EventArgs) Handles DateTimePicker6.ValueChanged

    End Sub

    Private Sub VTrackBar1_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub RadHScrollBar1_Scroll(sender As Object, e As ScrollEventArgs)

    End Sub

    ''' <summary>
    ''' Builds a spectrum preview from the sliders. Each plotted point is a weighted sum of slider
    ''' values. VTrackBar2 feeds nearly every point, and each other slider feeds a band of
    ''' neighbours, weighted most at one point: VTrackBar5 at 420, VTrackBar8 at 450, VTrackBar7 at
    ''' 465, VTrackBar10 at 475, VTrackBar4 at 530, VTrackBar9 at 610 and VTrackBar6 at 630.
    ''' </summary>
    Private Sub VTabControl1_SelectedIndexChanged(sender As Object, e As EventArgs)
        Dim i As Integer
        Dim x350 As Integer
        Dim x352, x360, x375, x390, x405, x420, x435, x450, x460, x465, x470, x480, x490, x500, x510, x520, x530, x540, x545, x550, x555, x560, x570, x580, x590, x600, Max As Integer
        i = 0
        x350 = 0
        x352 = 0
        x360 = 0
        x375 = 0
        x390 = 0
        x405 = 0
        x420 = 0
        x435 = 0
        x450 = 0
        x460 = 0
        x465 = 0
        x470 = 0
        x480 = 0
        x490 = 0
        x500 = 0
        x510 = 0
        x520 = 0
        x530 = 0
        x540 = 0
        x545 = 0
        x550 = 0
        x555 = 0
        x560 = 0
        x570 = 0
        x580 = 0
        x590 = 0
        x600 = 0
        Max = 0

        ' CInt rounds to the nearest integer, with halves going to even. Example with VTrackBar5
        ' at 80 and every other slider at 0: x350 = 1, x352 = 4, x360 = CInt(26.67) = 27, x375 =
        ' 4, x390 = 1, and Max ends at 27.
        x350 = CInt((VTrackBar5.Value) / 80)
        x352 = CInt((VTrackBar5.Value) / 20 + (VTrackBar2.Value) / 20)
        x360 = CInt((VTrackBar5.Value) / 3 + (VTrackBar2.Value) / 10)
        x375 = CInt((VTrackBar5.Value) / 20 + (VTrackBar8.Value) / 50 + (VTrackBar2.Value) / 5)
        x390 = CInt((VTrackBar5.Value) / 80 + (VTrackBar8.Value) / 20 + (VTrackBar7.Value) / 50 + (VTrackBar2.Value) / 2)
        x405 = CInt((VTrackBar5.Value) * 0 + (VTrackBar8.Value) * 1 + (VTrackBar7.Value) / 20 + (VTrackBar10.Value) / 200 + (VTrackBar2.Value) * 1)
        x420 = CInt((VTrackBar5.Value) * 0 + (VTrackBar8.Value) / 20 + (VTrackBar7.Value) * 1 + (VTrackBar10.Value) / 80 + (VTrackBar2.Value) / 2)
        x435 = CInt((VTrackBar5.Value) * 0 + (VTrackBar8.Value) / 50 + (VTrackBar7.Value) / 20 + (VTrackBar10.Value) / 2 + (VTrackBar2.Value) / 2.8)
        x450 = CInt((VTrackBar5.Value) * 0 + (VTrackBar7.Value) / 50 + (VTrackBar10.Value) / 60 + (VTrackBar2.Value) / 3)
        x460 = CInt((VTrackBar5.Value) * 0 + (VTrackBar10.Value) / 200 + (VTrackBar2.Value) / 4)
        x465 = CInt((VTrackBar5.Value) * 0 + (VTrackBar4.Value) / 200 + (VTrackBar10.Value) / 400 + (VTrackBar2.Value) / 5)
        x470 = CInt((VTrackBar5.Value) * 0 + (VTrackBar4.Value) / 100 + (VTrackBar2.Value) / 4)
        x480 = CInt((VTrackBar5.Value) * 0 + (VTrackBar4.Value) / 20 + (VTrackBar2.Value) / 3)
        x490 = CInt((VTrackBar5.Value) * 0 + (VTrackBar4.Value) / 1.7 + (VTrackBar2.Value) / 2.7)
        x500 = CInt((VTrackBar5.Value) * 0 + (VTrackBar4.Value) / 20 + (VTrackBar2.Value) / 2.4)
        x510 = CInt((VTrackBar5.Value) * 0 + (VTrackBar4.Value) / 100 + (VTrackBar2.Value) / 2)
        x520 = CInt((VTrackBar5.Value) * 0 + (VTrackBar2.Value) / 1.9)
        x530 = CInt((VTrackBar5.Value) * 0 + (VTrackBar2.Value) / 1.8)
        x540 = CInt((VTrackBar5.Value) * 0 + (VTrackBar2.Value) / 1.75)
        x545 = CInt((VTrackBar5.Value) * 0 + (VTrackBar9.Value) / 100 + (VTrackBar2.Value) / 1.8)
        x550 = CInt((VTrackBar5.Value) * 0 + (VTrackBar9.Value) / 40 + (VTrackBar2.Value) / 1.9)
        x555 = CInt((VTrackBar5.Value) * 0 + (VTrackBar9.Value) / 2.4 + (VTrackBar6.Value) / 100 + (VTrackBar2.Value) / 2.2)
        x560 = CInt((VTrackBar5.Value) * 0 + (VTrackBar9.Value) / 40 + (VTrackBar6.Value) / 40 + (VTrackBar2.Value) / 2.9)
        x570 = CInt((VTrackBar5.Value) * 0 + (VTrackBar9.Value) / 100 + (VTrackBar6.Value) / 2 + (VTrackBar2.Value) / 4)
        x580 = CInt((VTrackBar5.Value) * 0 + (VTrackBar6.Value) / 40 + (VTrackBar2.Value) / 6)
        x590 = CInt((VTrackBar5.Value) * 0 + (VTrackBar6.Value) / 100 + (VTrackBar2.Value) / 15)

        ' Max starts at 0, so it never drops below zero even if every point is 0; it becomes the
        ' tallest plotted value and sets the top of the Y axis.
        If Max < x350 Then Max = x350
        If Max < x352 Then Max = x352
        If Max < x360 Then Max = x360
        If Max < x375 Then Max = x375
        If Max < x390 Then Max = x390
        If Max < x405 Then Max = x405
        If Max < x420 Then Max = x420
        If Max < x435 Then Max = x435
        If Max < x450 Then Max = x450
        If Max < x460 Then Max = x460
        If Max < x465 Then Max = x465
        If Max < x470 Then Max = x470
        If Max < x480 Then Max = x480
        If Max < x490 Then Max = x490
        If Max < x500 Then Max = x500
        If Max < x510 Then Max = x510
        If Max < x520 Then Max = x520
        If Max < x530 Then Max = x530
        If Max < x540 Then Max = x540
        If Max < x545 Then Max = x545
        If Max < x550 Then Max = x550
        If Max < x555 Then Max = x555
        If Max < x560 Then Max = x560
        If Max < x570 Then Max = x570
        If Max < x580 Then Max = x580
        If Max < x590 Then Max = x590

        ' The series is rebuilt on every call. The zero points at 390 and 660 pin the curve to the
        ' axis at both ends of the fixed X range. The number in each variable's name is not its X
        ' value; for example, x350 is plotted at 400.
        Chart3.Series("spektrum").Points.Clear()


        Chart3.Series("spektrum").Points.AddXY(390, 0)
        Chart3.Series("spektrum").Points.AddXY(400, x350)
        Chart3.Series("spektrum").Points.AddXY(410, x352)
        Chart3.Series("spektrum").Points.AddXY(420, x360)
        Chart3.Series("spektrum").Points.AddXY(430, x375)
        Chart3.Series("spektrum").Points.AddXY(440, x390)
        Chart3.Series("spektrum").Points.AddXY(450, x405)
        Chart3.Series("spektrum").Points.AddXY(465, x420)
        Chart3.Series("spektrum").Points.AddXY(475, x435)
        Chart3.Series("spektrum").Points.AddXY(480, x450)
        Chart3.Series("spektrum").Points.AddXY(490, x460)
        Chart3.Series("spektrum").Points.AddXY(500, x465)
        Chart3.Series("spektrum").Points.AddXY(510, x470)
        Chart3.Series("spektrum").Points.AddXY(520, x480)
        Chart3.Series("spektrum").Points.AddXY(530, x490)
        Chart3.Series("spektrum").Points.AddXY(540, x500)
        Chart3.Series("spektrum").Points.AddXY(550, x510)
        Chart3.Series("spektrum").Points.AddXY(560, x520)
        Chart3.Series("spektrum").Points.AddXY(570, x530)
        Chart3.Series("spektrum").Points.AddXY(580, x540)
        Chart3.Series("spektrum").Points.AddXY(590, x545)
        Chart3.Series("spektrum").Points.AddXY(600, x550)
        Chart3.Series("spektrum").Points.AddXY(610, x555)
        Chart3.Series("spektrum").Points.AddXY(620, x560)
        Chart3.Series("spektrum").Points.AddXY(630, x570)
        Chart3.Series("spektrum").Points.AddXY(640, x580)
        Chart3.Series("spektrum").Points.AddXY(650, x590)
        Chart3.Series("spektrum").Points.AddXY(660, 0)


        Chart3.ChartAreas("ChartArea1").AxisX.Minimum = 390
        Chart3.ChartAreas("ChartArea1").AxisX.Maximum = 660
        Chart3.ChartAreas("ChartArea1").AxisY.Minimum = 0
        ' The top is 10 above the tallest point, so with Max at 27 the Y axis runs from 0 to 37.
        Chart3.ChartAreas("ChartArea1").AxisY.Maximum = 10 + Max

    End Sub

    Private Sub Button15_Click_2(sender As Object, e As EventArgs)
    End Sub

    Private Sub VTrackBar1_ValueChanged(sender As Object, e As EventArgs)
    End Sub

    Private Sub NumericUpDown6_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown6.ValueChanged

    End Sub

    Private Sub GroupBox10_Enter(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox7_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox7.CheckedChanged

    End Sub

    Private Sub VDataGridViewGroupsHeader1_Click(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Handshake only. After connecting and sending #89, a reply of Err sends #88, reports and
    ''' disconnects; any reply other than ABCDEFGH or 3ch disconnects as a failure. For either
    ''' accepted reply, disconnect is not called and nothing more is done.
    ''' </summary>
    Private Sub Button24_Click(sender As Object, e As EventArgs)
        RTB1.Text = RTB1.Text & "Attempting to connect with DrasaRex lamp" & vbCr
        RTB1.Refresh()

        connect()
        pause(500)
        write("#89" & vbCr)
        ' And evaluates both sides, but each side is a plain string comparison, so this has no
        ' side effects.
        If rx <> "ABCDEFGH" And rx <> "3ch" Then
            If rx = "Err" Then
                pause(200)
                write("#88" & vbCr)
                RTB1.Text = RTB1.Text & "The wrong software was detected in the lamp. Upgrade if possible. " & rx & vbCr
                RTB1.Refresh()
                disconnect()

            Else
                disconnect()
                RTB1.Text = RTB1.Text & "Connection attempt failed." & vbCr
                RTB1.Refresh()
            End If
        Else


        End If
    End Sub

    ''' <summary>
    ''' Each tick resets Interval to 100000 ms, so after the first tick the poll repeats about every
    ''' 100 seconds, whatever interval the timer started with.
    ''' </summary>
    Private Sub Timer3_Tick(sender As Object, e As EventArgs) Handles Timer3.Tick
        Timer3.Interval = 100000
        If SerialPort1.IsOpen = True Then
            ' Each reply is divided by 10 before display: a reply of 253 shows as 25.3ºC on
            ' Label42, and a non-numeric reply shows as 0ºC.
            write("#4" & vbCr)
            ' Val returns a Double. Holding it as Decimal keeps the division by 10 exact, so no
            ' binary rounding digits appear in the label text.
            Dim b As Decimal = Val(rx)
            b = b / 10
            Label42.Text = b & "ºC"
            write("#28" & vbCr)
            Dim rx2 As Decimal = Val(rx)

            rx2 = rx2 / 10

            Label28.Text = rx2 & "ºC"
            Label42.Refresh()
            Label28.Update()
            Label42.Update()
        End If
    End Sub


    Private Sub BackgroundWorker1_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork

    End Sub

    Private Sub GroupBox4_Enter(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Waits with pause(2000) before sending #87 with the name text, then appends whatever rx holds
    ''' to RTB1 as the outcome.
    ''' </summary>
    Private Sub Button24_Click_2(sender As Object, e As EventArgs)
        RTB1.Text = RTB1.Text & "Setting Bluetooth name, please wait..." & vbCr
        RTB1.Refresh()
        pause(2000)
        write("#87" & vbCr & "DrasaRex LED" & vbCr)

        RTB1.Text = RTB1.Text & rx & vbCr

    End Sub

    Private Sub Button31_Click(sender As Object, e As EventArgs) Handles Button31.Click
    End Sub

    ''' <summary>
    ''' Redraws Chart1 only while CheckBox6 is checked. The profile sits at 0 until the first time,
    ''' ramps up to NumericUpDown1 over NumericUpDown5 units, holds until the second time, then
    ''' ramps back to 0 over the same span.
    ''' </summary>
    Private Sub DateTimePicker1_ValueChanged(sender As Object, e As EventArgs) Handles DateTimePicker1.ValueChanged
        Dim linia As Integer
        Dim linib As Integer
        If CheckBox6.Checked = True Then

            Chart1.Series("UART").Points.Clear()

            ' The converted time is read from int_time right after each call and kept in a local,
            ' because the second conversion reuses the same field.
            convert_time_int(DateTimePicker1.Text)
            Dim time_int1 As Integer = int_time

            linia = time_int1 + NumericUpDown5.Value
            Label33.Text = CStr(time_int1)
            convert_time_int(DateTimePicker2.Text)
            Dim time_int2 As Integer = int_time
            linib = time_int2 + NumericUpDown5.Value
            ' Example: times of 360 and 1080, a ramp of 30 and a level of 80 give the points
            ' (0,0), (360,0), (390,80), (1080,80), (1110,0) and (1440,0).
            Chart1.Series("UART").Points.AddXY(0, 0)
            Chart1.Series("UART").Points.AddXY(time_int1, 0)


            Label8.Text = CStr(linia)
            Chart1.Series("UART").Points.AddXY(linia, NumericUpDown1.Value)
            Chart1.Series("UART").Points.AddXY(time_int2, NumericUpDown1.Value)
            Label9.Text = CStr(linib)

            Chart1.Series("UART").Points.AddXY(linib, 0)
            Chart1.Series("UART").Points.AddXY(1440, 0)
            Chart1.Series("UART").ChartType = DataVisualization.Charting.SeriesChartType.Line
            Chart1.ChartAreas("ChartArea1").AxisX.Minimum = 0
            Chart1.ChartAreas("ChartArea1").AxisX.Maximum = 1440
            Chart1.ChartAreas("ChartArea1").AxisY.Minimum = 0
            Chart1.ChartAreas("ChartArea1").AxisY.Maximum = 100
            Chart1.ChartAreas("ChartArea1").AxisY.Interval = 20
            Chart1.ChartAreas("ChartArea1").AxisY.IntervalOffset = 20
            Chart1.ChartAreas("ChartArea1").AxisY.Title = "power [%]"
            Chart1.ChartAreas("ChartArea1").AxisX.MinorGrid.Enabled = True
            Chart1.ChartAreas("ChartArea1").AxisX.MajorGrid.Enabled = True
            ' A minor grid every 180 and a major grid every 720 split the fixed 0 to 1440 axis
            ' into eighths and halves.
            Chart1.ChartAreas("ChartArea1").AxisX.MinorGrid.Interval = 180
            Chart1.ChartAreas("ChartArea1").AxisX.MajorGrid.Interval = 720
            Chart1.ChartAreas("ChartArea1").AxisX.Title = " Day"

        End If
    End Sub
    Private Sub Label47_Click(sender As Object, e As EventArgs) Handles Label47.Click
    End Sub
    Private Sub VCheckBox2_CheckedChanged(sender As Object, e As EventArgs) Handles VCheckBox2.CheckedChanged
        If ver = 1 Then firmware.Show()
    End Sub

    Private Sub VCheckBox4_CheckedChanged(sender As Object, e As EventArgs)
    End Sub

    Private Sub Label14_Click(sender As Object, e As EventArgs)
    End Sub

    Private Sub Button33_Click(sender As Object, e As EventArgs)
    End Sub

    Private Sub ToolStripMenuItem1_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub Menu_Opening(sender As Object, e As System.ComponentModel.CancelEventArgs)
    End Sub


    ''' <summary>
    ''' Connects and sends #89, then branches on rx. Err sends #88, reports and disconnects; any
    ''' reply other than ABCDEFGH or 3ch disconnects as a failure. ABCDEFGH also sets ver to 1 and
    ''' shows the firmware form. Both accepted replies go on to send #88, report rx as the version
    ''' and store Val(rx) in frmver.
    ''' </summary>
    Private Sub Button39_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Any runtime error in the steps below jumps to errhandler, which shows the message and
        ' disconnects.
        On Error GoTo errhandler
        RTB1.Text = RTB1.Text & "Attempting to connect DrasaRex lamp" & vbCr
        RTB1.Refresh()
        connect()
        pause(500)
        write("#89" & vbCr)
        If rx <> "ABCDEFGH" And rx <> "3ch" Then
            If rx = "Err" Then
                pause(200)
                write("#88" & vbCr)
                RTB1.Text = RTB1.Text & "Incorrect version of the firmware. Upgrade if possible: " & rx & vbCr

                RTB1.Refresh()
                disconnect()
                Exit Sub

            Else
                disconnect()
                RTB1.Text = RTB1.Text & "Connection attempt failed." & vbCr
                RTB1.Refresh()
                Exit Sub
            End If
        ElseIf rx = "3ch" Then


        Else


            ver = 1
            firmware.Show()

        End If
        pause(200)
        write("#88" & vbCr)
        RTB1.Text = RTB1.Text & "Attempting to connect the lamp has been completed successfully" & vbCr & "Firmware version: " & rx & vbCr
        ' frmver takes whatever rx holds after #88. Val reads its leading number and gives 0 if
        ' there is none.
        frmver = Val(rx)
        RTB1.Refresh()

        pause(500)
        ' Ends the successful path here so it does not fall through into errhandler.
        Exit Sub
errhandler:
        MsgBox(Err.Description, MsgBoxStyle.Critical, My.Application.Info.Title)
        disconnect()

    End Sub

    Private Sub GroupBox1_Enter(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' First writes 0 to address 968, then sends each slider to its own even address from 902 to
    ''' 916, and shows the same value on that slider's paired label.
    ''' </summary>
    Private Sub Button39_Click_1(sender As Object, e As EventArgs) Handles Button39.Click
        write("#2" & vbCr & 968 & vbCr & 0 & vbCr)
        write("#2" & vbCr & 906 & vbCr & VTrackBar6.Value & vbCr)
        write("#2" & vbCr & 908 & vbCr & VTrackBar4.Value & vbCr)
        write("#2" & vbCr & 904 & vbCr & VTrackBar9.Value & vbCr)
        write("#2" & vbCr & 902 & vbCr & VTrackBar5.Value & vbCr)
        write("#2" & vbCr & 910 & vbCr & VTrackBar10.Value & vbCr)
        write("#2" & vbCr & 912 & vbCr & VTrackBar2.Value & vbCr)
        write("#2" & vbCr & 914 & vbCr & VTrackBar7.Value & vbCr)
        write("#2" & vbCr & 916 & vbCr & VTrackBar8.Value & vbCr)

        ' The Integer value becomes label text by implicit conversion, and each Update repaints
        ' its label at once, before the handler returns.
        Label1.Text = VTrackBar6.Value
        Label1.Update()
        Label14.Text = VTrackBar4.Value
        Label14.Update()
        Label16.Text = VTrackBar9.Value
        Label16.Update()
        Label23.Text = VTrackBar5.Value
        Label23.Update()
        Label37.Text = VTrackBar10.Value
        Label37.Update()
        Label38.Text = VTrackBar2.Value
        Label38.Update()
        Label40.Text = VTrackBar7.Value
        Label40.Update()

        Label43.Text = VTrackBar8.Value
        Label43.Update()
    End Sub

End Class
