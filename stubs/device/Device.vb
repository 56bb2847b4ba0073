' Stand-in for the device: plays the device's side of the serial command protocol that
' Form1 speaks, reading commands on standard input and answering on standard output,
' lines ended by CR LF. socat joins it to a pseudo-terminal (see the README).
' Usage: Device.exe <type> <version vA.B.C.D> <GUID {...}>
' The device's state (dfu: present while in DFU mode) lives in the folder named by the
' environment variable DFU_DEVICE_DIR, which the programmer stand-ins share.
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
                    Console.WriteLine("Device: ""Stand-in""")
                    Console.WriteLine("Type: """ & type & """")
                    Console.WriteLine("S/N: 000001")
                    Console.WriteLine("Version: " & version)
                    Console.WriteLine("From: 2024-01-01")
                    Console.WriteLine("Manufacturer1: Stand-in")
                    Console.WriteLine("Manufacturer2: Stand-in")
                    Console.WriteLine("GUID: " & guid)
                    Console.WriteLine("""Operating System"": none")
                    Console.WriteLine("""File System"": none")
                    Console.WriteLine("""USB System"": DFU")
                    Console.WriteLine("""C++ Compiler"": none")
                Case "FactoryAuthentification"
                    authenticated = command.Length = 2 AndAlso command(1).Trim <> ""
                    Console.WriteLine("FactoryAuthentification: " & If(authenticated, "OK", "ERROR"))
                Case "UpdateFirmware"
                    If authenticated Then File.WriteAllText(dfuFile, "")
            End Select
        Loop
    End Sub

End Module
