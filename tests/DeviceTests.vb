Imports System.Reflection
Imports SW_DFU_Update

''' <summary>
''' Drives Form1 against the device process that RunWithDevice joins at PORT; each test starts with
''' FirstStart, so folders, parameters and the device's DFU state begin fresh.
''' </summary>
Public Class DeviceTests

    <Fact>
    Public Sub ConnectReadsTheDeviceOnTheChosenPortAndClosesWithoutIt()
        FirstStart()
        SP_PortCom = PORT
        RunWithDevice("v1.0.0.0", Sub(form)
                                      form.Bt_Connect.PerformClick()
                                      ' The text starts with the port name, then the reply lines
                                      ' joined by CR LF; each line arrives in two pieces, so this
                                      ' also checks they are put back together.
                                      Assert.StartsWith(PORT & vbCrLf & "Device: ""Stand-in""" & vbCrLf & "Type: ""PRO""", form.Tb_GetInfo.Text)
                                      Assert.Equal(PORT & " OPEN", form.TSS_COM.Text)
                                      Assert.Equal(Color.Green, form.TSS_COM.BackColor)
                                      ' With the device stopped and its link removed, the second
                                      ' click leaves the status reading CLOSE in red.
                                      StopDevice()
                                      form.Bt_Connect.PerformClick()
                                      Assert.EndsWith("CLOSE", form.TSS_COM.Text)
                                      Assert.Equal(Color.Red, form.TSS_COM.BackColor)
                                  End Sub)
    End Sub

    <Fact>
    Public Sub AutomaticSearchFindsTheDevicesPort()
        FirstStart()
        ' SP_PortCom stays COM1, so an OPEN status on PORT shows the search found the device on
        ' its own.
        fg_autoconnect = True
        RunWithDevice("v1.0.0.0", Sub(form)
                                      form.Bt_Connect.PerformClick()
                                      Assert.Equal(PORT & " OPEN", form.TSS_COM.Text)
                                      Assert.Contains("Version: v1.0.0.0", form.Tb_GetInfo.Text)
                                  End Sub)
    End Sub

    <Fact>
    Public Sub DfuModeAuthenticatesAndPutsTheDeviceInDfuModeAfterAConnect()
        FirstStart()
        SP_PortCom = PORT
        RunWithDevice("v1.0.0.0", Sub(form)
                                      ' Answer is set up before each click because the click shows
                                      ' a modal dialog and returns only once the timer has
                                      ' answered it; before Connect the form just reports the port
                                      ' is not open.
                                      Dim said As List(Of String) = Answer("OK")
                                      form.Bt_DFUmode.PerformClick()
                                      Assert.Contains("Serial Port Not Open", said(0))
                                      form.Bt_Connect.PerformClick()
                                      said = Answer("WAIT")
                                      form.Bt_DFUmode.PerformClick()
                                      Assert.Contains("Please press button on", said(0))
                                      ' The device answers OK only to a non-empty password and
                                      ' enters DFU mode only after that, so the dfu file in DfuDir
                                      ' proves authentication came before UpdateFirmware.
                                      Assert.EndsWith("FactoryAuthentification: OK" & vbCrLf, form.Tb_GetInfo.Text)
                                      Assert.Equal("Bootloader", form.TSS_COM.Text)
                                      Assert.True(File.Exists(Path.Combine(DfuDir, "dfu")))
                                  End Sub)
    End Sub

    <Fact>
    Public Sub ConnectOffersANewerHexFileOnlyToADeviceAtOrAboveTheMinimum()
        FirstStart()
        SP_PortCom = PORT
        Directory.CreateDirectory(DirectoryFirmware)
        Dim hex As String = Path.Combine(DirectoryFirmware, "PRO (v1.1.0.0).hex")
        File.WriteAllText(hex, "")
        Dim offers As New Dictionary(Of String, List(Of String))
        For Each version As String In {"v1.0.0.0", "v1.1.0.0", "v0.9.0.0", "no list"}
            If version = "no list" Then
                File.Delete(Path.Combine(DirectoryFirmware, "PRO_firmware_files.txt"))
            Else
                File.WriteAllText(Path.Combine(DirectoryFirmware, "PRO_firmware_files.txt"), "BASE;v2.0.0.0" & vbCrLf & "PRO;v1.0.0.0")
            End If
            RunWithDevice(If(version = "no list", "v1.0.0.0", version), Sub(form)
                                                                            offers(version) = Answer(If(version = "v1.1.0.0", "OK", "No"))
                                                                            form.Bt_Connect.PerformClick()
                                                                            If version = "v1.0.0.0" Then Assert.Equal(hex, form.Tb_SelectedFile.Text)
                                                                        End Sub)
        Next
        ' CR is removed because the dialog text breaks lines with CR LF; the dialog shows the
        ' versions with a capital V.
        Assert.Contains("Current FW version: V1.0.0.0" & vbLf & "Version available: V1.1.0.0", offers("v1.0.0.0")(0).Replace(vbCr, ""))
        Assert.Contains("The device is up-to-date", offers("v1.1.0.0")(0))
        Assert.Empty(offers("v0.9.0.0"))
        Assert.Empty(offers("no list"))
    End Sub

    <Fact>
    Public Sub VersionRules()
        FirstStart()
        Run(Sub(form)
                ' Parts are compared as numbers, so 1.10 beats 1.9 where a text comparison would
                ' not; equal versions are not greater.
                Assert.True(CallPrivate(form, "VersioneMaggiore", "1.10.0.0", "1.9.0.0"))
                Assert.False(CallPrivate(form, "VersioneMaggiore", "1.1.0.0", "1.1.0.0"))
                Assert.False(CallPrivate(form, "VersioneMaggiore", "1.0.9.9", "1.1.0.0"))

                ' The first version passes when it is at or above the second, which must start
                ' with v; both need four numeric parts, so 1.1.0 and 1.x.0.0 fail.
                Assert.True(CallPrivate(form, "ControlloVersioneMinima", "1.2.0.0", "v1.1.9.9"))
                Assert.True(CallPrivate(form, "ControlloVersioneMinima", "1.1.0.0", "v1.1.0.0"))
                Assert.False(CallPrivate(form, "ControlloVersioneMinima", "1.0.9.9", "v1.1.0.0"))
                Assert.False(CallPrivate(form, "ControlloVersioneMinima", "1.1.0.0", "1.1.0.0"))
                Assert.False(CallPrivate(form, "ControlloVersioneMinima", "1.1.0", "v1.1.0.0"))
                Assert.False(CallPrivate(form, "ControlloVersioneMinima", "1.x.0.0", "v1.1.0.0"))

                Dim lines As New List(Of String) From {"Device: x", "Type: ""PRO""", "S/N: 1", "Version: v1.0.0.0", "From: x", "Manufacturer1: x", "Manufacturer2: x", "GUID: " & GUID, """Operating System"": x", """File System"": x", """USB System"": x", """C++ Compiler"": x"}
                ' receivedLines is a private shared field, so the reply is put there directly
                ' instead of arriving over the port.
                Dim received As FieldInfo = GetType(Form1).GetField("receivedLines", BindingFlags.Static Or BindingFlags.NonPublic)
                received.SetValue(Nothing, lines)
                Assert.True(CallPrivate(form, "VerifyDeviceInformation", PORT))
                Assert.Equal("1.0.0.0", Dispositivo_FW_Version)
                ' The Version line needs the leading v and all four parts.
                For Each wrong As String In {"Version: 1.0.0.0", "Version: v1.0.0", "Version: v1"}
                    lines(3) = wrong
                    Assert.False(CallPrivate(form, "VerifyDeviceInformation", PORT))
                Next
                ' Dropping the last of the twelve lines also fails the check.
                lines.RemoveAt(11)
                Assert.False(CallPrivate(form, "VerifyDeviceInformation", PORT))

                Directory.CreateDirectory(DirectoryFirmware)
                Assert.Equal("", CallPrivate(form, "RicercaFileFirmware"))
                File.WriteAllText(Path.Combine(DirectoryFirmware, "PRO_firmware_files.txt"), "BASE;v2.0.0.0" & vbCrLf & "PRO;v1.5.0.0" & vbCrLf)
                Dispositivo_Type = "PRO"
                ' The version comes from the line whose first field equals Dispositivo_Type; a
                ' type with no line gives an empty string.
                Assert.Equal("v1.5.0.0", CallPrivate(form, "RicercaFileFirmware"))
                Dispositivo_Type = "OTHER"
                Assert.Equal("", CallPrivate(form, "RicercaFileFirmware"))
            End Sub)
    End Sub

    <Fact>
    Public Sub PasswordFromTheDevicesGuid()
        FirstStart()
        Run(Sub(form)
                ' Worked out by hand: XORs of digits 17^18, 16^21, 15^24, 14^27 give 1A 07 00 75,
                ' interleaved with digits 24, 21, 27, 18 and 30 to 33 of the GUID.
                Assert.Equal("01D-50A071002676", CallPrivate(form, "GeneratePasswordsFromGUID", GUID))
            End Sub)
    End Sub

End Class
