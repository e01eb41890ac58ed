' Uploads a firmware image to the lamp over SerialPort1 and moves a 40-row timer table between the
' lamp and ListBox1. The upload pads the chosen .bin to whole 128-byte blocks and has the running
' lamp reset. It then sends XMODEM-style checksum packets, each acknowledged by 6, and ends with
' 4. Table row n sits at lamp address 32 + 20*n as ten 2-byte fields, read with "#1" and written
' with "#2" commands through write, whose reply the code takes from rx. read_item and Button3
' convert between one fixed-width row and the edit controls, while lc keeps the selection handler
' from reloading controls mid-edit.
Imports System.IO
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub Button25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button25.Click
        'Update firmware!
        RTB1.Text = RTB1.Text & "Choose firmware file for uploading... " & vbCr
        RTB1.Refresh()
        Label89.Text = " Firmware upgrade progress bar..."
        Label89.Update()
        ' open_flash shows the file dialog and leaves the chosen path in str_filename; an empty
        ' string means the dialog was cancelled, so nothing is read or sent.
        open_flash()
        If str_filename = "" Then
            RTB1.Text = RTB1.Text & "Cancelled." & vbCr
            RTB1.Refresh()
            Exit Sub
        End If
        'read flash to array and calculate crc16 for firmware!
        Dim flash_ser(1024) As String
        ' array_read holds the whole image and up to 128 bytes of padding after it.
        Dim array_read(FileLen(str_filename) + 128) As Byte
        Dim array_write(64000) As Byte
        Dim array_check() As Byte
        Dim array_send(128) As Byte
        Dim flash_size As Long
        Dim fs As New FileStream(str_filename, FileMode.Open, FileAccess.Read)
        Dim br As New BinaryReader(fs)
        RTB1.Text = RTB1.Text & "Firmware image choosed. CRC calculating..." & vbCr
        RTB1.Refresh()
        Dim nbytes As Long
        ' Copies the file byte by byte; when the For loop ends nbytes is one past the last index,
        ' so flash_size is the byte count, e.g. 300 for a 300-byte file.
        For nbytes = 0 To br.BaseStream.Length - 1
            array_read(nbytes) = br.ReadByte
        Next nbytes
        flash_size = nbytes
        br.Close()
        'We have address and size. Fill flash to complete 128 byte sectors...
        Dim flash_modulo As Long
        ' CLng rounds to nearest rather than truncating, so the quotient can come out one too
        ' high; the negative-remainder check corrects that, leaving fill_flash as flash_size mod
        ' 128. For 200 bytes, 200/128 = 1.5625 rounds to 2 and the remainder is 200 - 256 = -56,
        ' so the quotient drops to 1 and the remainder becomes 72.
        flash_modulo = CLng(flash_size / 128)
        Dim fill_flash As Long
        fill_flash = flash_size - flash_modulo * 128
        If fill_flash < 0 Then
            flash_modulo = flash_modulo - 1
            fill_flash = flash_size - flash_modulo * 128
        End If
        ' Turns the remainder into the pad length: 300 bytes leave 44, so 84 pad bytes bring the
        ' image to 384. A size already on a 128 boundary has remainder 0 and gets a whole extra
        ' 128-byte block of 0x1A.
        fill_flash = 128 - fill_flash
        'fill
        Dim i As Long
        ' The loop is inclusive, so it also writes the byte just after the padding; array_read has
        ' FileLen + 129 elements, so even a 128-byte pad stays in bounds.
        For i = flash_size To flash_size + fill_flash
            array_read(i) = 26 '0x1A
        Next i
        ' flash_modulo is now the exact packet count, e.g. 384 / 128 = 3, and sending stops once
        ' sector exceeds it.
        flash_modulo = CLng((flash_size + fill_flash) / 128)
        flash_size = flash_size + fill_flash
        VProgressBar1.Minimum = 0 : VProgressBar1.Maximum = CInt(flash_size)
        VProgressBar1a.Minimum = 0 : VProgressBar1a.Maximum = CInt(flash_size)
        Dim sector As Long
        Dim k As Long
        Dim ssend As Long
        Dim asendh As Long
        Dim asend As Long
        Dim sendchk As Long
        Dim arrcheck() As Byte 'array_check has Byte type.... 
        Dim errf As Object
        sendchk = 0
        sector = 0
        k = 1
        RTB1.Text = RTB1.Text & "Temporary memory preparing... " & vbCr
        RTB1.Refresh()

        ' A lamp that is already connected is told to reset before the loader handshake; otherwise
        ' connect() is called and the handshake follows directly.
        If SerialPort1.IsOpen = True Then
            SerialPort1.DiscardInBuffer()
            SerialPort1.DiscardOutBuffer()
            ' Writes 0 to lamp address 2; the same address gets 1 after the upload and after an
            ' erase, where it is marked as the save-config step.
            write("#2" & vbCr & "2" & vbCr & 0 & vbCr)
            pause(1000)
            RTB1.Text = RTB1.Text & "Sending RESET request to communication port... " & SerialPort1.PortName & vbCr
            RTB1.Refresh()
            ' Reads the lamp's replies until one is exactly "Resetting...". A lamp that stays
            ' silent ends the wait through write's read timeout, which closes the port.
            write("#100" & vbCr)
            Do Until rx = "Resetting..." Or Not SerialPort1.IsOpen
                write("")
            Loop
            If Not SerialPort1.IsOpen Then Exit Sub
            RTB1.Text = RTB1.Text & "Lamp resetted, firmware update in progress... Used file - " & str_filename & "  Please wait..." & vbCr
            RTB1.Refresh()
        Else
            connect()
        End If
        ' Repeats "{" with no delay or limit until the lamp answers with any byte.
        Do
            SerialPort1.Write("{") 'GTFO bootloader...
        Loop Until SerialPort1.BytesToRead > 0
        ' Discards incoming bytes until 21 arrives, the NAK an XMODEM receiver sends to start in
        ' checksum mode; each ReadByte waits up to the port's ReadTimeout.
        Do
        Loop Until SerialPort1.ReadByte = 21
        ' SOH for the first packet is sent here, before the label, so the per-packet SOH below is
        ' skipped while sector is 1.
        SerialPort1.Write(Chr(1))
        k = 0
        sendchk = 1
        sector = 1
' One 128-byte packet per pass: k is 0 only on the first pass, so sendchk and sector start at 1
' and then rise together by one after each acknowledged packet.
flash_send:
        If k = 1 Then
            sendchk = sendchk + 1
            sector = sector + 1
        End If
        If sector > 1 And sector <= flash_modulo Then
            SerialPort1.Write(Chr(1))
        End If
        ' After the last block, sends EOT (4) without reading a reply, gives the lamp five
        ' seconds, then writes 1 to address 2 and resets both progress bars.
        If sector > flash_modulo Then
            SerialPort1.Write(Chr(4))
            RTB1.Text = RTB1.Text & "Saving configuration..." & vbCr
            RTB1.Refresh()
            pause(5000)
            write("#2" & vbCr & "2" & vbCr & 1 & vbCr) 'Save config.
            RTB1.Text = RTB1.Text & "Firmware updated" & vbCr
            VProgressBar1.Value = 0 : VProgressBar1.Refresh()
            VProgressBar1a.Value = 0 : VProgressBar1a.Refresh()
            Exit Sub
        End If
        ReDim arrcheck(0)
        ' This is the sequence byte: sendchk modulo 256, so packet 256 is numbered 0.
        arrcheck(0) = CByte(sendchk Mod 256)
        SerialPort1.Write(arrcheck, 0, 1)
        ' Packet sector covers array_read bytes (sector-1)*128 to sector*128-1, e.g. sector 3
        ' sends indexes 256 to 383.
        asendh = sector * 128
        ssend = asendh - 128
        ' Mod binds tighter than subtraction, so this is the sequence byte's complement: sequence
        ' 1 gives 254, sequence 255 gives 0.
        asend = 255 - sendchk Mod 256
        ReDim arrcheck(0)
        arrcheck(0) = CByte(asend)
        SerialPort1.Write(arrcheck, 0, 1)
        asend = 0
        Dim chkcrc As Long
        chkcrc = 0
        ' Each byte goes out as its own 1-byte write, and chkcrc keeps the plain sum of the 128
        ' bytes, which a Long holds easily.
        For i = ssend To asendh - 1
            ReDim arrcheck(0)
            arrcheck(0) = array_read(i)
            SerialPort1.Write(arrcheck, 0, 1)
            chkcrc = chkcrc + array_read(i)
            'calculate checksumm....
            VProgressBar1.Value = CInt(i)
            VProgressBar1.Update()
            VProgressBar1a.Value = CInt(i)
            VProgressBar1a.Update()
        Next i
        ' On little-endian machines byte 0 of the Long is the sum modulo 256, so a sum of 300
        ' gives a checksum byte of 44.
        array_check = BitConverter.GetBytes(chkcrc)
        chkcrc = array_check(0)
        'we have found our checksumm.
        'we need to check CRC from lamp and if OK, we will send packet again with
        '1 header..
        ReDim arrcheck(0)
        arrcheck(0) = CByte(chkcrc)
        SerialPort1.Write(arrcheck, 0, 1)
        chkcrc = 0
        'bayt.. de handshake elektiryazdiq 

        ' ReadByte waits for the reply for at most the port's ReadTimeout. Only 6 (ACK) moves on
        ' to the next packet. Any other reply aborts and closes the port, with no resend.
        errf = SerialPort1.ReadByte
        If errf = 6 Then
            k = 1
            GoTo flash_send
        End If
        ' Logs the sequence number, sector and unexpected reply, then closes and disposes the
        ' port, so a later upload finds it closed and takes the connect() branch.
        RTB1.Text = RTB1.Text & sendchk & " " & sector & " " & errf & " CRC ERROR" & vbCr
        SerialPort1.Close()
        SerialPort1.Dispose()
        Exit Sub
    End Sub
    Sub open_flash()
        ' FileName is cleared first so that a cancelled dialog leaves str_filename empty instead
        ' of holding the previous choice.
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "DrasaRex LED flash files (*.bin)|*.BIN"
        OpenFileDialog1.ShowDialog()
        str_filename = OpenFileDialog1.FileName
        If str_filename = "" Then
            Exit Sub
        End If
        Me.Refresh()
        ' Button18 is enabled only once a file has been chosen.
        Button18.Enabled = True
    End Sub

    Private Sub Button26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button26.Click
        'ERASE MEMORY - NOT NEED IN BALI MODEL. ---- USED BEFORE UPDATE! NOT USE NOW!
        Dim result As Integer = 0
        result = MsgBox("Are you sure that you want to erase lamp memory. After this operation your lamp will not work properly and it will work only in service mode.", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Confirm action")
        Me.Refresh()
        If result = MsgBoxResult.Yes Then
            result = 0
            RTB1.Text = RTB1.Text & "Memory erasing, please wait..." & vbCr
            RTB1.Refresh()
            VProgressBar1.Minimum = 0 : VProgressBar1.Maximum = 2000
            VProgressBar1a.Minimum = 0 : VProgressBar1a.Maximum = 2000
            Label89.Text = " Memory cleaning process in progress..."
            Label89.Update()
            Dim i As Integer = 0
            ' Writes 0 to every even lamp address from 0 to 2000, 1001 writes, except address 2,
            ' which gets 1; the progress bars share the 0–2000 range, so each write moves them to
            ' its address.
            For i = 0 To 2000 Step 2
                If (i = 2) Then
                    write("#2" & vbCr & i & vbCr & 1 & vbCr)
                Else
                    write("#2" & vbCr & i & vbCr & 0 & vbCr)
                End If
                VProgressBar1.Value = i
                VProgressBar1.Update()
                VProgressBar1a.Value = i
                VProgressBar1a.Update()
                Me.Refresh()
            Next
            ' Address 2 is written with 1 again after the sweep, and "#100" then sends the same
            ' reset request the firmware upload uses.
            write("#2" & vbCr & 2 & vbCr & 1 & vbCr) 'Save config.
            RTB1.Text = RTB1.Text & "Done." & vbCr
            RTB1.Refresh()
            write("#100" & vbCr)
        Else
            RTB1.Text = RTB1.Text & "Cancelled." & vbCr
            RTB1.Refresh()
        End If
    End Sub

    Private Sub Button27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        'Read setting.
        RTB1.Text = RTB1.Text & "Reading lamp setting process in progress. Please wait..." & vbCr
        RTB1.Refresh()
        ' get_data does the reading; this handler only brackets it with log lines.
        get_data()
        RTB1.Text = RTB1.Text & "Done." & vbCr
        RTB1.Refresh()
    End Sub

    Private Sub RTB1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RTB1.TextChanged
        ' Every append to RTB1.Text raises TextChanged, so scrolldown runs after each log message.
        scrolldown()
    End Sub

    Private Sub VTrackBar1_Scroll_1(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs)
        'Test color command
        Dim actival As String
        ' Reads lamp address 410 and converts the reply with Val, which yields 0 when rx holds no
        ' leading number.
        write("#1" & vbCr & "410" & vbCr)
        actival = CStr(Val(rx))
    End Sub
    Private Sub Button3_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' lc stays 1 while rows are rewritten, so a SelectedIndexChanged raised meanwhile does not
        ' reload the controls.
        lc = 1
        If ListBox1.SelectedItem = Nothing Then
            MsgBox("Select item!")
        Else
            Dim tm As Integer
            Dim StrNew As String
            Dim I As Integer
            I = ListBox1.SelectedIndex
            ' Builds the layout read_item parses, given five-character times such as 08:30: row
            ' number, start at chars 6-10, end at 14-18, then eight three-digit fields at 22, 28,
            ' ... 64, three spaces apart, 66 chars in all.
            StrNew = Format(I + 1, "00") & "   "
            StrNew = StrNew & DateTimePicker6.Text & "   " & DateTimePicker7.Text & "   "
            StrNew = StrNew & Format(NumericUpDown4.Value, "000") & "   "
            StrNew = StrNew & Format(NumericUpDown6.Value, "000") & "   "
            StrNew = StrNew & Format(NumericUpDown9.Value, "000") & "   "
            StrNew = StrNew & Format(NumericUpDown8.Value, "000") & "   "
            StrNew = StrNew & Format(NumericUpDown10.Value, "000") & "   "
            StrNew = StrNew & Format(NumericUpDown11.Value, "000") & "   "
            StrNew = StrNew & Format(NumericUpDown12.Value, "000") & "   "
            StrNew = StrNew & Format(NumericUpDown13.Value, "000")
            ListBox1.Items(I) = StrNew

            ' The next row starts one minute after this row's end, in minutes since midnight: an
            ' end of 08:30 is 510, so 511 goes to convert_int_time, which leaves the text in
            ' str_time; 23:59 gives 1440, and a "24:00" result is wrapped to "00:00".
            tm = 60 * DateTimePicker7.Value.Hour + DateTimePicker7.Value.Minute
            convert_int_time(tm + 1)
            Dim stime As String
            stime = str_time
            If stime = "24:00" Then
                stime = "00:00"
            End If
            'Need to add another 1 minute to time.... to add for next entry!
            If I <= 38 Then
                Dim NewStr As String
                Dim NewStrR As String
                Dim StrNewL As String
                NewStr = CType(ListBox1.Items(I + 1), String)
                NewStrR = Strings.Right(NewStr, 53)
                StrNewL = Format(I + 2, "00") & "   "
                StrNewL = StrNewL & stime & "   " & NewStrR
                ListBox1.Items(I + 1) = StrNewL
            End If
        End If
        lc = 0

        ' With lc back at 0, the rewritten row is parsed back into the controls so trackbars and
        ' labels match what was stored.
        If ListBox1.SelectedItem <> Nothing Then
            read_item()
        End If
    End Sub
    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        ' Returns early while Button3 is rewriting rows.
        If lc = 1 Then
            Exit Sub
        End If
        read_item()
    End Sub
    Private Sub read_item()
        Dim StrNew As String
        StrNew = ListBox1.SelectedItem.ToString
        ' Parses the fixed columns written by Button3, Button6 and Button8; Val reads leading
        ' digits after padding spaces, e.g. Right(row, 4) is " 100" and gives 100.
        DateTimePicker6.Text = Mid(StrNew, 6, 5)
        DateTimePicker7.Text = Mid(StrNew, 14, 5)
        NumericUpDown4.Value = CDec(Val(Mid(StrNew, 22, 3)))
        ' Each trackbar shows its field scaled by 2.5, so 100 becomes 250.
        VTrackBar19.Value = CInt(Val(Mid(StrNew, 22, 3)) * 2.5)
        NumericUpDown6.Value = CDec(Val(Mid(StrNew, 28, 3)))
        VTrackBar14.Value = CInt(Val(Mid(StrNew, 28, 3)) * 2.5)
        NumericUpDown9.Value = CDec(Val(Mid(StrNew, 34, 3)))
        VTrackBar13.Value = CInt(Val(Mid(StrNew, 34, 3)) * 2.5)
        NumericUpDown8.Value = CDec(Val(Mid(StrNew, 40, 3)))
        VTrackBar11.Value = CInt(Val(Mid(StrNew, 40, 3)) * 2.5)
        NumericUpDown10.Value = CDec(Val(Mid(StrNew, 46, 3)))
        ' Label72 to Label75 repeat the last four fields as plain numbers.
        Label72.Text = CStr(Val(Mid(StrNew, 46, 3)))
        VTrackBar17.Value = CInt(Val(Mid(StrNew, 46, 3)) * 2.5)
        NumericUpDown11.Value = CDec(Val(Mid(StrNew, 52, 3)))
        Label73.Text = CStr(Val(Mid(StrNew, 52, 3)))
        VTrackBar12.Value = CInt(Val(Mid(StrNew, 52, 3)) * 2.5)
        NumericUpDown12.Value = CDec(Val(Mid(StrNew, 58, 3)))
        Label74.Text = CStr(Val(Mid(StrNew, 58, 3)))
        VTrackBar18.Value = CInt(Val(Mid(StrNew, 58, 3)) * 2.5)
        NumericUpDown13.Value = CDec(Val(Strings.Right(StrNew, 4)))
        Label75.Text = CStr(Val(Strings.Right(StrNew, 4)))
        VTrackBar16.Value = CInt(Val(Strings.Right(StrNew, 4)) * 2.5)
    End Sub
    Private Sub Button6_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        ' read timer table
        write("#1" & vbCr & "948" & vbCr)
        ' A reply of 1 from address 948 leaves the table unread; CByte throws if the reply is
        ' negative or above 255.
        Dim memstate As Byte
        memstate = CByte(Val(rx))
        If Not (memstate = 1) Then

            Dim rx_int As Integer
            Dim a_send As Integer
            Dim StrNew As String
            Dim ist As Integer
            ist = 0
            VProgressBar1.Minimum = 0 : VProgressBar1.Maximum = 39
            ' ListBox1 must already hold 40 rows, as Button8 builds, because Items(ist) is
            ' replaced rather than added; each row costs ten "#1" round trips.
            For ist = 0 To 39
                VProgressBar1.Value = ist : VProgressBar1.Update()
                ' Row base address is 32 + 20*ist, e.g. row 0 at 32, row 1 at 52, row 39 at 812;
                ' the ten fields follow at +0, +2, ... +18.
                a_send = ist * &H14 'Multipication of 20
                a_send = a_send + &H20 'shift on 32 bytes.
                write("#1" & vbCr & a_send & vbCr) 'Read "Active program number"
                rx_int = CInt(Val(rx))
                ' The first two fields are minute counts that convert_int_time turns into text for
                ' the time pickers; the other eight are taken as plain integers.
                convert_int_time(rx_int)
                DateTimePicker6.Text = str_time
                a_send = a_send + 2
                write("#1" & vbCr & a_send & vbCr) 'Read "Duration time start" 
                rx_int = CInt(Val(rx))
                convert_int_time(rx_int)
                DateTimePicker7.Text = str_time
                a_send = a_send + 2
                write("#1" & vbCr & a_send & vbCr) 'Read "Duration time start" 
                rx_int = CInt(Val(rx))
                ' Values pass through the NumericUpDown controls so the row is formatted exactly
                ' as in Button3; a value outside a control's Minimum–Maximum range throws.
                NumericUpDown4.Value = CDec(rx_int)
                a_send = a_send + 2
                write("#1" & vbCr & a_send & vbCr) 'Read "A Level" 
                rx_int = CInt(Val(rx))
                NumericUpDown6.Value = CDec(rx_int)
                a_send = a_send + 2
                write("#1" & vbCr & a_send & vbCr) 'Read "V Level" 
                rx_int = CInt(Val(rx))
                NumericUpDown9.Value = CDec(rx_int)
                a_send = a_send + 2
                write("#1" & vbCr & a_send & vbCr) 'Read "B Level" 
                rx_int = CInt(Val(rx))
                NumericUpDown8.Value = CDec(rx_int)
                a_send = a_send + 2
                write("#1" & vbCr & a_send & vbCr) 'Read "C Level" 
                rx_int = CInt(Val(rx))
                NumericUpDown10.Value = CDec(rx_int)
                a_send = a_send + 2
                write("#1" & vbCr & a_send & vbCr) 'Read "N Level" 
                rx_int = CInt(Val(rx))
                NumericUpDown11.Value = CDec(rx_int)
                a_send = a_send + 2
                write("#1" & vbCr & a_send & vbCr) 'Read "Fan level" 
                rx_int = CInt(Val(rx))
                NumericUpDown12.Value = CDec(rx_int)
                a_send = a_send + 2
                write("#1" & vbCr & a_send & vbCr) 'Read "Fade time" 
                rx_int = CInt(Val(rx))
                NumericUpDown13.Value = CDec(rx_int)
                'at end of all fields... we will fill the table, that all right
                StrNew = Format(ist + 1, "00") & "   "
                StrNew = StrNew & DateTimePicker6.Text & "   " & DateTimePicker7.Text & "   "
                StrNew = StrNew & Format(NumericUpDown4.Value, "000") & "   "
                StrNew = StrNew & Format(NumericUpDown6.Value, "000") & "   "
                StrNew = StrNew & Format(NumericUpDown9.Value, "000") & "   "
                StrNew = StrNew & Format(NumericUpDown8.Value, "000") & "   "
                StrNew = StrNew & Format(NumericUpDown10.Value, "000") & "   "
                StrNew = StrNew & Format(NumericUpDown11.Value, "000") & "   "
                StrNew = StrNew & Format(NumericUpDown12.Value, "000") & "   "
                StrNew = StrNew & Format(NumericUpDown13.Value, "000")
                ListBox1.Items(ist) = StrNew
                ListBox1.Update()
                ' Set to the row's last field address, 50 for row 0 and 830 for row 39, so
                ' ProgressBar1's Maximum must reach that.
                ProgressBar1.Value = a_send
            Next ist
            RTB1.Text = RTB1.Text & "PAR table loaded.." & vbCr
            RTB1.Refresh()
        End If
        'Read PAR program state. If PAR program is mounted (SPI flash or internal flash - 1, then we disable
        'read_par() and write_par() functions!!!!!
        If memstate = 1 Then 'Complete disable 1/2 functions!
            ' The log is cleared so this notice stands alone.
            RTB1.Clear()
            RTB1.Text = RTB1.Text & "Bali PAR Program mounted. Reading PAR table from lamp disabled." & vbCr
            RTB1.Refresh()
        End If
    End Sub
    Private Sub Button8_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        Dim bytei As Byte
        Dim StrNew As String
        ListBox1.Items.Clear()
        ' Builds rows 01 to 40, each spanning 00:00–23:59 with all eight fields at 100, giving
        ' Button6 and Button7 the row slots they index.
        For bytei = 1 To 40
            StrNew = Format(bytei, "00") & "   "
            StrNew = StrNew & "00:00" & "   " & "23:59" & "   "
            StrNew = StrNew & Format(100, "000") & "   "
            StrNew = StrNew & Format(100, "000") & "   "
            StrNew = StrNew & Format(100, "000") & "   "
            StrNew = StrNew & Format(100, "000") & "   "
            StrNew = StrNew & Format(100, "000") & "   "
            StrNew = StrNew & Format(100, "000") & "   "
            StrNew = StrNew & Format(100, "000") & "   "
            StrNew = StrNew & Format(100, "000")
            ListBox1.Items.Add(StrNew)
        Next
    End Sub
    Private Sub Button7_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        VProgressBar1.Maximum = 39 : VProgressBar1.Minimum = 0
        Dim data_to_write As Integer
        Dim tm As Integer
        Dim StrNew As String
        Dim ist As Byte
        For ist = 0 To 39
            VProgressBar1.Value = ist
            VProgressBar1.Update()
            'Algorithm is:
            '1 byte = 20 byte for 1 line. Line 0 - from 32 byte, line 1 - from 52 byte.
            StrNew = ListBox1.Items(ist)
            'program number:
            DateTimePicker6.Text = Mid(StrNew, 6, 5)
            ' Times go to the lamp as minutes since midnight: "08:30" is 60*8 + 30 = 510, the
            ' reverse of what Button6 does through convert_int_time.
            tm = 60 * DateTimePicker6.Value.Hour + DateTimePicker6.Value.Minute
            ' Same addresses Button6 reads: row base 32 + 20*ist, then ten fields 2 apart.
            data_to_write = ist * &H14 'Multiplication of 20
            data_to_write = data_to_write + &H20 'shift on 32 bytes.
            write("#2" & vbCr & data_to_write & vbCr & tm & vbCr)
            DateTimePicker7.Text = Mid(StrNew, 14, 5)
            tm = 60 * DateTimePicker7.Value.Hour + DateTimePicker7.Value.Minute
            data_to_write = data_to_write + 2
            write("#2" & vbCr & data_to_write & vbCr & tm & vbCr) 'Duration time start
            NumericUpDown4.Value = CDec(Val(Mid(StrNew, 22, 3)))
            data_to_write = data_to_write + 2
            write("#2" & vbCr & data_to_write & vbCr & NumericUpDown4.Value & vbCr) 'A Level
            NumericUpDown6.Value = CDec(Val(Mid(StrNew, 28, 3)))
            data_to_write = data_to_write + 2
            write("#2" & vbCr & data_to_write & vbCr & NumericUpDown6.Value & vbCr)

            NumericUpDown9.Value = CDec(Val(Mid(StrNew, 34, 3)))
            data_to_write = data_to_write + 2
            write("#2" & vbCr & data_to_write & vbCr & NumericUpDown9.Value & vbCr) 'B Level
            NumericUpDown8.Value = CDec(Val(Mid(StrNew, 40, 3)))
            data_to_write = data_to_write + 2
            write("#2" & vbCr & data_to_write & vbCr & NumericUpDown8.Value & vbCr) 'C Level 
            NumericUpDown10.Value = CDec(Val(Mid(StrNew, 46, 3)))
            data_to_write = data_to_write + 2
            write("#2" & vbCr & data_to_write & vbCr & NumericUpDown10.Value & vbCr) 'N Level
            NumericUpDown11.Value = CDec(Val(Mid(StrNew, 52, 3)))
            data_to_write = data_to_write + 2
            write("#2" & vbCr & data_to_write & vbCr & NumericUpDown11.Value & vbCr)
            NumericUpDown12.Value = CDec(Val(Mid(StrNew, 58, 3)))
            data_to_write = data_to_write + 2
            write("#2" & vbCr & data_to_write & vbCr & NumericUpDown12.Value & vbCr)
            NumericUpDown13.Value = CDec(Val(Strings.Right(StrNew, 4)))
            data_to_write = data_to_write + 2
            write("#2" & vbCr & data_to_write & vbCr & NumericUpDown13.Value & vbCr)
            ' Written after every row, 40 times in all; 948 is the address Button6 checks before
            ' reading, where only 1 blocks the read.
            write("#2" & vbCr & 948 & vbCr & 0 & vbCr) 'Set memory state to busy.
            'Copy data to editing live.
            ProgressBar1.Value = data_to_write
        Next
        RTB1.Text = RTB1.Text & "PAR table uploaded.." & vbCr
        RTB1.Refresh()
        ProgressBar1.Value = 50
        'Now we can write data to Spi flash!
    End Sub
    Private Sub Button15_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        'IMPORT USE ONLY. NOT EXPORT DATA!.
    End Sub
    Private Sub Button9_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        'Export data
    End Sub
End Class
