Imports SW_DFU_Update

''' <summary>
''' Checks the main window's start state and that menu settings persist through Parameters.ini.
''' </summary>
Public Class MainWindowTests

    <Fact>
    Public Sub StartShowsTheMainWindowInEnglishWithThePortClosed()
        FirstStart()
        Run(Sub(form)
                ' The title is the program name with the assembly version in brackets.
                Assert.Equal(String.Format("SW DFU Update [{0}]", SW_DFU_Update.My.Application.Info.Version), form.Text)
                Assert.Equal("Device Firmware Update", form.Lb_Text.Text)
                Assert.Equal({"Connect", "Select file", "DFU mode", "Upload"}, {form.Bt_Connect.Text, form.Bt_SelectFile.Text, form.Bt_DFUmode.Text, form.Bt_Upload_API.Text})
                ' Defaults from FirstStart: COM1, closed, red.
                Assert.Equal("COM1 CLOSE", form.TSS_COM.Text)
                Assert.Equal(Color.Red, form.TSS_COM.BackColor)
            End Sub)
    End Sub

    <Fact>
    Public Sub SettingsMadeInTheMenusSurviveARestart()
        FirstStart()
        RunWithDevice("v1.0.0.0", Sub(form)
                                      Dim listed As Boolean = False
                                      ' The action fills the serial setup dialog when it opens;
                                      ' listed records whether PORT, present while the device link
                                      ' exists, was offered.
                                      Answer(Sub(dialog)
                                                 Dim serial As FormImpostaConnessioneSeriale = dialog
                                                 listed = serial.Cb_PortName.Items.Contains(PORT)
                                                 serial.Cb_PortName.Text = PORT
                                                 ' the list opened again and closed with no new choice
                                                 GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(serial.Cb_PortName, {EventArgs.Empty})
                                                 serial.Chb_AutoSearch.Checked = True
                                                 serial.Bt_Apply.PerformClick()
                                             End Sub)
                                      form.TSM_SerialConnectionSetup.PerformClick()
                                      Assert.True(listed)
                                      ' Setting Checked directly, with no click, must still save
                                      ' the flag.
                                      form.TSM_RunAsAdim.Checked = True
                                      form.TSM_AutoUpload.Checked = True
                                      Assert.False(form.Bt_Upload_API.Visible)
                                  End Sub)
        ' The globals go back to defaults, so what the next Run shows can only come from
        ' Parameters.ini.
        SP_PortCom = "COM1"
        fg_autoconnect = False
        fg_runas = False
        fg_autoupload = False
        Run(Sub(form)
                Assert.Equal(PORT & " CLOSE", form.TSS_COM.Text)
                Assert.True(fg_autoconnect)
                Assert.Equal("Run as Administrator: ENABLED", form.TSM_RunAsAdim.Text)
                Assert.Equal("Automatic mode: ENABLED", form.TSM_AutoUpload.Text)
                ' In automatic mode the file selection and upload buttons stay hidden.
                Assert.False(form.Bt_SelectFile.Visible)
            End Sub)
    End Sub

End Class
