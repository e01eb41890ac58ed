' Reads eight channel levels from the device and turns the eight slider positions into a drawn
' spectrum. The button handler sends one numbered request per channel through write, parses each
' reply left in rx, and shows the level on a label and a vertical slider. The three ValueChanged
' handlers here share one body: each recomputes 26 band heights as weighted sums of the sliders,
' finds the largest, and replaces every point of the spektrum series on Chart3 before fixing the
' axes. The requests go out one after another, and each read of rx relies on the write just before
' it having finished.
Imports System.IO.Ports
Imports VIBlend.WinForms.DataGridView
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Data.SqlTypes
Imports System.Drawing.Printing
Imports Microsoft.VisualBasic.DateAndTime
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fetches the level of each of the eight channels from the device, one request and reply at a
    ''' time, and copies it into the matching label and slider. Every request has the same shape:
    ''' "#1", a carriage return, a three-digit code and a carriage return. The codes run from 902 to
    ''' 916 in steps of two and are sent in the order 906, 908, 904, 902, 912, 914, 916, 910, each
    ''' tied to one slider.
    ''' </summary>
    Private Sub Button40_Click(sender As Object, e As EventArgs) Handles Button40.Click
        ' Val returns a Double, so storing it in these Byte locals rounds to the nearest whole
        ' number, with halves going to even. A reply that parses below 0 or above 255 throws an
        ' OverflowException, which ends the handler and leaves the remaining channels unread.
        Dim aa, ba, ca, da, fa As Byte

        ' The level is taken from rx as soon as write returns, which holds the device's reply to
        ' this request, or is empty after a failed exchange.
        write("#1" & vbCr & 906 & vbCr)
        ' Val reads the number at the start of rx and stops at the first character that can't
        ' continue it, so a reply of 37 followed by a carriage return gives 37. A reply with no
        ' leading digits, including an empty one, gives 0.
        fa = Val(rx)
        ' The level from code 906 drives VTrackBar6, which counts most at 630 (half its value) and
        ' tapers off over 610 to 650.
        Label1.Text = fa
        ' Each slider's ValueChanged handler redraws the chart from all eight sliders, so the
        ' last slider that changes here leaves it drawn from the levels just read.
        VTrackBar6.Value = fa
        ' Update repaints the label and slider immediately instead of waiting for the message
        ' loop, which stays blocked until this handler has sent all eight requests. Without it the
        ' display would only change once, at the end.
        Label1.Update()
        VTrackBar6.Update()

        ' The level from code 908 goes to VTrackBar4, which feeds only the bands from 500 to 550.
        write("#1" & vbCr & 908 & vbCr)
        ca = Val(rx)
        Label14.Text = ca
        VTrackBar4.Value = ca
        Label14.Update()
        VTrackBar4.Update()
        ' The level from code 904 goes to VTrackBar9, which feeds only the bands from 590 to 630.
        write("#1" & vbCr & 904 & vbCr)
        da = Val(rx)
        Label16.Text = da
        VTrackBar9.Value = da
        Label16.Update()
        VTrackBar9.Update()

        ' The level from code 902 goes to VTrackBar5, which shapes only the five bands from 400 to
        ' 440; every other formula multiplies it by zero.
        write("#1" & vbCr & 902 & vbCr)
        Dim ia As Byte = Val(rx)
        Label23.Text = ia
        VTrackBar5.Value = ia
        Label23.Update()
        VTrackBar5.Update()

        ' The level from code 912 goes to VTrackBar2, which enters every band except 400. Its
        ' divisor ranges from 1 at 450 to 20 at 410.
        write("#1" & vbCr & 912 & vbCr)
        Dim u As Byte = Val(rx)
        Label38.Text = u
        VTrackBar2.Value = u
        Label38.Update()
        VTrackBar2.Update()

        ' The level from code 914 goes to VTrackBar7, which feeds 440 to 480 and counts at full
        ' weight at 465.
        write("#1" & vbCr & 914 & vbCr)
        aa = Val(rx)
        Label40.Text = aa
        VTrackBar7.Value = aa
        Label40.Update()
        VTrackBar7.Update()

        ' The level from code 916 goes to VTrackBar8, which feeds 430 to 475 and counts at full
        ' weight at 450.
        write("#1" & vbCr & 916 & vbCr)
        ba = Val(rx)
        Label43.Text = ba
        VTrackBar8.Value = ba
        Label43.Update()
        VTrackBar8.Update()

        ' The level from code 910 goes to VTrackBar10, which feeds 450 to 500 and counts most at
        ' 475, at half weight.
        write("#1" & vbCr & 910 & vbCr)
        Dim va As Byte = Val(rx)
        Label37.Text = va
        VTrackBar10.Value = va
        Label37.Update()
        VTrackBar10.Update()
    End Sub

    ''' <summary>
    ''' Rebuilds the whole spectrum whenever VTrackBar6 moves. It reads the current values of all
    ''' eight sliders rather than only this one, so the result is the same whichever slider changed.
    ''' </summary>
    Private Sub VTrackBar6_ValueChanged(sender As Object, e As EventArgs) Handles VTrackBar6.ValueChanged
        Dim ba As Integer
        Label1.Text = VTrackBar6.Value
        Label1.Update()

        Dim ia As Integer
        ia = 0
        ' The operator / always yields a Double, so each band is summed in floating point and
        ' rounded, halves to even, once when it is stored. For example, VTrackBar5 = 50 gives a =
        ' 0.625, which is stored as 1.
        Dim a, b, c, d, ee, f, g, h, i, j, m, n, k, l, ca, da, ea, fa, ga, ha, ic, ja As Integer
        Dim ka As Integer = 0
        ' With only VTrackBar2 at 100 and every other slider at 0, the bands come out as 0, 5, 10,
        ' 20, 50, 100, 50, 36, 33, 25, 20, 25, 33, 37, 42, 50, 53, 56, 57, 56, 53, 45, 34, 25, 17,
        ' 7 in plot order.
        a = (VTrackBar5.Value / 80)
        b = (VTrackBar5.Value / 20 + VTrackBar2.Value / 20)
        c = (VTrackBar5.Value / 3 + VTrackBar2.Value / 10)
        d = (VTrackBar5.Value / 20 + VTrackBar8.Value / 50 + VTrackBar2.Value / 5)
        ee = (VTrackBar5.Value / 80 + VTrackBar8.Value / 20 + VTrackBar7.Value / 50 + VTrackBar2.Value / 2)
        ' Terms of the form VTrackBar5.Value * 0 add nothing, so from this band onward VTrackBar5
        ' has no effect. No band is clamped, and f is the only band that takes both VTrackBar8 and
        ' VTrackBar2 at full weight, so with both at 100 it is already 200.
        f = (VTrackBar5.Value * 0 + VTrackBar8.Value + VTrackBar7.Value / 20 + VTrackBar10.Value / 200 + VTrackBar2.Value)
        g = (VTrackBar5.Value * 0 + VTrackBar8.Value / 20 + VTrackBar7.Value + VTrackBar10.Value / 80 + VTrackBar2.Value / 2)
        h = (VTrackBar5.Value * 0 + VTrackBar8.Value / 50 + VTrackBar7.Value / 20 + VTrackBar10.Value / 2 + VTrackBar2.Value / 2.8)
        i = (VTrackBar5.Value * 0 + VTrackBar7.Value / 50 + VTrackBar10.Value / 60 + VTrackBar2.Value / 3)
        j = (VTrackBar5.Value * 0 + VTrackBar10.Value / 200 + VTrackBar2.Value / 4)
        m = (VTrackBar5.Value * 0 + VTrackBar4.Value / 200 + VTrackBar10.Value / 400 + VTrackBar2.Value / 5)
        n = (VTrackBar5.Value * 0 + VTrackBar4.Value / 100 + VTrackBar2.Value / 4)
        k = (VTrackBar5.Value * 0 + VTrackBar4.Value / 20 + VTrackBar2.Value / 3)
        l = (VTrackBar5.Value * 0 + VTrackBar4.Value / 1.7 + VTrackBar2.Value / 2.7)
        ca = (VTrackBar5.Value * 0 + VTrackBar4.Value / 20 + VTrackBar2.Value / 2.4)
        da = (VTrackBar5.Value * 0 + VTrackBar4.Value / 100 + VTrackBar2.Value / 2)
        ea = (VTrackBar5.Value * 0 + VTrackBar2.Value / 1.9)
        fa = (VTrackBar5.Value * 0 + VTrackBar2.Value / 1.8)
        ga = (VTrackBar5.Value * 0 + VTrackBar2.Value / 1.75)
        ha = (VTrackBar5.Value * 0 + VTrackBar9.Value / 100 + VTrackBar2.Value / 1.8)
        ic = (VTrackBar5.Value * 0 + VTrackBar9.Value / 40 + VTrackBar2.Value / 1.9)
        ja = (VTrackBar5.Value * 0 + VTrackBar9.Value / 2.4 + VTrackBar6.Value / 100 + VTrackBar2.Value / 2.2)
        ka = (VTrackBar5.Value * 0 + VTrackBar9.Value / 40 + VTrackBar6.Value / 40 + VTrackBar2.Value / 2.9)
        ia = (VTrackBar5.Value * 0 + VTrackBar9.Value / 100 + VTrackBar6.Value / 2 + VTrackBar2.Value / 4)
        ba = (VTrackBar5.Value * 0 + VTrackBar6.Value / 40 + VTrackBar2.Value / 6)
        Dim u As Integer = (VTrackBar5.Value * 0 + VTrackBar6.Value / 100 + VTrackBar2.Value / 15)

        ' maxx is inferred as Integer and starts at 0, so it never goes below 0 and the Y axis
        ' never ends below 10. On a tie the earlier value stays, which gives the same result.
        Dim maxx = 0
        If maxx < a Then maxx = a
        If maxx < b Then maxx = b
        If maxx < c Then maxx = c
        If maxx < d Then maxx = d
        If maxx < ee Then maxx = ee
        If maxx < f Then maxx = f
        If maxx < g Then maxx = g
        If maxx < h Then maxx = h
        If maxx < i Then maxx = i
        If maxx < j Then maxx = j
        If maxx < m Then maxx = m
        If maxx < n Then maxx = n
        If maxx < k Then maxx = k
        If maxx < l Then maxx = l
        If maxx < ca Then maxx = ca
        If maxx < da Then maxx = da
        If maxx < ea Then maxx = ea
        If maxx < fa Then maxx = fa
        If maxx < ga Then maxx = ga
        If maxx < ha Then maxx = ha
        If maxx < ic Then maxx = ic
        If maxx < ja Then maxx = ja
        If maxx < ka Then maxx = ka
        If maxx < ia Then maxx = ia
        If maxx < ba Then maxx = ba
        If maxx < u Then maxx = u

        ' Clearing first means the series always holds exactly the 28 points added below, never
        ' points left over from an earlier redraw.
        Chart3.Series("spektrum").Points.Clear()
        ' The zero points at 390 and 660 pin both ends of the curve to the baseline, so the shape
        ' closes at its edges even when the outer bands are high.
        Chart3.Series("spektrum").Points.AddXY(390, 0)
        Chart3.Series("spektrum").Points.AddXY(400, a)
        Chart3.Series("spektrum").Points.AddXY(410, b)
        Chart3.Series("spektrum").Points.AddXY(420, c)
        Chart3.Series("spektrum").Points.AddXY(430, d)
        Chart3.Series("spektrum").Points.AddXY(440, ee)
        Chart3.Series("spektrum").Points.AddXY(450, f)
        ' The X steps are not even: 450 to 465 is 15 and 475 to 480 is 5, while the rest are 10.
        ' The chart places points by their X value, so the spacing follows these numbers.
        Chart3.Series("spektrum").Points.AddXY(465, g)
        Chart3.Series("spektrum").Points.AddXY(475, h)
        Chart3.Series("spektrum").Points.AddXY(480, i)
        Chart3.Series("spektrum").Points.AddXY(490, j)
        Chart3.Series("spektrum").Points.AddXY(500, m)
        Chart3.Series("spektrum").Points.AddXY(510, n)
        Chart3.Series("spektrum").Points.AddXY(520, k)
        Chart3.Series("spektrum").Points.AddXY(530, l)
        Chart3.Series("spektrum").Points.AddXY(540, ca)
        Chart3.Series("spektrum").Points.AddXY(550, da)
        Chart3.Series("spektrum").Points.AddXY(560, ea)
        Chart3.Series("spektrum").Points.AddXY(570, fa)
        Chart3.Series("spektrum").Points.AddXY(580, ga)
        Chart3.Series("spektrum").Points.AddXY(590, ha)
        Chart3.Series("spektrum").Points.AddXY(600, ic)
        Chart3.Series("spektrum").Points.AddXY(610, ja)
        Chart3.Series("spektrum").Points.AddXY(620, ka)
        Chart3.Series("spektrum").Points.AddXY(630, ia)
        Chart3.Series("spektrum").Points.AddXY(640, ba)
        Chart3.Series("spektrum").Points.AddXY(650, u)
        Chart3.Series("spektrum").Points.AddXY(660, 0)

        ' The X range is fixed to the two anchor points, so the axis never rescales as the levels
        ' change.
        Chart3.ChartAreas("ChartArea1").AxisX.Minimum = 390
        Chart3.ChartAreas("ChartArea1").AxisX.Maximum = 660
        Chart3.ChartAreas("ChartArea1").AxisY.Minimum = 0
        ' Ten units above the tallest band leaves headroom. In the example above maxx is 100, so
        ' the axis ends at 110.
        Chart3.ChartAreas("ChartArea1").AxisY.Maximum = 10 + maxx


    End Sub

    ''' <summary>
    ''' Runs the same recomputation as the VTrackBar6 handler, triggered by VTrackBar4 and
    ''' refreshing Label14. A change to any band formula or X position has to be made in all three
    ''' copies, or the chart will differ depending on which slider moved.
    ''' </summary>
    Private Sub VTrackBar4_ValueChanged(sender As Object, e As EventArgs) Handles VTrackBar4.ValueChanged
        Dim ba As Integer
        Label14.Text = VTrackBar4.Value
        Label14.Update()

        Dim ia As Integer
        ia = 0
        Dim a, b, c, d, ee, f, g, h, i, j, m, n, k, l, ca, da, ea, fa, ga, ha, ic, ja As Integer
        Dim ka As Integer = 0
        a = (VTrackBar5.Value / 80)
        b = (VTrackBar5.Value / 20 + VTrackBar2.Value / 20)
        c = (VTrackBar5.Value / 3 + VTrackBar2.Value / 10)
        d = (VTrackBar5.Value / 20 + VTrackBar8.Value / 50 + VTrackBar2.Value / 5)
        ee = (VTrackBar5.Value / 80 + VTrackBar8.Value / 20 + VTrackBar7.Value / 50 + VTrackBar2.Value / 2)
        f = (VTrackBar5.Value * 0 + VTrackBar8.Value + VTrackBar7.Value / 20 + VTrackBar10.Value / 200 + VTrackBar2.Value)
        g = (VTrackBar5.Value * 0 + VTrackBar8.Value / 20 + VTrackBar7.Value + VTrackBar10.Value / 80 + VTrackBar2.Value / 2)
        h = (VTrackBar5.Value * 0 + VTrackBar8.Value / 50 + VTrackBar7.Value / 20 + VTrackBar10.Value / 2 + VTrackBar2.Value / 2.8)
        i = (VTrackBar5.Value * 0 + VTrackBar7.Value / 50 + VTrackBar10.Value / 60 + VTrackBar2.Value / 3)
        j = (VTrackBar5.Value * 0 + VTrackBar10.Value / 200 + VTrackBar2.Value / 4)
        m = (VTrackBar5.Value * 0 + VTrackBar4.Value / 200 + VTrackBar10.Value / 400 + VTrackBar2.Value / 5)
        n = (VTrackBar5.Value * 0 + VTrackBar4.Value / 100 + VTrackBar2.Value / 4)
        k = (VTrackBar5.Value * 0 + VTrackBar4.Value / 20 + VTrackBar2.Value / 3)
        ' This is where VTrackBar4 counts most. It is divided by 1.7, so a level of 85 adds 50 at
        ' 530.
        l = (VTrackBar5.Value * 0 + VTrackBar4.Value / 1.7 + VTrackBar2.Value / 2.7)
        ca = (VTrackBar5.Value * 0 + VTrackBar4.Value / 20 + VTrackBar2.Value / 2.4)
        da = (VTrackBar5.Value * 0 + VTrackBar4.Value / 100 + VTrackBar2.Value / 2)
        ea = (VTrackBar5.Value * 0 + VTrackBar2.Value / 1.9)
        fa = (VTrackBar5.Value * 0 + VTrackBar2.Value / 1.8)
        ga = (VTrackBar5.Value * 0 + VTrackBar2.Value / 1.75)
        ha = (VTrackBar5.Value * 0 + VTrackBar9.Value / 100 + VTrackBar2.Value / 1.8)
        ic = (VTrackBar5.Value * 0 + VTrackBar9.Value / 40 + VTrackBar2.Value / 1.9)
        ja = (VTrackBar5.Value * 0 + VTrackBar9.Value / 2.4 + VTrackBar6.Value / 100 + VTrackBar2.Value / 2.2)
        ka = (VTrackBar5.Value * 0 + VTrackBar9.Value / 40 + VTrackBar6.Value / 40 + VTrackBar2.Value / 2.9)
        ia = (VTrackBar5.Value * 0 + VTrackBar9.Value / 100 + VTrackBar6.Value / 2 + VTrackBar2.Value / 4)
        ba = (VTrackBar5.Value * 0 + VTrackBar6.Value / 40 + VTrackBar2.Value / 6)
        Dim u As Integer = (VTrackBar5.Value * 0 + VTrackBar6.Value / 100 + VTrackBar2.Value / 15)

        Dim maxx = 0
        If maxx < a Then maxx = a
        If maxx < b Then maxx = b
        If maxx < c Then maxx = c
        If maxx < d Then maxx = d
        If maxx < ee Then maxx = ee
        If maxx < f Then maxx = f
        If maxx < g Then maxx = g
        If maxx < h Then maxx = h
        If maxx < i Then maxx = i
        If maxx < j Then maxx = j
        If maxx < m Then maxx = m
        If maxx < n Then maxx = n
        If maxx < k Then maxx = k
        If maxx < l Then maxx = l
        If maxx < ca Then maxx = ca
        If maxx < da Then maxx = da
        If maxx < ea Then maxx = ea
        If maxx < fa Then maxx = fa
        If maxx < ga Then maxx = ga
        If maxx < ha Then maxx = ha
        If maxx < ic Then maxx = ic
        If maxx < ja Then maxx = ja
        If maxx < ka Then maxx = ka
        If maxx < ia Then maxx = ia
        If maxx < ba Then maxx = ba
        If maxx < u Then maxx = u

        Chart3.Series("spektrum").Points.Clear()
        Chart3.Series("spektrum").Points.AddXY(390, 0)
        Chart3.Series("spektrum").Points.AddXY(400, a)
        Chart3.Series("spektrum").Points.AddXY(410, b)
        Chart3.Series("spektrum").Points.AddXY(420, c)
        Chart3.Series("spektrum").Points.AddXY(430, d)
        Chart3.Series("spektrum").Points.AddXY(440, ee)
        Chart3.Series("spektrum").Points.AddXY(450, f)
        Chart3.Series("spektrum").Points.AddXY(465, g)
        Chart3.Series("spektrum").Points.AddXY(475, h)
        Chart3.Series("spektrum").Points.AddXY(480, i)
        Chart3.Series("spektrum").Points.AddXY(490, j)
        Chart3.Series("spektrum").Points.AddXY(500, m)
        Chart3.Series("spektrum").Points.AddXY(510, n)
        Chart3.Series("spektrum").Points.AddXY(520, k)
        Chart3.Series("spektrum").Points.AddXY(530, l)
        Chart3.Series("spektrum").Points.AddXY(540, ca)
        Chart3.Series("spektrum").Points.AddXY(550, da)
        Chart3.Series("spektrum").Points.AddXY(560, ea)
        Chart3.Series("spektrum").Points.AddXY(570, fa)
        Chart3.Series("spektrum").Points.AddXY(580, ga)
        Chart3.Series("spektrum").Points.AddXY(590, ha)
        Chart3.Series("spektrum").Points.AddXY(600, ic)
        Chart3.Series("spektrum").Points.AddXY(610, ja)
        Chart3.Series("spektrum").Points.AddXY(620, ka)
        Chart3.Series("spektrum").Points.AddXY(630, ia)
        Chart3.Series("spektrum").Points.AddXY(640, ba)
        Chart3.Series("spektrum").Points.AddXY(650, u)
        Chart3.Series("spektrum").Points.AddXY(660, 0)

        Chart3.ChartAreas("ChartArea1").AxisX.Minimum = 390
        Chart3.ChartAreas("ChartArea1").AxisX.Maximum = 660
        Chart3.ChartAreas("ChartArea1").AxisY.Minimum = 0
        Chart3.ChartAreas("ChartArea1").AxisY.Maximum = 10 + maxx
    End Sub

    ''' <summary>
    ''' Runs the same recomputation again, triggered by VTrackBar9 and refreshing Label16. When
    ''' Button40_Click sets VTrackBar9 from code 904, this draw uses the new 906 and 908 levels but
    ''' the older positions of the other five sliders.
    ''' </summary>
    Private Sub VTrackBar9_ValueChanged(sender As Object, e As EventArgs) Handles VTrackBar9.ValueChanged
        Dim ba As Integer
        Label16.Text = VTrackBar9.Value
        Label16.Update()

        Dim ia As Integer
        ia = 0
        Dim a, b, c, d, ee, f, g, h, i, j, m, n, k, l, ca, da, ea, fa, ga, ha, ic, ja As Integer
        Dim ka As Integer = 0
        a = (VTrackBar5.Value / 80)
        b = (VTrackBar5.Value / 20 + VTrackBar2.Value / 20)
        c = (VTrackBar5.Value / 3 + VTrackBar2.Value / 10)
        d = (VTrackBar5.Value / 20 + VTrackBar8.Value / 50 + VTrackBar2.Value / 5)
        ee = (VTrackBar5.Value / 80 + VTrackBar8.Value / 20 + VTrackBar7.Value / 50 + VTrackBar2.Value / 2)
        f = (VTrackBar5.Value * 0 + VTrackBar8.Value + VTrackBar7.Value / 20 + VTrackBar10.Value / 200 + VTrackBar2.Value)
        g = (VTrackBar5.Value * 0 + VTrackBar8.Value / 20 + VTrackBar7.Value + VTrackBar10.Value / 80 + VTrackBar2.Value / 2)
        h = (VTrackBar5.Value * 0 + VTrackBar8.Value / 50 + VTrackBar7.Value / 20 + VTrackBar10.Value / 2 + VTrackBar2.Value / 2.8)
        i = (VTrackBar5.Value * 0 + VTrackBar7.Value / 50 + VTrackBar10.Value / 60 + VTrackBar2.Value / 3)
        j = (VTrackBar5.Value * 0 + VTrackBar10.Value / 200 + VTrackBar2.Value / 4)
        m = (VTrackBar5.Value * 0 + VTrackBar4.Value / 200 + VTrackBar10.Value / 400 + VTrackBar2.Value / 5)
        n = (VTrackBar5.Value * 0 + VTrackBar4.Value / 100 + VTrackBar2.Value / 4)
        k = (VTrackBar5.Value * 0 + VTrackBar4.Value / 20 + VTrackBar2.Value / 3)
        l = (VTrackBar5.Value * 0 + VTrackBar4.Value / 1.7 + VTrackBar2.Value / 2.7)
        ca = (VTrackBar5.Value * 0 + VTrackBar4.Value / 20 + VTrackBar2.Value / 2.4)
        da = (VTrackBar5.Value * 0 + VTrackBar4.Value / 100 + VTrackBar2.Value / 2)
        ea = (VTrackBar5.Value * 0 + VTrackBar2.Value / 1.9)
        fa = (VTrackBar5.Value * 0 + VTrackBar2.Value / 1.8)
        ga = (VTrackBar5.Value * 0 + VTrackBar2.Value / 1.75)
        ha = (VTrackBar5.Value * 0 + VTrackBar9.Value / 100 + VTrackBar2.Value / 1.8)
        ic = (VTrackBar5.Value * 0 + VTrackBar9.Value / 40 + VTrackBar2.Value / 1.9)
        ' This is where VTrackBar9 counts most. It is divided by 2.4, so a level of 48 adds 20 at
        ' 610.
        ja = (VTrackBar5.Value * 0 + VTrackBar9.Value / 2.4 + VTrackBar6.Value / 100 + VTrackBar2.Value / 2.2)
        ka = (VTrackBar5.Value * 0 + VTrackBar9.Value / 40 + VTrackBar6.Value / 40 + VTrackBar2.Value / 2.9)
        ia = (VTrackBar5.Value * 0 + VTrackBar9.Value / 100 + VTrackBar6.Value / 2 + VTrackBar2.Value / 4)
        ba = (VTrackBar5.Value * 0 + VTrackBar6.Value / 40 + VTrackBar2.Value / 6)
        Dim u As Integer = (VTrackBar5.Value * 0 + VTrackBar6.Value / 100 + VTrackBar2.Value / 15)

        Dim maxx = 0
        If maxx < a Then maxx = a
        If maxx < b Then maxx = b
        If maxx < c Then maxx = c
        If maxx < d Then maxx = d
        If maxx < ee Then maxx = ee
        If maxx < f Then maxx = f
        If maxx < g Then maxx = g
        If maxx < h Then maxx = h
        If maxx < i Then maxx = i
        If maxx < j Then maxx = j
        If maxx < m Then maxx = m
        If maxx < n Then maxx = n
        If maxx < k Then maxx = k
        If maxx < l Then maxx = l
        If maxx < ca Then maxx = ca
        If maxx < da Then maxx = da
        If maxx < ea Then maxx = ea
        If maxx < fa Then maxx = fa
        If maxx < ga Then maxx = ga
        If maxx < ha Then maxx = ha
        If maxx < ic Then maxx = ic
        If maxx < ja Then maxx = ja
        If maxx < ka Then maxx = ka
        If maxx < ia Then maxx = ia
        If maxx < ba Then maxx = ba
        If maxx < u Then maxx = u

        Chart3.Series("spektrum").Points.Clear()
        Chart3.Series("spektrum").Points.AddXY(390, 0)
        Chart3.Series("spektrum").Points.AddXY(400, a)
        Chart3.Series("spektrum").Points.AddXY(410, b)
        Chart3.Series("spektrum").Points.AddXY(420, c)
        Chart3.Series("spektrum").Points.AddXY(430, d)
        Chart3.Series("spektrum").Points.AddXY(440, ee)
        Chart3.Series("spektrum").Points.AddXY(450, f)
        Chart3.Series("spektrum").Points.AddXY(465, g)
        Chart3.Series("spektrum").Points.AddXY(475, h)
        Chart3.Series("spektrum").Points.AddXY(480, i)
        Chart3.Series("spektrum").Points.AddXY(490, j)
        Chart3.Series("spektrum").Points.AddXY(500, m)
        Chart3.Series("spektrum").Points.AddXY(510, n)
        Chart3.Series("spektrum").Points.AddXY(520, k)
        Chart3.Series("spektrum").Points.AddXY(530, l)
        Chart3.Series("spektrum").Points.AddXY(540, ca)
        Chart3.Series("spektrum").Points.AddXY(550, da)
        Chart3.Series("spektrum").Points.AddXY(560, ea)
        Chart3.Series("spektrum").Points.AddXY(570, fa)
        Chart3.Series("spektrum").Points.AddXY(580, ga)
        Chart3.Series("spektrum").Points.AddXY(590, ha)
        Chart3.Series("spektrum").Points.AddXY(600, ic)
        Chart3.Series("spektrum").Points.AddXY(610, ja)
        Chart3.Series("spektrum").Points.AddXY(620, ka)
        Chart3.Series("spektrum").Points.AddXY(630, ia)
        Chart3.Series("spektrum").Points.AddXY(640, ba)
        Chart3.Series("spektrum").Points.AddXY(650, u)
        Chart3.Series("spektrum").Points.AddXY(660, 0)

        Chart3.ChartAreas("ChartArea1").AxisX.Minimum = 390
        Chart3.ChartAreas("ChartArea1").AxisX.Maximum = 660
        Chart3.ChartAreas("ChartArea1").AxisY.Minimum = 0
        ' Setting Maximum replaces automatic scaling on the Y axis, so the top follows the tallest
        ' band and shrinks again on the next redraw once the levels drop.
        Chart3.ChartAreas("ChartArea1").AxisY.Maximum = 10 + maxx

    End Sub
End Class
