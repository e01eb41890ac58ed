Imports System.Diagnostics
Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Joins the tests to the program: the serial link (a socat pty pair) with the lamp stand-in
''' answering on one end, and Form1 (the program's default instance) on the other end.
''' </summary>
Public Module Harness
    Private ReadOnly folder As String = Path.Combine(Path.GetTempPath(), "drasarex-tests-" & Process.GetCurrentProcess().Id)
    Private socat As Process
    Private lampInstance As Lamp

    Public ReadOnly Property ProgramPort As String = Path.Combine(folder, "program")

    ''' <summary>The lamp on the other end of the link, started once and reset by NewForm.</summary>
    Public ReadOnly Property TheLamp As Lamp
        Get
            If lampInstance Is Nothing Then StartLink()
            Return lampInstance
        End Get
    End Property

    ''' <summary>A serial cable: socat's pty pair, linked at the two paths.</summary>
    Public Function Cable(end1 As String, end2 As String) As Process
        Directory.CreateDirectory(folder)
        Dim link As Process = Process.Start(New ProcessStartInfo("socat", "pty,raw,echo=0,link=" & end1 & " pty,raw,echo=0,link=" & end2) With {.UseShellExecute = False})
        For i = 1 To 50
            If File.Exists(end1) AndAlso File.Exists(end2) Then Exit For
            Thread.Sleep(100)
        Next
        Return link
    End Function

    Private Sub StartLink()
        socat = Cable(ProgramPort, Path.Combine(folder, "lamp"))
        ' Ending the link ends the lamp's read, so that the test domain can unload.
        AddHandler AppDomain.CurrentDomain.DomainUnload, Sub() socat.Kill()
        lampInstance = New Lamp(Path.Combine(folder, "lamp"))
        Dim runner As New Thread(AddressOf lampInstance.Run) With {.IsBackground = True}
        runner.Start()
        Thread.Sleep(500)
    End Sub

    ''' <summary>
    ''' A fresh Form1, shown (so Form1_Load has run), with the port box on the link and a lamp
    ''' that answers #89 with model and holds an empty memory.
    ''' </summary>
    Public Function NewForm(Optional model As String = "8chb") As Form1
        TheLamp.Model = model
        SyncLock TheLamp.Memory
            TheLamp.Memory.Clear()
        End SyncLock
        SyncLock TheLamp.Received
            TheLamp.Received.Clear()
        End SyncLock
        CloseForm()
        Dim form As Form1 = DrasaRex.My.MyProject.Forms.Form1
        form.Show()
        ' Looks at every tab once, as a user does: Mono's DateTimePicker gives an empty Text until
        ' its window exists.
        For i = form.TabControl1.TabCount - 1 To 0 Step -1
            form.TabControl1.SelectedIndex = i
            Application.DoEvents()
        Next
        form.ComboBox1.Text = ProgramPort
        Return form
    End Function

    ''' <summary>A fresh Form1 that Button2 has connected to the lamp.</summary>
    Public Function Connected() As Form1
        Dim form As Form1 = NewForm()
        Click(form.Button2)
        Assert.True(form.SerialPort1.IsOpen, form.RTB1.Text)
        Return form
    End Function

    ''' <summary>Closes the port and the default instance, as the program's Exit does.</summary>
    Public Sub CloseForm()
        Dim form As Form1 = DrasaRex.My.MyProject.Forms.Form1
        If form.IsHandleCreated Then
            If form.SerialPort1.IsOpen Then form.SerialPort1.Close()
            form.Close()
        End If
        DrasaRex.My.MyProject.Forms.Form1 = Nothing
    End Sub

    ''' <summary>Raises a control's event as a user action would, through its Handles clause.</summary>
    Public Sub Raise(target As Object, method As String)
        target.GetType().GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public, Nothing, {GetType(EventArgs)}, Nothing).Invoke(target, {EventArgs.Empty})
    End Sub

    Public Sub Click(target As Object)
        Raise(target, "OnClick")
    End Sub

    Public Function Memory(address As Integer) As String
        SyncLock TheLamp.Memory
            Dim value As String = Nothing
            Return If(TheLamp.Memory.TryGetValue(address, value), value, Nothing)
        End SyncLock
    End Function

    Public Sub SetMemory(address As Integer, value As String)
        SyncLock TheLamp.Memory
            TheLamp.Memory(address) = value
        End SyncLock
    End Sub

    Public Function Received() As List(Of String)
        SyncLock TheLamp.Received
            Return TheLamp.Received.ToList()
        End SyncLock
    End Function

    ''' <summary>
    ''' Runs action while a timer answers each modal dialog it opens (a message box or a file
    ''' dialog) with answer, as a person would; returns the dialogs' texts.
    ''' </summary>
    Public Function WithDialogs(action As Action, answer As Action(Of Form)) As List(Of String)
        Dim seen As New List(Of String)
        Dim timer As New System.Windows.Forms.Timer With {.Interval = 300}
        AddHandler timer.Tick, Sub()
                                   For Each dialog In Application.OpenForms.Cast(Of Form)().ToList()
                                       If dialog.Modal AndAlso dialog.Visible Then
                                           seen.Add(DialogText(dialog))
                                           answer(dialog)
                                       End If
                                   Next
                               End Sub
        timer.Start()
        Try
            action()
        Finally
            timer.Dispose()
        End Try
        Return seen
    End Function

    Public Function DialogText(dialog As Form) As String
        Dim field = dialog.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
        Return If(field IsNot Nothing, CStr(field.GetValue(dialog)), dialog.Text)
    End Function

    Public Function AllControls(parent As Control) As IEnumerable(Of Control)
        Return parent.Controls.Cast(Of Control)().SelectMany(Function(c) {c}.Concat(AllControls(c)))
    End Function

    ''' <summary>Answers a file dialog by typing fileName into its file name box and pressing Open.</summary>
    Public Sub ChooseFile(dialog As Form, fileName As String)
        Dim caption = AllControls(dialog).First(Function(c) c.Text = "File name:")
        AllControls(dialog).OfType(Of ComboBox)().OrderBy(Function(c) Math.Abs(c.Top - caption.Top)).First().Text = fileName
        Press(dialog, "Open")
    End Sub

    ''' <summary>Uploads an image of size bytes (0, 1, 2, ...) with Button25, choosing it in the file dialog.</summary>
    Public Function UploadFirmware(form As Form1, size As Integer) As Byte()
        Dim image = Enumerable.Range(0, size).Select(Function(i) CByte(i Mod 256)).ToArray()
        Dim file As String = Path.Combine(folder, "firmware.bin")
        IO.File.WriteAllBytes(file, image)
        WithDialogs(Sub() Click(form.Button25), Sub(dialog) ChooseFile(dialog, file))
        Return image
    End Function

    ''' <summary>NumericUpDown5 (the transition in minutes), which Form1 keeps Private.</summary>
    Public Function Transition(form As Form1) As NumericUpDown
        Return CType(GetType(Form1).GetProperty("NumericUpDown5", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(form), NumericUpDown)
    End Function

    ''' <summary>The points of a chart series as (x, y) pairs.</summary>
    Public Function Points(series As System.Windows.Forms.DataVisualization.Charting.Series) As List(Of Tuple(Of Double, Double))
        Return series.Points.Select(Function(p) Tuple.Create(p.XValue, p.YValues(0))).ToList()
    End Function

    ''' <summary>Presses the dialog's button whose text, without its mnemonic, is text.</summary>
    Public Sub Press(dialog As Form, text As String)
        Click(AllControls(dialog).First(Function(c) TypeOf c Is Button AndAlso c.Text.Replace("&", "") = text))
    End Sub
End Module
