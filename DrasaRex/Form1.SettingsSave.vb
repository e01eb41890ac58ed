' Handles the Button18 click by sending a series of '#2' strings, each carrying an address and a
' value, built first from the form's controls and then from fixed preset tables. A '#1' request
' for address 948 comes before reading rx into memstate, and memstate decides whether the schedule
' values at addresses 4, 6 and 18 are sent. Each time passes through convert_time_int, which
' leaves its result in the shared int_time field, so each conversion must run directly before the
' write that uses it. Later writes to an address come after earlier ones, so the ComboBox4 preset,
' and then the optional ComboBox6 preset, supply the last values sent to 968 and to the eight
' addresses 902 to 916. The ComboBox6 preset also supplies the last values for 8, 4, 6 and 18.
Imports VIBlend.WinForms.Controls
Imports VIBlend.Utilities
Imports VIBlend.Interfaces
Imports System.IO.File
Imports System.Runtime.Serialization.Formatters
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Math
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Works in three phases: control values and schedule times, then the preset chosen in
    ''' ComboBox4, then the preset chosen in ComboBox6 only if CheckBox32 is ticked. Because the
    ''' phases always run in this order, a later phase sends the last value wherever addresses
    ''' overlap.
    ''' </summary>
    Private Sub Button18_Click(sender As Object, e As EventArgs) Handles Button18.Click
        ' statustx runs before any string is sent and statusrx runs after the schedule and
        ' checkbox writes, so the two calls bracket that part of the sequence; the preset writes
        ' all follow statusrx.
        statustx()

        ' memstate holds the number read back for address 948; ntransition holds the
        ' NumericUpDown5 value after it is multiplied by 60.
        Dim memstate As Integer = 0
        Dim ntransition As Integer = 0

        ' Every '#2' string has the same shape: the tag, a carriage return, the address, a
        ' carriage return, the value and a final carriage return. The & operator turns each number
        ' into text first, so NumericUpDown1 at 75 gives "#2", CR, "8", CR, "75", CR.
        write("#2" + vbCr & 8 & vbCr & NumericUpDown1.Value & vbCr)

        ' Address 968 gets 2 when CheckBox18 is ticked and 0 otherwise; this is the first of two
        ' or three writes to 968 in each run.
        If (CheckBox18.Checked = True) Then
            write("#2" + vbCr & 968 & vbCr & 2 & vbCr)
        Else
            write("#2" + vbCr & 968 & vbCr & 0 & vbCr)
        End If

        ' A '#1' string carries only an address and no value. The next line takes its number from
        ' rx, so rx must already hold the reply to this request when that line runs.
        write("#1" + vbCr & 948 & vbCr)
        ' Val reads the leading number of rx and returns 0 when the text does not start with one,
        ' so an unreadable reply counts as 0 and lets the schedule block run, while a reply of "1"
        ' skips it. The Double from Val is converted to Integer on assignment.
        memstate = Val(rx)

        ' Only a zero memstate sends the start time (4), the end time (6) and the transition (18).
        ' Any other value leaves those addresses unwritten in this phase, although every ComboBox6
        ' preset below writes all three without checking memstate.
        If (memstate = 0) Then
            ' convert_time_int stores its result in the shared int_time field instead of returning
            ' it, so each call must come directly before the write that reads int_time; swapping
            ' the order would send the previous picker's time.
            convert_time_int(DateTimePicker1.Text)
            write("#2" + vbCr & 4 & vbCr & int_time & vbCr)

            convert_time_int(DateTimePicker2.Text)
            write("#2" + vbCr & 6 & vbCr & int_time & vbCr)
            ' Multiplies the NumericUpDown5 value by 60 before sending. A setting of 2 gives 120,
            ' and a setting of 120 gives 7200, the same number the ComboBox6 presets write to this
            ' address. Assigning the Decimal product to an Integer rounds any fraction.
            ntransition = NumericUpDown5.Value * 60
            write("#2" + vbCr & 18 & vbCr & ntransition & vbCr)
        End If
        ' These four picker times go to 1100, 1102, 1104 and 1106 on every click whatever memstate
        ' holds, each again through int_time.
        convert_time_int(DateTimePicker8.Text)
        write("#2" + vbCr & 1100 & vbCr & int_time & vbCr)
        convert_time_int(DateTimePicker9.Text)
        write("#2" + vbCr & 1102 & vbCr & int_time & vbCr)

        convert_time_int(DateTimePicker12.Text)
        write("#2" + vbCr & 1104 & vbCr & int_time & vbCr)
        convert_time_int(DateTimePicker13.Text)
        write("#2" + vbCr & 1106 & vbCr & int_time & vbCr)

        ' Update only repaints the control, and the Checked test that follows reads its current
        ' state. The two Ifs are complementary, so exactly one of 1 or 0 goes to address 22.
        VCheckBox1.Update()
        If VCheckBox1.Checked = True Then
            write("#2" + vbCr & 22 & vbCr & 1 & vbCr)
        End If
        If VCheckBox1.Checked = False Then
            write("#2" + vbCr & 22 & vbCr & 0 & vbCr)
        End If

        ' Address 26 is driven by the same VCheckBox1 as address 22, so both receive the same 1 or
        ' 0 in a run.
        VCheckBox1.Update()
        If VCheckBox1.Checked = True Then
            write("#2" + vbCr & 26 & vbCr & 1 & vbCr)
        End If
        If VCheckBox1.Checked = False Then
            write("#2" + vbCr & 26 & vbCr & 0 & vbCr)
        End If

        statusrx()

        ' SelectedIndex is turned into text through Label100, and each preset is picked by
        ' comparing that text with a string. An index of -1, when nothing is selected, matches no
        ' block, so -1 is written to 968 and none of the eight preset addresses is written.
        Label100.Text = ComboBox4.SelectedIndex
        ' This write to address 968 comes after the CheckBox18 value written above and replaces
        ' it; the second preset below replaces it in turn.
        write("#2" + vbCr & 968 & vbCr & ComboBox4.SelectedIndex & vbCr)
        ' Each preset block writes the same eight addresses, 902 to 916 in steps of 2 though not
        ' in numeric order, with values from 0 to 100. Every block tests a different value, so at
        ' most one of them runs.
        If Label100.Text = "0" Then
            write("#2" + vbCr & 906 & vbCr & 100 & vbCr)
            write("#2" + vbCr & 908 & vbCr & 0 & vbCr)
            write("#2" + vbCr & 904 & vbCr & 100 & vbCr)
            write("#2" + vbCr & 902 & vbCr & 0 & vbCr)
            write("#2" + vbCr & 910 & vbCr & 0 & vbCr)

            write("#2" + vbCr & 912 & vbCr & 100 & vbCr)
            write("#2" + vbCr & 914 & vbCr & 0 & vbCr)

            write("#2" + vbCr & 916 & vbCr & 0 & vbCr)
        End If

        ' Index 19 sends 100 to all eight addresses, while index 0 sends 100 only to 906, 904 and
        ' 912 and 0 to the other five.
        If Label100.Text = "19" Then
            write("#2" + vbCr & 906 & vbCr & 100 & vbCr)
            write("#2" + vbCr & 908 & vbCr & 100 & vbCr)
            write("#2" + vbCr & 904 & vbCr & 100 & vbCr)
            write("#2" + vbCr & 902 & vbCr & 100 & vbCr)
            write("#2" + vbCr & 910 & vbCr & 100 & vbCr)
            write("#2" + vbCr & 912 & vbCr & 100 & vbCr)
            write("#2" + vbCr & 914 & vbCr & 100 & vbCr)
            write("#2" + vbCr & 916 & vbCr & 100 & vbCr)

        End If


        ' Indexes 18 and 17 differ only at 910, which gets 0 for index 18 and 100 for index 17.
        If Label100.Text = "18" Then
            write("#2" + vbCr & 906 & vbCr & 0 & vbCr)
            write("#2" + vbCr & 908 & vbCr & 0 & vbCr)
            write("#2" + vbCr & 904 & vbCr & 0 & vbCr)
            write("#2" + vbCr & 902 & vbCr & 100 & vbCr)
            write("#2" + vbCr & 910 & vbCr & 0 & vbCr)
            write("#2" + vbCr & 912 & vbCr & 0 & vbCr)
            write("#2" + vbCr & 914 & vbCr & 100 & vbCr)
            write("#2" + vbCr & 916 & vbCr & 100 & vbCr)


        End If
        If Label100.Text = "17" Then
            write("#2" + vbCr & 906 & vbCr & 0 & vbCr)
            write("#2" + vbCr & 908 & vbCr & 0 & vbCr)
            write("#2" + vbCr & 904 & vbCr & 0 & vbCr)
            write("#2" + vbCr & 902 & vbCr & 100 & vbCr)
            write("#2" + vbCr & 910 & vbCr & 100 & vbCr)
            write("#2" + vbCr & 912 & vbCr & 0 & vbCr)
            write("#2" + vbCr & 914 & vbCr & 100 & vbCr)
            write("#2" + vbCr & 916 & vbCr & 100 & vbCr)


        End If
        ' Indexes 16 down to 10 share one shape: 902, 910, 914 and 916 stay at 100 while 906, 908,
        ' 904 and 912 rise as the index falls. For example, 906 goes 17, 34, 58, 63, 69, 79, 89
        ' from index 16 to index 10.
        If Label100.Text = "16" Then
            write("#2" + vbCr & 906 & vbCr & 17 & vbCr)
            write("#2" + vbCr & 908 & vbCr & 11 & vbCr)
            write("#2" + vbCr & 904 & vbCr & 9 & vbCr)
            write("#2" + vbCr & 902 & vbCr & 100 & vbCr)
            write("#2" + vbCr & 910 & vbCr & 100 & vbCr)
            write("#2" + vbCr & 912 & vbCr & 14 & vbCr)
            write("#2" + vbCr & 914 & vbCr & 100 & vbCr)
            write("#2" + vbCr & 916 & vbCr & 100 & vbCr)


        End If
        If Label100.Text = "15" Then
            write("#2" + vbCr & 906 & vbCr & 34 & vbCr)
            write("#2" + vbCr & 908 & vbCr & 24 & vbCr)
            write("#2" + vbCr & 904 & vbCr & 31 & vbCr)
            write("#2" + vbCr & 902 & vbCr & 100 & vbCr)
            write("#2" + vbCr & 910 & vbCr & 100 & vbCr)
            write("#2" + vbCr & 912 & vbCr & 26 & vbCr)
            write("#2" + vbCr & 914 & vbCr & 100 & vbCr)
            write("#2" + vbCr & 916 & vbCr & 100 & vbCr)


        End If
        If Label100.Text = "14" Then
            write("#2" + vbCr & 906 & vbCr & 58 & vbCr)
            write("#2" + vbCr & 908 & vbCr & 37 & vbCr)
            write("#2" + vbCr & 904 & vbCr & 34 & vbCr)
            write("#2" + vbCr & 902 & vbCr & 100 & vbCr)
            write("#2" + vbCr & 910 & vbCr & 100 & vbCr)
            write("#2" + vbCr & 912 & vbCr & 38 & vbCr)
            write("#2" + vbCr & 914 & vbCr & 100 & vbCr)
            write("#2" + vbCr & 916 & vbCr & 100 & vbCr)


        End If
        If Label100.Text = "13" Then
            write("#2" + vbCr & 906 & vbCr & 63 & vbCr)
            write("#2" + vbCr & 908 & vbCr & 44 & vbCr)
            write("#2" + vbCr & 904 & vbCr & 44 & vbCr)
            write("#2" + vbCr & 902 & vbCr & 100 & vbCr)
            write("#2" + vbCr & 910 & vbCr & 100 & vbCr)
            write("#2" + vbCr & 912 & vbCr & 48 & vbCr)
            write("#2" + vbCr & 914 & vbCr & 100 & vbCr)
            write("#2" + vbCr & 916 & vbCr & 100 & vbCr)


        End If
        If Label100.Text = "12" Then
            write("#2" + vbCr & 906 & vbCr & 69 & vbCr)
            write("#2" + vbCr & 908 & vbCr & 72 & vbCr)
            write("#2" + vbCr & 904 & vbCr & 56 & vbCr)
            write("#2" + vbCr & 902 & vbCr & 100 & vbCr)
            write("#2" + vbCr & 910 & vbCr & 100 & vbCr)
            write("#2" + vbCr & 912 & vbCr & 59 & vbCr)
            write("#2" + vbCr & 914 & vbCr & 100 & vbCr)
            write("#2" + vbCr & 916 & vbCr & 100 & vbCr)


        End If
        If Label100.Text = "11" Then
            write("#2" + vbCr & 906 & vbCr & 79 & vbCr)
            write("#2" + vbCr & 908 & vbCr & 81 & vbCr)
            write("#2" + vbCr & 904 & vbCr & 61 & vbCr)
            write("#2" + vbCr & 902 & vbCr & 100 & vbCr)
            write("#2" + vbCr & 910 & vbCr & 100 & vbCr)
            write("#2" + vbCr & 912 & vbCr & 67 & vbCr)
            write("#2" + vbCr & 914 & vbCr & 100 & vbCr)
            write("#2" + vbCr & 916 & vbCr & 100 & vbCr)


        End If
        If Label100.Text = "10" Then
            write("#2" + vbCr & 906 & vbCr & 89 & vbCr)
            write("#2" + vbCr & 908 & vbCr & 96 & vbCr)
            write("#2" + vbCr & 904 & vbCr & 84 & vbCr)
            write("#2" + vbCr & 902 & vbCr & 100 & vbCr)
            write("#2" + vbCr & 910 & vbCr & 100 & vbCr)
            write("#2" + vbCr & 912 & vbCr & 79 & vbCr)
            write("#2" + vbCr & 914 & vbCr & 100 & vbCr)
            write("#2" + vbCr & 916 & vbCr & 100 & vbCr)


        End If
        ' Indexes 9 down to 1 keep 906, 904 and 912 at 100, and the other five values mostly fall
        ' as the index falls. Index 1, for example, sends 2 to 908 and 3 to both 902 and 916.
        If Label100.Text = "9" Then
            write("#2" + vbCr & 906 & vbCr & 100 & vbCr)
            write("#2" + vbCr & 908 & vbCr & 100 & vbCr)
            write("#2" + vbCr & 904 & vbCr & 100 & vbCr)
            write("#2" + vbCr & 902 & vbCr & 100 & vbCr)
            write("#2" + vbCr & 910 & vbCr & 100 & vbCr)

            write("#2" + vbCr & 912 & vbCr & 100 & vbCr)
            write("#2" + vbCr & 914 & vbCr & 95 & vbCr)
            write("#2" + vbCr & 916 & vbCr & 92 & vbCr)


        End If
        If Label100.Text = "8" Then
            write("#2" + vbCr & 906 & vbCr & 100 & vbCr)
            write("#2" + vbCr & 908 & vbCr & 100 & vbCr)
            write("#2" + vbCr & 904 & vbCr & 100 & vbCr)
            write("#2" + vbCr & 902 & vbCr & 100 & vbCr)
            write("#2" + vbCr & 910 & vbCr & 92 & vbCr)

            write("#2" + vbCr & 912 & vbCr & 100 & vbCr)
            write("#2" + vbCr & 914 & vbCr & 81 & vbCr)
            write("#2" + vbCr & 916 & vbCr & 83 & vbCr)


        End If
        If Label100.Text = "7" Then
            write("#2" + vbCr & 906 & vbCr & 100 & vbCr)
            write("#2" + vbCr & 908 & vbCr & 100 & vbCr)
            write("#2" + vbCr & 904 & vbCr & 100 & vbCr)
            write("#2" + vbCr & 902 & vbCr & 100 & vbCr)
            write("#2" + vbCr & 910 & vbCr & 82 & vbCr)

            write("#2" + vbCr & 912 & vbCr & 100 & vbCr)
            write("#2" + vbCr & 914 & vbCr & 72 & vbCr)
            write("#2" + vbCr & 916 & vbCr & 67 & vbCr)


        End If
        If Label100.Text = "6" Then
            write("#2" + vbCr & 906 & vbCr & 100 & vbCr)
            write("#2" + vbCr & 908 & vbCr & 83 & vbCr)
            write("#2" + vbCr & 904 & vbCr & 100 & vbCr)
            write("#2" + vbCr & 902 & vbCr & 90 & vbCr)
            write("#2" + vbCr & 910 & vbCr & 82 & vbCr)

            write("#2" + vbCr & 912 & vbCr & 100 & vbCr)
            write("#2" + vbCr & 914 & vbCr & 51 & vbCr)
            write("#2" + vbCr & 916 & vbCr & 52 & vbCr)


        End If

        If Label100.Text = "5" Then
            write("#2" + vbCr & 906 & vbCr & 100 & vbCr)
            write("#2" + vbCr & 908 & vbCr & 71 & vbCr)
            write("#2" + vbCr & 904 & vbCr & 100 & vbCr)
            write("#2" + vbCr & 902 & vbCr & 75 & vbCr)
            write("#2" + vbCr & 910 & vbCr & 82 & vbCr)

            write("#2" + vbCr & 912 & vbCr & 100 & vbCr)
            write("#2" + vbCr & 914 & vbCr & 46 & vbCr)
            write("#2" + vbCr & 916 & vbCr & 41 & vbCr)


        End If

        If Label100.Text = "4" Then
            write("#2" + vbCr & 906 & vbCr & 100 & vbCr)
            write("#2" + vbCr & 908 & vbCr & 46 & vbCr)
            write("#2" + vbCr & 904 & vbCr & 100 & vbCr)
            write("#2" + vbCr & 902 & vbCr & 41 & vbCr)
            write("#2" + vbCr & 910 & vbCr & 42 & vbCr)

            write("#2" + vbCr & 912 & vbCr & 100 & vbCr)
            write("#2" + vbCr & 914 & vbCr & 30 & vbCr)
            write("#2" + vbCr & 916 & vbCr & 17 & vbCr)

        End If

        If Label100.Text = "3" Then
            write("#2" + vbCr & 906 & vbCr & 100 & vbCr)
            write("#2" + vbCr & 908 & vbCr & 17 & vbCr)
            write("#2" + vbCr & 904 & vbCr & 100 & vbCr)
            write("#2" + vbCr & 902 & vbCr & 19 & vbCr)
            write("#2" + vbCr & 910 & vbCr & 23 & vbCr)

            write("#2" + vbCr & 912 & vbCr & 100 & vbCr)
            write("#2" + vbCr & 914 & vbCr & 23 & vbCr)
            write("#2" + vbCr & 916 & vbCr & 19 & vbCr)

        End If
        If Label100.Text = "2" Then
            write("#2" + vbCr & 906 & vbCr & 100 & vbCr)
            write("#2" + vbCr & 908 & vbCr & 4 & vbCr)
            write("#2" + vbCr & 904 & vbCr & 100 & vbCr)
            write("#2" + vbCr & 902 & vbCr & 9 & vbCr)
            write("#2" + vbCr & 910 & vbCr & 6 & vbCr)

            write("#2" + vbCr & 912 & vbCr & 100 & vbCr)
            write("#2" + vbCr & 914 & vbCr & 8 & vbCr)
            write("#2" + vbCr & 916 & vbCr & 13 & vbCr)

        End If
        If Label100.Text = "1" Then
            write("#2" + vbCr & 906 & vbCr & 100 & vbCr)
            write("#2" + vbCr & 908 & vbCr & 2 & vbCr)
            write("#2" + vbCr & 904 & vbCr & 100 & vbCr)
            write("#2" + vbCr & 902 & vbCr & 3 & vbCr)
            write("#2" + vbCr & 910 & vbCr & 2 & vbCr)

            write("#2" + vbCr & 912 & vbCr & 100 & vbCr)
            write("#2" + vbCr & 914 & vbCr & 6 & vbCr)
            write("#2" + vbCr & 916 & vbCr & 3 & vbCr)

        End If
        ' With CheckBox32 ticked, a second preset chosen by ComboBox6 is sent after the ComboBox4
        ' one, so 968 ends with ComboBox6's index. When CheckBox32 is unticked, ComboBox4's index
        ' is the last value sent to 968.
        If CheckBox32.Checked = True Then
            Label119.Text = ComboBox6.SelectedIndex
            ' As with Label100, an index of -1 sends -1 here and matches no block below, which
            ' leaves the ComboBox4 preset as the last values sent to 902 to 916.
            write("#2" + vbCr & 968 & vbCr & ComboBox6.SelectedIndex & vbCr)
            ' Unlike the ComboBox4 presets, each of these blocks also sends 8, 4, 6 and 18, so
            ' they come after the NumericUpDown1, time picker and NumericUpDown5 values. They send
            ' them even when a nonzero memstate made the handler skip 4, 6 and 18 earlier.
            If Label119.Text = "0" Then
                write("#2" + vbCr & 906 & vbCr & 70 & vbCr)
                write("#2" + vbCr & 908 & vbCr & 100 & vbCr)
                write("#2" + vbCr & 904 & vbCr & 100 & vbCr)
                write("#2" + vbCr & 902 & vbCr & 100 & vbCr)
                write("#2" + vbCr & 910 & vbCr & 100 & vbCr)

                write("#2" + vbCr & 912 & vbCr & 50 & vbCr)
                write("#2" + vbCr & 914 & vbCr & 100 & vbCr)

                write("#2" + vbCr & 916 & vbCr & 100 & vbCr)

                ' Fixed values take the place of control values here: 80 goes where NumericUpDown1
                ' went, and 780 and 1260 are sent directly instead of passing through
                ' convert_time_int.
                write("#2" + vbCr & 8 & vbCr & 80 & vbCr)
                write("#2" + vbCr & 4 & vbCr & 780 & vbCr)
                write("#2" + vbCr & 6 & vbCr & 1260 & vbCr)
                ' 7200 equals 120 multiplied by 60, the same scaling applied to NumericUpDown5
                ' earlier. Every ComboBox6 block sends this value and 1260 to address 6, and only
                ' index 4 sends a different value to address 4 (900 instead of 780).
                write("#2" + vbCr & 18 & vbCr & 7200 & vbCr)
            End If

            If Label119.Text = "1" Then
                write("#2" + vbCr & 906 & vbCr & 100 & vbCr)
                write("#2" + vbCr & 908 & vbCr & 100 & vbCr)
                write("#2" + vbCr & 904 & vbCr & 100 & vbCr)
                write("#2" + vbCr & 902 & vbCr & 100 & vbCr)
                write("#2" + vbCr & 910 & vbCr & 100 & vbCr)
                write("#2" + vbCr & 912 & vbCr & 100 & vbCr)
                write("#2" + vbCr & 914 & vbCr & 100 & vbCr)
                write("#2" + vbCr & 916 & vbCr & 100 & vbCr)
                write("#2" + vbCr & 8 & vbCr & 70 & vbCr)
                write("#2" + vbCr & 4 & vbCr & 780 & vbCr)
                write("#2" + vbCr & 6 & vbCr & 1260 & vbCr)
                write("#2" + vbCr & 18 & vbCr & 7200 & vbCr)
            End If

            If Label119.Text = "2" Then
                write("#2" + vbCr & 906 & vbCr & 100 & vbCr)
                write("#2" + vbCr & 908 & vbCr & 100 & vbCr)
                write("#2" + vbCr & 904 & vbCr & 100 & vbCr)
                write("#2" + vbCr & 902 & vbCr & 100 & vbCr)
                write("#2" + vbCr & 910 & vbCr & 100 & vbCr)
                write("#2" + vbCr & 912 & vbCr & 100 & vbCr)
                write("#2" + vbCr & 914 & vbCr & 70 & vbCr)
                write("#2" + vbCr & 916 & vbCr & 75 & vbCr)


                write("#2" + vbCr & 8 & vbCr & 40 & vbCr)
                write("#2" + vbCr & 4 & vbCr & 780 & vbCr)
                write("#2" + vbCr & 6 & vbCr & 1260 & vbCr)
                write("#2" + vbCr & 18 & vbCr & 7200 & vbCr)
            End If

            ' Index 3 lowers 906, 904 and 912 to 80, 70 and 30 and sends 55 to address 8.
            If Label119.Text = "3" Then
                write("#2" + vbCr & 906 & vbCr & 80 & vbCr)
                write("#2" + vbCr & 908 & vbCr & 100 & vbCr)
                write("#2" + vbCr & 904 & vbCr & 70 & vbCr)
                write("#2" + vbCr & 902 & vbCr & 100 & vbCr)
                write("#2" + vbCr & 910 & vbCr & 100 & vbCr)
                write("#2" + vbCr & 912 & vbCr & 30 & vbCr)
                write("#2" + vbCr & 914 & vbCr & 100 & vbCr)
                write("#2" + vbCr & 916 & vbCr & 100 & vbCr)

                write("#2" + vbCr & 8 & vbCr & 55 & vbCr)
                write("#2" + vbCr & 4 & vbCr & 780 & vbCr)
                write("#2" + vbCr & 6 & vbCr & 1260 & vbCr)
                write("#2" + vbCr & 18 & vbCr & 7200 & vbCr)
            End If
            If Label119.Text = "4" Then
                write("#2" + vbCr & 906 & vbCr & 90 & vbCr)
                write("#2" + vbCr & 908 & vbCr & 100 & vbCr)
                write("#2" + vbCr & 904 & vbCr & 90 & vbCr)
                write("#2" + vbCr & 902 & vbCr & 100 & vbCr)
                write("#2" + vbCr & 910 & vbCr & 100 & vbCr)
                write("#2" + vbCr & 912 & vbCr & 40 & vbCr)
                write("#2" + vbCr & 914 & vbCr & 95 & vbCr)
                write("#2" + vbCr & 916 & vbCr & 100 & vbCr)

                write("#2" + vbCr & 8 & vbCr & 50 & vbCr)
                write("#2" + vbCr & 4 & vbCr & 900 & vbCr)
                write("#2" + vbCr & 6 & vbCr & 1260 & vbCr)
                write("#2" + vbCr & 18 & vbCr & 7200 & vbCr)
            End If
            ' Index 5 sends exactly the same twelve values as index 0.
            If Label119.Text = "5" Then
                write("#2" + vbCr & 906 & vbCr & 70 & vbCr)
                write("#2" + vbCr & 908 & vbCr & 100 & vbCr)
                write("#2" + vbCr & 904 & vbCr & 100 & vbCr)
                write("#2" + vbCr & 902 & vbCr & 100 & vbCr)
                write("#2" + vbCr & 910 & vbCr & 100 & vbCr)
                write("#2" + vbCr & 912 & vbCr & 50 & vbCr)
                write("#2" + vbCr & 914 & vbCr & 100 & vbCr)
                write("#2" + vbCr & 916 & vbCr & 100 & vbCr)

                write("#2" + vbCr & 8 & vbCr & 80 & vbCr)
                write("#2" + vbCr & 4 & vbCr & 780 & vbCr)
                write("#2" + vbCr & 6 & vbCr & 1260 & vbCr)
                write("#2" + vbCr & 18 & vbCr & 7200 & vbCr)
            End If

        End If

    End Sub
End Class
