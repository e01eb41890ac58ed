' Stand-in for the DrasaRex LED lamp, a device: it answers DrasaRex's serial commands on the
' other end of the link (19200 baud, 8N1) so that the program's code runs. A command is ASCII
' fields, each ended by CR; every command gets one reply ended by byte 26. It holds a parameter
' memory, takes a firmware image by XMODEM (checksum, 128-byte blocks) after "{", and prints each
' command with its reply.
'
' Usage: mono Lamp.exe PORT [--model NAME] [--save DIR]
'   --model NAME  the reply to #89 (default 8chb; Err or another model reach Button2's error paths)
'   --save DIR    writes DIR/memory.txt after each #2 and DIR/firmware.bin after each upload
Public Class Lamp
    Public Const FirmwareVersion As String = "21"
    Public Const Temperature1 As String = "253"
    Public Const Temperature2 As String = "241"
    Private Const SOH As Byte = 1, EOT As Byte = 4, ACK As Byte = 6, NAK As Byte = 21

    Public Property Model As String = "8chb"
    Public Property SaveFolder As String
    ''' <summary>Values held by address; an address never written reads as 0.</summary>
    Public ReadOnly Property Memory As New Dictionary(Of Integer, String)
    ''' <summary>The last firmware image received, padding included.</summary>
    Public Property Firmware As Byte()
    ''' <summary>Every command received, its fields joined by spaces.</summary>
    Public ReadOnly Property Received As New List(Of String)
    Private ReadOnly port As SerialPort

    Public Sub New(portName As String)
        port = New SerialPort(portName, 19200, Parity.None, 8, StopBits.One)
    End Sub

    Public Shared Sub Main(args As String())
        Dim lamp As New Lamp(args(0))
        For i = 1 To args.Length - 2 Step 2
            If args(i) = "--model" Then lamp.Model = args(i + 1)
            If args(i) = "--save" Then lamp.SaveFolder = args(i + 1)
        Next
        lamp.Run()
    End Sub

    ''' <summary>Opens the port and answers commands until the link ends.</summary>
    Public Sub Run()
        port.Open()
        Console.WriteLine("Lamp " & Model & " listening on " & port.PortName)
        Dim fields As New List(Of String)
        Dim field As String = ""
        Do
            Dim b As Integer
            Try
                b = port.ReadByte()
            Catch ex As IOException
                Return
            End Try
            If b < 0 Then Return
            If b = Asc("{") AndAlso fields.Count = 0 AndAlso field = "" Then
                ReceiveFirmware()
            ElseIf b = 13 Then
                ' An empty field where a command should start (the extra CR of Button50) is skipped.
                If fields.Count > 0 OrElse field <> "" Then fields.Add(field)
                field = ""
                If fields.Count > 0 AndAlso fields.Count >= FieldCount(fields(0)) Then
                    Dim command As String = String.Join(" ", fields)
                    SyncLock Received
                        Received.Add(command)
                    End SyncLock
                    Dim reply As String = Answer(fields)
                    Console.WriteLine(command & " -> " & reply)
                    port.Write(reply & Chr(26))
                    fields.Clear()
                End If
            Else
                field &= Chr(b)
            End If
        Loop
    End Sub

    ''' <summary>How many fields, the command included, make up a command.</summary>
    Private Shared Function FieldCount(command As String) As Integer
        Select Case command
            Case "#1", "#87" : Return 2
            Case "#2" : Return 3
            Case "#3" : Return 7
            Case Else : Return 1
        End Select
    End Function

    Private Function Answer(fields As List(Of String)) As String
        Select Case fields(0)
            Case "#89" : Return Model
            Case "#88" : Return FirmwareVersion
            Case "#4" : Return Temperature1
            Case "#28" : Return Temperature2
            Case "#100", "#202" : Return "Resetting..."
            Case "#3" : Return "Clock " & String.Join(" ", fields.Skip(1))
            Case "#87" : Return "Name " & fields(1)
            Case "#1"
                Dim value As String = Nothing
                SyncLock Memory
                    If Not Memory.TryGetValue(CInt(Val(fields(1))), value) Then value = "0"
                End SyncLock
                Return value
            Case "#2"
                SyncLock Memory
                    Memory(CInt(Val(fields(1)))) = fields(2)
                End SyncLock
                SaveMemory()
                Return "OK"
            Case Else : Return "Err"
        End Select
    End Function

    ''' <summary>
    ''' XMODEM receive: one NAK asks for block 1; further "{" bytes before it are ignored. Each
    ''' block is SOH, its number mod 256, the number's complement, 128 bytes and their sum mod
    ''' 256, and is answered ACK when whole and NAK otherwise. EOT ends the upload.
    ''' </summary>
    Private Sub ReceiveFirmware()
        port.Write({NAK}, 0, 1)
        Dim image As New List(Of Byte)
        Dim expected As Integer = 1
        Do
            Dim b As Integer = port.ReadByte()
            If b = EOT Then Exit Do
            If b <> SOH Then Continue Do
            Dim block(130) As Byte
            For i = 0 To 130
                block(i) = CByte(port.ReadByte())
            Next
            Dim sum As Integer = 0
            For i = 2 To 129
                sum += block(i)
            Next
            If block(0) = expected Mod 256 AndAlso block(1) = 255 - block(0) AndAlso block(130) = sum Mod 256 Then
                image.AddRange(block.Skip(2).Take(128))
                expected += 1
                port.Write({ACK}, 0, 1)
            Else
                port.Write({NAK}, 0, 1)
            End If
        Loop
        Firmware = image.ToArray()
        Console.WriteLine("Firmware received: " & Firmware.Length & " bytes in " & (expected - 1) & " blocks")
        If SaveFolder IsNot Nothing Then File.WriteAllBytes(Path.Combine(SaveFolder, "firmware.bin"), Firmware)
    End Sub

    Private Sub SaveMemory()
        If SaveFolder Is Nothing Then Return
        SyncLock Memory
            File.WriteAllLines(Path.Combine(SaveFolder, "memory.txt"), Memory.OrderBy(Function(kv) kv.Key).Select(Function(kv) kv.Key & "=" & kv.Value))
        End SyncLock
    End Sub
End Class
