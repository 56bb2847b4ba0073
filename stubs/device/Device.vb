' Stand-in for the device: plays the device's side of the serial command protocol that
' Form1 speaks, reading commands on standard input and answering on standard output,
' lines ended by CR LF. socat joins it to a pseudo-terminal (see the README).
' Usage: Device.exe <type> <version vA.B.C.D> <GUID {...}>
' The device's state (dfu: present while in DFU mode) lives in the folder named by the
' environment variable DFU_DEVICE_DIR, which the programmer stand-ins share.
' As on a serial line, a line reaches the other side a piece at a time: each goes out in two.
Imports System.IO

Module Device

    Sub Main(ByVal args As String())
        Dim type As String = args(0)
        Dim version As String = args(1)
        Dim guid As String = args(2)
        Dim dfuFile As String = Path.Combine(Environment.GetEnvironmentVariable("DFU_DEVICE_DIR"), "dfu")
        Dim authenticated As Boolean = False
        Console.Out.NewLine = vbCrLf
        Do
            Dim line As String = Console.ReadLine()
            If line Is Nothing Then Exit Do
            ' In DFU mode the device talks USB only
            If File.Exists(dfuFile) Then Continue Do
            Dim command As String() = line.Split(New Char() {":"c}, 2)
            Select Case command(0).Trim
                Case "GetDeviceInformation"
                    Send("Device: ""Stand-in""")
                    Send("Type: """ & type & """")
                    Send("S/N: 000001")
                    Send("Version: " & version)
                    Send("From: 2024-01-01")
                    Send("Manufacturer1: Stand-in")
                    Send("Manufacturer2: Stand-in")
                    Send("GUID: " & guid)
                    Send("""Operating System"": none")
                    Send("""File System"": none")
                    Send("""USB System"": DFU")
                    Send("""C++ Compiler"": none")
                Case "FactoryAuthentification"
                    authenticated = command.Length = 2 AndAlso command(1).Trim <> ""
                    Send("FactoryAuthentification: " & If(authenticated, "OK", "ERROR"))
                Case "UpdateFirmware"
                    If authenticated Then File.WriteAllText(dfuFile, "")
            End Select
        Loop
    End Sub

    Sub Send(ByVal line As String)
        Console.Write(line.Substring(0, line.Length \ 2))
        Console.Out.Flush()
        Threading.Thread.Sleep(20)
        Console.WriteLine(line.Substring(line.Length \ 2))
        Console.Out.Flush()
    End Sub

End Module
