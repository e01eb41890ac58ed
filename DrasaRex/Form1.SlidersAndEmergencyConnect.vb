' Event handlers on Form1 turn slider positions into a plotted spectrum and into command strings
' passed to write. Moving VTrackBar7 or VTrackBar8 rebuilds the whole "spektrum" series on Chart3
' from eight sliders, and Button41 sets those eight sliders to 100. Button46 sends a "#1" command
' for each even address from 32 to 832, collects rx after each into RichTextBox1 as a comma list,
' and saves the box as RTF. Button45 loads such a file back, and Button44 sends each listed value
' with "#2" to address 32 plus twice its position, so the three form a store and restore round
' trip. The VTrackBar11–14 and 16–19 handlers mirror their slider into a NumericUpDown at 1/2.5
' scale and, while SerialPort1 is open, send the raw value to an address from 950 to 964.
Imports System.Data.OleDb
Imports System.Xml.XPath
Imports System.IO
Imports System.Net.Mail
Imports System.IO.Ports
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms.DataVisualization.Charting


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows the slider value on Label40, then recomputes 26 spectrum values from sliders 2, 4, 5,
    ''' 6, 7, 8, 9 and 10 and redraws Chart3. VTrackBar8_ValueChanged holds an identical copy of
    ''' this computation, so a change to any weight or point must be made in both handlers.
    ''' </summary>
    Private Sub VTrackBar7_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VTrackBar7.ValueChanged
        Label40.Text = VTrackBar7.Value
        Label40.Update()
        Dim a As Integer = 0

        Dim mavi1, mavi1any, mavi2, mavi3, kurse, kurse2, turk1, turk2, kirmizi1, kirmizi2, kirmizi3, beyaz1, beyaz1any, beyaz2, beyaz2any, vege, vege1, vege2, vege3, vege4 As Integer
        Dim gata1, gata2, gata3, gata4, gata5, gata6 As Integer
        Dim q As Integer = 0
        ' Each value is a weighted sum of slider positions. The divisions yield Double, and
        ' assigning to Integer rounds half to even. With every slider at 100, mavi1 = 100/80 =
        ' 1.25 becomes 1, and kurse2 = 100 + 5 + 0.5 + 100 = 205.5 becomes 206.
        mavi1 = (VTrackBar5.Value / 80)
        mavi1any = (VTrackBar5.Value / 20 + VTrackBar2.Value / 20)
        mavi2 = (VTrackBar5.Value / 3 + VTrackBar2.Value / 10)
        mavi3 = (VTrackBar5.Value / 20 + VTrackBar8.Value / 50 + VTrackBar2.Value / 5)
        kurse = (VTrackBar5.Value / 80 + VTrackBar8.Value / 20 + VTrackBar7.Value / 50 + VTrackBar2.Value / 2)
        ' The VTrackBar5.Value * 0 term here and in the following lines adds nothing, so slider 5
        ' shapes only mavi1 through kurse.
        kurse2 = (VTrackBar5.Value * 0 + VTrackBar8.Value + VTrackBar7.Value / 20 + VTrackBar10.Value / 200 + VTrackBar2.Value)
        turk1 = (VTrackBar5.Value * 0 + VTrackBar8.Value / 20 + VTrackBar7.Value + VTrackBar10.Value / 80 + VTrackBar2.Value / 2)
        turk2 = (VTrackBar5.Value * 0 + VTrackBar8.Value / 50 + VTrackBar7.Value / 20 + VTrackBar10.Value / 2 + VTrackBar2.Value / 2.8)
        kirmizi1 = (VTrackBar5.Value * 0 + VTrackBar7.Value / 50 + VTrackBar10.Value / 60 + VTrackBar2.Value / 3)
        kirmizi2 = (VTrackBar5.Value * 0 + VTrackBar10.Value / 200 + VTrackBar2.Value / 4)
        kirmizi3 = (VTrackBar5.Value * 0 + VTrackBar4.Value / 200 + VTrackBar10.Value / 400 + VTrackBar2.Value / 5)
        beyaz1 = (VTrackBar5.Value * 0 + VTrackBar4.Value / 100 + VTrackBar2.Value / 4)
        beyaz1any = (VTrackBar5.Value * 0 + VTrackBar4.Value / 20 + VTrackBar2.Value / 3)
        beyaz2 = (VTrackBar5.Value * 0 + VTrackBar4.Value / 1.7 + VTrackBar2.Value / 2.7)
        beyaz2any = (VTrackBar5.Value * 0 + VTrackBar4.Value / 20 + VTrackBar2.Value / 2.4)
        vege = (VTrackBar5.Value * 0 + VTrackBar4.Value / 100 + VTrackBar2.Value / 2)
        vege1 = (VTrackBar5.Value * 0 + VTrackBar2.Value / 1.9)
        vege2 = (VTrackBar5.Value * 0 + VTrackBar2.Value / 1.8)
        vege3 = (VTrackBar5.Value * 0 + VTrackBar2.Value / 1.75)
        vege4 = (VTrackBar5.Value * 0 + VTrackBar9.Value / 100 + VTrackBar2.Value / 1.8)
        gata1 = (VTrackBar5.Value * 0 + VTrackBar9.Value / 40 + VTrackBar2.Value / 1.9)
        gata2 = (VTrackBar5.Value * 0 + VTrackBar9.Value / 2.4 + VTrackBar6.Value / 100 + VTrackBar2.Value / 2.2)
        gata3 = (VTrackBar5.Value * 0 + VTrackBar9.Value / 40 + VTrackBar6.Value / 40 + VTrackBar2.Value / 2.9)
        gata4 = (VTrackBar5.Value * 0 + VTrackBar9.Value / 100 + VTrackBar6.Value / 2 + VTrackBar2.Value / 4)
        gata5 = (VTrackBar5.Value * 0 + VTrackBar6.Value / 40 + VTrackBar2.Value / 6)
        gata6 = (VTrackBar5.Value * 0 + VTrackBar6.Value / 100 + VTrackBar2.Value / 15)
        ' Max1 starts at the Integer default of 0, so the running maximum below never falls under
        ' 0 and the Y axis top is at least 10.
        Dim Max1 As Integer

        ' Each test lifts Max1 to a larger value, so after all 26 tests it holds the tallest point
        ' whatever order the tests run in.
        If (Max1 < mavi1) Then
            Max1 = mavi1
        End If

        If (Max1 < mavi1any) Then
            Max1 = mavi1any
        End If

        If (Max1 < mavi2) Then
            Max1 = mavi2
        End If

        If (Max1 < mavi3) Then
            Max1 = mavi3
        End If

        If (Max1 < kurse) Then
            Max1 = kurse
        End If
        If (Max1 < kurse2) Then
            Max1 = kurse2
        End If

        If (Max1 < turk1) Then
            Max1 = turk1
        End If
        If (Max1 < turk2) Then
            Max1 = turk2
        End If
        If (Max1 < kirmizi1) Then
            Max1 = kirmizi1
        End If
        If (Max1 < kirmizi2) Then
            Max1 = kirmizi2
        End If
        If (Max1 < kirmizi3) Then
            Max1 = kirmizi3
        End If
        If (Max1 < beyaz1) Then
            Max1 = beyaz1
        End If
        If (Max1 < beyaz1any) Then
            Max1 = beyaz1any
        End If
        If (Max1 < beyaz2) Then
            Max1 = beyaz2
        End If
        If (Max1 < beyaz2any) Then
            Max1 = beyaz2any
        End If
        If (Max1 < vege) Then
            Max1 = vege
        End If
        If (Max1 < vege1) Then
            Max1 = vege1
        End If
        If (Max1 < vege2) Then
            Max1 = vege2
        End If
        If (Max1 < vege3) Then
            Max1 = vege3
        End If
        If (Max1 < vege4) Then
            Max1 = vege4
        End If
        If (Max1 < gata1) Then
            Max1 = gata1
        End If

        If (Max1 < gata2) Then
            Max1 = gata2
        End If
        If (Max1 < gata3) Then
            Max1 = gata3
        End If
        If (Max1 < gata4) Then
            Max1 = gata4
        End If
        If (Max1 < gata5) Then
            Max1 = gata5
        End If
        If (Max1 < gata6) Then
            Max1 = gata6
        End If

        ' The series is cleared and refilled in full each time, so it always holds 28 points: zero
        ' anchors at 390 and 660 with the 26 computed values between them. X steps by 10 except
        ' around 465 and 475, where the spacing is 15, 10 and then 5.
        Chart3.Series("spektrum").Points.Clear()
        Chart3.Series("spektrum").Points.AddXY(390, 0)
        Chart3.Series("spektrum").Points.AddXY(400, mavi1)
        Chart3.Series("spektrum").Points.AddXY(410, mavi1any)
        Chart3.Series("spektrum").Points.AddXY(420, mavi2)
        Chart3.Series("spektrum").Points.AddXY(430, mavi3)
        Chart3.Series("spektrum").Points.AddXY(440, kurse)
        Chart3.Series("spektrum").Points.AddXY(450, kurse2)
        Chart3.Series("spektrum").Points.AddXY(465, turk1)
        Chart3.Series("spektrum").Points.AddXY(475, turk2)
        Chart3.Series("spektrum").Points.AddXY(480, kirmizi1)
        Chart3.Series("spektrum").Points.AddXY(490, kirmizi2)
        Chart3.Series("spektrum").Points.AddXY(500, kirmizi3)
        Chart3.Series("spektrum").Points.AddXY(510, beyaz1)
        Chart3.Series("spektrum").Points.AddXY(520, beyaz1any)
        Chart3.Series("spektrum").Points.AddXY(530, beyaz2)
        Chart3.Series("spektrum").Points.AddXY(540, beyaz2any)
        Chart3.Series("spektrum").Points.AddXY(550, vege)
        Chart3.Series("spektrum").Points.AddXY(560, vege1)
        Chart3.Series("spektrum").Points.AddXY(570, vege2)
        Chart3.Series("spektrum").Points.AddXY(580, vege3)
        Chart3.Series("spektrum").Points.AddXY(590, vege4)
        Chart3.Series("spektrum").Points.AddXY(600, gata1)
        Chart3.Series("spektrum").Points.AddXY(610, gata2)
        Chart3.Series("spektrum").Points.AddXY(620, gata3)
        Chart3.Series("spektrum").Points.AddXY(630, gata4)
        Chart3.Series("spektrum").Points.AddXY(640, gata5)
        Chart3.Series("spektrum").Points.AddXY(650, gata6)
        Chart3.Series("spektrum").Points.AddXY(660, 0)
        ' Fixing X to the anchor range puts the two zero endpoints on the chart edges.
        Chart3.ChartAreas("ChartArea1").AxisX.Minimum = 390
        Chart3.ChartAreas("ChartArea1").AxisX.Maximum = 660
        Chart3.ChartAreas("ChartArea1").AxisY.Minimum = 0
        ' Leaves ten units of headroom above the tallest point. With all sliders at 100, Max1 is
        ' 206 (kurse2) and the axis top is 216.
        Chart3.ChartAreas("ChartArea1").AxisY.Maximum = (10 + Max1)

    End Sub
    ''' <summary>
    ''' Echoes slider 8 on Label43 and repeats the slider 7 handler's computation and redraw line
    ''' for line. Keep the two bodies identical so the chart does not depend on which slider moved.
    ''' </summary>
    Private Sub VTrackBar8_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VTrackBar8.ValueChanged
        Label43.Text = VTrackBar8.Value
        Label43.Update()
        Dim a As Integer = 0

        Dim q As Integer = 0
        Dim mavi1, mavi1any, mavi2, mavi3, kurse, kurse2, turk1, turk2, kirmizi1, kirmizi2, kirmizi3, beyaz1, beyaz1any, beyaz2, beyaz2any, vege, vege1, vege2, vege3, vege4 As Integer
        Dim gata1, gata2, gata3, gata4, gata5, gata6 As Integer
        mavi1 = (VTrackBar5.Value / 80)
        mavi1any = (VTrackBar5.Value / 20 + VTrackBar2.Value / 20)
        mavi2 = (VTrackBar5.Value / 3 + VTrackBar2.Value / 10)
        mavi3 = (VTrackBar5.Value / 20 + VTrackBar8.Value / 50 + VTrackBar2.Value / 5)
        kurse = (VTrackBar5.Value / 80 + VTrackBar8.Value / 20 + VTrackBar7.Value / 50 + VTrackBar2.Value / 2)
        kurse2 = (VTrackBar5.Value * 0 + VTrackBar8.Value + VTrackBar7.Value / 20 + VTrackBar10.Value / 200 + VTrackBar2.Value)
        turk1 = (VTrackBar5.Value * 0 + VTrackBar8.Value / 20 + VTrackBar7.Value + VTrackBar10.Value / 80 + VTrackBar2.Value / 2)
        turk2 = (VTrackBar5.Value * 0 + VTrackBar8.Value / 50 + VTrackBar7.Value / 20 + VTrackBar10.Value / 2 + VTrackBar2.Value / 2.8)
        kirmizi1 = (VTrackBar5.Value * 0 + VTrackBar7.Value / 50 + VTrackBar10.Value / 60 + VTrackBar2.Value / 3)
        kirmizi2 = (VTrackBar5.Value * 0 + VTrackBar10.Value / 200 + VTrackBar2.Value / 4)
        kirmizi3 = (VTrackBar5.Value * 0 + VTrackBar4.Value / 200 + VTrackBar10.Value / 400 + VTrackBar2.Value / 5)
        beyaz1 = (VTrackBar5.Value * 0 + VTrackBar4.Value / 100 + VTrackBar2.Value / 4)
        beyaz1any = (VTrackBar5.Value * 0 + VTrackBar4.Value / 20 + VTrackBar2.Value / 3)
        beyaz2 = (VTrackBar5.Value * 0 + VTrackBar4.Value / 1.7 + VTrackBar2.Value / 2.7)
        beyaz2any = (VTrackBar5.Value * 0 + VTrackBar4.Value / 20 + VTrackBar2.Value / 2.4)
        vege = (VTrackBar5.Value * 0 + VTrackBar4.Value / 100 + VTrackBar2.Value / 2)
        vege1 = (VTrackBar5.Value * 0 + VTrackBar2.Value / 1.9)
        vege2 = (VTrackBar5.Value * 0 + VTrackBar2.Value / 1.8)
        vege3 = (VTrackBar5.Value * 0 + VTrackBar2.Value / 1.75)
        vege4 = (VTrackBar5.Value * 0 + VTrackBar9.Value / 100 + VTrackBar2.Value / 1.8)
        gata1 = (VTrackBar5.Value * 0 + VTrackBar9.Value / 40 + VTrackBar2.Value / 1.9)
        gata2 = (VTrackBar5.Value * 0 + VTrackBar9.Value / 2.4 + VTrackBar6.Value / 100 + VTrackBar2.Value / 2.2)
        gata3 = (VTrackBar5.Value * 0 + VTrackBar9.Value / 40 + VTrackBar6.Value / 40 + VTrackBar2.Value / 2.9)
        gata4 = (VTrackBar5.Value * 0 + VTrackBar9.Value / 100 + VTrackBar6.Value / 2 + VTrackBar2.Value / 4)
        gata5 = (VTrackBar5.Value * 0 + VTrackBar6.Value / 40 + VTrackBar2.Value / 6)
        gata6 = (VTrackBar5.Value * 0 + VTrackBar6.Value / 100 + VTrackBar2.Value / 15)
        Dim Max1 As Integer

        If (Max1 < mavi1) Then
            Max1 = mavi1
        End If

        If (Max1 < mavi1any) Then
            Max1 = mavi1any
        End If

        If (Max1 < mavi2) Then
            Max1 = mavi2
        End If

        If (Max1 < mavi3) Then
            Max1 = mavi3
        End If

        If (Max1 < kurse) Then
            Max1 = kurse
        End If
        If (Max1 < kurse2) Then
            Max1 = kurse2
        End If

        If (Max1 < turk1) Then
            Max1 = turk1
        End If
        If (Max1 < turk2) Then
            Max1 = turk2
        End If
        If (Max1 < kirmizi1) Then
            Max1 = kirmizi1
        End If
        If (Max1 < kirmizi2) Then
            Max1 = kirmizi2
        End If
        If (Max1 < kirmizi3) Then
            Max1 = kirmizi3
        End If
        If (Max1 < beyaz1) Then
            Max1 = beyaz1
        End If
        If (Max1 < beyaz1any) Then
            Max1 = beyaz1any
        End If
        If (Max1 < beyaz2) Then
            Max1 = beyaz2
        End If
        If (Max1 < beyaz2any) Then
            Max1 = beyaz2any
        End If
        If (Max1 < vege) Then
            Max1 = vege
        End If
        If (Max1 < vege1) Then
            Max1 = vege1
        End If
        If (Max1 < vege2) Then
            Max1 = vege2
        End If
        If (Max1 < vege3) Then
            Max1 = vege3
        End If
        If (Max1 < vege4) Then
            Max1 = vege4
        End If
        If (Max1 < gata1) Then
            Max1 = gata1
        End If

        If (Max1 < gata2) Then
            Max1 = gata2
        End If
        If (Max1 < gata3) Then
            Max1 = gata3
        End If
        If (Max1 < gata4) Then
            Max1 = gata4
        End If
        If (Max1 < gata5) Then
            Max1 = gata5
        End If
        If (Max1 < gata6) Then
            Max1 = gata6
        End If

        ' Rebuilds the same 28 points on the same axes as the slider 7 handler.
        Chart3.Series("spektrum").Points.Clear()
        Chart3.Series("spektrum").Points.AddXY(390, 0)
        Chart3.Series("spektrum").Points.AddXY(400, mavi1)
        Chart3.Series("spektrum").Points.AddXY(410, mavi1any)
        Chart3.Series("spektrum").Points.AddXY(420, mavi2)
        Chart3.Series("spektrum").Points.AddXY(430, mavi3)
        Chart3.Series("spektrum").Points.AddXY(440, kurse)
        Chart3.Series("spektrum").Points.AddXY(450, kurse2)
        Chart3.Series("spektrum").Points.AddXY(465, turk1)
        Chart3.Series("spektrum").Points.AddXY(475, turk2)
        Chart3.Series("spektrum").Points.AddXY(480, kirmizi1)
        Chart3.Series("spektrum").Points.AddXY(490, kirmizi2)
        Chart3.Series("spektrum").Points.AddXY(500, kirmizi3)
        Chart3.Series("spektrum").Points.AddXY(510, beyaz1)
        Chart3.Series("spektrum").Points.AddXY(520, beyaz1any)
        Chart3.Series("spektrum").Points.AddXY(530, beyaz2)
        Chart3.Series("spektrum").Points.AddXY(540, beyaz2any)
        Chart3.Series("spektrum").Points.AddXY(550, vege)
        Chart3.Series("spektrum").Points.AddXY(560, vege1)
        Chart3.Series("spektrum").Points.AddXY(570, vege2)
        Chart3.Series("spektrum").Points.AddXY(580, vege3)
        Chart3.Series("spektrum").Points.AddXY(590, vege4)
        Chart3.Series("spektrum").Points.AddXY(600, gata1)
        Chart3.Series("spektrum").Points.AddXY(610, gata2)
        Chart3.Series("spektrum").Points.AddXY(620, gata3)
        Chart3.Series("spektrum").Points.AddXY(630, gata4)
        Chart3.Series("spektrum").Points.AddXY(640, gata5)
        Chart3.Series("spektrum").Points.AddXY(650, gata6)
        Chart3.Series("spektrum").Points.AddXY(660, 0)
        Chart3.ChartAreas("ChartArea1").AxisX.Minimum = 390
        Chart3.ChartAreas("ChartArea1").AxisX.Maximum = 660
        Chart3.ChartAreas("ChartArea1").AxisY.Minimum = 0
        Chart3.ChartAreas("ChartArea1").AxisY.Maximum = (10 + Max1)

    End Sub

    ''' <summary>
    ''' Loads a saved PAR scenario into RichTextBox1. The file content is assigned to Rtf, so it
    ''' must be RTF such as Button46 writes. Plain text makes the RichTextBox throw, and that
    ''' message is then shown.
    ''' </summary>
    Private Sub Button45_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim dosya As New OpenFileDialog

        Dim bos As System.IO.StreamReader
        ' The box is cleared before the dialog opens, so a cancelled or failed open leaves it
        ' empty.
        RichTextBox1.Clear()

        dosya.Filter = "DrasaRex Script [*.pss*]|*.pss|All Files [*.*]|*.*"
        dosya.CheckFileExists = True
        dosya.Title = "Open PAR scenario file"
        dosya.ShowDialog(Me)

        ' An exception is shown, except the one for an empty file name after Cancel.
        Try
            ' OpenFile opens the chosen file once as a check before File.OpenText reads it. With
            ' no file chosen, this call throws first.
            dosya.OpenFile().Close()
            bos = File.OpenText(dosya.FileName)

            RichTextBox1.Rtf = bos.ReadToEnd()

        Catch ex1 As Exception
            If dosya.FileName <> "" Then MsgBox(ex1.Message)
        Finally
            ' bos is still Nothing when the exception came before OpenText, hence the check before
            ' closing.
            If bos IsNot Nothing Then bos.Close()
        End Try

        RichTextBox1.Update()

    End Sub

    ''' <summary>
    ''' Sends every comma-separated value in RichTextBox1's text. The value at index k goes to
    ''' address 32 + 2k, which is the layout Button46 collects. For example, text "7,,9," compacts
    ''' to {"7","9"}, and those values are sent to addresses 32 and 34.
    ''' </summary>
    Private Sub Button44_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim address As Integer
        Dim bos As Integer
        Dim i As Integer
        Dim slice As String
        Dim meddelande As String
        Dim a() As String

        meddelande = RichTextBox1.Text
        a = Split(meddelande, ",")

        ' Moves the non-empty entries to the front in place. i ends as the index of the last entry
        ' kept, or -1 when none remain. Entries are not trimmed, so spaces or line breaks stay
        ' part of a value.
        i = -1
        For j As Integer = 0 To a.Length - 1
            If a(j) <> "" Then
                i += 1
                a(i) = a(j)
            End If
        Next

        ' Truncates the array to i + 1 elements. With i = -1 the array becomes empty and the loop
        ' below does not run.
        ReDim Preserve a(i)
        address = 0

        ' Math.Max keeps the progress maximum at 0 for an empty list, so Maximum never drops below
        ' Minimum.
        VProgressBar1.Maximum = Math.Max(a.Length - 1, 0)
        VProgressBar1.Minimum = 0
        For bos = 0 To a.Length - 1
            VProgressBar1.Value = bos
            VProgressBar1.Update()
            slice = a(bos)
            address = bos * 2
            address = address + 32
            ' Command layout: "#2", then the address, then the value, each ended by a carriage
            ' return. The text after "Address" in RTB1 is overwritten on every pass.
            write("#2" & vbCr & address & vbCr & slice & vbCr)
            RTB1.Text = "Address" & address & "value" + slice
            pause(200)
        Next

    End Sub

    ''' <summary>
    ''' Issues a "#1" command for every even address from 32 to 832, 401 in all, and appends rx and
    ''' a comma to RichTextBox1 after each one. It then saves the box as RTF. The list ends with a
    ''' comma, which Button44 drops as an empty entry when restoring.
    ''' </summary>
    Private Sub Button46_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        RTB1.Text = RTB1.Text + "PAR scenario during encoding. Please wait.." & vbCr
        RTB1.Refresh()
        RichTextBox1.Clear()
        Dim f3 As System.IO.StreamWriter
        Dim bos, i As Integer
        ' The progress range matches the address range, so the loop counter serves directly as the
        ' bar value.
        VProgressBar1.Minimum = 32
        VProgressBar1.Maximum = 832
        bos = 32
        For i = bos To 832 Step 2
            VProgressBar1.Value = i
            VProgressBar1.Refresh()
            write("#1" & vbCr & i & vbCr)

            ' Text is appended, so the Clear above is needed to keep earlier content from
            ' preceding the new list.
            RichTextBox1.Text += rx & ","
        Next
        RTB1.Text = RTB1.Text + "PAR scenario reading is finished.." & vbCr + " Preparing for file export.." & vbCr
        RTB1.Refresh()
        Dim dosya2 As New SaveFileDialog
        dosya2.Filter = "DrasaRex Script [*.pss*]|*.pss|All Files [*.*]|*.*"
        dosya2.CheckPathExists = True
        dosya2.Title = "Save PAR scenario "
        dosya2.ShowDialog(Me)

        Try
            ' CreateText replaces an existing file. A cancelled dialog gives an empty name, and
            ' nothing is saved; any other failure is shown.
            f3 = File.CreateText(dosya2.FileName)

            ' Rtf, not Text, is written, so the file matches what Button45 assigns back to Rtf.
            f3.Write(RichTextBox1.Rtf)

            f3.Flush()
            f3.Close()

        Catch ex3 As Exception
            If dosya2.FileName <> "" Then MsgBox(ex3.Message)
        End Try
    End Sub

    ''' <summary>
    ''' VTrackBar19_ValueChanged raises this handler whenever it sets NumericUpDown4.Value. The
    ''' handler does nothing, so that mirror update has no further effect.
    ''' </summary>
    Private Sub NumericUpDown4_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown4.ValueChanged

    End Sub

    ''' <summary>
    ''' Runs connect, calls pause twice, sends "#88", logs completion and then enables tab pages 2
    ''' to 8. The message and the enabling follow whenever connect and write return without
    ''' throwing, because no result is tested.
    ''' </summary>
    Private Sub Button49_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button49.Click

        RTB1.Text = RTB1.Text + "Attempting to connect DrasaRex lamp" & vbCr
        RTB1.Refresh()
        connect()
        pause(500)
        pause(200)
        write("#88" & vbCr)
        RTB1.Text = RTB1.Text + "Emergency connect the lamp has been completed successfully" & vbCr
        RTB1.Refresh()
        pause(500)
        TabPage2.Enabled = True
        TabPage3.Enabled = True
        TabPage4.Enabled = True
        TabPage5.Enabled = True
        TabPage6.Enabled = True
        TabPage7.Enabled = True
        TabPage8.Enabled = True
    End Sub

    Private Sub NChartControl1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub Button35_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Button15_Click_3(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub


    ''' <summary>
    ''' Sends ComboBox3's selected index to address 930 with an extra trailing carriage return, and
    ''' echoes the index in RTB1. With nothing selected the index is -1, so "-1" is sent.
    ''' </summary>
    Private Sub Button50_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button50.Click
        write("#2" & vbCr & 930 & vbCr & ComboBox3.SelectedIndex & vbCr & vbCr)
        RTB1.Text = ComboBox3.SelectedIndex

    End Sub

    ''' <summary>
    ''' Show is modeless, so this form stays usable while pointcreator is open.
    ''' </summary>
    Private Sub Button51_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        pointcreator.Show()
    End Sub

    Private Sub VTabPage7_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs)
    End Sub

    ''' <summary>
    ''' Sets the eight spectrum sliders to 100 and their labels to "100". If assigning
    ''' VTrackBar7.Value and VTrackBar8.Value raises their ValueChanged handlers, each redraw uses
    ''' the sliders as they stand at that moment. Because VTrackBar10 is set last, the final redraw
    ''' from VTrackBar8 still uses slider 10's previous value.
    ''' </summary>
    Private Sub Button41_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button41.Click

        'Turk 1
        Label1.Text = 100
        VTrackBar6.Value = 100
        Label1.Update()
        VTrackBar6.Update()
        'red 4
        Label14.Text = 100
        VTrackBar4.Value = 100
        Label14.Update()
        VTrackBar4.Update()
        'orange 2
        Label16.Text = 100
        VTrackBar9.Value = 100
        Label16.Update()
        VTrackBar9.Update()

        ''Blue 1 
        Label23.Text = 100
        VTrackBar5.Value = 100
        Label23.Update()
        VTrackBar5.Update()

        '' kurse 3
        Label38.Text = 100
        VTrackBar2.Value = 100
        Label23.Update()
        VTrackBar5.Update()
        ''green 3 kurse 1
        Label40.Text = 100
        VTrackBar7.Value = 100
        Label23.Update()
        VTrackBar5.Update()
        'green 2 kurse 2
        Label43.Text = 100
        VTrackBar8.Value = 100
        Label43.Update()
        VTrackBar8.Update()
        ' blue 2 mavi 1
        Label37.Text = 100
        VTrackBar10.Value = 100
        Label23.Update()
        VTrackBar5.Update()
    End Sub


    ''' <summary>
    ''' Mirrors the slider into NumericUpDown4 at 1/2.5 scale: 250 gives 100, and 101 gives 40.4,
    ''' which rounds to 40. The quotient must round into 0–255 to fit the Byte and must lie within
    ''' the NumericUpDown's range, or the assignment throws.
    ''' </summary>
    Private Sub VTrackBar19_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VTrackBar19.ValueChanged
        Dim a As Byte
        a = VTrackBar19.Value / 2.5
        NumericUpDown4.Value = a
        ' The raw slider value, not the scaled one, goes to address 950. The send needs both an
        ' open port and CheckBox3 being enabled; the box's check state is not consulted.
        If SerialPort1.IsOpen() Then
            If CheckBox3.Enabled Then write("#2" & vbCr & 950 & vbCr & VTrackBar19.Value & vbCr)

        End If
    End Sub


    ''' <summary>
    ''' This group of handlers pairs sliders with addresses two apart: 19→950, 14→952, 11→954,
    ''' 13→956, 17→958, 12→960, 16→962 and 18→964.
    ''' </summary>
    Private Sub VTrackBar14_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VTrackBar14.ValueChanged
        Dim a As Byte
        a = VTrackBar14.Value / 2.5
        NumericUpDown6.Value = a
        If SerialPort1.IsOpen() Then
            If CheckBox3.Enabled Then write("#2" & vbCr & 952 & vbCr & VTrackBar14.Value & vbCr)

        End If
    End Sub


    ''' <summary>
    ''' Works the same way as VTrackBar19, with NumericUpDown9 as the mirror and 956 as the address.
    ''' </summary>
    Private Sub VTrackBar13_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VTrackBar13.ValueChanged
        Dim a As Byte
        a = VTrackBar13.Value / 2.5
        NumericUpDown9.Value = a
        If SerialPort1.IsOpen() Then
            If CheckBox3.Enabled Then write("#2" & vbCr & 956 & vbCr & VTrackBar13.Value & vbCr)

        End If
    End Sub


    Private Sub VTrackBar11_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VTrackBar11.ValueChanged
        Dim a As Byte
        a = VTrackBar11.Value / 2.5
        NumericUpDown8.Value = a
        If SerialPort1.IsOpen() Then
            If CheckBox3.Enabled Then write("#2" & vbCr & 954 & vbCr & VTrackBar11.Value & vbCr)

        End If
    End Sub

    ''' <summary>
    ''' Works the same way as VTrackBar19, with NumericUpDown10 as the mirror and 958 as the
    ''' address.
    ''' </summary>
    Private Sub VTrackBar17_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VTrackBar17.ValueChanged
        Dim a As Byte
        a = VTrackBar17.Value / 2.5
        NumericUpDown10.Value = a
        If SerialPort1.IsOpen() Then
            If CheckBox3.Enabled Then write("#2" & vbCr & 958 & vbCr & VTrackBar17.Value & vbCr)

        End If

    End Sub

    Private Sub VTrackBar12_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VTrackBar12.ValueChanged
        Dim a As Byte
        a = VTrackBar12.Value / 2.5
        NumericUpDown11.Value = a
        If SerialPort1.IsOpen() Then
            If CheckBox3.Enabled Then write("#2" & vbCr & 960 & vbCr & VTrackBar12.Value & vbCr)

        End If
    End Sub

    Private Sub VTrackBar18_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VTrackBar18.ValueChanged
        Dim a As Byte
        a = VTrackBar18.Value / 2.5
        NumericUpDown12.Value = a
        If SerialPort1.IsOpen() Then
            If CheckBox3.Enabled Then write("#2" & vbCr & 964 & vbCr & VTrackBar18.Value & vbCr)

        End If
    End Sub

    ''' <summary>
    ''' Unlike the others in this group, this handler stores the raw slider value in the Byte, so
    ''' the slider itself must be within 0–255. NumericUpDown13 receives the unrounded quotient, so
    ''' 101 gives 40.4 rather than 40.
    ''' </summary>
    Private Sub VTrackBar16_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VTrackBar16.ValueChanged
        Dim a As Byte
        a = VTrackBar16.Value
        NumericUpDown13.Value = a / 2.5
        If SerialPort1.IsOpen() Then
            If CheckBox3.Enabled Then write("#2" & vbCr & 962 & vbCr & VTrackBar16.Value & vbCr)

        End If
    End Sub

    Private Sub Button48_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

End Class
