' Reads a schedule from a connected device by sending numbered "#1" queries and parsing each reply
' from rx. The values go into check boxes, numeric fields and time pickers, and then the schedule
' is plotted. The pickers are converted back to integers and offset by NumericUpDown5, then drawn
' on Chart1 between 0 and 1440, with NumericUpDown1 as the plateau level. Queries run in a fixed
' sequence, and each reply is read from rx straight after its write.
Imports System.IO.Ports
Imports System.Runtime.Serialization.Formatters.Binary
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These fields are declared WithEvents so that Handles clauses can attach to these controls.
    ''' </summary>
    Friend WithEvents Chart1 As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox18 As System.Windows.Forms.CheckBox

    Private Sub Button16_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click

        Dim Dusk_2_Dawn_Enable, i_time, dusk_time, dawn_time, i_time2, d_time, d_value, d_time2, d2d_inv As Integer
        Dim end_time, start_time As Integer

        CheckBox6.Checked = True

        write("#1" & vbCr & 2210 & vbCr)
        ' Val returns 0 for an empty or non-numeric reply, so such a reply leaves the box
        ' unchecked.
        d2d_inv = Val(rx)

        If d2d_inv > 0 Then
            CheckBox32.Checked = True
        Else
            CheckBox32.Checked = False
        End If

        statustx()

        write("#1" & vbCr & 8 & vbCr)
        start_time = Val(rx)

        NumericUpDown1.Value = start_time


        statusrx()
        statustx()

        write("#1" & vbCr & 4 & vbCr)
        dusk_time = Val(rx)
        ' The converted text comes back through str_time, which is read immediately, before the
        ' next conversion.
        convert_int_time(dusk_time)
        DateTimePicker1.Text = str_time


        write("#1" & vbCr & 6 & vbCr)
        dawn_time = Val(rx)
        convert_int_time(dawn_time)
        DateTimePicker2.Text = str_time

        write("#1" & vbCr & 18 & vbCr)
        d_value = Val(rx)
        ' The Double quotient is rounded to even when stored in the Integer, so 150 gives 2 and
        ' 210 gives 4.
        d_value = d_value / 60

        NumericUpDown5.Value = d_value

        write("#1" & vbCr & 1100 & vbCr)
        i_time = Val(rx)
        convert_int_time(i_time)
        DateTimePicker8.Text = str_time

        write("#1" & vbCr & 1102 & vbCr)
        d_time = Val(rx)
        convert_int_time(d_time)
        DateTimePicker9.Text = str_time

        write("#1" & vbCr & 1104 & vbCr)
        i_time2 = Val(rx)
        convert_int_time(i_time2)
        DateTimePicker12.Text = str_time

        write("#1" & vbCr & 1106 & vbCr)
        d_time2 = Val(rx)
        convert_int_time(d_time2)
        DateTimePicker13.Text = str_time


        ' CheckBox6 was set at the start of this handler, so the plot normally follows the read.
        If CheckBox6.Checked = True Then
            Chart1.Series("UART").Points.Clear()

            convert_time_int(DateTimePicker1.Text)
            Dim dusk_time_int As Integer = Me.int_time
            ' The end of the rising ramp is dusk plus the offset, so a dusk of 1080 with an offset
            ' of 30 gives 1110.
            end_time = Convert.ToInt32(dusk_time_int + NumericUpDown5.Value)

            Label33.Text = dusk_time_int

            convert_time_int(DateTimePicker2.Text)
            Dim dawn_time_int As Integer = Me.int_time

            ' This reuses start_time, whose earlier reply has already been copied into
            ' NumericUpDown1.
            start_time = Convert.ToInt32(dawn_time_int + NumericUpDown5.Value)


            ' The points give a line chart that is zero until dusk, ramps up to the level, holds
            ' until dawn, ramps down, and stays zero to 1440.
            Chart1.Series("UART").Points.AddXY(0, 0)
            Chart1.Series("UART").Points.AddXY(dusk_time_int, 0)

            Label8.Text = end_time

            Chart1.Series("UART").Points.AddXY(end_time, NumericUpDown1.Value)
            Chart1.Series("UART").Points.AddXY(dawn_time_int, NumericUpDown1.Value)

            Label9.Text = start_time

            Chart1.Series("UART").Points.AddXY(start_time, 0)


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
            Chart1.ChartAreas("ChartArea1").AxisX.MinorGrid.Interval = 180
            Chart1.ChartAreas("ChartArea1").AxisX.MajorGrid.Interval = 720

            Chart1.ChartAreas("ChartArea1").AxisX.Title = " Day"


        End If

        write("#1" & vbCr & 968 & vbCr)
        ' Any positive reply checks CheckBox18, and zero or unparsable text clears it.
        Dusk_2_Dawn_Enable = Val(rx)

        If Dusk_2_Dawn_Enable > 0 Then
            CheckBox18.Checked = True
        Else
            CheckBox18.Checked = False
        End If

    End Sub

End Class
