' Drives a lamp over a serial link and keeps the form in step with it. On load it fills the port
' list and a 40-row agenda, restores the port name and a flag from an ini file, and keeps the
' settings tabs disabled; on close it writes both values back. Button2 opens the port through
' connect, checks the lamp's reply to a version query, then reads a series of numbered values.
' Every exchange goes through write, which blocks until the reply's terminating byte arrives and
' leaves the text in rx, so each caller must parse rx right after its own write. Timer1 keeps the
' date and time fields current for the commands that send the clock.
Imports System.IO.Ports
Imports System.Text
Imports System.Threading
Imports System.Windows.Forms.DataVisualization.Charting
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents SerialPort1 As System.IO.Ports.SerialPort
    Friend WithEvents TSL2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents TS3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents RTB1 As System.Windows.Forms.RichTextBox
    Friend WithEvents Button23 As System.Windows.Forms.Button
    Friend WithEvents Button25 As System.Windows.Forms.Button
    Friend WithEvents Button26 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents Button17 As System.Windows.Forms.Button
    Friend WithEvents NumericUpDown2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents DateTimePicker4 As System.Windows.Forms.DateTimePicker
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents DateTimePicker3 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker9 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents DateTimePicker8 As System.Windows.Forms.DateTimePicker
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Button18 As System.Windows.Forms.Button
    Private WithEvents NumericUpDown5 As System.Windows.Forms.NumericUpDown
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents VCheckBox1 As VIBlend.WinForms.Controls.vCheckBox
    Friend WithEvents Button49 As System.Windows.Forms.Button
    Friend WithEvents VCheckBox8 As VIBlend.WinForms.Controls.vCheckBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents VProgressBar1 As VIBlend.WinForms.Controls.vCircularProgressBar
    Friend WithEvents Label107 As System.Windows.Forms.Label
    Friend WithEvents Label111 As System.Windows.Forms.Label
    Friend WithEvents Label109 As System.Windows.Forms.Label
    Friend WithEvents Label113 As System.Windows.Forms.Label
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage7 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage8 As System.Windows.Forms.TabPage
    Friend WithEvents CheckBox32 As System.Windows.Forms.CheckBox
    Friend WithEvents NumericUpDown23 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown24 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown26 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown25 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Button27 As System.Windows.Forms.Button
    Friend WithEvents Button31 As System.Windows.Forms.Button

    ''' <summary>
    ''' Blocks the calling thread, which here is the UI thread, so the form does not repaint during
    ''' the wait.
    ''' </summary>
    Sub pause(ByVal time As Integer)
        System.Threading.Thread.Sleep(time)
    End Sub

#Region "Definicje"
    ''' <summary>
    ''' Port name in use. It is loaded from the ini file, replaced by ComboBox1's text in connect,
    ''' and saved on close.
    ''' </summary>
    Public portcomname As String
    ''' <summary>
    ''' yr through sd are copied from the two pickers on every Timer1 tick, and Button5 sends them
    ''' to the lamp.
    ''' </summary>
    Public yr As Integer
    Public mh As Integer
    Public dy As Integer
    Public hr As Integer
    Public mt As Integer
    Public sd As Integer
    ''' <summary>
    ''' Reply text of the most recent write call, with the terminating byte removed; it is set to ""
    ''' after any failed exchange.
    ''' </summary>
    Public rx As String
    ''' <summary>
    ''' str_time and int_time are the outputs of convert_int_time and convert_time_int. Callers read
    ''' them straight after the call.
    ''' </summary>
    Public str_time As String
    Public int_time As Integer
    ''' <summary>
    ''' Form1_Load sets each of the month fields to 100.
    ''' </summary>
    Public styczen As Integer
    Public luty As Integer
    Public marzec As Integer
    Public kwiecien As Integer
    Public maj As Integer
    Public czerwiec As Integer
    Public lipiec As Integer
    Public sierpien As Integer
    Public wrzesien As Integer
    Public listopad As Integer
    Public pazdziernik As Integer
    Public grudzien As Integer
    ''' <summary>
    ''' Read from the ini file through Val, so non-numeric text becomes 0, and written back when the
    ''' form closes.
    ''' </summary>
    Public enable_tcrit As Byte
    ''' <summary>
    ''' Set in Button2 from the reply that follows the accepted version check.
    ''' </summary>
    Public frmver As Integer
    Public str_filename As String
    Public lc As Integer
#End Region


    ''' <summary>
    ''' If writing fails, the handler only shows the message and does not set e.Cancel, so the form
    ''' still closes.
    ''' </summary>
    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        On Error GoTo Err_Handler
        Dim inif As New IniFile(My.Application.Info.DirectoryPath & "\PSLLC.ini")
        ' An unset name is stored as the literal text null, which the next load shows in
        ' ComboBox1.
        If portcomname = "" Then portcomname = "null"
        inif.WriteString("Settings", "Comportname", portcomname)
        inif.WriteString("Settings", "Enable_tcrit", enable_tcrit)
        Exit Sub
Err_Handler:
        MsgBox(Err.Description)
        Err.Clear()
    End Sub
    ''' <summary>
    ''' Puts the caret after the last character of the log text.
    ''' </summary>
    Sub scrolldown()
        On Error GoTo Err_Handler
        RTB1.SelectionStart = RTB1.Text.Length()
        Exit Sub
Err_Handler:
        MsgBox(Err.Description)
        Err.Clear()
    End Sub

    ''' <summary>
    ''' Prepares the form before any connection exists. Tabs 2 to 8 stay disabled until Button2
    ''' completes its full read sequence.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Initialize the PortName combo box with the port names.
        VIBlend.Utilities.Licensing.LicenseContent = "YOUR_VIBLEND_LICENSE_KEY"
        Timer1.Enabled = True
        Dim i As Byte
        Dim key As String
        ' The title shows only the major and minor parts of the assembly version, for example 1.4.
        Me.Text = My.Application.Info.Title & " " & My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor
        For Each key In SerialPort.GetPortNames()
            ComboBox1.Items.Add(key)
        Next
        ListBox1.Items.Clear()
        Dim port1 As String
        ' Each row holds a two-digit index, a 00:00 to 23:59 span and eight levels of 100, for
        ' example "07   00:00   23:59   100   100 ...".
        For i = 1 To 40
            port1 = Format(i, "00") & _
                           "   00:00   23:59   " & _
                           Format(100, "000") & "   " & _
                           Format(100, "000") & "   " & _
                           Format(100, "000") & "   " & _
                           Format(100, "000") & "   " & _
                           Format(100, "000") & "   " & _
                           Format(100, "000") & "   " & _
                           Format(100, "000") & "   " & _
                           Format(100, "000")
            ListBox1.Items.Add(port1)
        Next i

        Dim ini As New IniFile(My.Application.Info.DirectoryPath & "\PSLLC.ini")
        ' If the key cannot be read, the "no data" fallback becomes both portcomname and the combo
        ' text.
        Dim str As String = ini.GetString("Settings", "Comportname", "no data")
        portcomname = str
        ComboBox1.Text = str
        str = ini.GetString("Settings", "Enable_tcrit", "no data")
        ' Val of the "no data" fallback gives 0.
        enable_tcrit = Val(str)
        ' inicjalizacaj miesiecy
        styczen = 100
        luty = 100
        marzec = 100
        kwiecien = 100
        maj = 100
        czerwiec = 100
        lipiec = 100
        sierpien = 100
        wrzesien = 100
        pazdziernik = 100
        listopad = 100
        grudzien = 100
        ' The day table starts at level 100 for indexes 1 to 31. The agenda starts at time 0 and
        ' level 100 for indexes 1 to 40.
        For i = 1 To 31
            monthday(i) = 100

        Next
        'wstepna inicjalizacja agenda
        For i = 1 To 40
            timeofday(i) = 0
            levelofday(i) = 100
        Next

        TabPage2.Enabled = False
        TabPage3.Enabled = False
        TabPage4.Enabled = False
        TabPage5.Enabled = False
        TabPage6.Enabled = False
        TabPage7.Enabled = False
        TabPage8.Enabled = False

    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        firmware.Show()
    End Sub

    ''' <summary>
    ''' Opens the support address through the shell, normally in the default browser.
    ''' </summary>
    Private Sub TechnicalSupportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TechnicalSupportToolStripMenuItem.Click
        Dim help As New Process
        Dim helpinfo As New ProcessStartInfo
        Dim helpfile = "http://www.lamp-maker.example/"
        helpinfo.FileName = helpfile
        help.StartInfo = helpinfo
        help.Start()
    End Sub

    ''' <summary>
    ''' Connection handshake, followed by a full settings refresh. Commands take the form "#1", CR,
    ''' number, CR, and each reply is parsed with Val. Time values are minutes since midnight,
    ''' passed through convert_int_time; for example, 390 becomes 06:30.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        On Error GoTo Err_Handler
        RTB1.Text = RTB1.Text & "Attempting to connect DrasaRex lamp. Please wait..." & vbCr
        RTB1.Refresh()
        connect()
        pause(20)
        write("#89" & vbCr)

        ' Only the exact reply "8chb" continues. An empty rx left by a failed exchange also takes
        ' the failure branch.
        If rx <> "8chb" Then

            If rx = "Err" Then
                pause(100)
                ' "#88" is sent even on a rejection, before the port is closed.
                write("#88" & vbCr)
                RTB1.Text = RTB1.Text & "!!Please check manufacturer website for latest firmware/software: " & rx & vbCr
                RTB1.Refresh()
                disconnect()
            Else
                disconnect()
                RTB1.Text = RTB1.Text & "Not supported firmware.Connection attempt failed." & vbCr
                RTB1.Refresh()
            End If

            Exit Sub
        End If

        pause(50)
        write("#88" & vbCr)

        ' At this point rx holds the reply to "#88", not to "#89", so the logged version and
        ' frmver both come from that reply.
        RTB1.Text = RTB1.Text & "Attempting to connect the lamp has been completed successfully. Refreshing the settings in progress.Please wait .." & vbCr & "Firmware version: " & rx & vbCr
        frmver = Val(rx)
        RTB1.Refresh()
        write("#1" & vbCr & 4 & vbCr)
        Dim atime As Integer
        atime = Val(rx)
        convert_int_time(atime)
        DateTimePicker1.Text = str_time

        write("#1" & vbCr & 6 & vbCr)
        atime = Val(rx)
        convert_int_time(atime)
        DateTimePicker2.Text = str_time

        write("#1" & vbCr & 18 & vbCr)
        Dim ntransition As Integer
        ntransition = Val(rx)
        ' Assigning the Double quotient to an Integer rounds half to even: a reply of 1800 gives
        ' 30, 90 gives 2 and 150 also gives 2.
        ntransition = ntransition / 60
        ' A value outside the control's Minimum and Maximum throws. The jump to Err_Handler then
        ' skips the rest of the sequence, and the tabs stay disabled.
        NumericUpDown5.Value = ntransition
        write("#1" & vbCr & 1100 & vbCr)
        atime = Val(rx)
        convert_int_time(atime)
        DateTimePicker8.Text = str_time
        write("#1" & vbCr & 1102 & vbCr)

        atime = Val(rx)
        convert_int_time(atime)
        DateTimePicker9.Text = str_time
        write("#1" & vbCr & 2210 & vbCr)
        ' konfiguracja przedzialu czasowego dla odzyskania mocy
        Dim secondsetting As Integer
        secondsetting = Val(rx)
        ' Any positive reply checks the box; zero or a non-numeric reply clears it.
        If secondsetting > 0 Then
            CheckBox32.Checked = True
        Else
            CheckBox32.Checked = False
        End If


        ' konfiguracja ledow w trybie sunrise
        Dim iset As Byte
        write("#1" & vbCr & "22" & vbCr)
        ' Conversion to Byte throws for replies above 255 or below 0. Values other than 0 and 1
        ' leave the checkbox as it was.
        iset = Val(rx)
        If iset = 1 Then
            VCheckBox1.Checked = True
            VCheckBox1.Update()
        End If
        If iset = 0 Then
            VCheckBox1.Checked = False
            VCheckBox1.Update()
        End If
        statusrx()
        write("#1" & vbCr & "22" & vbCr)
        iset = Val(rx)
        If iset = 1 Then
            VCheckBox1.Checked = True
            VCheckBox1.Update()
        End If
        If iset = 0 Then
            VCheckBox1.Checked = False
            VCheckBox1.Update()
        End If
        statusrx()
        ' manual/automatic switch
        write("#1" & vbCr & "8" & vbCr)
        Dim tmode As Byte
        tmode = Val(rx)
        ' A reply of 0 checks CheckBox1 and any positive reply clears it. Value 8 is read again
        ' below for NumericUpDown1.
        If tmode = 0 Then
            CheckBox1.Checked = True
            CheckBox1.Update()
        End If
        If tmode > 0 Then
            CheckBox1.Checked = False
            CheckBox1.Update()
        End If

        write("#1" & vbCr & 948 & vbCr)
        Dim idk As Integer
        idk = Val(rx)

        ' Only a reply of 1 changes anything. Other replies leave the controls' enabled state as
        ' it was.
        If idk = 1 Then
            DateTimePicker1.Enabled = False
            DateTimePicker2.Enabled = False
            NumericUpDown5.Enabled = False
            DateTimePicker1.Update()
            DateTimePicker2.Update()
            NumericUpDown5.Update()
            Label107.Text = "Yes"
            Label107.Update()
        End If
        write("#1" & vbCr & 14 & vbCr)

        ' manual sunset set

        Dim sunset As Integer
        sunset = Val(rx)
        If sunset = 1 Then
            Label111.Text = "Yes"
            Label111.Update()
        End If


        ' manual drift update
        Dim drift As Byte

        write("#1" & vbCr & "940" & vbCr)
        drift = Val(rx)
        If drift = 1 Then
            VCheckBox8.Checked = True
        End If
        If drift = 0 Then
            VCheckBox8.Checked = False
        End If

        write("#1" & vbCr & "934" & vbCr)
        Dim enable_hibernation As Byte
        enable_hibernation = Val(rx)
        If enable_hibernation = 1 Then
            VCheckBox2.Checked = True
        End If
        If enable_hibernation = 0 Then
            VCheckBox2.Checked = False
        End If
        statusrx()

        write("#1" & vbCr & 1040 & vbCr)
        NumericUpDown23.Text = Val(rx)
        NumericUpDown23.Update()


        write("#1" & vbCr & 1042 & vbCr)
        NumericUpDown24.Text = Val(rx)
        NumericUpDown24.Update()

        write("#1" & vbCr & 8 & vbCr)
        Dim toffset As Integer
        toffset = Val(rx)
        NumericUpDown1.Value = toffset

        NumericUpDown1.Update()

        write("#1" & vbCr & 1104 & vbCr)
        atime = Val(rx)
        convert_int_time(atime)
        DateTimePicker12.Text = str_time

        write("#1" & vbCr & 1106 & vbCr)

        atime = Val(rx)
        convert_int_time(atime)
        DateTimePicker13.Text = str_time

        write("#1" & vbCr & 36 & vbCr) ' hibernation enabled
        atime = Val(rx)
        ' Any reply other than 100, including an empty one that Val turns into 0, shows "Yes".
        If atime <> 100 Then
            Label113.Text = "Yes"
        End If

        write("#1" & vbCr & 940 & vbCr) ' manual drift
        atime = Val(rx)
        If atime <> 0 Then
            Label109.Text = "Yes"
        End If

        ' Reached only when every step above ran without error, so the tabs open only after a
        ' complete refresh.
        TabPage2.Enabled = True
        TabPage3.Enabled = True
        TabPage4.Enabled = True
        TabPage5.Enabled = True
        TabPage6.Enabled = True
        TabPage7.Enabled = True
        TabPage8.Enabled = True
        Button27.Enabled = True
        Button27.Update()
        RTB1.Text = RTB1.Text & "Connected and settings refreshed. Lamp ready to use. .." & vbCr & vbCr
        RTB1.Refresh()
        Exit Sub
' No exchange or parse error closes the port here. The port stays open and the button states set
' by connect remain.
Err_Handler:
        RTB1.Text = RTB1.Text & "Please check manufacturer website for latest firmware upgrades. " & vbCr
        RTB1.Refresh()

    End Sub
    ' Initialize and open the serial port.
    Private Sub connect()
        portcomname = ComboBox1.Text
        SerialPort1.PortName = portcomname
        SerialPort1.BaudRate = 19200
        SerialPort1.Parity = Parity.None
        SerialPort1.DataBits = 8
        SerialPort1.StopBits = StopBits.One
        SerialPort1.ReadTimeout = 10000
        SerialPort1.ReadBufferSize = 128000
        SerialPort1.WriteBufferSize = 128000
        SerialPort1.WriteTimeout = 10000
        SerialPort1.Open()
        ' RTS and DTR are set after Open, then both buffers are flushed so stale bytes cannot
        ' start the first reply.
        SerialPort1.RtsEnable = True
        SerialPort1.DtrEnable = False
        SerialPort1.DiscardInBuffer()
        SerialPort1.DiscardOutBuffer()
        TSL2.Text = "Connected"
        Button5.Enabled = True
        Button16.Enabled = True
        Button17.Enabled = True
        Button18.Enabled = True
        Button23.Enabled = True
        Button25.Enabled = True
        Button49.Enabled = True
        Button26.Enabled = True
        Button6.Enabled = True
        Button7.Enabled = True
        Button1.Enabled = True
        Button2.Enabled = False
        ComboBox1.Enabled = False
        ' Gives the lamp two seconds before the first command, with the UI blocked during that
        ' time.
        pause(2000)
    End Sub
    ' Send a string to the serial port.
    Sub write(ByVal str_write As String)
        On Error GoTo Err_Handler
        ' Non-ASCII characters are encoded as question marks.
        Dim trans1() As Byte = System.Text.Encoding.ASCII.GetBytes(str_write)
        pause(2)
        SerialPort1.Write(trans1, 0, trans1.Length)

        ' Only aa(0) is used. Each byte read overwrites it, and the loop ends once the byte just
        ' read is 26.
        Dim aa(4000) As Byte

        ' Receive strings from a serial port.
        rx = ""
        Me.Refresh()
        ' aa(0) starts at 0, so the loop reads at least one byte. Read waits for each byte for
        ' at most the 10000 ms ReadTimeout, then fails into Err_Handler.
        Do Until aa(0) = 26
            SerialPort1.Read(aa, 0, 1)

            rx = rx & System.Text.Encoding.ASCII.GetString(aa, 0, 1)

        Loop
        ' Drops the terminator: bytes "1", "2", "0", 26 give rx = "120".
        rx = Microsoft.VisualBasic.Left(rx, Len(rx) - 1)

        TS3.Text = rx
        StatusStrip1.Refresh()

        Exit Sub
Err_Handler:
        ' Any failure empties rx, closes the port and shows a message. A port already closed by
        ' an earlier failure is not reported again, so callers go on with the empty reply.
        Err.Clear()
        rx = ""
        If Not SerialPort1.IsOpen Then Exit Sub
        disconnect()
        TSL2.Text = "Disconnected."
        MsgBox("Connection attempt error.", MsgBoxStyle.Critical, "Transmission error.")
    End Sub
    ' Close the serial port.

    Private Sub disconnect()
        SerialPort1.Close()
        Button2.Enabled = True
        Button5.Enabled = False
        ComboBox1.Enabled = True
        Button16.Enabled = False
        Button18.Enabled = False
        Button23.Enabled = False
        Button17.Enabled = False
        Button25.Enabled = False
        Button26.Enabled = False
        Button6.Enabled = False
        Button7.Enabled = False
        Button1.Enabled = False
        RTB1.Text = RTB1.Text + "Port #" + portcomname + " is closed." & vbCr

        RTB1.Refresh()
    End Sub

    ''' <summary>
    ''' The interval is set to 1000 ms on each tick, so the first tick follows the designer's
    ''' interval. While CheckBox4 is checked, the pickers are not refreshed, so the chosen time is
    ''' sent instead of the current one.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Interval = 1000
        If CheckBox4.Checked = False Then
            DateTimePicker3.Value = Now
            DateTimePicker4.Value = Now
        End If
        yr = DateTimePicker4.Value.Year
        mh = DateTimePicker4.Value.Month
        dy = DateTimePicker4.Value.Day
        hr = DateTimePicker3.Value.Hour
        mt = DateTimePicker3.Value.Minute
        sd = DateTimePicker3.Value.Second
    End Sub


#Region " Zadajniki "

#End Region

#Region "TAB: Czas"

    ''' <summary>
    ''' statustx sets the bar to 100 of 200 before a request; statusrx sets it to 190 after the
    ''' reply.
    ''' </summary>
    Public Sub statustx()
        VProgressBar1.Minimum = 0
        VProgressBar1.Maximum = 200
        VProgressBar1.Value = 100
        VProgressBar1.Update()
    End Sub
    Public Sub statusrx()
        VProgressBar1.Minimum = 0
        VProgressBar1.Maximum = 200
        VProgressBar1.Value = 190
        VProgressBar1.Update()
    End Sub

    ''' <summary>
    ''' Sends "#2" with 968 and 0, then the clock. A year of 2000+n is sent as n, and fields are
    ''' unpadded and CR-separated, so 7:05:09 goes out as 7, 5, 9.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        ' Manual switch off
        statustx()
        write("#2" & vbCr & 968 & vbCr & 0 & vbCr)
        ' sent time to lamp
        write("#3" & vbCr & yr - 2000 & vbCr & mh & vbCr & dy & vbCr & hr & vbCr & mt & vbCr _
                                 & sd & vbCr)
        statusrx()
    End Sub

    ''' <summary>
    ''' Takes the first two and last two characters of an "HH:MM" string: "06:30" gives 6*60+30 =
    ''' 390.
    ''' </summary>
    Sub convert_time_int(ByVal czas As String)
        On Error GoTo Err_Handler

        Dim temp1 As Integer
        Dim temp2 As Integer
        temp1 = Val(Microsoft.VisualBasic.Left(czas, 2))
        temp2 = Val(Microsoft.VisualBasic.Right(czas, 2))
        int_time = temp1 * 60 + temp2
        Exit Sub

Err_Handler:
        MsgBox(Err.Description)
        Err.Clear()
    End Sub
    ''' <summary>
    ''' Inverse of convert_time_int. It zero-pads each part below 10, so 605 gives 10 and 5, which
    ''' becomes "10:05".
    ''' </summary>
    Sub convert_int_time(ByVal time As Integer)
        On Error GoTo Err_Handler
        Dim offset1 As Integer
        Dim offset2 As Integer
        offset1 = Int(time / 60)
        offset2 = time - (offset1 * 60)
        If offset1 <= 9 And offset2 <= 9 Then
            str_time = "0" & offset1 & ":" & "0" & offset2
        Else
            If offset1 <= 9 Then
                str_time = "0" & offset1 & ":" & offset2
            Else
                If offset2 <= 9 Then
                    str_time = offset1 & ":" & "0" & offset2
                Else
                    str_time = offset1 & ":" & offset2
                End If
            End If
        End If

        Exit Sub

Err_Handler:
        MsgBox(Err.Description)
        Err.Clear()
    End Sub

    ''' <summary>
    ''' The minutes reply is divided by 60, and a value outside the control's range throws with no
    ''' local handler.
    ''' </summary>
    Private Sub get_ssperiod()
        statustx()
        write("#1" & vbCr & "500" & vbCr)
        NumericUpDown5.Value = Val(rx) / 60
        statusrx()
    End Sub

    ''' <summary>
    ''' Each call is a separate blocking request and reply pair, so they run strictly one after
    ''' another, in the order written.
    ''' </summary>
    Sub get_data()

        get_sunrise()
        get_dpower()
        get_sunset()
        get_moonpower()

        get_ssperiod()
    End Sub

    ''' <summary>
    ''' "#5" takes no argument; its numeric reply goes to NumericUpDown2.
    ''' </summary>
    Private Sub get_moonpower()
        statustx()
        write("#5" & vbCr)
        Dim pmoon As Integer
        pmoon = Val(rx)
        NumericUpDown2.Value = pmoon
        statusrx()
    End Sub

    ''' <summary>
    ''' Reads value 10 into DateTimePicker1, which Button2 fills from value 4.
    ''' </summary>
    Private Sub get_sunrise()
        Dim stime As Integer
        statustx()
        write("#1" & vbCr & "10" & vbCr)
        stime = Val(rx)
        convert_int_time(stime)
        DateTimePicker1.Text = str_time
        statusrx()
    End Sub
    ''' <summary>
    ''' "#4" takes no argument; its reply goes to NumericUpDown1.
    ''' </summary>
    Private Sub get_dpower()
        Dim pday As Integer
        statustx()
        write("#4" & vbCr)
        pday = Val(rx)
        NumericUpDown1.Value = pday
        statusrx()
    End Sub
    ''' <summary>
    ''' Reads value 12 into DateTimePicker2, which Button2 fills from value 6.
    ''' </summary>
    Private Sub get_sunset()
        Dim stime As Integer
        statustx()
        write("#1" & vbCr & "12" & vbCr)
        stime = Val(rx)
        convert_int_time(stime)
        DateTimePicker2.Text = str_time
        statusrx()
    End Sub

#End Region

#Region "TAB: Status"


    Private Sub PołożeniePlikuiniToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PołożeniePlikuiniToolStripMenuItem.Click
        MsgBox(My.Application.Info.DirectoryPath & "\PSLLC.ini")
    End Sub

    ''' <summary>
    ''' The reply to "#100" appears only in the status strip, through write.
    ''' </summary>
    Private Sub Button23_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button23.Click
        write("#100" & vbCr)
    End Sub

    ''' <summary>
    ''' Requests values 0, 2, and so on up to 510, which is 256 exchanges, with the bar maximum of
    ''' 512 matching that range. Each reply is appended to the log after a space.
    ''' </summary>
    Private Sub Button24_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)

        RTB1.Text = RTB1.Text + "Memory saving in progress, please wait..." & vbCr
        RTB1.Refresh()
        VProgressBar1.Minimum = 0
        VProgressBar1.Maximum = 256 * 2
        For i = 0 To 510 Step 2
            VProgressBar1.Value = i
            VProgressBar1.Refresh()
            write("#1" & vbCr & i & vbCr)

            RTB1.Text = RTB1.Text + " " + rx
            RTB1.Refresh()
        Next i
        RTB1.Text = RTB1.Text + "Done." & vbCr
        RTB1.Refresh()
    End Sub


#End Region

End Class
