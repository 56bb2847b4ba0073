' Stand-in for ST's command-line programmer (STM32_Programmer_CLI.exe), with only the options
' FormCompleteUpload passes: -c port=<port> connects to the DFU device on that port, -g <address>
' starts it, so the stand-in device leaves DFU mode. The device's state lives in the folder
' named by the environment variable DFU_DEVICE_DIR (see stubs/device).
Imports System.IO

Module STM32_Programmer_CLI

    Function Main(ByVal args As String()) As Integer
        Dim port As String = ""
        Dim go As Boolean = False
        For i As Integer = 0 To args.Length - 1
            If args(i) = "-c" AndAlso i + 1 < args.Length AndAlso args(i + 1).StartsWith("port=") Then port = args(i + 1).Substring(5)
            If args(i) = "-g" Then go = True
        Next
        Dim dfuFile As String = Path.Combine(Environment.GetEnvironmentVariable("DFU_DEVICE_DIR"), "dfu")
        If port <> "USB1" OrElse Not File.Exists(dfuFile) Then
            Console.WriteLine("Error: No DFU device found on port " & port)
            Return 1
        End If
        Console.WriteLine("DFU device connected on " & port)
        If go Then
            File.Delete(dfuFile)
            Console.WriteLine("Start operation achieved successfully")
        End If
        Return 0
    End Function

End Module
