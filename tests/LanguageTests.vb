Imports SW_DFU_Update

Public Class LanguageTests

    <Fact>
    Public Sub ItalianTranslatesTheWindowSurvivesARestartAndHasItsHelpPage()
        FirstStart()
        Run(Sub(form)
                ' Choosing Italian changes the texts at once and saves Language to Parameters.ini,
                ' as checked after this Run.
                form.TSM_ITA.PerformClick()
                Assert.Equal({"Aggiornamento firmware del dispositivo", "Percorso:", "Connetti", "Impostazioni", "Italian"}, {form.Lb_Text.Text, form.Lb_SelectedFile.Text, form.Bt_Connect.Text, form.TSM_Setups.Text, form.TSM_Lang.Text})
                Assert.Equal("Modalità automatica: DISABILITATO", form.TSM_AutoUpload.Text)
                form.TSM_Help.PerformClick()
                Dim help As FormHelpView = Application.OpenForms.OfType(Of FormHelpView)().Single()
                ' Mono's WebBrowser has no engine, so the page is only checked where the form looks for it
                Assert.True(File.Exists(Path.Combine(ProgramDir, "Help", Language, "Home.htm")))
                help.Close()
            End Sub)
        Assert.Contains("Language=ITA", File.ReadAllLines(Path.Combine(DirectoryIni, "Parameters.ini")))
        ' Only the variable is reset; Italian text in the next Run shows the form reads the saved
        ' file at start.
        Language = "ENG"
        Run(Sub(form)
                Assert.Equal("Connetti", form.Bt_Connect.Text)
                form.TSM_ENG.PerformClick()
                Assert.Equal("Connect", form.Bt_Connect.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub ABrokenDictionaryFallsBackToBuiltInEnglish()
        FirstStart()
        Dim user As String = Path.Combine(ProgramDir, "languages", "USER.lng")
        Dim shipped As String = File.ReadAllText(user)
        ' One good and one malformed line: the whole dictionary is dropped for built-in English,
        ' so even the good StringaTesto(11) is not used.
        File.WriteAllText(user, "StringaTesto(11) = Collega" & vbCrLf & "StringaTesto(1x) = Rotto" & vbCrLf)
        Try
            Run(Sub(form)
                    ' German first, so a fallback to English is visible rather than left over.
                    form.TSM_TED.PerformClick()
                    Assert.Equal("Verbinden", form.Bt_Connect.Text)
                    form.TSM_USER.PerformClick()
                    Assert.Equal({"Device Firmware Update", "Connect", "Setup"}, {form.Lb_Text.Text, form.Bt_Connect.Text, form.TSM_Setups.Text})
                End Sub)
        Finally
            ' Restores the shipped dictionary for later tests even when an assertion fails.
            File.WriteAllText(user, shipped)
        End Try
    End Sub

End Class
