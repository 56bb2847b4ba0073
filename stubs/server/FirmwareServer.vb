' Stand-in for the firmware server: serves one folder over HTTP on 127.0.0.1.
' A GET on the base address answers the folder's file names, one a line, as plain text;
' a GET on base address + name answers that file; a missing file is a 404.
' Usage: FirmwareServer.exe <folder> [port, 8080]
Imports System.IO
Imports System.Net
Imports System.Text

Module FirmwareServer

    Sub Main(ByVal args As String())
        Dim folder As String = Path.GetFullPath(args(0))
        Dim listener As New HttpListener()
        listener.Prefixes.Add(String.Format("http://127.0.0.1:{0}/", If(args.Length > 1, args(1), "8080")))
        listener.Start()
        Do
            Dim context As HttpListenerContext = listener.GetContext()
            Dim name As String = Uri.UnescapeDataString(context.Request.Url.AbsolutePath.TrimStart("/"c))
            Dim body As Byte() = Nothing
            If name = "" Then
                Dim names As New StringBuilder()
                For Each file As String In Directory.GetFiles(folder)
                    names.Append(Path.GetFileName(file)).Append(vbCrLf)
                Next
                body = Encoding.UTF8.GetBytes(names.ToString())
                context.Response.ContentType = "text/plain; charset=utf-8"
            ElseIf Not name.Contains("/") Then
                Try
                    body = File.ReadAllBytes(Path.Combine(folder, name))
                Catch ex As IOException
                    context.Response.StatusCode = 404
                End Try
            Else
                context.Response.StatusCode = 404
            End If
            If body IsNot Nothing Then context.Response.OutputStream.Write(body, 0, body.Length)
            context.Response.Close()
        Loop
    End Sub

End Module
