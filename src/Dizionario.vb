''' <summary>
''' Loads the program's interface texts into one shared array of 151 numbered slots, either from a
''' per-language text file or from built-in English strings. CaricaDizionario reduces the language
''' setting held in Variabili.Language to a short code and reads the matching file from the
''' "languages" folder beside the executable. It then turns each line of the form StringaTesto(n) =
''' text into an entry at slot n. RecuperoStringhe writes English defaults into a fixed set of
''' slots. Both write to the same array, so for any slot they share, whichever runs last decides the
''' text.
''' </summary>
Module Dizionario

    ''' <summary>
    ''' Valid indices run from 0 to 150. A slot that nothing assigns stays Nothing. An index above
    ''' 150 in a language file throws, which makes CaricaDizionario return False.
    ''' </summary>
    Public StringaTesto(150) As String

    ''' <summary>
    ''' Returns True when the whole file is parsed and False on any exception. Entries stored before
    ''' the failing line stay in the array.
    ''' </summary>
    Public Function CaricaDizionario() As Boolean
        Dim Dizionario As String = ""


        Try


            ' The tests run in this order, so a value holding several codes takes the first match;
            ' for example "USER_ITA" becomes "USER". If no code matches, Language is left
            ' unchanged and no Case below is taken. Dizionario then stays empty, no entry is
            ' written, and the function still returns True.
            If Variabili.Language.Contains("USER") = True Then
                Variabili.Language = "USER"
            ElseIf Variabili.Language.Contains("ITA") = True Then
                Variabili.Language = "ITA"
            ElseIf Variabili.Language.Contains("ENG") = True Then
                Variabili.Language = "ENG"
            ElseIf Variabili.Language.Contains("TED") = True Then
                Variabili.Language = "TED"
            ElseIf Variabili.Language.Contains("ESP") = True Then
                Variabili.Language = "ESP"
            ElseIf Variabili.Language.Contains("FRA") = True Then
                Variabili.Language = "FRA"
            ElseIf Variabili.Language.Contains("JAP") = True Then
                Variabili.Language = "JAP"
            End If

            Select Case Variabili.Language

                Case "USER"
                    ' Builds a path such as <app folder>/languages/USER.lng and reads it as UTF-8.
                    ' If the file is missing or unreadable, the exception leads to a return of
                    ' False.
                    Dizionario = IO.File.ReadAllText(String.Format("{0}{1}languages{2}USER.lng", My.Application.Info.DirectoryPath, IO.Path.DirectorySeparatorChar, IO.Path.DirectorySeparatorChar), System.Text.Encoding.UTF8)
                Case "TED"
                    Dizionario = IO.File.ReadAllText(String.Format("{0}{1}languages{2}TED.lng", My.Application.Info.DirectoryPath, IO.Path.DirectorySeparatorChar, IO.Path.DirectorySeparatorChar), System.Text.Encoding.UTF8)
                Case "ITA"
                    Dizionario = IO.File.ReadAllText(String.Format("{0}{1}languages{2}ITA.lng", My.Application.Info.DirectoryPath, IO.Path.DirectorySeparatorChar, IO.Path.DirectorySeparatorChar), System.Text.Encoding.UTF8)
                Case "ENG"
                    Dizionario = IO.File.ReadAllText(String.Format("{0}{1}languages{2}ENG.lng", My.Application.Info.DirectoryPath, IO.Path.DirectorySeparatorChar, IO.Path.DirectorySeparatorChar), System.Text.Encoding.UTF8)
                Case "FRA"
                    Dizionario = IO.File.ReadAllText(String.Format("{0}{1}languages{2}FRA.lng", My.Application.Info.DirectoryPath, IO.Path.DirectorySeparatorChar, IO.Path.DirectorySeparatorChar), System.Text.Encoding.UTF8)
                Case "ESP"
                    Dizionario = IO.File.ReadAllText(String.Format("{0}{1}languages{2}ESP.lng", My.Application.Info.DirectoryPath, IO.Path.DirectorySeparatorChar, IO.Path.DirectorySeparatorChar), System.Text.Encoding.UTF8)
                Case "JAP"
                    Dizionario = IO.File.ReadAllText(String.Format("{0}{1}languages{2}JAP.lng", My.Application.Info.DirectoryPath, IO.Path.DirectorySeparatorChar, IO.Path.DirectorySeparatorChar), System.Text.Encoding.UTF8)
            End Select

            ' Splits on CR and then strips LF from each piece, so CRLF line endings give one clean
            ' entry per line.
            Dim LineaDizionario() As String = Dizionario.Split(Chr(13))
            For Riga = 0 To LineaDizionario.Length - 1
                If LineaDizionario(Riga).Contains(Chr(10)) = True Then
                    LineaDizionario(Riga) = LineaDizionario(Riga).Replace(Chr(10), "")
                End If
                ' The text is trimmed first, so indented comment lines are still seen as comments
                ' by the next test.
                LineaDizionario(Riga) = LineaDizionario(Riga).Trim

                ' Lines that begin with an apostrophe are treated as comments and skipped.
                If LineaDizionario(Riga).StartsWith("'") = False Then

                    If LineaDizionario(Riga).Contains("StringaTesto(") = True Then
                        ' Only the text between the first and second "=" becomes the value. A line
                        ' that contains "StringaTesto(" but no "=" has no Linea(1), and that
                        ' throws.
                        Dim Linea As String() = LineaDizionario(Riga).Split("=")
                        Dim Numero As String = Linea(0).Replace("StringaTesto(", "")
                        Numero = Numero.Replace(")", "")
                        Numero = Numero.Trim
                        ' This is an implicit String-to-Integer conversion, so a non-numeric index
                        ' throws and the function returns False. For example, "StringaTesto(12) =
                        ' Disconnetti" gives Numero "12" and testo "Disconnetti", and slot 12 is
                        ' set to that text.
                        Dim convertito As Integer = Numero
                        Dim testo As String = Linea(1)
                        testo = testo.Trim
                        ' If an index appears more than once in the file, the later line
                        ' overwrites the earlier one.
                        StringaTesto(convertito) = testo
                    End If

                End If

            Next


        Catch ex As Exception
            Return False
        End Try

        Return True

    End Function

    ''' <summary>
    ''' Sets English text only for the indices listed below. Gaps such as 2, 36 to 39 and 48 to 69
    ''' are not touched here and keep whatever they already held.
    ''' </summary>
    Public Sub RecuperoStringhe()

        StringaTesto(0) = "DFU"   'DFU nome tab
        StringaTesto(1) = "Device Firmware Update"    'Device Firmware Update  titolo tab
        StringaTesto(3) = "Select file"       ' Select file bottone
        StringaTesto(4) = "Upload"       ' Upload bottone
        StringaTesto(5) = "Find COM"       ' Find COM bottone
        StringaTesto(6) = "Setup"    '  Tab Setup
        StringaTesto(7) = "Serial connection setup"       ' Serial connection setup barra
        StringaTesto(8) = "Automatic search"       ' Automatic search bottone
        StringaTesto(9) = "DFU"       ' DFU  procedura
        StringaTesto(10) = "Select a hex file"       ' Select a hex file
        StringaTesto(11) = "Connect"       '  connetti tasto bottone
        StringaTesto(12) = "Disconnect"       '   Disconnetti tasto bottone
        StringaTesto(13) = "Write flash"       '      Write flash  messaggio
        StringaTesto(14) = "DFU mode"
        StringaTesto(15) = "Please press button on. Please note Display will be off"
        StringaTesto(16) = "Upload completed"
        StringaTesto(17) = "Error during process startup:"       ' Failed during process startup:  barra errore
        StringaTesto(18) = "Exit"    '  Exit
        StringaTesto(19) = "Connection properties"       '   Tab Setup SErial connection setup
        StringaTesto(20) = "Handshake"       '    Handshake rts dtr
        StringaTesto(21) = "RTS signal"       '  rts signal
        StringaTesto(22) = "DTR signal"       '  dtr signal
        StringaTesto(23) = "Port:"       ' Port: 
        StringaTesto(24) = "Bits per second:"       '   Bits per second:
        StringaTesto(25) = "Data bits:"       '    Data bits:
        StringaTesto(26) = "Parity:"       '    Parity:
        StringaTesto(27) = "Stop bits:"       '   Stop bits:
        StringaTesto(28) = "Apply"       ' tasto Apply  bottone
        StringaTesto(29) = "Please select a file first"       ' messages box select a file 
        StringaTesto(30) = "Help"    ' Tab Help
        StringaTesto(31) = "To complete the upload follow these steps"    ' testo box 
        StringaTesto(32) = "On the device press the button ON-OFF"    ' testo box
        StringaTesto(33) = "CONTINUE"       ' bottone
        StringaTesto(34) = "THEN press the CONTINUE button and wait for the update to complete"    '  testo box
        StringaTesto(35) = "WAIT"       ' tasto bottone
        StringaTesto(40) = "Path:"   '  Path:   testo box select a file 
        StringaTesto(41) = "Clear All"       ' box seleziona file
        StringaTesto(42) = "Ctrl+X"       ' tab help 
        StringaTesto(43) = "Select the file for the update"       ' tab help testo box
        StringaTesto(44) = "Prepare the device for the update"       ' tab help testo box
        StringaTesto(45) = "Send the file to the device for the update"       ' tab help testo box
        StringaTesto(47) = "Connect to the device and read the configuration parameters from the external memory"
        StringaTesto(70) = "Serial Port Not Open"
        StringaTesto(71) = "Current FW version:"
        StringaTesto(72) = "Version available:"
        StringaTesto(73) = "The device is up-to-date"
        StringaTesto(74) = "Run as Administrator"
        StringaTesto(75) = "Do you want to continue with the update?"
        StringaTesto(76) = "ENABLED"
        StringaTesto(77) = "DISABLED"
        StringaTesto(78) = "Automatic mode"
        StringaTesto(79) = "The display stays off: only a USB connection is established in this state."
        ' Indices jump from 79 to 86 and then to 89, 93 to 95, and 108 to 109. A language file
        ' must use these same numbers for its entries to reach the same interface texts.
        StringaTesto(86) = "Synchronise"
        StringaTesto(89) = "Synchronise local files with server"
        StringaTesto(93) = "Downloaded files and updated local folder"
        StringaTesto(94) = "Error during download"
        StringaTesto(95) = "The firmware folder is already updated"
        StringaTesto(108) = "With synchronisation you can check if there are updates available"
        StringaTesto(109) = "Do you want to continue?"

    End Sub

End Module
