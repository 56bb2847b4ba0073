Imports System.IO.Compression
Imports System.Net
Imports SW_DFU_Update

''' <summary>
''' Checks fetching firmware zips from the server, unpacking the newest one, and how zips are ranked
''' by the twelve digits after firmware_.
''' </summary>
Public Class SyncTests

    ''' <summary>
    ''' ZipArchiveMode.Create makes a new file and fails if one exists; the single entry is empty,
    ''' which is enough since only its name is checked.
    ''' </summary>
    Private Sub WriteZip(ByVal file As String, ByVal entry As String)
        Using zip As ZipArchive = ZipFile.Open(file, ZipArchiveMode.Create)
            zip.CreateEntry(entry)
        End Using
    End Sub

    <Fact>
    Public Sub SyncFetchesAndUnpacksOnlyANewerZip()
        FirstStart()
        Dim served As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
        WriteZip(Path.Combine(served, "firmware_240101000000.zip"), "PRO (v1.0.0.0).hex")
        WriteZip(Path.Combine(served, "firmware_250101000000.zip"), "PRO (v1.1.0.0).hex")
        ' Listed by the server but not a firmware zip, so sync must pass it over.
        File.WriteAllText(Path.Combine(served, "notes.txt"), "")
        URL_HTTPS = "http://127.0.0.1:18080/"
        ' The server runs under mono on port 18080, matching URL_HTTPS.
        Dim server As Process = Process.Start(New ProcessStartInfo("mono", String.Format("""{0}"" ""{1}"" 18080", Path.Combine(ProgramDir, "..", "..", "..", "..", "stubs", "bin", "FirmwareServer.exe"), served)) With {.UseShellExecute = False})
        Try
            ' Polls up to 51 times, 200 ms apart, until the server accepts connections; a refused
            ' connection surfaces as WebException.
            For waited As Integer = 0 To 50
                Try
                    Call New WebClient().DownloadString(URL_HTTPS)
                    Exit For
                Catch ex As WebException
                    Threading.Thread.Sleep(200)
                End Try
            Next
            Run(Sub(form)
                    ' Declining the explanation dialog must download nothing.
                    Dim said As List(Of String) = Answer("No")
                    form.TSM_Sync.PerformClick()
                    Assert.Contains("With synchronisation you can check", said(0))
                    Assert.Empty(Directory.GetFiles(DirectoryDownload))

                    ' Two dialogs, the explanation then the result; only the newer of the two
                    ' served zips is fetched, and only its hex lands in the firmware folder.
                    said = Answer("Yes", "OK")
                    form.TSM_Sync.PerformClick()
                    Assert.Contains("Downloaded files and updated local folder", said(1))
                    Assert.Equal({"firmware_250101000000.zip"}, Directory.GetFiles(DirectoryDownload).Select(AddressOf Path.GetFileName))
                    Assert.Equal({"PRO (v1.1.0.0).hex"}, Directory.GetFiles(DirectoryFirmware).Select(AddressOf Path.GetFileName))

                    ' The local newest now matches the remote newest, so nothing is fetched.
                    said = Answer("Yes", "OK")
                    form.TSM_Sync.PerformClick()
                    Assert.Contains("The firmware folder is already updated", said(1))

                    ' a newer zip that cannot be read leaves the firmware folder as it was
                    File.WriteAllText(Path.Combine(served, "firmware_260101000000.zip"), "not a zip")
                    said = Answer("Yes", "OK")
                    form.TSM_Sync.PerformClick()
                    Assert.Contains("Error during download", said(1))
                    Assert.Equal({"PRO (v1.1.0.0).hex"}, Directory.GetFiles(DirectoryFirmware).Select(AddressOf Path.GetFileName))

                    ' listed by the server, but no file behind the name
                    Process.Start("ln", String.Format("-s missing ""{0}""", Path.Combine(served, "firmware_270101000000.zip"))).WaitForExit()
                    ' The server cannot read the dangling link, so it answers 404 for a name it
                    ' has just listed.
                    said = Answer("Yes", "OK")
                    form.TSM_Sync.PerformClick()
                    Assert.Contains("Error during download", said(1))

                    ' no server at the address
                    URL_HTTPS = "http://127.0.0.1:18081/"
                    ' Nothing listens on this port, so the list request itself fails.
                    said = Answer("Yes", "OK")
                    form.TSM_Sync.PerformClick()
                    Assert.Contains("Error during download", said(1))
                End Sub)
        Finally
            ' Killing the server frees port 18080 even when an assertion fails.
            server.Kill()
        End Try
    End Sub

    <Fact>
    Public Sub FirstStartUnpacksTheNewestZipShippedBesideTheProgram()
        FirstStart()
        ' Zips shipped in the program's Firmware folder are both copied to Download on first
        ' start, but only the newest is unpacked.
        Dim shipped As String() = {Path.Combine(ProgramDir, "Firmware", "firmware_240101000000.zip"), Path.Combine(ProgramDir, "Firmware", "firmware_250101000000.zip")}
        WriteZip(shipped(0), "PRO (v1.0.0.0).hex")
        WriteZip(shipped(1), "PRO (v1.1.0.0).hex")
        Try
            Run(Sub(form)
                    Assert.Equal(2, Directory.GetFiles(DirectoryDownload).Length)
                    Assert.Equal({"PRO (v1.1.0.0).hex"}, Directory.GetFiles(DirectoryFirmware).Select(AddressOf Path.GetFileName))
                End Sub)
        Finally
            ' Removed so other tests' first start finds no shipped zips.
            File.Delete(shipped(0))
            File.Delete(shipped(1))
        End Try
    End Sub

    <Fact>
    Public Sub TheNewestZipIsChosenByTheDateInItsName()
        FirstStart()
        Dim folder As String = Directory.CreateDirectory(DirectoryDownload).FullName
        ' Only the first two names are valid: ten digits, a non-digit, another prefix or another
        ' extension rule a name out, even where its digits read newer.
        Dim names As String() = {"firmware_240101000000.zip", "firmware_250102030405.zip", "firmware_2601010000.zip", "firmware_26010100000x.zip", "update_270101000000.zip", "firmware_280101000000.txt"}
        For Each name As String In names
            File.WriteAllText(Path.Combine(folder, name), "")
        Next
        Run(Sub(form)
                Assert.Equal("firmware_250102030405.zip", form.RestituiscoFileZipLocalePiuRecente(folder))
                Assert.Equal("firmware_250102030405.zip", form.TrovoFilePiuRecenteDellaLista(names.ToList()))
                ' An empty string when no name in the list is valid.
                Assert.Equal("", form.TrovoFilePiuRecenteDellaLista(New List(Of String) From {"firmware_2601010000.zip", "notes.txt"}))
                ' True only when the remote name is strictly newer; equal or older gives False.
                Assert.True(form.ConfrontoDateRemotoVsLocal("firmware_250102030405.zip", "firmware_250102030404.zip"))
                Assert.False(form.ConfrontoDateRemotoVsLocal("firmware_250102030405.zip", "firmware_250102030405.zip"))
                Assert.False(form.ConfrontoDateRemotoVsLocal("firmware_240101000000.zip", "firmware_250102030405.zip"))
            End Sub)
    End Sub

End Class
