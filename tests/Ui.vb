Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading
Imports SW_DFU_Update

''' <summary>
''' Test helpers: runs a test's body on a window thread of its own with the program's main form,
''' answers the dialogs the body opens, reaches Form1's private members and plays the device.
''' </summary>
Module Ui

    Public ReadOnly DfuDir As String = Environment.GetEnvironmentVariable("DFU_DEVICE_DIR")
    Public ReadOnly ProgramDir As String = AppDomain.CurrentDomain.BaseDirectory
    Public Const GUID As String = "{6B29FC40-CA47-1067-B31D-00DD010662DA}"
    Public Const PORT As String = "/dev/ttyUSB6"
    Private socat As Process

    ''' <summary>
    ''' Empty per-user folders, default parameters and a device out of DFU mode, as on a first start.
    ''' </summary>
    Public Function FirstStart() As String
        Dim home As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        DirectoryIni = Path.Combine(home, "Ini")
        DirectoryDownload = Path.Combine(home, "Download")
        DirectoryFirmware = Path.Combine(home, "Firmware")
        Language = "ENG"
        SP_PortCom = "COM1"
        fg_autoconnect = False
        fg_runas = False
        fg_autoupload = False
        For Each file As String In Directory.GetFiles(DfuDir)
            IO.File.Delete(file)
        Next
        Return home
    End Function

    ''' <summary>
    ''' Starts the program's main form on a thread of its own, as My.Application does, and runs body with it.
    ''' </summary>
    Public Sub Run(ByVal body As Action(Of Form1))
        Dim failure As Exception = Nothing
        Dim ui As New Thread(Sub()
                                 Try
                                     Dim form As Form1 = SW_DFU_Update.My.Forms.Form1
                                     form.Show()
                                     Application.DoEvents()
                                     body(form)
                                     form.Dispose()
                                 Catch ex As Exception
                                     failure = ex
                                 End Try
                             End Sub)
        ui.SetApartmentState(ApartmentState.STA)
        ui.Start()
        ui.Join()
        If failure IsNot Nothing Then ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    ''' <summary>
    ''' Answers the dialogs that open next, one step each: the text of the button to click, or an
    ''' action that fills the dialog and closes it; a dialog without that button is closed.
    ''' Returns what each dialog showed.
    ''' </summary>
    Public Function Answer(ByVal ParamArray steps As Object()) As List(Of String)
        Dim said As New List(Of String)
        Dim pending As New Queue(Of Object)(steps)
        Dim timer As New Windows.Forms.Timer With {.Interval = 300}
        AddHandler timer.Tick, Sub()
                                   If pending.Count = 0 Then
                                       timer.Dispose()
                                       Return
                                   End If
                                   Dim dialog As Form = Nothing
                                   For Each open As Form In Application.OpenForms
                                       If open.Modal AndAlso open.Visible Then dialog = open
                                   Next
                                   If dialog Is Nothing Then Return
                                   said.Add(Describe(dialog))
                                   Dim answerNow As Object = pending.Dequeue()
                                   If TypeOf answerNow Is String Then
                                       Dim button As Button = FindButton(dialog, answerNow)
                                       If button Is Nothing Then dialog.Close() Else button.PerformClick()
                                   Else
                                       CType(answerNow, [Delegate]).DynamicInvoke(dialog)
                                   End If
                               End Sub
        timer.Start()
        Return said
    End Function

    Private Function Describe(ByVal control As Control) As String
        Dim text As String = control.Text
        For Each field As FieldInfo In control.GetType().GetFields(BindingFlags.Instance Or BindingFlags.NonPublic)
            If field.FieldType Is GetType(String) Then text &= vbLf & CStr(field.GetValue(control))
        Next
        For Each child As Control In control.Controls
            text &= vbLf & Describe(child)
        Next
        Return text
    End Function

    Public Function FindButton(ByVal parent As Control, ByVal text As String) As Button
        For Each child As Control In parent.Controls
            If TypeOf child Is Button AndAlso child.Text.Replace("&", "") = text Then Return child
            Dim inside As Button = FindButton(child, text)
            If inside IsNot Nothing Then Return inside
        Next
        Return Nothing
    End Function

    Public Function CallPrivate(ByVal form As Form1, ByVal name As String, ByVal ParamArray args As Object()) As Object
        Return GetType(Form1).GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(form, args)
    End Function

    ''' <summary>
    ''' Joins the stand-in device, a PRO of that version, to a pseudo-terminal linked at PORT, runs
    ''' body with the main form (body may stop the device itself), then stops the device.
    ''' </summary>
    Public Sub RunWithDevice(ByVal version As String, ByVal body As Action(Of Form1))
        Dim device As String = Path.GetFullPath(Path.Combine(ProgramDir, "..", "..", "..", "..", "stubs", "bin", "Device.exe"))
        IO.File.Delete(PORT)
        socat = Process.Start(New ProcessStartInfo("socat", String.Format("PTY,link={0},rawer ""EXEC:mono {1} PRO {2} {3}""", PORT, device, version, GUID)) With {.UseShellExecute = False})
        Dim waited As Integer = 0
        While Not IO.File.Exists(PORT) AndAlso waited < 10000
            Thread.Sleep(100)
            waited += 100
        End While
        Try
            Run(body)
        Finally
            StopDevice()
        End Try
    End Sub

    Public Sub StopDevice()
        If Not socat.HasExited Then socat.Kill()
        socat.WaitForExit()
        IO.File.Delete(PORT)
    End Sub

    ''' <summary>
    ''' Writes data as an Intel HEX file for the flash at 0x08000000, in 16-byte records; broken
    ''' spoils the checksum of the last data record.
    ''' </summary>
    Public Sub WriteHex(ByVal file As String, ByVal data As Byte(), Optional ByVal broken As Boolean = False)
        Dim lines As New List(Of String) From {HexRecord(0, 4, {&H8, &H0})}
        For offset As Integer = 0 To data.Length - 1 Step 16
            lines.Add(HexRecord(offset, 0, data.Skip(offset).Take(16).ToArray()))
        Next
        If broken Then lines(lines.Count - 1) = lines(lines.Count - 1).Substring(0, lines(lines.Count - 1).Length - 2) & "00"
        lines.Add(HexRecord(0, 1, {}))
        IO.File.WriteAllLines(file, lines)
    End Sub

    Private Function HexRecord(ByVal address As Integer, ByVal type As Integer, ByVal data As Byte()) As String
        Dim bytes As New List(Of Byte) From {CByte(data.Length), CByte(address >> 8), CByte(address And &HFF), CByte(type)}
        bytes.AddRange(data)
        bytes.Add(CByte((256 - bytes.Sum(Function(b) CInt(b)) Mod 256) Mod 256))
        Return ":" & String.Concat(bytes.Select(Function(b) b.ToString("X2")))
    End Function

End Module
