Imports SW_DFU_Update

Public Class UploadTests

    ''' <summary>
    ''' Each byte is (i * 37) Mod 256 for i from 0 to 39, so the 40 values stay in byte range; for
    ''' example, i = 7 gives 259 Mod 256 = 3.
    ''' </summary>
    ReadOnly Firmware As Byte() = Enumerable.Range(0, 40).Select(Function(i) CByte(i * 37 Mod 256)).ToArray()

    ''' <summary>
    ''' Reads the image the simulated device wrote into DfuDir, so tests can compare it byte for
    ''' byte with Firmware.
    ''' </summary>
    Private Function Flash() As Byte()
        Return File.ReadAllBytes(Path.Combine(DfuDir, "flash.bin"))
    End Function

    <Fact>
    Public Sub UploadWritesTheSelectedFileAndTheToolStartsTheDevice()
        FirstStart()
        SP_PortCom = PORT
        Dim hex As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName() & ".hex")
        WriteHex(hex, Firmware)
        ' The replies are queued before each click that shows dialogs, so the click can run to
        ' completion; said receives the dialog texts in the order they appear.
        RunWithDevice("v1.0.0.0", Sub(form)
                                      form.Bt_Connect.PerformClick()
                                      Answer("WAIT")
                                      form.Bt_DFUmode.PerformClick()
                                      form.filePath = hex
                                      Dim said As List(Of String) = Answer("OK", "Exit")
                                      form.Bt_Upload_API.PerformClick()
                                      Assert.Contains("Upload completed", said(0))
                                      Assert.Contains("To complete the upload follow these steps", said(1))
                                      Assert.False(form.Visible)
                                  End Sub)
        ' The flashed image must equal the 40 source bytes exactly, and no "dfu" file may remain
        ' in DfuDir afterwards.
        Assert.Equal(Firmware, Flash())
        Assert.False(File.Exists(Path.Combine(DfuDir, "dfu")))
    End Sub

    <Fact>
    Public Sub AnsweringYesToTheOfferRunsTheWholeUpdate()
        FirstStart()
        SP_PortCom = PORT
        Directory.CreateDirectory(DirectoryFirmware)
        File.WriteAllText(Path.Combine(DirectoryFirmware, "PRO_firmware_files.txt"), "PRO;v1.0.0.0")
        WriteHex(Path.Combine(DirectoryFirmware, "PRO (v1.1.0.0).hex"), Firmware)
        RunWithDevice("v1.0.0.0", Sub(form)
                                      Dim said As List(Of String) = Answer("Yes", "WAIT", "OK", "Exit")
                                      form.Bt_Connect.PerformClick()
                                      Assert.Contains("Upload completed", said(2))
                                      ' Exactly four dialogs must appear, one for each queued
                                      ' reply from Yes through Exit.
                                      Assert.Equal(4, said.Count)
                                  End Sub)
        Assert.Equal(Firmware, Flash())
    End Sub

    <Fact>
    Public Sub UploadNeedsAFileADeviceInDfuModeAndAGoodHexFile()
        FirstStart()
        SP_PortCom = PORT
        Dim hex As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName() & ".hex")
        ' The hex file is written broken on purpose, so even the final attempt must not flash
        ' anything.
        WriteHex(hex, Firmware, broken:=True)
        RunWithDevice("v1.0.0.0", Sub(form)
                                      Dim said As List(Of String) = Answer("OK")
                                      form.Bt_Upload_API.PerformClick()
                                      Assert.Contains("Please select a file first", said(0))

                                      ' A file is set here, but the device is not yet in DFU mode,
                                      ' so the upload must leave the button enabled.
                                      form.filePath = hex
                                      said = Answer("OK", "OK")
                                      form.Bt_Upload_API.PerformClick()
                                      Assert.True(form.Bt_Upload_API.Enabled)

                                      form.Bt_Connect.PerformClick()
                                      Answer("WAIT")
                                      form.Bt_DFUmode.PerformClick()
                                      said = Answer("OK", "OK")
                                      form.Bt_Upload_API.PerformClick()
                                      Assert.True(form.Bt_Upload_API.Enabled)
                                      ' Once in DFU mode, the broken file must produce no recorded
                                      ' dialog text and must keep the button enabled.
                                      Assert.Empty(said)
                                  End Sub)
        ' None of the three attempts may create flash.bin.
        Assert.False(File.Exists(Path.Combine(DfuDir, "flash.bin")))
    End Sub

End Class
