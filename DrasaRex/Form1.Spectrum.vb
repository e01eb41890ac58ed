' Redraws a spectrum curve on Chart3 whenever VTrackBar5, VTrackBar10 or VTrackBar2 moves. Each
' handler shows its slider's value in a label. It then recomputes 26 band values from the current
' positions of VTrackBar2, 4, 5, 6, 7, 8, 9 and 10, so the result does not depend on which of the
' three sliders fired. The bands are plotted between fixed zero anchors at X 390 and 660, and the
' top of the Y axis is set from the tallest band. The three handlers hold the same formulas copied
' verbatim, so any change to a band weight must be made in all three.
Imports System.Data.OleDb
Imports System.IO.Ports
Imports System.Math
Imports System.Data.SqlClient
Imports System.Drawing.Imaging
Imports VIBlend.WinForms.Utilities
Imports VIBlend.WinForms.Controls

Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Runs on every value change of VTrackBar5 and rebuilds the whole spectrum from all eight
    ''' sliders, not just this one. The VTrackBar10 and VTrackBar2 handlers below use identical band
    ''' formulas.
    ''' </summary>
    Private Sub VTrackBar5_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles VTrackBar5.ValueChanged
        ' Assigning the Integer Value to Text relies on VB's implicit number-to-string conversion.
        ' Update repaints the label at once, before the chart rebuild runs, so the number follows
        ' the slider while it is dragged.
        Label23.Text = VTrackBar5.Value
        Label23.Update()
        ' The band values are declared Integer, so each is stored rounded: the Double results of
        ' the divisions below are converted when they are assigned.
        Dim test As Integer
        Dim test1 As Integer
        Dim test2 As Integer
        Dim test3 As Integer
        Dim test4 As Integer
        Dim test5 As Integer
        Dim test6 As Integer
        Dim test7 As Integer
        Dim test8 As Integer

        Dim test9 As Integer
        Dim test10 As Integer
        Dim test11 As Integer
        Dim test12 As Integer
        Dim test13 As Integer
        Dim test14 As Integer
        Dim test15 As Integer
        Dim test16 As Integer
        Dim test17 As Integer
        Dim test18 As Integer
        Dim test19 As Integer
        Dim test20 As Integer
        Dim test21 As Integer
        Dim test22 As Integer
        Dim test23 As Integer
        Dim test24 As Integer
        Dim test25 As Integer

        ' In VB, / always yields a Double, and the narrowing assignment to Integer rounds to
        ' nearest with ties to even. A value of 100 gives 1.25 and stores 1, 120 gives 1.5 and
        ' stores 2, and 200 gives 2.5 and stores 2.
        test = VTrackBar5.Value / 80

        ' Rounding happens once on the whole sum, not per term. With VTrackBar5 and VTrackBar2
        ' both at 10, 0.5 + 0.5 = 1.0 stores 1, whereas rounding each half separately would give
        ' 0.
        test1 = VTrackBar5.Value / 20 + VTrackBar2.Value / 20
        ' Example: VTrackBar5 at 10 and VTrackBar2 at 5 give 3.333 + 0.5 = 3.833, stored as 4.
        test2 = VTrackBar5.Value / 3 + VTrackBar2.Value / 10
        test3 = VTrackBar5.Value / 20 + VTrackBar8.Value / 50 + VTrackBar2.Value / 5

        ' From here on, each band mixes its own subset of sliders, each with its own divisor. A
        ' smaller divisor means a larger share, so a slider divided by 1 or 2 dominates the band
        ' it feeds.
        test4 = VTrackBar5.Value / 80 + VTrackBar8.Value / 20 + VTrackBar7.Value / 50 + VTrackBar2.Value / 2
        ' VTrackBar5 times zero adds nothing, so this band and every later one ignore VTrackBar5.
        ' VTrackBar8 and VTrackBar2 enter at full weight here: with VTrackBar2 at 100 and the rest
        ' at 0, this band is 100.
        test5 = VTrackBar5.Value * 0 + VTrackBar8.Value + VTrackBar7.Value / 20 + VTrackBar10.Value / 200 + VTrackBar2.Value
        test6 = VTrackBar5.Value * 0 + VTrackBar8.Value / 20 + VTrackBar7.Value + VTrackBar10.Value / 80 + VTrackBar2.Value / 2
        test7 = VTrackBar5.Value * 0 + VTrackBar8.Value / 50 + VTrackBar7.Value / 20 + VTrackBar10.Value / 2 + VTrackBar2.Value / 2.8
        test8 = VTrackBar5.Value * 0 + VTrackBar7.Value / 50 + VTrackBar10.Value / 60 + VTrackBar2.Value / 3

        ' The VTrackBar2 term appears in every band from test1 to test25. Its divisor ranges from
        ' 1 at test5 to 20 at test1 and 15 at test25, which gives a broad base under the narrower
        ' peaks from the other sliders.
        test9 = VTrackBar5.Value * 0 + VTrackBar10.Value / 200 + VTrackBar2.Value / 4
        test10 = VTrackBar5.Value * 0 + VTrackBar4.Value / 200 + VTrackBar10.Value / 400 + VTrackBar2.Value / 5
        test11 = VTrackBar5.Value * 0 + VTrackBar4.Value / 100 + VTrackBar2.Value / 4
        test12 = VTrackBar5.Value * 0 + VTrackBar4.Value / 20 + VTrackBar2.Value / 3
        ' Non-integer divisors such as 1.7 and 2.7 are plain Double divisions. For example,
        ' VTrackBar4 at 17 contributes exactly 10 to this band.
        test13 = VTrackBar5.Value * 0 + VTrackBar4.Value / 1.7 + VTrackBar2.Value / 2.7
        test14 = VTrackBar5.Value * 0 + VTrackBar4.Value / 20 + VTrackBar2.Value / 2.4
        test15 = VTrackBar5.Value * 0 + VTrackBar4.Value / 100 + VTrackBar2.Value / 2
        ' Example with VTrackBar2 at 100: these three bands compute 52.63, 55.56 and 57.14, stored
        ' as 53, 56 and 57.
        test16 = VTrackBar5.Value * 0 + VTrackBar2.Value / 1.9
        test17 = VTrackBar5.Value * 0 + VTrackBar2.Value / 1.8
        test18 = VTrackBar5.Value * 0 + VTrackBar2.Value / 1.75
        test19 = VTrackBar5.Value * 0 + VTrackBar9.Value / 100 + VTrackBar2.Value / 1.8
        test20 = VTrackBar5.Value * 0 + VTrackBar9.Value / 40 + VTrackBar2.Value / 1.9
        ' VTrackBar9 peaks in this band through its 2.4 divisor, while its /100 and /40 terms in
        ' the neighbouring bands give it shoulders. VTrackBar6 follows the same pattern, centred
        ' on test23.
        test21 = VTrackBar5.Value * 0 + VTrackBar9.Value / 2.4 + VTrackBar6.Value / 100 + VTrackBar2.Value / 2.2
        test22 = VTrackBar5.Value * 0 + VTrackBar9.Value / 40 + VTrackBar6.Value / 40 + VTrackBar2.Value / 2.9
        test23 = VTrackBar5.Value * 0 + VTrackBar9.Value / 100 + VTrackBar6.Value / 2 + VTrackBar2.Value / 4
        test24 = VTrackBar5.Value * 0 + VTrackBar6.Value / 40 + VTrackBar2.Value / 6
        test25 = VTrackBar5.Value * 0 + VTrackBar6.Value / 100 + VTrackBar2.Value / 15

        ' highest is never assigned an initial value, so VB starts it at 0. The scan below
        ' therefore never goes below 0, and if every band were negative the axis top would stay at
        ' 10.
        Dim highest As Integer

        ' Each If keeps the larger value, so after all checks highest is the maximum of the 26
        ' band values. The order of the checks does not change the result.
        If highest < test Then
            highest = test
        End If

        If highest < test1 Then
            highest = test1
        End If

        If highest < test2 Then
            highest = test2
        End If

        If highest < test3 Then
            highest = test3
        End If

        If highest < test4 Then
            highest = test4
        End If

        If highest < test5 Then
            highest = test5
        End If

        If highest < test6 Then
            highest = test6
        End If

        If highest < test7 Then
            highest = test7
        End If

        If highest < test8 Then
            highest = test8
        End If

        If highest < test9 Then
            highest = test9
        End If

        If highest < test10 Then
            highest = test10
        End If

        If highest < test11 Then
            highest = test11
        End If

        If highest < test12 Then
            highest = test12
        End If

        If highest < test13 Then
            highest = test13
        End If

        If highest < test14 Then
            highest = test14
        End If

        If highest < test15 Then
            highest = test15
        End If

        If highest < test16 Then
            highest = test16
        End If

        If highest < test17 Then
            highest = test17
        End If

        If highest < test18 Then
            highest = test18
        End If

        If highest < test19 Then
            highest = test19
        End If

        If highest < test20 Then
            highest = test20
        End If

        If highest < test21 Then
            highest = test21
        End If

        If highest < test22 Then
            highest = test22
        End If

        If highest < test23 Then
            highest = test23
        End If

        If highest < test24 Then
            highest = test24
        End If

        If highest < test25 Then
            highest = test25
        End If


        ' The series and chart area are fetched by name, so the designer names "spektrum" and
        ' "ChartArea1" must match these strings. Clearing first stops old points from piling up,
        ' since each call appends a full new set of 28.
        Chart3.Series("spektrum").Points.Clear()

        ' The zero points at 390 and 660 pin both ends of the curve to the baseline, so the
        ' outermost bands fall off to zero instead of stopping mid-height.
        Chart3.Series("spektrum").Points.AddXY(390, 0)
        Chart3.Series("spektrum").Points.AddXY(400, test)
        Chart3.Series("spektrum").Points.AddXY(410, test1)
        Chart3.Series("spektrum").Points.AddXY(420, test2)
        Chart3.Series("spektrum").Points.AddXY(430, test3)
        Chart3.Series("spektrum").Points.AddXY(440, test4)
        Chart3.Series("spektrum").Points.AddXY(450, test5)
        ' The X spacing is uneven here (450, 465, 475, 480) before returning to steps of 10 from
        ' 490. Points sit at exactly these X values, so the curve is not evenly sampled through
        ' this stretch.
        Chart3.Series("spektrum").Points.AddXY(465, test6)
        Chart3.Series("spektrum").Points.AddXY(475, test7)
        Chart3.Series("spektrum").Points.AddXY(480, test8)
        Chart3.Series("spektrum").Points.AddXY(490, test9)
        Chart3.Series("spektrum").Points.AddXY(500, test10)
        Chart3.Series("spektrum").Points.AddXY(510, test11)
        Chart3.Series("spektrum").Points.AddXY(520, test12)
        Chart3.Series("spektrum").Points.AddXY(530, test13)
        Chart3.Series("spektrum").Points.AddXY(540, test14)
        Chart3.Series("spektrum").Points.AddXY(550, test15)
        Chart3.Series("spektrum").Points.AddXY(560, test16)
        Chart3.Series("spektrum").Points.AddXY(570, test17)
        Chart3.Series("spektrum").Points.AddXY(580, test18)
        Chart3.Series("spektrum").Points.AddXY(590, test19)
        Chart3.Series("spektrum").Points.AddXY(600, test20)
        Chart3.Series("spektrum").Points.AddXY(610, test21)
        Chart3.Series("spektrum").Points.AddXY(620, test22)
        Chart3.Series("spektrum").Points.AddXY(630, test23)
        Chart3.Series("spektrum").Points.AddXY(640, test24)
        Chart3.Series("spektrum").Points.AddXY(650, test25)
        Chart3.Series("spektrum").Points.AddXY(660, 0)


        ' Fixing the X range to the two anchor positions stops the chart from rescaling on its
        ' own. A Y top of 10 plus the tallest band leaves headroom: a peak of 100 gives 110. Any
        ' negative band would fall below the Y minimum of 0.
        Chart3.ChartAreas("ChartArea1").AxisX.Minimum = 390
        Chart3.ChartAreas("ChartArea1").AxisX.Maximum = 660
        Chart3.ChartAreas("ChartArea1").AxisY.Minimum = 0
        Chart3.ChartAreas("ChartArea1").AxisY.Maximum = 10 + highest
    End Sub



    ''' <summary>
    ''' Same rebuild as the VTrackBar5 handler, triggered by VTrackBar10 and shown in Label37. Every
    ''' formula, X position and axis setting must match the other two copies, or the curve will
    ''' change depending on which slider moved last.
    ''' </summary>
    Private Sub VTrackBar10_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles VTrackBar10.ValueChanged
        Label37.Text = VTrackBar10.Value
        Label37.Update()
        Dim test As Integer
        Dim test1 As Integer
        Dim test2 As Integer
        Dim test3 As Integer
        Dim test4 As Integer
        Dim test5 As Integer
        Dim test6 As Integer
        Dim test7 As Integer
        Dim test8 As Integer

        Dim test9 As Integer
        Dim test10 As Integer
        Dim test11 As Integer
        Dim test12 As Integer
        Dim test13 As Integer
        Dim test14 As Integer
        Dim test15 As Integer
        Dim test16 As Integer
        Dim test17 As Integer
        Dim test18 As Integer
        Dim test19 As Integer
        Dim test20 As Integer
        Dim test21 As Integer
        Dim test22 As Integer
        Dim test23 As Integer
        Dim test24 As Integer
        Dim test25 As Integer

        ' All bands are recomputed here even though only VTrackBar10 changed. Its own influence is
        ' confined to test5 through test10.
        test = VTrackBar5.Value / 80

        test1 = VTrackBar5.Value / 20 + VTrackBar2.Value / 20
        test2 = VTrackBar5.Value / 3 + VTrackBar2.Value / 10
        test3 = VTrackBar5.Value / 20 + VTrackBar8.Value / 50 + VTrackBar2.Value / 5

        test4 = VTrackBar5.Value / 80 + VTrackBar8.Value / 20 + VTrackBar7.Value / 50 + VTrackBar2.Value / 2
        test5 = VTrackBar5.Value * 0 + VTrackBar8.Value + VTrackBar7.Value / 20 + VTrackBar10.Value / 200 + VTrackBar2.Value
        test6 = VTrackBar5.Value * 0 + VTrackBar8.Value / 20 + VTrackBar7.Value + VTrackBar10.Value / 80 + VTrackBar2.Value / 2
        ' VTrackBar10 is strongest in this band, where it is halved. At 100 with the rest at 0, it
        ' gives test7 = 50, test8 = 1.67 (stored 2) and test6 = 1.25 (stored 1). test5 and test9
        ' each get 0.5 and test10 gets 0.25, and all three store 0, so the axis top becomes 60.
        test7 = VTrackBar5.Value * 0 + VTrackBar8.Value / 50 + VTrackBar7.Value / 20 + VTrackBar10.Value / 2 + VTrackBar2.Value / 2.8
        test8 = VTrackBar5.Value * 0 + VTrackBar7.Value / 50 + VTrackBar10.Value / 60 + VTrackBar2.Value / 3

        test9 = VTrackBar5.Value * 0 + VTrackBar10.Value / 200 + VTrackBar2.Value / 4
        test10 = VTrackBar5.Value * 0 + VTrackBar4.Value / 200 + VTrackBar10.Value / 400 + VTrackBar2.Value / 5
        test11 = VTrackBar5.Value * 0 + VTrackBar4.Value / 100 + VTrackBar2.Value / 4
        test12 = VTrackBar5.Value * 0 + VTrackBar4.Value / 20 + VTrackBar2.Value / 3
        test13 = VTrackBar5.Value * 0 + VTrackBar4.Value / 1.7 + VTrackBar2.Value / 2.7
        test14 = VTrackBar5.Value * 0 + VTrackBar4.Value / 20 + VTrackBar2.Value / 2.4
        test15 = VTrackBar5.Value * 0 + VTrackBar4.Value / 100 + VTrackBar2.Value / 2
        test16 = VTrackBar5.Value * 0 + VTrackBar2.Value / 1.9
        test17 = VTrackBar5.Value * 0 + VTrackBar2.Value / 1.8
        test18 = VTrackBar5.Value * 0 + VTrackBar2.Value / 1.75
        test19 = VTrackBar5.Value * 0 + VTrackBar9.Value / 100 + VTrackBar2.Value / 1.8
        test20 = VTrackBar5.Value * 0 + VTrackBar9.Value / 40 + VTrackBar2.Value / 1.9
        test21 = VTrackBar5.Value * 0 + VTrackBar9.Value / 2.4 + VTrackBar6.Value / 100 + VTrackBar2.Value / 2.2
        test22 = VTrackBar5.Value * 0 + VTrackBar9.Value / 40 + VTrackBar6.Value / 40 + VTrackBar2.Value / 2.9
        test23 = VTrackBar5.Value * 0 + VTrackBar9.Value / 100 + VTrackBar6.Value / 2 + VTrackBar2.Value / 4
        test24 = VTrackBar5.Value * 0 + VTrackBar6.Value / 40 + VTrackBar2.Value / 6
        test25 = VTrackBar5.Value * 0 + VTrackBar6.Value / 100 + VTrackBar2.Value / 15

        ' highest is local and starts again at 0 on every call, so the Y axis can shrink as well
        ' as grow when sliders are lowered.
        Dim highest As Integer

        If highest < test Then
            highest = test
        End If

        If highest < test1 Then
            highest = test1
        End If

        If highest < test2 Then
            highest = test2
        End If

        If highest < test3 Then
            highest = test3
        End If

        If highest < test4 Then
            highest = test4
        End If

        If highest < test5 Then
            highest = test5
        End If

        If highest < test6 Then
            highest = test6
        End If

        If highest < test7 Then
            highest = test7
        End If

        If highest < test8 Then
            highest = test8
        End If

        If highest < test9 Then
            highest = test9
        End If

        If highest < test10 Then
            highest = test10
        End If

        If highest < test11 Then
            highest = test11
        End If

        If highest < test12 Then
            highest = test12
        End If

        If highest < test13 Then
            highest = test13
        End If

        If highest < test14 Then
            highest = test14
        End If

        If highest < test15 Then
            highest = test15
        End If

        If highest < test16 Then
            highest = test16
        End If

        If highest < test17 Then
            highest = test17
        End If

        If highest < test18 Then
            highest = test18
        End If

        If highest < test19 Then
            highest = test19
        End If

        If highest < test20 Then
            highest = test20
        End If

        If highest < test21 Then
            highest = test21
        End If

        If highest < test22 Then
            highest = test22
        End If

        If highest < test23 Then
            highest = test23
        End If

        If highest < test24 Then
            highest = test24
        End If

        If highest < test25 Then
            highest = test25
        End If


        ' Points are appended in the order of these calls. Keep them in ascending X so the series
        ' order matches the X order when a new band is inserted.
        Chart3.Series("spektrum").Points.Clear()

        Chart3.Series("spektrum").Points.AddXY(390, 0)
        Chart3.Series("spektrum").Points.AddXY(400, test)
        Chart3.Series("spektrum").Points.AddXY(410, test1)
        Chart3.Series("spektrum").Points.AddXY(420, test2)
        Chart3.Series("spektrum").Points.AddXY(430, test3)
        Chart3.Series("spektrum").Points.AddXY(440, test4)
        Chart3.Series("spektrum").Points.AddXY(450, test5)
        Chart3.Series("spektrum").Points.AddXY(465, test6)
        Chart3.Series("spektrum").Points.AddXY(475, test7)
        Chart3.Series("spektrum").Points.AddXY(480, test8)
        Chart3.Series("spektrum").Points.AddXY(490, test9)
        Chart3.Series("spektrum").Points.AddXY(500, test10)
        Chart3.Series("spektrum").Points.AddXY(510, test11)
        Chart3.Series("spektrum").Points.AddXY(520, test12)
        Chart3.Series("spektrum").Points.AddXY(530, test13)
        Chart3.Series("spektrum").Points.AddXY(540, test14)
        Chart3.Series("spektrum").Points.AddXY(550, test15)
        Chart3.Series("spektrum").Points.AddXY(560, test16)
        Chart3.Series("spektrum").Points.AddXY(570, test17)
        Chart3.Series("spektrum").Points.AddXY(580, test18)
        Chart3.Series("spektrum").Points.AddXY(590, test19)
        Chart3.Series("spektrum").Points.AddXY(600, test20)
        Chart3.Series("spektrum").Points.AddXY(610, test21)
        Chart3.Series("spektrum").Points.AddXY(620, test22)
        Chart3.Series("spektrum").Points.AddXY(630, test23)
        Chart3.Series("spektrum").Points.AddXY(640, test24)
        Chart3.Series("spektrum").Points.AddXY(650, test25)
        Chart3.Series("spektrum").Points.AddXY(660, 0)


        ' The axis limits are re-applied on every change, but only the Y maximum actually varies;
        ' it tracks the tallest band from this call.
        Chart3.ChartAreas("ChartArea1").AxisX.Minimum = 390
        Chart3.ChartAreas("ChartArea1").AxisX.Maximum = 660
        Chart3.ChartAreas("ChartArea1").AxisY.Minimum = 0
        Chart3.ChartAreas("ChartArea1").AxisY.Maximum = 10 + highest
    End Sub

    ''' <summary>
    ''' VTrackBar2 feeds every band, so it reshapes the whole curve rather than one region. This
    ''' handler shows its value in Label38 and otherwise runs the identical rebuild.
    ''' </summary>
    Private Sub VTrackBar2_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles VTrackBar2.ValueChanged
        Label38.Text = VTrackBar2.Value
        Label38.Update()
        Dim test As Integer
        Dim test1 As Integer
        Dim test2 As Integer
        Dim test3 As Integer
        Dim test4 As Integer
        Dim test5 As Integer
        Dim test6 As Integer
        Dim test7 As Integer
        Dim test8 As Integer

        Dim test9 As Integer
        Dim test10 As Integer
        Dim test11 As Integer
        Dim test12 As Integer
        Dim test13 As Integer
        Dim test14 As Integer
        Dim test15 As Integer
        Dim test16 As Integer
        Dim test17 As Integer
        Dim test18 As Integer
        Dim test19 As Integer
        Dim test20 As Integer
        Dim test21 As Integer
        Dim test22 As Integer
        Dim test23 As Integer
        Dim test24 As Integer
        Dim test25 As Integer

        test = VTrackBar5.Value / 80

        test1 = VTrackBar5.Value / 20 + VTrackBar2.Value / 20
        test2 = VTrackBar5.Value / 3 + VTrackBar2.Value / 10
        test3 = VTrackBar5.Value / 20 + VTrackBar8.Value / 50 + VTrackBar2.Value / 5

        test4 = VTrackBar5.Value / 80 + VTrackBar8.Value / 20 + VTrackBar7.Value / 50 + VTrackBar2.Value / 2
        ' test5 takes VTrackBar2 at full weight, so when the other sliders are low this band sets
        ' the maximum and with it the Y axis. VTrackBar2 at 60 alone gives test5 = 60 and an axis
        ' top of 70.
        test5 = VTrackBar5.Value * 0 + VTrackBar8.Value + VTrackBar7.Value / 20 + VTrackBar10.Value / 200 + VTrackBar2.Value
        test6 = VTrackBar5.Value * 0 + VTrackBar8.Value / 20 + VTrackBar7.Value + VTrackBar10.Value / 80 + VTrackBar2.Value / 2
        test7 = VTrackBar5.Value * 0 + VTrackBar8.Value / 50 + VTrackBar7.Value / 20 + VTrackBar10.Value / 2 + VTrackBar2.Value / 2.8
        test8 = VTrackBar5.Value * 0 + VTrackBar7.Value / 50 + VTrackBar10.Value / 60 + VTrackBar2.Value / 3

        test9 = VTrackBar5.Value * 0 + VTrackBar10.Value / 200 + VTrackBar2.Value / 4
        test10 = VTrackBar5.Value * 0 + VTrackBar4.Value / 200 + VTrackBar10.Value / 400 + VTrackBar2.Value / 5
        test11 = VTrackBar5.Value * 0 + VTrackBar4.Value / 100 + VTrackBar2.Value / 4
        test12 = VTrackBar5.Value * 0 + VTrackBar4.Value / 20 + VTrackBar2.Value / 3
        test13 = VTrackBar5.Value * 0 + VTrackBar4.Value / 1.7 + VTrackBar2.Value / 2.7
        test14 = VTrackBar5.Value * 0 + VTrackBar4.Value / 20 + VTrackBar2.Value / 2.4
        test15 = VTrackBar5.Value * 0 + VTrackBar4.Value / 100 + VTrackBar2.Value / 2
        test16 = VTrackBar5.Value * 0 + VTrackBar2.Value / 1.9
        test17 = VTrackBar5.Value * 0 + VTrackBar2.Value / 1.8
        test18 = VTrackBar5.Value * 0 + VTrackBar2.Value / 1.75
        test19 = VTrackBar5.Value * 0 + VTrackBar9.Value / 100 + VTrackBar2.Value / 1.8
        test20 = VTrackBar5.Value * 0 + VTrackBar9.Value / 40 + VTrackBar2.Value / 1.9
        test21 = VTrackBar5.Value * 0 + VTrackBar9.Value / 2.4 + VTrackBar6.Value / 100 + VTrackBar2.Value / 2.2
        test22 = VTrackBar5.Value * 0 + VTrackBar9.Value / 40 + VTrackBar6.Value / 40 + VTrackBar2.Value / 2.9
        test23 = VTrackBar5.Value * 0 + VTrackBar9.Value / 100 + VTrackBar6.Value / 2 + VTrackBar2.Value / 4
        test24 = VTrackBar5.Value * 0 + VTrackBar6.Value / 40 + VTrackBar2.Value / 6
        ' The smallest VTrackBar2 weights sit at the edges: at 60, test1 = 3 and test25 = 4, so
        ' the base shape tapers toward both zero anchors.
        test25 = VTrackBar5.Value * 0 + VTrackBar6.Value / 100 + VTrackBar2.Value / 15

        ' Starting from 0 means the axis top is at least 10 even with every slider at 0, so an
        ' empty chart still has a visible range.
        Dim highest As Integer

        If highest < test Then
            highest = test
        End If

        If highest < test1 Then
            highest = test1
        End If

        If highest < test2 Then
            highest = test2
        End If

        If highest < test3 Then
            highest = test3
        End If

        If highest < test4 Then
            highest = test4
        End If

        If highest < test5 Then
            highest = test5
        End If

        If highest < test6 Then
            highest = test6
        End If

        If highest < test7 Then
            highest = test7
        End If

        If highest < test8 Then
            highest = test8
        End If

        If highest < test9 Then
            highest = test9
        End If

        If highest < test10 Then
            highest = test10
        End If

        If highest < test11 Then
            highest = test11
        End If

        If highest < test12 Then
            highest = test12
        End If

        If highest < test13 Then
            highest = test13
        End If

        If highest < test14 Then
            highest = test14
        End If

        If highest < test15 Then
            highest = test15
        End If

        If highest < test16 Then
            highest = test16
        End If

        If highest < test17 Then
            highest = test17
        End If

        If highest < test18 Then
            highest = test18
        End If

        If highest < test19 Then
            highest = test19
        End If

        If highest < test20 Then
            highest = test20
        End If

        If highest < test21 Then
            highest = test21
        End If

        If highest < test22 Then
            highest = test22
        End If

        If highest < test23 Then
            highest = test23
        End If

        If highest < test24 Then
            highest = test24
        End If

        If highest < test25 Then
            highest = test25
        End If


        ' Clearing inside the handler means the chart only ever shows the latest slider state; no
        ' earlier curve is kept.
        Chart3.Series("spektrum").Points.Clear()

        Chart3.Series("spektrum").Points.AddXY(390, 0)
        Chart3.Series("spektrum").Points.AddXY(400, test)
        Chart3.Series("spektrum").Points.AddXY(410, test1)
        Chart3.Series("spektrum").Points.AddXY(420, test2)
        Chart3.Series("spektrum").Points.AddXY(430, test3)
        Chart3.Series("spektrum").Points.AddXY(440, test4)
        Chart3.Series("spektrum").Points.AddXY(450, test5)
        Chart3.Series("spektrum").Points.AddXY(465, test6)
        Chart3.Series("spektrum").Points.AddXY(475, test7)
        Chart3.Series("spektrum").Points.AddXY(480, test8)
        Chart3.Series("spektrum").Points.AddXY(490, test9)
        Chart3.Series("spektrum").Points.AddXY(500, test10)
        Chart3.Series("spektrum").Points.AddXY(510, test11)
        Chart3.Series("spektrum").Points.AddXY(520, test12)
        Chart3.Series("spektrum").Points.AddXY(530, test13)
        Chart3.Series("spektrum").Points.AddXY(540, test14)
        Chart3.Series("spektrum").Points.AddXY(550, test15)
        Chart3.Series("spektrum").Points.AddXY(560, test16)
        Chart3.Series("spektrum").Points.AddXY(570, test17)
        Chart3.Series("spektrum").Points.AddXY(580, test18)
        Chart3.Series("spektrum").Points.AddXY(590, test19)
        Chart3.Series("spektrum").Points.AddXY(600, test20)
        Chart3.Series("spektrum").Points.AddXY(610, test21)
        Chart3.Series("spektrum").Points.AddXY(620, test22)
        Chart3.Series("spektrum").Points.AddXY(630, test23)
        Chart3.Series("spektrum").Points.AddXY(640, test24)
        Chart3.Series("spektrum").Points.AddXY(650, test25)
        Chart3.Series("spektrum").Points.AddXY(660, 0)


        Chart3.ChartAreas("ChartArea1").AxisX.Minimum = 390
        Chart3.ChartAreas("ChartArea1").AxisX.Maximum = 660
        Chart3.ChartAreas("ChartArea1").AxisY.Minimum = 0
        ' The maximum comes from the same values just plotted, so every point stays at or below
        ' the axis top. Deriving it from anything else could clip the peak.
        Chart3.ChartAreas("ChartArea1").AxisY.Maximum = 10 + highest
    End Sub


End Class
