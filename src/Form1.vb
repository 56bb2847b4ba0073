Imports System.IO
Imports System.IO.Compression
Imports System.Net
Imports System.Runtime.InteropServices
Imports System.Threading

''' <summary>
''' Runs a firmware-update window for a device on a serial port. Connessione sends
''' GetDeviceInformation, and ReadLinesWithTimeout fills receivedLines, which
''' VerifyDeviceInformation checks and copies into ReceivedData, Dispositivo_Type and
''' Dispositivo_FW_Version. The version is checked against a minimum from a text file and against
''' the .hex files in the firmware folder, and the user may accept an update. An accepted update
''' then needs, in order, authentication from the GUID kept in ReceivedData, the UpdateFirmware
''' command and a DFU flash of filePath. A separate menu copies dated firmware zip archives from an
''' HTTPS listing into the firmware folder.
''' </summary>
Public Class Form1
    ''' <summary>
    ''' True while Form1_Load runs. Load sets the Checked state of the menu items, which raises
    ''' CheckStateChanged, and the handlers return early on this flag so that loading does not
    ''' overwrite the saved parameters.
    ''' </summary>
    Private fg_load As Boolean = True
    ''' <summary>
    ''' Codes shared by SetWindowsState and GetWindowState. MINIMIZED means the form is shrunk to
    ''' MinimumSize, not minimized to the taskbar.
    ''' </summary>
    Const WINDOW_STATE_NORMAL As Integer = 0
    Const WINDOW_STATE_MINIMIZED As Integer = 1
    Const WINDOW_STATE_MAXIMIZED As Integer = 2
    ''' <summary>
    ''' Status words appended after the port name in TSS_COM. SetStatusCOM picks colours by
    ''' case-insensitive substring, and GetStatusCOM maps the label text back to one of these four
    ''' values.
    ''' </summary>
    Const SERIALPORT_BOOTLOADER As String = "BOOTLOADER"
    Const SERIALPORT_OPEN As String = "OPEN"
    Const SERIALPORT_CLOSE As String = "CLOSE"
    Const SERIALPORT_SEARCH As String = "SEARCH"
    'Variabili
    Public filePath As String
    ''' <summary>
    ''' Factory key derived from the device GUID by DeviceAuthentication. It is empty until
    ''' authentication has run, and EnterDFUMode sends UpdateFirmware only while it is non-empty.
    ''' </summary>
    Private WerksAutentifizierung As String
    Private Shared receivedBytes As New List(Of Byte)
    ''' <summary>
    ''' Lines from the last ReadLinesWithTimeout call. That call replaces the whole list, so
    ''' VerifyDeviceInformation always sees the reply to the most recent request only.
    ''' </summary>
    Private Shared receivedLines As New List(Of String)
    Private Shared readComplete As Boolean = False
    Private Shared readLock As Object = New Object()

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Looks for the device and returns True only when a port answered with a valid information
    ''' block. With fg_autoconnect every port from GetSerialPortName is tried in turn; otherwise
    ''' only the configured SP_PortCom is tried. Whatever happens, the port is closed before
    ''' returning, so later steps such as AbilitaDFUMode must reopen it.
    ''' </summary>
    Private Function Connessione() As Boolean
        ' The port is closed first because SetSerialPort1 changes PortName and the other settings,
        ' which cannot be changed while the port is open.
        If ProLine_Interface.IsOpen Then
            ProLine_Interface.Close()
        End If
        Tb_GetInfo.Text = ""
        ' ReceivedData is cleared so that DeviceAuthentication later parses only the GUID of the
        ' device found in this search.
        ReceivedData = ""
        Me.Refresh()
        Dim result As Boolean
        Dim portFound As String = ""
        If fg_autoconnect Then
            Dim portList As List(Of String) = GetSerialPortName()
            For Each portName As String In portList
                Try
                    ' The shared SP_PortCom is overwritten with each candidate. Because the loop
                    ' exits at the first match, afterwards it holds the port that was found, or
                    ' the last port tried.
                    SP_PortCom = portName
                    SetSerialPort1(SP_PortCom, SP_BaudRate, SP_DataBits, SP_Parity, SP_DataBitStop, SP_Handshake)
                    SetStatusCOM(SP_PortCom & " " & SERIALPORT_SEARCH)
                    Me.Refresh()
                    If Not ProLine_Interface.IsOpen Then
                        ProLine_Interface.Open()
                    End If
                    Tb_GetInfo.Text = ""
                    ReceivedData = ""
                    ' The request is answered with one line per field. The call waits up to 2000
                    ' ms for 12 lines, which is the layout VerifyDeviceInformation checks.
                    ProLine_Interface.Write("GetDeviceInformation: 0" & vbCrLf)
                    ReadLinesWithTimeout(2000, 12)
                    If VerifyDeviceInformation(portName) Then
                        portFound = portName
                        SetStatusCOM(portFound & " " & SERIALPORT_OPEN)
                        Me.Refresh()
                        ' An empty result means the firmware list file or its entry for this
                        ' device type is missing. In that case the version checks and the update
                        ' prompt are skipped entirely.
                        Dim minVersion As String = RicercaFileFirmware()
                        If minVersion <> "" Then
                            ' The device version has already lost its "v", but the minimum keeps
                            ' it, and ControlloVersioneMinima requires a leading lowercase "v".
                            ' The value is lowercased here for that reason.
                            If ControlloVersioneMinima(Dispositivo_FW_Version, minVersion.ToLowerInvariant()) Then
                                ' The prompt in this call sets fg_autoaggiornamento, and the
                                ' branch below reads it. The returned Boolean is ignored. If no
                                ' .hex file matches the device type, the flag keeps whatever value
                                ' it had before.
                                VerificaFw_Aggiornamento(Dispositivo_Type, Dispositivo_FW_Version)
                                ' A value of 1 means the user accepted the update. The manual
                                ' buttons are disabled, the device is authenticated and switched
                                ' to DFU, the file is flashed through the API, and InviaFirmware
                                ' closes the form.
                                If fg_autoaggiornamento = 1 Then
                                    Bt_SelectFile.Enabled = False
                                    Bt_DFUmode.Enabled = False
                                    Bt_Upload_API.Enabled = False
                                    AbilitaDFUMode()
                                    If InviaFirmwareAPI() Then
                                        InviaFirmware()
                                    End If
                                Else
                                    ' A value of 0 (declined) or -1 (nothing newer) leaves the
                                    ' update to the user, with the manual buttons enabled.
                                    Bt_SelectFile.Enabled = True
                                    Bt_DFUmode.Enabled = True
                                    Bt_Upload_API.Enabled = True
                                End If
                            End If
                        End If
                        ' The search stops at the first verified port, even if the version checks
                        ' above found nothing to do.
                        Exit For
                    End If
                    SetStatusCOM(portName & " " & SERIALPORT_SEARCH)
                    Me.Refresh()
                Catch ex As Exception
                    ' Exceptions raised before a device is found, such as a port that is busy or
                    ' missing, are swallowed so the loop moves on to the next port. Once a device
                    ' has been found, the error is shown and the search ends.
                    If portFound <> "" Then
                        MessageBox.Show(ex.Message, NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit For
                    End If
                End Try
            Next
        Else
            ' Single-port path. It runs the same steps as the loop above, but any exception closes
            ' the port, shows the CLOSE status and returns False straight away.
            Try
                SetSerialPort1(SP_PortCom, SP_BaudRate, SP_DataBits, SP_Parity, SP_DataBitStop, SP_Handshake)
                SetStatusCOM(SP_PortCom & " " & SERIALPORT_SEARCH)
                Me.Refresh()
                If Not ProLine_Interface.IsOpen Then
                    ProLine_Interface.Open()
                End If
                Tb_GetInfo.Text = ""
                ReceivedData = ""
                ProLine_Interface.Write("GetDeviceInformation: 0" & vbCrLf)
                ReadLinesWithTimeout(2000, 12)
                If VerifyDeviceInformation(SP_PortCom) Then
                    portFound = SP_PortCom
                    SetStatusCOM(portFound & " " & SERIALPORT_OPEN)
                    Me.Refresh()
                    Dim minVersion As String = RicercaFileFirmware()
                    If minVersion <> "" Then
                        If ControlloVersioneMinima(Dispositivo_FW_Version, minVersion.ToLowerInvariant()) Then
                            VerificaFw_Aggiornamento(Dispositivo_Type, Dispositivo_FW_Version)
                            If fg_autoaggiornamento = 1 Then
                                Bt_SelectFile.Enabled = False
                                Bt_DFUmode.Enabled = False
                                Bt_Upload_API.Enabled = False
                                AbilitaDFUMode()
                                If InviaFirmwareAPI() Then
                                    InviaFirmware()
                                End If
                            Else
                                Bt_SelectFile.Enabled = True
                                Bt_DFUmode.Enabled = True
                                Bt_Upload_API.Enabled = True
                            End If
                        End If
                    End If
                Else
                    SetStatusCOM(SP_PortCom & " " & SERIALPORT_SEARCH)
                    Me.Refresh()
                End If
            Catch ex As Exception
                If ProLine_Interface.IsOpen Then
                    ProLine_Interface.Close()
                End If
                ' portFound may still be empty here, so the label can read " CLOSE". SetStatusCOM
                ' only looks for substrings, so the leading space does not matter.
                SetStatusCOM(portFound & " " & SERIALPORT_CLOSE)
                Return False
            End Try
        End If
        ' The port is closed in both branches. The information that was found stays in the shared
        ' variables and in the status label, which still reads OPEN after a success.
        If portFound = "" Then
            If ProLine_Interface.IsOpen Then
                ProLine_Interface.Close()
            End If
            SetStatusCOM(portFound & " " & SERIALPORT_CLOSE)
            result = False
        Else
            If ProLine_Interface.IsOpen Then
                ProLine_Interface.Close()
            End If
            result = True
        End If
        Return result
    End Function
    ''' <summary>
    ''' Shows the flag and the language name for a language code. A code outside the seven listed
    ''' leaves the menu item unchanged.
    ''' </summary>
    Private Sub CaricaFlag(ByVal lang As String)
        Select Case lang
            Case "ENG"
                Me.TSM_Lang.Image = My.Resources.flag_granbretagna_32
                Me.TSM_Lang.Text = Me.TSM_ENG.Text
            Case "ITA"
                Me.TSM_Lang.Image = My.Resources.flag_italia_32
                Me.TSM_Lang.Text = Me.TSM_ITA.Text
            Case "TED"
                Me.TSM_Lang.Image = My.Resources.flag_germania_32
                Me.TSM_Lang.Text = Me.TSM_TED.Text
            Case "FRA"
                Me.TSM_Lang.Image = My.Resources.flag_francia_32
                Me.TSM_Lang.Text = Me.TSM_FRA.Text
            Case "ESP"
                Me.TSM_Lang.Image = My.Resources.flag_spagna_32
                Me.TSM_Lang.Text = Me.TSM_ESP.Text
            Case "JAP"
                Me.TSM_Lang.Image = My.Resources.flag_giappone_32
                Me.TSM_Lang.Text = Me.TSM_JAP.Text
            Case "USER"
                Me.TSM_Lang.Image = My.Resources.flag_utente_32
                Me.TSM_Lang.Text = Me.TSM_USER.Text
        End Select
    End Sub
    ''' <summary>
    ''' Fills every visible caption from StringaTesto indices. It must run after the dictionary has
    ''' been loaded or rebuilt, which SetLanguage ensures. It also resets Tb_SelectedFile and the
    ''' plain captions of the run-as and auto-upload menu items.
    ''' </summary>
    Private Sub CaricaStringhe()
        Me.Text = String.Format("{0} [{1}]", NOME_DELTALOG, My.Application.Info.Version)
        Me.Lb_Text.Text = StringaTesto(1)
        Me.Lb_SelectedFile.Text = StringaTesto(2)
        Me.Tb_SelectedFile.Text = ""
        Me.TSM_Setups.Text = StringaTesto(6)
        Me.TSM_SerialConnectionSetup.Text = StringaTesto(7)
        Me.TSM_Help.Text = StringaTesto(30)
        Me.TSM_Exit.Text = StringaTesto(18)
        Me.TSM_Sync.Text = StringaTesto(86)
        Me.TSM_Sync.ToolTipText = StringaTesto(89)
        Me.ToolTip1.SetToolTip(Me.Bt_Connect, StringaTesto(47))
        Me.ToolTip1.SetToolTip(Me.Bt_SelectFile, StringaTesto(43))
        Me.ToolTip1.SetToolTip(Me.Bt_DFUmode, StringaTesto(44))
        Me.ToolTip1.SetToolTip(Me.Bt_Upload_API, StringaTesto(45))
        Me.Bt_Connect.Text = StringaTesto(11)
        Me.Bt_Connect.BackColor = colorButton
        Me.Bt_Connect.ForeColor = colorForeColorButton
        Me.Bt_Connect.Image = My.Resources._9024945_plugs_light_icon 'caricamento dell'icona sul button
        Me.Bt_SelectFile.Text = StringaTesto(3)
        Me.Bt_SelectFile.BackColor = colorButton
        Me.Bt_SelectFile.ForeColor = colorForeColorButton
        Me.Bt_DFUmode.Text = StringaTesto(14)
        Me.Bt_DFUmode.BackColor = colorButton
        Me.Bt_DFUmode.ForeColor = colorForeColorButton
        Me.Bt_Upload_API.Text = StringaTesto(4)
        Me.Bt_Upload_API.BackColor = colorButton
        Me.Bt_Upload_API.ForeColor = colorForeColorButton
        Me.CMS_ClearAll.Text = StringaTesto(41)
        Me.CMS_ClearAll.ShortcutKeyDisplayString = StringaTesto(42)
        Me.TSM_RunAsAdim.Text = StringaTesto(74)
        Me.TSM_AutoUpload.Text = StringaTesto(78)
    End Sub
    ''' <summary>
    ''' Creates the Help folder and its per-language subfolders under the application folder, then
    ''' the ini, download and firmware folders. The download folder is created before the firmware
    ''' folder because seeding copies into it. The firmware folder is seeded only when it is created
    ''' here, so an existing folder is never refilled at start-up.
    ''' </summary>
    Private Sub CreateDirectories()
        If (Not IO.Directory.Exists(GetShortName(String.Format("{0}{1}Help", My.Application.Info.DirectoryPath, Path.DirectorySeparatorChar)))) Then
            IO.Directory.CreateDirectory(GetShortName(String.Format("{0}{1}Help", My.Application.Info.DirectoryPath, Path.DirectorySeparatorChar)))
        End If
        If (Not IO.Directory.Exists(GetShortName(String.Format("{0}{1}Help{2}ENG", My.Application.Info.DirectoryPath, Path.DirectorySeparatorChar, Path.DirectorySeparatorChar)))) Then
            IO.Directory.CreateDirectory(GetShortName(String.Format("{0}{1}Help{2}ENG", My.Application.Info.DirectoryPath, Path.DirectorySeparatorChar, Path.DirectorySeparatorChar)))
        End If
        If (Not IO.Directory.Exists(GetShortName(String.Format("{0}{1}Help{2}ESP", My.Application.Info.DirectoryPath, Path.DirectorySeparatorChar, Path.DirectorySeparatorChar)))) Then
            IO.Directory.CreateDirectory(GetShortName(String.Format("{0}{1}Help{2}ESP", My.Application.Info.DirectoryPath, Path.DirectorySeparatorChar, Path.DirectorySeparatorChar)))
        End If
        If (Not IO.Directory.Exists(GetShortName(String.Format("{0}{1}Help{2}FRA", My.Application.Info.DirectoryPath, Path.DirectorySeparatorChar, Path.DirectorySeparatorChar)))) Then
            IO.Directory.CreateDirectory(GetShortName(String.Format("{0}{1}Help{2}FRA", My.Application.Info.DirectoryPath, Path.DirectorySeparatorChar, Path.DirectorySeparatorChar)))
        End If
        If (Not IO.Directory.Exists(GetShortName(String.Format("{0}{1}Help{2}ITA", My.Application.Info.DirectoryPath, Path.DirectorySeparatorChar, Path.DirectorySeparatorChar)))) Then
            IO.Directory.CreateDirectory(GetShortName(String.Format("{0}{1}Help{2}ITA", My.Application.Info.DirectoryPath, Path.DirectorySeparatorChar, Path.DirectorySeparatorChar)))
        End If
        If (Not IO.Directory.Exists(GetShortName(String.Format("{0}{1}Help{2}JAP", My.Application.Info.DirectoryPath, Path.DirectorySeparatorChar, Path.DirectorySeparatorChar)))) Then
            IO.Directory.CreateDirectory(GetShortName(String.Format("{0}{1}Help{2}JAP", My.Application.Info.DirectoryPath, Path.DirectorySeparatorChar, Path.DirectorySeparatorChar)))
        End If
        If (Not IO.Directory.Exists(GetShortName(String.Format("{0}{1}Help{2}TED", My.Application.Info.DirectoryPath, Path.DirectorySeparatorChar, Path.DirectorySeparatorChar)))) Then
            IO.Directory.CreateDirectory(GetShortName(String.Format("{0}{1}Help{2}TED", My.Application.Info.DirectoryPath, Path.DirectorySeparatorChar, Path.DirectorySeparatorChar)))
        End If
        If (Not IO.Directory.Exists(GetShortName(String.Format("{0}{1}Help{2}USER", My.Application.Info.DirectoryPath, Path.DirectorySeparatorChar, Path.DirectorySeparatorChar)))) Then
            IO.Directory.CreateDirectory(GetShortName(String.Format("{0}{1}Help{2}USER", My.Application.Info.DirectoryPath, Path.DirectorySeparatorChar, Path.DirectorySeparatorChar)))
        End If
        If (Not IO.Directory.Exists(DirectoryIni)) Then
            IO.Directory.CreateDirectory(DirectoryIni)
        End If
        If (Not IO.Directory.Exists(DirectoryDownload)) Then
            IO.Directory.CreateDirectory(DirectoryDownload)
        End If
        If (Not IO.Directory.Exists(DirectoryFirmware)) Then
            IO.Directory.CreateDirectory(DirectoryFirmware)
            CopyFirmwareToDirectoryFirmware()
        End If
    End Sub
    ''' <summary>
    ''' Copies each .zip found in the application's own Firmware folder into DirectoryDownload, then
    ''' extracts the newest archive of that folder into DirectoryFirmware. GetFiles throws if the
    ''' application Firmware folder does not exist, and that exception leaves Form1_Load.
    ''' </summary>
    Private Sub CopyFirmwareToDirectoryFirmware()
        Dim files As String() = IO.Directory.GetFiles(GetShortName(String.Format("{0}{1}Firmware", My.Application.Info.DirectoryPath, Path.DirectorySeparatorChar)), "*.*")
        For Each file As String In files
            Dim fileName As String = Path.GetFileName(file)
            ' FileInfo is built from the bare file name only to read Extension, which comes from
            ' the string itself without touching the disk.
            Dim fi As New System.IO.FileInfo(fileName)
            If (fi.Extension.ToLowerInvariant = ".zip") Then
                Dim destination As String = Path.Combine(DirectoryDownload, fileName)
                IO.File.Copy(file, destination, True)
            End If
            'copio il file contenuto nella directory zip nella directory firmware
            AggiornoFirmwareDirectoryLocale()
        Next
    End Sub
    ''' <summary>
    ''' NORMAL only resizes to 922x600 and leaves WindowState as it is. MINIMIZED first restores a
    ''' maximized window, because Size cannot take effect while the window is maximized, and then
    ''' shrinks it to MinimumSize.
    ''' </summary>
    Private Sub SetWindowsState(ByVal windows_State As Integer)
        Select Case windows_State
            Case WINDOW_STATE_NORMAL
                Me.Size = New Size(922, 600)
            Case WINDOW_STATE_MINIMIZED
                Me.WindowState = FormWindowState.Normal
                Me.Size = Me.MinimumSize
            Case WINDOW_STATE_MAXIMIZED
                Me.WindowState = FormWindowState.Maximized
        End Select
    End Sub
    ''' <summary>
    ''' The size test comes first, so a form at exactly MinimumSize counts as MINIMIZED whatever its
    ''' WindowState. Any other non-maximized size counts as NORMAL.
    ''' </summary>
    Private Function GetWindowState() As Integer
        Dim windows_State As Integer
        windows_State = WINDOW_STATE_NORMAL
        If Me.Size = Me.MinimumSize Then
            windows_State = WINDOW_STATE_MINIMIZED
        ElseIf Me.WindowState = FormWindowState.Maximized Then
            windows_State = WINDOW_STATE_MAXIMIZED
        End If
        Return windows_State
    End Function
    ''' <summary>
    ''' Start-up order matters. Folders come first because the parameter files live in DirectoryIni,
    ''' parameters next because they supply Language and the flags, and language last because it
    ''' sets captions that the flag texts below then override.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        fg_load = True
        Me.TSM_ITA.Text = "Italian"
        Me.TSM_ENG.Text = "English"
        Me.TSM_TED.Text = "German"
        Me.TSM_FRA.Text = "French"
        Me.TSM_ESP.Text = "Spanish"
        Me.TSM_JAP.Text = "Japanese"
        Me.TSM_USER.Text = "User"
        'creazione dei file che abilitano l'help
        Me.CreateDirectories()
        'creazione dei file dei parametri
        CreateFileParameters()
        'recupero e caricamento del parametri
        LoadParameters()
        'impostazioni della lingua
        SetLanguage(Language)
        ' Setting Checked raises CheckStateChanged, which returns early because fg_load is still
        ' True, so the value read from the file is not saved back.
        Me.TSM_RunAsAdim.Checked = fg_runas
        If fg_runas Then
            Me.TSM_RunAsAdim.Text = String.Format("{0}: {1}", StringaTesto(74), StringaTesto(76))
            Me.TSM_RunAsAdim.Image = My.Resources._9024412_check_circle_light_icon
        Else
            Me.TSM_RunAsAdim.Text = String.Format("{0}: {1}", StringaTesto(74), StringaTesto(77))
            Me.TSM_RunAsAdim.Image = Nothing
        End If
        Me.TSM_AutoUpload.Checked = fg_autoupload 'impostazione flag autoupload
        SetTSM_AutoUploadText()
        If fg_autoupload Then
            Me.Bt_SelectFile.Visible = False
            Me.Bt_DFUmode.Visible = False
            Me.Bt_Upload_API.Visible = False
        Else
            Me.Bt_SelectFile.Visible = True
            Me.Bt_DFUmode.Visible = True
            Me.Bt_Upload_API.Visible = True
        End If
        'imposto la dimensione massima e minima
        SetWindowsState(WINDOW_STATE_NORMAL)
        ' MinimumSize is set after the first resize, so the compact height used by the MINIMIZED
        ' state is 319 pixels.
        Me.MinimumSize = New Size(922, 319)
        'caricamento della porta COM
        SetStatusCOM(SP_PortCom & " " & SERIALPORT_CLOSE)
        Me.Tb_GetInfo.Enabled = True
        Me.Tb_GetInfo.BackColor = Color.White
        Me.Tb_GetInfo.ReadOnly = True
        Me.TSS_Status.Text = ""
        Me.Pb_Upload.Visible = False
        AddHandler ProLine_Interface.DataReceived, AddressOf SerialPort_DataReceived
        fg_load = False

    End Sub
    ''' <summary>
    ''' Also wired to clicks on the file text box. The directory part of the chosen path is passed
    ''' through GetShortName while the file name is kept as chosen. The result becomes filePath,
    ''' which both upload methods use.
    ''' </summary>
    Private Sub Bt_SelectFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_SelectFile.Click, Tb_SelectedFile.Click, Tb_SelectedFile.DoubleClick
        Dim OFD As OpenFileDialog
        Dim fileName As String
        Dim directory As String
        Dim result As DialogResult

        OFD = New OpenFileDialog With {
            .Title = StringaTesto(10),
            .InitialDirectory = DirectoryFirmware,
            .Filter = "hex files (*.hex)|*.hex", 'scelgo il tipo .hex
            .Multiselect = False
        }
        result = OFD.ShowDialog
        If (result = DialogResult.OK) Then
            Dim file As String = OFD.FileName
            fileName = IO.Path.GetFileName(file)
            directory = IO.Path.GetDirectoryName(file)
            filePath = String.Format("{0}{1}{2}", GetShortName(directory), Path.DirectorySeparatorChar, fileName)
            'caricoo il file da caricare sul dispositivo
            Me.Tb_SelectedFile.Text = filePath
        End If
    End Sub
    ''' <summary>
    ''' Applies settings stored as strings. The baud rate and data bits go through Convert, which
    ''' throws FormatException on non-numeric text, and Connessione catches it. Unknown parity,
    ''' stop-bit or handshake codes fall back to None, One and None. "RTS" and "DTR" only raise
    ''' those lines and leave Handshake unchanged. The port is left closed for the caller to open.
    ''' </summary>
    Public Sub SetSerialPort1(ByVal portName As String, ByVal baud As String, ByVal data As String, ByVal par As String, ByVal stopb As String, ByVal hand As String)

        If ProLine_Interface.IsOpen = True Then
            ProLine_Interface.Close()
        End If
        ProLine_Interface.PortName = portName
        ProLine_Interface.BaudRate = Convert.ToInt32(baud)
        ProLine_Interface.DataBits = Convert.ToInt16(data)
        Select Case par
            Case "N"
                ProLine_Interface.Parity = IO.Ports.Parity.None   'N = NO PARITY
            Case "E"
                ProLine_Interface.Parity = IO.Ports.Parity.Even  'E = EVEN PARITY
            Case "O"
                ProLine_Interface.Parity = IO.Ports.Parity.Odd  'O = ODD PARITY
            Case "M"
                ProLine_Interface.Parity = IO.Ports.Parity.Mark  'M = MARK PARITY
            Case "S"
                ProLine_Interface.Parity = IO.Ports.Parity.Space  'S = SPACE PARITY
            Case Else
                ProLine_Interface.Parity = IO.Ports.Parity.None   'N = NO PARITY
        End Select

        Select Case stopb
            Case "1"
                ProLine_Interface.StopBits = IO.Ports.StopBits.One ' STOP BIT =1 STOP BIT
            Case "2"
                ProLine_Interface.StopBits = IO.Ports.StopBits.Two ' STOP BIT =2 STOP BIT
            Case Else
                ProLine_Interface.StopBits = IO.Ports.StopBits.One ' STOP BIT =1 STOP BIT

        End Select

        Select Case hand
            Case "N"
                ProLine_Interface.Handshake = IO.Ports.Handshake.None ' NO HANDSHAKE
            Case "X"
                ProLine_Interface.Handshake = IO.Ports.Handshake.XOnXOff ' XON XOFF
            Case "R"
                ProLine_Interface.Handshake = IO.Ports.Handshake.RequestToSend ' RTS
            Case "RTS"
                ProLine_Interface.RtsEnable = True
            Case "DTR"
                ProLine_Interface.DtrEnable = True
            Case Else
                ProLine_Interface.Handshake = IO.Ports.Handshake.None ' NO HANDSHAKE
        End Select
        If ProLine_Interface.IsOpen = True Then
            ProLine_Interface.Close()
        End If
    End Sub
    ''' <summary>
    ''' The body is empty. Serial input is read only by polling in ReadLinesWithTimeout, so this
    ''' event has no effect on the data.
    ''' </summary>
    Private Sub SerialPort_DataReceived(sender As Object, e As System.IO.Ports.SerialDataReceivedEventArgs) Handles ProLine_Interface.DataReceived
    End Sub
    ''' <summary>
    ''' Updates the COM label and the Connect icon, switching to the UI thread through Invoke when
    ''' called from another thread. "bootloader" takes priority. Otherwise each word is tested on
    ''' its own, so with several words present the later test wins. For example "COM3 SEARCH" turns
    ''' yellow, and text with none of the words keeps its previous colours.
    ''' </summary>
    Public Sub SetStatusCOM(ByVal status As String)
        If Me.InvokeRequired Then
            Me.Invoke(New Action(Of String)(AddressOf SetStatusCOM), status)
        Else
            Me.TSS_COM.Text = status
            Me.TSS_Status.Text = ""
            If status.ToLowerInvariant().Contains("bootloader") Then
                Me.TSS_COM.BackColor = colorGreen
                Me.TSS_COM.ForeColor = colorForecolorGreen
                Me.Bt_Connect.Image = My.Resources._9024944_plugs_connected_light_icon2
            Else
                If status.ToLowerInvariant().Contains("open") Then
                    Me.TSS_COM.BackColor = colorGreen
                    Me.TSS_COM.ForeColor = colorForecolorGreen
                    Me.Bt_Connect.Image = My.Resources._9024944_plugs_connected_light_icon2
                End If
                If status.ToLowerInvariant().Contains("close") Then
                    Me.TSS_COM.BackColor = colorRed
                    Me.TSS_COM.ForeColor = colorForecolorRed
                    Me.Bt_Connect.Image = My.Resources._9024945_plugs_light_icon 'caricamento dell'icona sul button
                End If
                If status.ToLowerInvariant().Contains("search") Then
                    Me.TSS_COM.BackColor = colorYellow
                    Me.TSS_COM.ForeColor = colorForecolorYellow
                    Me.Bt_Connect.Image = My.Resources._9024945_plugs_light_icon 'caricamento dell'icona sul button
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Reads the state back from the label text in priority order, with CLOSE as the fallback.
    ''' AbilitaDFUMode depends on this returning OPEN after a successful Connessione, even though
    ''' the port itself has been closed by then.
    ''' </summary>
    Public Function GetStatusCOM() As String
        If Me.TSS_COM.Text.ToLowerInvariant().Contains("bootloader") Then
            Return SERIALPORT_BOOTLOADER
        End If
        If Me.TSS_COM.Text.ToLowerInvariant().Contains("open") Then
            Return SERIALPORT_OPEN
        End If
        If Me.TSS_COM.Text.ToLowerInvariant().Contains("close") Then
            Return SERIALPORT_CLOSE
        End If
        If Me.TSS_COM.Text.ToLowerInvariant().Contains("search") Then
            Return SERIALPORT_SEARCH
        End If
        Return SERIALPORT_CLOSE
    End Function
    ''' <summary>
    ''' Builds a 16-character key from a GUID string. Only "{" is removed. Four pairs of character
    ''' codes at indices (17,18), (16,21), (15,24) and (14,27) are XORed, and each result is written
    ''' as two hex digits, giving eight key characters. For example '4' (0x34) XOR 'a' (0x61) = 0x55
    ''' gives "55". The output interleaves these with GUID characters 18 to 33. A GUID shorter than
    ''' 34 characters after the brace is removed throws IndexOutOfRangeException to the caller.
    ''' </summary>
    Private Function GeneratePasswordsFromGUID(ByVal inGuid_Device As String) As String
        inGuid_Device = inGuid_Device.Replace("{", "")
        Dim W0, W1 As String
        Dim key_array(7) As String
        Dim result As String

        Dim asciiValues(inGuid_Device.Length - 1) As String
        Dim chars(inGuid_Device.Length - 1) As Char

        Dim a1, a2, xor_value As Integer
        Dim xor_string As String

        For i As Integer = 0 To inGuid_Device.Length - 1
            ' Each character is copied out as a one-character string, so asciiValues(i) is simply
            ' the character at index i.
            asciiValues(i) = ZeichenKetteAusStringAnPosition_X_Isolieren(inGuid_Device, i + 1, 1)
        Next

        For i As Integer = 0 To asciiValues.Length - 1
            chars(i) = Convert.ToChar(asciiValues(i))
        Next

        ' Convert.ToByte takes the character code and throws OverflowException above 255, so only
        ' single-byte characters are accepted here.
        a1 = Convert.ToByte(chars(17)) 'Wert der Ziffer 7
        a2 = Convert.ToByte(chars(18)) 'Wert der Ziffer 8
        xor_value = a1 Xor a2
        xor_string = IntInHexWandeln(xor_value, 2)

        a1 = Convert.ToByte(chars(16)) 'Wert der Ziffer 6
        a2 = Convert.ToByte(chars(21)) 'Wert der Ziffer 11
        xor_value = a1 Xor a2
        xor_string = xor_string & IntInHexWandeln(xor_value, 2)

        a1 = Convert.ToByte(chars(15)) 'Wert der Ziffer 5
        a2 = Convert.ToByte(chars(24)) 'Wert der Ziffer 14
        xor_value = a1 Xor a2
        xor_string = xor_string & IntInHexWandeln(xor_value, 2)

        a1 = Convert.ToByte(chars(14)) 'Wert der Ziffer 4
        a2 = Convert.ToByte(chars(27)) 'Wert der Ziffer 17
        xor_value = a1 Xor a2
        xor_string = xor_string & IntInHexWandeln(xor_value, 2)

        ' Each XOR result is at least two hex digits, so xor_string has eight characters and fills
        ' key_array(0) to key_array(7). A wider value would leave key_array one element short.
        For i As Integer = 0 To xor_string.Length - 1
            key_array(i) = ZeichenKetteAusStringAnPosition_X_Isolieren(xor_string, i + 1, 1)
        Next

        W0 = asciiValues(24) & asciiValues(21) & asciiValues(27) & asciiValues(18)
        W1 = W0 & key_array(7) & key_array(4) & key_array(1) & key_array(5)

        result = W1 & key_array(3) & key_array(0) & asciiValues(30) & key_array(2) & asciiValues(33) & asciiValues(31) & key_array(6) & asciiValues(32)

        Return result

    End Function
    ''' <summary>
    ''' Formats a number as uppercase hex padded to Stellen digits. For 0x55 and 2 the result is
    ''' "55". A negative number first prints as eight two's-complement digits, and only the last
    ''' Stellen are kept, so -1 with 2 gives "FF". A positive value wider than Stellen is returned
    ''' in full, so 0x1FF with 2 gives "1FF".
    ''' </summary>
    Public Function IntInHexWandeln(ByVal IntZahl As Integer, ByVal Stellen As Integer) As String
        ' Formatierung erstellen
        Dim format As String = "{0:X" & Stellen.ToString() & "}"
        ' Integerzahl hexadezimal formatieren
        Dim Result As String = String.Format(format, IntZahl)
        ' Großbuchstaben
        Result = Result.ToUpper()
        If (IntZahl < 0) AndAlso (Stellen < Result.Length) Then
            ' Falls Integerzahl negativ ist, unnötige Stellen entfernen
            Result = Result.Substring(Result.Length - Stellen)
        End If
        Return Result
    End Function
    ''' <summary>
    ''' A 1-based substring that never throws for range errors. Position and length below 1 become
    ''' 1. A start past the end returns "", and a length past the end is cut, so ("ABCDEF", 5, 3)
    ''' gives "EF". Any exception, such as a Nothing input, returns the input unchanged.
    ''' </summary>
    Public Function ZeichenKetteAusStringAnPosition_X_Isolieren(ByVal Eingabe As String, ByVal Position As Integer, ByVal Laenge As Integer) As String

        If Position < 1 Then Position = 1
        If Laenge < 1 Then Laenge = 1

        Dim Zurückgabe As String = ""

        Try
            If Position <= Eingabe.Length Then
                Zurückgabe = Eingabe.Substring(Position - 1, Math.Min(Laenge, Eingabe.Length - Position + 1))
            End If
        Catch ex As Exception
            Zurückgabe = Eingabe
        End Try

        Return Zurückgabe
    End Function
    ''' <summary>
    ''' Authenticates the device with a key derived from the GUID line in ReceivedData, which
    ''' VerifyDeviceInformation filled. It returns False when the port cannot be opened, there is no
    ''' GUID, or no reply line arrives. The content of the reply is not checked. The reply is shown
    ''' and kept, and a key is stored for EnterDFUMode.
    ''' </summary>
    Private Function DeviceAuthentication() As Boolean
        Try
            If ProLine_Interface.IsOpen = False Then
                ProLine_Interface.Open()
            End If
        Catch
            Return False
        End Try

        WerksAutentifizierung = ""
        If ReceivedData.Contains("GUID:") Then
            ' Lines are split on CR only, so each piece after the first starts with LF. Trim and
            ' the Contains test cope with that, and the GUID value is trimmed after "GUID:" is
            ' removed.
            Dim lines As String() = ReceivedData.Split(vbCr)
            Dim guid As String = ""
            For i As Integer = 0 To lines.Length - 1
                If lines(i).Trim.Contains("GUID:") Then
                    guid = lines(i).Replace("GUID:", "").Trim
                    Exit For
                End If
            Next
            If guid <> "" Then
                ' This call sits outside any Try, so an exception from a malformed GUID goes up to
                ' AbilitaDFUMode's caller.
                WerksAutentifizierung = GeneratePasswordsFromGUID(guid)
            Else
                Return False
            End If
        Else
            Return False
        End If

        Try
            If WerksAutentifizierung <> "" Then
                ProLine_Interface.Write("FactoryAuthentification: " & WerksAutentifizierung & vbCrLf)
                ' If no line arrives within 2000 ms the returned list is empty, indexing it
                ' throws, and the Catch below turns that into False.
                Dim msg As String = ReadLinesWithTimeout(2000, 1)(0).Trim & vbCrLf ' questa riga serve ad evidenziare lo stato status di conferma 
                'che il parametro era stato recepito correttamente
                Tb_GetInfo.AppendText(msg)
                ReceivedData = ReceivedData & msg
            Else
                Return False
            End If
        Catch
            Return False
        End Try
        Return True
    End Function
    ''' <summary>
    ''' Sends the firmware-update command only when a factory key is present. It then closes the
    ''' serial port and marks the label Bootloader, and shows FormWait modally. Flipping TopMost
    ''' brings this form back to the front after the dialog. It returns False only if the write or
    ''' the close throws.
    ''' </summary>
    Private Function EnterDFUMode() As Boolean
        Try
            If WerksAutentifizierung <> "" Then
                ProLine_Interface.Write("UpdateFirmware: 0" & vbCrLf)
            End If
            If ProLine_Interface.IsOpen = True Then
                ProLine_Interface.Close()
                SetStatusCOM("Bootloader")
            End If
        Catch
            Return False
        End Try
        FormWait.ShowDialog()
        Me.TopMost = True
        Me.TopMost = False
        Return True
    End Function
    ''' <summary>
    ''' Appends text to the info box, switching to the UI thread when called from another thread.
    ''' </summary>
    Private Sub UpdateTextBox(text As String)
        If Tb_GetInfo.InvokeRequired Then
            Tb_GetInfo.Invoke(New Action(Sub() Tb_GetInfo.AppendText(text)))
        Else
            Tb_GetInfo.AppendText(text)
        End If
    End Sub
    ''' <summary>
    ''' Flashes filePath through the native programmer API. It sets the loader folder under the
    ''' application directory, lists DFU devices by PID/VID, and uses the first entry. The USB index
    ''' is passed as an ANSI string pointer, then the file is downloaded and the API is
    ''' disconnected. Returns False when no device is present, the connection fails, the download
    ''' returns non-zero, or an exception occurs; only the last of these is shown to the user.
    ''' </summary>
    Private Function UploadFirmware_API() As Boolean
        Try
            Dim libPath As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "DFU\api\lib")
            ' Imposta il percorso della libreria
            CubeProgrammerAPI.setLoadersPath(libPath)

            ' Ottieni le informazioni sulla periferica USB DFU
            Dim deviceListPtr As IntPtr = IntPtr.Zero
            Dim pid As UInt16 = &HDF11 ' PID del bootloader DFU
            Dim vid As UInt16 = &H483 ' VID di STMicroelectronics
            Dim stm32USB_NUM As Integer
            Dim USBdevice As CubeProgrammerAPI.dfuDeviceInfo

            ' deviceListPtr receives a native array of dfuDeviceInfo structures. Only the first is
            ' read below, so with several devices attached the first one listed is flashed.
            stm32USB_NUM = CubeProgrammerAPI.getDfuDeviceList(deviceListPtr, pid, vid)
            If stm32USB_NUM = 0 Then
                Console.WriteLine("No USB DFU available")
                Return False
            End If

            ' access to first usb
            USBdevice = Marshal.PtrToStructure(Of CubeProgrammerAPI.dfuDeviceInfo)(deviceListPtr)
            Console.WriteLine($"USB Index: {USBdevice.usbIndex}")
            ' Converte usbIndex in un puntatore a stringa nativa
            Dim usbIndexPtr As IntPtr = Marshal.StringToHGlobalAnsi(USBdevice.usbIndex)

            ' connect
            Try
                ' -5 is the only code mapped to a message. Every non-zero code ends the method
                ' with False, after the Finally block has freed the string.
                Dim result As Integer = CubeProgrammerAPI.connectDfuBootloader(usbIndexPtr)

                If result = -5 Then
                    Console.WriteLine($"Errore: Dispositivo non trovato. Dettagli: {result}")
                ElseIf result = 0 Then
                    Console.WriteLine("Connessione riuscita.")
                Else
                    Console.WriteLine($"Errore sconosciuto: Codice {result}")
                End If
                If result <> 0 Then Return False

            Catch ex As Exception
                Console.WriteLine($"Eccezione: {ex.Message}")
                Return False
            Finally
                ' Libera la memoria allocata
                If usbIndexPtr <> IntPtr.Zero Then
                    Marshal.FreeHGlobal(usbIndexPtr)
                End If
            End Try

            'donload firmware
            Dim statusCode As Integer = CubeProgrammerAPI.downloadFile(filePath, &H8000000UI, 0, 1, "")
            ' Disconnnect
            CubeProgrammerAPI.disconnect()

            ' Delete Interface List
            CubeProgrammerAPI.deleteInterfaceList()
            If statusCode <> 0 Then
                Return False
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
        ' The bar jumps straight to 100 because no intermediate progress is reported. The success
        ' message and the 2 s pause run only after a download status of 0.
        Me.Invoke(New Action(Sub() Me.Pb_Upload.Value = 100))
        MessageBox.Show(StringaTesto(16), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Information)
        'ritardo di due secondi per assicurasi che l'aggiornamento sia completato
        Thread.Sleep(2000)
        Return True
    End Function
    ''' <summary>
    ''' Alternative flashing path through the command-line programmer, using USB_Name as the port
    ''' and filePath as the file. The path is quoted so a path with spaces stays one argument. It
    ''' waits for the process to exit, but the exit code is not read, so it returns True whenever
    ''' the process started.
    ''' </summary>
    Private Function UploadFirmware() As Boolean
        Try
            Dim startInfo As New ProcessStartInfo()
            startInfo.FileName = String.Format("{0}{1}STM32_Programmer_CLI.exe", Variabili.directory_Path, System.IO.Path.DirectorySeparatorChar)
            startInfo.Arguments = String.Format("-c port={0} -e all -d ""{1}"" -v -go 0x8000000 -s -detatch", Variabili.USB_Name, filePath)
            ' UseShellExecute must be True for the "runas" verb to take effect. A cancelled
            ' elevation prompt throws in Process.Start, which the Catch reports and turns into
            ' False.
            startInfo.UseShellExecute = True

            If (fg_runas) Then
                startInfo.Verb = "runas"
            End If
            Using proc As Process = Process.Start(startInfo)
                proc.WaitForExit()
            End Using
        Catch ex As Exception
            MessageBox.Show(ex.Message, NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
        Return True
    End Function
    ''' <summary>
    ''' Needs the label to read OPEN, which only a successful Connessione produces. It reopens the
    ''' port that Connessione closed, then authenticates and enters DFU mode. There is no return
    ''' value, so callers go on to InviaFirmwareAPI even after a failure here, and that call then
    ''' reports no DFU device.
    ''' </summary>
    Private Sub AbilitaDFUMode()
        If GetStatusCOM() <> SERIALPORT_OPEN Then
            MessageBox.Show(StringaTesto(70), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Else
            If ProLine_Interface.IsOpen = False Then
                ProLine_Interface.Open()
            End If
            If DeviceAuthentication() = False Then
                Me.Cursor = Cursors.Default
            Else
                If EnterDFUMode() = False Then
                    Me.Cursor = Cursors.Default
                Else
                    ' A 2 s pause on success, before the caller searches for the DFU device.
                    Thread.Sleep(2000)
                End If
            End If
        End If
    End Sub
    Private Sub Bt_DFUmode_Click(sender As Object, e As EventArgs) Handles Bt_DFUmode.Click
        AbilitaDFUMode()
    End Sub
    Private Function VerifyDeviceInformation(ByVal portName As String) As Boolean
        ' Assicurati che ci siano abbastanza righe
        If receivedLines.Count < 12 Then Return False

        ' Verifica che le prime righe contengano le informazioni attese
        If Not receivedLines(0).Contains("Device:") Then Return False
        If Not receivedLines(1).Contains("Type:") Then Return False
        If Not receivedLines(2).Contains("S/N:") Then Return False
        If Not receivedLines(3).Contains("Version:") Then Return False
        If Not receivedLines(4).Contains("From:") Then Return False
        If Not receivedLines(5).Contains("Manufacturer1:") Then Return False
        If Not receivedLines(6).Contains("Manufacturer2:") Then Return False
        If Not receivedLines(7).Contains("GUID:") Then Return False
        If Not receivedLines(8).Contains("""Operating System"":") Then Return False
        If Not receivedLines(9).Contains("""File System"":") Then Return False
        If Not receivedLines(10).Contains("""USB System"":") Then Return False
        If Not receivedLines(11).Contains("""C++ Compiler"":") Then Return False

        ' The info box and ReceivedData are filled before the version test, so a reply rejected
        ' for its version is still shown and keeps its GUID.
        Tb_GetInfo.Text += portName & vbCrLf
        For Each readLine In receivedLines
            Tb_GetInfo.Text += readLine.Trim & vbCrLf
        Next
        ReceivedData += portName & vbCrLf ' aggiungo alla variabile globale
        For Each readLine In receivedLines
            ReceivedData += readLine.Trim & vbCrLf ' aggiungo alla variabile globale
        Next
        'verifico la versione del firmware
        Dispositivo_Type = receivedLines(1).Replace("Type:", "").Trim.Replace("""", "").Trim
        Dispositivo_FW_Version = receivedLines(3).Replace("Version:", "").Trim.ToLowerInvariant
        If Dispositivo_FW_Version.Contains("v") = False Then
            Return False
        Else
            ' Replace removes every "v" in the string, not just the prefix.
            Dispositivo_FW_Version = Dispositivo_FW_Version.Replace("v", "").Trim
            If Dispositivo_FW_Version.Contains(".") = False Then
                Return False
            Else
                Dim lista_sotto As String() = Dispositivo_FW_Version.Split(".")
                If lista_sotto.Length <> 4 Then
                    Return False
                End If
            End If
        End If
        Return True
    End Function
    Private Function VerificaFw_Aggiornamento(ByVal Type As String, ByVal FW_Version As String) As Boolean
        'FW_Version -> versione del dispositivo 'v1.5.3.3
        '1.Verifico che i files presenti nel directory firmware siano quelli giusti
        '2.Aggiorno la variabile di aggiornamento
        '3.Faccio i confronto

        Dim directoryPath As String = Variabili.DirectoryFirmware
        ' Verifica se la directory esiste
        If Not Directory.Exists(directoryPath) Then
            Return False
        End If
        ' Ottieni tutti i file nella directory
        Dim files() As String = Directory.GetFiles(directoryPath, "*.hex")
        For Each file As String In files
            Dim fileName As String = Path.GetFileName(file)
            ' Verifica il pattern Type (Version).hex
            Dim typeVersionSplit = fileName.Split(New String() {"("}, StringSplitOptions.None)
            ' A name with more or fewer than one "(" or ")" splits into a different number of
            ' parts and is skipped.
            If typeVersionSplit.Length = 2 Then
                Dim versionSplit = typeVersionSplit(1).Split(New String() {")"}, StringSplitOptions.None)
                If versionSplit.Length = 2 Then
                    Dim filenameType As String = typeVersionSplit(0).Trim()
                    Dim filenameVersion As String = versionSplit(0).ToLowerInvariant.Replace("v", "").Trim

                    ' Confronta il Type e la Version (ignora maiuscole/minuscole)
                    If filenameType.Equals(Type, StringComparison.OrdinalIgnoreCase) Then
                        If Me.VersioneMaggiore(filenameVersion, FW_Version) = True Then
                            filePath = file
                            Me.Tb_SelectedFile.Text = file
                            Dim mes As String = String.Format("{0} V{1}{2}{3} V{4}{5}{6}{7}", StringaTesto(71), FW_Version, vbCrLf, StringaTesto(72), filenameVersion, vbCrLf, vbCrLf, StringaTesto(75))
                            Dim result As DialogResult = MessageBox.Show(mes, NOME_DELTALOG, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                            If result = DialogResult.Yes Then
                                fg_autoaggiornamento = 1
                            Else
                                fg_autoaggiornamento = 0
                            End If
                            Return True
                        Else
                            MessageBox.Show(StringaTesto(73), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Information)
                            fg_autoaggiornamento = -1 'non faccio più apparire il menu a discesa
                        End If
                    End If
                End If
            End If
        Next
        Return False
    End Function
    Private Function VersioneMaggiore(ByVal version1 As String, ByVal version2 As String) As Boolean
        ' Split fatto ad hoc per separare lettera e numero
        Dim curr1 As String() = version1.Split("."c)
        Dim curr2 As String() = version2.Split("."c)

        ' Confronta maggiore
        For i As Integer = 0 To Math.Min(curr1.Length, curr2.Length) - 1
            Dim num1 As Integer = Integer.Parse(curr1(i))
            Dim num2 As Integer = Integer.Parse(curr2(i))

            If num1 > num2 Then
                Return True
            ElseIf num1 < num2 Then
                Return False
            End If
        Next
        ' Se sono uguali, ritorno False
        Return False
    End Function
    Private Function ControlloVersioneMinima(ByVal Versione As String, ByVal VersioneMinima As String) As Boolean
        ' Validazione iniziale di Versione

        If Not VersioneMinima.StartsWith("v") Then Return False

        ' Validazione iniziale di VersioneMinima
        VersioneMinima = VersioneMinima.Substring(1).Trim()
        Dim minParts As String() = VersioneMinima.Split("."c)
        Dim currParts As String() = Versione.Split("."c)

        If minParts.Length <> 4 OrElse currParts.Length <> 4 Then Return False

        ' Confronta segmento per segmento
        For i As Integer = 0 To 3
            Dim currSegment As Integer, minSegment As Integer

            ' Converte i segmenti in numeri e verifica validità
            If Not Integer.TryParse(currParts(i), currSegment) OrElse Not Integer.TryParse(minParts(i), minSegment) Then
                Return False
            End If

            ' Verifica regressione
            If currSegment < minSegment Then
                Return False
            End If

            ' Verifica aggiornamento
            If currSegment > minSegment Then
                Return True
            End If
        Next
        Return True ' Versioni uguali (non aggiornati ma valide)
    End Function
    Private Function RicercaFileFirmware() As String
        Dim directoryPath As String = Variabili.DirectoryFirmware
        ' Verifica se il file .txt esiste
        If File.Exists(String.Format("{0}{1}PRO_firmware_files.txt", directoryPath, Path.DirectorySeparatorChar)) Then
            ' Leggi il contenuto del file .txt
            Dim fileContent As String = File.ReadAllText(String.Format("{0}{1}PRO_firmware_files.txt", directoryPath, Path.DirectorySeparatorChar)).Trim()
            ' Verifica se la linea contiene Dispositivo_Type
            If fileContent.Contains(Variabili.Dispositivo_Type) Then
                Dim lines As String() = fileContent.Split(vbCr)
                For i As Integer = 0 To lines.Length - 1
                    If lines(i).Contains(Variabili.Dispositivo_Type) Then
                        Dim fields As String() = lines(i).Split(";")
                        If fields.Length = 2 Then
                            Return fields(1).Trim
                        End If
                    End If
                Next
            End If
        Else
            Return "" ' Restituisci una stringona vuota
        End If
        Return "" ' Restituisci la stringona vuota
    End Function
    ''' <summary>
    ''' Polls the port until linesToRead lines ending in LF have arrived or the timeout expires.
    ''' Each line is trimmed, which also removes the CR. The timeout is checked only between bursts:
    ''' once bytes are waiting, the inner loop drains them all, so the list can end with more lines
    ''' than asked for. A partial line with no LF is dropped. The shared list is replaced and then
    ''' returned.
    ''' </summary>
    Private Function ReadLinesWithTimeout(ByVal timeoutMilliseconds As Integer, ByVal linesToRead As Integer) As List(Of String)
        Dim linesRead As Integer = 0
        receivedLines = New List(Of String)
        Dim startTime As DateTime = DateTime.Now
        Dim readline As String = ""

        While linesRead < linesToRead
            ' Verifica se il tempo è scaduto
            If (DateTime.Now - startTime).TotalMilliseconds >= timeoutMilliseconds Then
                Exit While
            End If

            ' Controlla se ci sono dati disponibili
            If ProLine_Interface.BytesToRead > 0 Then
                While ProLine_Interface.BytesToRead > 0

                    ' ReadChar returns the next character as an Integer, decoded with the port's
                    ' Encoding, and Convert.ToChar turns it back into a Char.
                    Dim ch As Char = Convert.ToChar(ProLine_Interface.ReadChar)
                    readline += ch

                    ' Quando trovi un carattere di newline (fine riga), interrompi
                    If ch = vbLf Then ' vbLf è il simbolo di newline in VB.NET
                        receivedLines.Add(readline.Trim)
                        linesRead += 1
                        readline = ""
                    End If
                End While
            Else
                ' Se non ci sono dati, attendi un po' prima di controllare di nuovo
                Thread.Sleep(100)
            End If
        End While
        Return receivedLines
    End Function
    ''' <summary>
    ''' Also opens when the COM label in the status bar is clicked. The dialog is modal, so the new
    ''' settings apply at the next Connessione.
    ''' </summary>
    Private Sub TSM_SerialConnectionSetup_Click(sender As Object, e As EventArgs) Handles TSM_SerialConnectionSetup.Click, TSS_COM.Click
        FormImpostaConnessioneSeriale.ShowDialog()
    End Sub
    ''' <summary>
    ''' Disables the upload button and checks that a file has been chosen. The button is re-enabled
    ''' here only when no file is set. After an API failure the button stays disabled, and it is
    ''' left to the caller to re-enable it.
    ''' </summary>
    Private Function InviaFirmwareAPI() As Boolean
        'controllo che la freccia sel file sia stata selezionata
        Bt_Upload_API.Enabled = False
        Bt_Upload_API.Refresh()
        If String.IsNullOrEmpty(filePath) Then
            MessageBox.Show(StringaTesto(29), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Bt_Upload_API.Enabled = True
            Bt_Upload_API.Refresh()
            Return False
        Else
            If UploadFirmware_API() = True Then
                Return True
            Else
                Return False
            End If
        End If
    End Function
    ''' <summary>
    ''' USB_Name feeds the port argument of UploadFirmware. After the modal completion dialog this
    ''' form is closed.
    ''' </summary>
    Private Sub InviaFirmware()
        USB_Name = "USB1"
        FormCompleteUpload.ShowDialog()
        Me.TopMost = True
        Me.TopMost = False
        Me.Close()
    End Sub
    ''' <summary>
    ''' Shows the wait cursor during the search. The result is ignored, because Connessione reports
    ''' its outcome through the status label.
    ''' </summary>
    Private Sub Bt_Connect_Click(sender As Object, e As EventArgs) Handles Bt_Connect.Click
        Me.Cursor = Cursors.WaitCursor
        Me.Refresh()
        Connessione()
        Me.Cursor = Cursors.Default
    End Sub
    Private Sub TSM_Exit_Click(sender As Object, e As EventArgs) Handles TSM_Exit.Click
        Close()
    End Sub
    ''' <summary>
    ''' Loads the string dictionary, rebuilding it when loading fails, and then applies the captions
    ''' and the flag. The lang argument is used only for the flag.
    ''' </summary>
    Private Sub SetLanguage(ByVal lang As String)
        If Not CaricaDizionario() Then
            'Ricostruisco il Dizionario
            RecuperoStringhe()
        End If

        'carica le stringhe
        CaricaStringhe()

        'Carico Icona della bandiera
        CaricaFlag(lang)
    End Sub
    ''' <summary>
    ''' Appends StringaTesto(76) or (77) to the auto-upload caption and shows or clears the check
    ''' icon, matching fg_autoupload.
    ''' </summary>
    Private Sub SetTSM_AutoUploadText()
        If fg_autoupload Then
            Me.TSM_AutoUpload.Text = String.Format("{0}: {1}", StringaTesto(78), StringaTesto(76))
            Me.TSM_AutoUpload.Image = My.Resources._9024412_check_circle_light_icon
        Else
            Me.TSM_AutoUpload.Text = String.Format("{0}: {1}", StringaTesto(78), StringaTesto(77))
            Me.TSM_AutoUpload.Image = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Each language item stores the code, re-applies the strings and saves. The auto-upload text
    ''' is re-applied because CaricaStringhe resets that caption to its plain label.
    ''' </summary>
    Private Sub TSM_ENG_Click(sender As Object, e As EventArgs) Handles TSM_ENG.Click
        Language = "ENG"
        SetLanguage(Language)
        SaveParameters()
        Me.SetTSM_AutoUploadText()
    End Sub
    Private Sub TSM_ITA_Click(sender As Object, e As EventArgs) Handles TSM_ITA.Click
        Language = "ITA"
        SetLanguage(Language)
        SaveParameters()
        Me.SetTSM_AutoUploadText()
    End Sub
    Private Sub TSM_TED_Click(sender As Object, e As EventArgs) Handles TSM_TED.Click
        Language = "TED"
        SetLanguage(Language)
        SaveParameters()
        Me.SetTSM_AutoUploadText()
    End Sub
    Private Sub TSM_FRA_Click(sender As Object, e As EventArgs) Handles TSM_FRA.Click
        Language = "FRA"
        SetLanguage(Language)
        SaveParameters()
        Me.SetTSM_AutoUploadText()
    End Sub
    Private Sub TSM_ESP_Click(sender As Object, e As EventArgs) Handles TSM_ESP.Click
        Language = "ESP"
        SetLanguage(Language)
        SaveParameters()
        Me.SetTSM_AutoUploadText()
    End Sub
    Private Sub TSM_JAP_Click(sender As Object, e As EventArgs) Handles TSM_JAP.Click
        Language = "JAP"
        SetLanguage(Language)
        SaveParameters()
        Me.SetTSM_AutoUploadText()
    End Sub
    Private Sub TSM_USER_Click(sender As Object, e As EventArgs) Handles TSM_USER.Click
        Language = "USER"
        SetLanguage(Language)
        SaveParameters()
        Me.SetTSM_AutoUploadText()
    End Sub
    Private Sub TSM_Help_Click(sender As Object, e As EventArgs) Handles TSM_Help.Click
        FormHelpView.Show()
    End Sub
    ''' <summary>
    ''' Only the visible box is cleared. ReceivedData keeps the device lines, so
    ''' DeviceAuthentication can still find the GUID.
    ''' </summary>
    Private Sub CMS_ClearAll_Click(sender As Object, e As EventArgs) Handles CMS_ClearAll.Click
        Me.Tb_GetInfo.Text = ""
    End Sub
    ''' <summary>
    ''' Toggles between the normal size and the compact size.
    ''' </summary>
    Private Sub Bt_Show_Normal_Click(sender As Object, e As EventArgs) Handles Bt_Show_Normal.Click
        Dim winState As Integer = GetWindowState()
        If winState = WINDOW_STATE_MINIMIZED Then
            SetWindowsState(WINDOW_STATE_NORMAL)
        Else
            SetWindowsState(WINDOW_STATE_MINIMIZED)
        End If
    End Sub
    ''' <summary>
    ''' From maximized this goes to the compact size, not to the normal size.
    ''' </summary>
    Private Sub Bt_Show_Maximize_Click(sender As Object, e As EventArgs) Handles Bt_Show_Maximize.Click
        Dim winState As Integer = GetWindowState()
        If winState = WINDOW_STATE_MAXIMIZED Then
            SetWindowsState(WINDOW_STATE_MINIMIZED)
        Else
            SetWindowsState(WINDOW_STATE_MAXIMIZED)
        End If
    End Sub
    ''' <summary>
    ''' Ignored during Form1_Load. Afterwards it stores the flag used by UploadFirmware to request
    ''' elevation, updates the caption and saves the parameters.
    ''' </summary>
    Private Sub TSM_RunAsAdim_CheckStateChanged(sender As Object, e As EventArgs) Handles TSM_RunAsAdim.CheckStateChanged
        If Me.fg_load Then Return
        fg_runas = Me.TSM_RunAsAdim.Checked
        If fg_runas Then
            Me.TSM_RunAsAdim.Text = String.Format("{0}: {1}", StringaTesto(74), StringaTesto(76))
            Me.TSM_RunAsAdim.Image = My.Resources._9024412_check_circle_light_icon
        Else
            Me.TSM_RunAsAdim.Text = String.Format("{0}: {1}", StringaTesto(74), StringaTesto(77))
            Me.TSM_RunAsAdim.Image = Nothing
        End If
        'aggiorno file ini
        SaveParameters()
    End Sub
    ''' <summary>
    ''' Ignored during Form1_Load. In auto-upload mode the three manual buttons are hidden. The flag
    ''' is saved at once.
    ''' </summary>
    Private Sub TSM_AutoUpload_CheckStateChanged(sender As Object, e As EventArgs) Handles TSM_AutoUpload.CheckStateChanged
        If Me.fg_load Then Return
        fg_autoupload = Me.TSM_AutoUpload.Checked
        Me.SetTSM_AutoUploadText()
        If fg_autoupload Then
            Me.Bt_SelectFile.Visible = False
            Me.Bt_DFUmode.Visible = False
            Me.Bt_Upload_API.Visible = False
        Else
            Me.Bt_SelectFile.Visible = True
            Me.Bt_DFUmode.Visible = True
            Me.Bt_Upload_API.Visible = True
        End If
        'aggiorno file ini
        SaveParameters()
    End Sub
    Private Sub TSM_FTPSettings_Click(sender As Object, e As EventArgs)
        If Me.fg_load Then Return
    End Sub
    ''' <summary>
    ''' Returns True if DirectoryDownload holds any .zip, whatever its name. The caller must still
    ''' handle RestituiscoFileZipLocalePiuRecente returning "" when no name matches.
    ''' </summary>
    Public Function VerificoPresenzaFileZipLocale(ByVal local_Folder As String) As Boolean
        Dim files As String()
        files = System.IO.Directory.GetFiles(local_Folder, "*.zip")

        If (files.Length > 0) Then
            Return True
        End If
        Return False
    End Function
    ''' <summary>
    ''' Returns the file name, not the path, of the zip named "firmware_" plus a 12-digit
    ''' yyMMddHHmmss stamp with the latest stamp. Other names are skipped. Only stamps strictly
    ''' later than the baseline parsed from 000101000000 are picked, so a file carrying exactly that
    ''' stamp is never returned. Twelve digits that are not a valid date, such as month 13, make
    ''' ParseExact throw, and nothing in this method catches it.
    ''' </summary>
    Public Function RestituiscoFileZipLocalePiuRecente(ByVal localfolder As String) As String
        Dim files As String()
        files = System.IO.Directory.GetFiles(localfolder, "*.zip")

        Dim latestFile As String = ""
        Dim latestFileDateTime As DateTime = DateTime.ParseExact("000101000000", "yyMMddHHmmss", Globalization.CultureInfo.InvariantCulture)

        For Each file As String In files
            Dim fl As New System.IO.FileInfo(file)
            If fl.Name.ToLowerInvariant.EndsWith(".zip") Then
                If fl.Name.ToLowerInvariant.StartsWith("firmware_") Then
                    Dim data As String = fl.Name.ToLowerInvariant.Replace("firmware_", "").Replace(".zip", "").Trim
                    If data.Length = 12 Then
                        If IsNumeric(data) Then
                            Dim dt As DateTime = DateTime.ParseExact(data, "yyMMddHHmmss", Globalization.CultureInfo.InvariantCulture)
                            If dt > latestFileDateTime Then
                                latestFileDateTime = dt
                                latestFile = fl.Name
                            End If
                        End If
                    End If
                End If
            End If
        Next
        If latestFile <> "" Then
            Return latestFile
        End If
        Return ""
    End Function
    ''' <summary>
    ''' Applies the same stamp rule to names from the server listing. The "firmware_" test runs on
    ''' the whole entry, so entries must start with the name itself; the FileInfo is used only to
    ''' take Name from the string.
    ''' </summary>
    Public Function TrovoFilePiuRecenteDellaLista(ByVal fileList As List(Of String)) As String
        Dim latestFile As String = ""
        Dim latestFileDateTime As DateTime = DateTime.ParseExact("000101000000", "yyMMddHHmmss", Globalization.CultureInfo.InvariantCulture)

        For Each file As String In fileList
            If file.ToLowerInvariant.EndsWith(".zip") Then
                If file.ToLowerInvariant.StartsWith("firmware_") Then
                    Dim fl As New System.IO.FileInfo(file)
                    Dim data As String = fl.Name.ToLowerInvariant.Replace("firmware_", "").Replace(".zip", "").Trim
                    If data.Length = 12 Then
                        If IsNumeric(data) Then
                            Dim dt As DateTime = DateTime.ParseExact(data, "yyMMddHHmmss", Globalization.CultureInfo.InvariantCulture)
                            If dt > latestFileDateTime Then
                                latestFileDateTime = dt
                                latestFile = fl.Name
                            End If
                        End If
                    End If
                End If
            End If
        Next
        If latestFile <> "" Then
            Return latestFile
        End If
        Return ""
    End Function
    ''' <summary>
    ''' Returns True only when the remote stamp is strictly later than the local one. Both names
    ''' must carry a valid stamp, or ParseExact throws. When nothing is found, the caller passes the
    ''' placeholder name with the baseline stamp, so placeholder against placeholder gives False.
    ''' </summary>
    Public Function ConfrontoDateRemotoVsLocal(ByVal remoteFilePiuRecente As String, ByVal localFilePiuRecente As String) As Boolean
        Dim fl As New System.IO.FileInfo(localFilePiuRecente)
        Dim dataLocale As String = fl.Name.ToLowerInvariant.Replace("firmware_", "").Replace(".zip", "")
        fl = New System.IO.FileInfo(remoteFilePiuRecente)
        Dim dataRemota As String = fl.Name.ToLowerInvariant.Replace("firmware_", "").Replace(".zip", "")

        Dim dtLocale As DateTime = DateTime.ParseExact(dataLocale, "yyMMddHHmmss", Globalization.CultureInfo.InvariantCulture)
        Dim dtRemota As DateTime = DateTime.ParseExact(dataRemota, "yyMMddHHmmss", Globalization.CultureInfo.InvariantCulture)

        If dtRemota > dtLocale Then Return True
        Return False
    End Function
    ''' <summary>
    ''' Replaces the contents of DirectoryFirmware with the newest stamped zip in DirectoryDownload.
    ''' Every zip there must have a parseable stamp, since any other name throws and the method
    ''' returns False. With no zips, the source path becomes the folder itself, OpenRead fails and
    ''' nothing is deleted.
    ''' </summary>
    Public Function AggiornoFirmwareDirectoryLocale() As Boolean
        Try
            ' Ottieni tutti i file con estensione .zip nella cartella DirectoryDownload
            Dim zipFiles As String() = Directory.GetFiles(Variabili.DirectoryDownload, "*.zip")

            ' Variabile per tenere traccia del file più recente e della sua data
            Dim latestFile As String = ""
            ' The baseline stamp; only strictly later archives are chosen.
            Dim latestFileDateTime As DateTime = DateTime.ParseExact("000101000000", "yyMMddHHmmss", Globalization.CultureInfo.InvariantCulture)

            ' Itera su ogni file per trovare quello più recente
            For Each file As String In zipFiles
                Dim fl As New System.IO.FileInfo(file)
                Dim data As String = fl.Name.ToLowerInvariant.Replace("firmware_", "").Replace(".zip", "").Trim
                Dim dt As DateTime = DateTime.ParseExact(data, "yyMMddHHmmss", Globalization.CultureInfo.InvariantCulture)

                If dt > latestFileDateTime Then
                    latestFileDateTime = dt
                    latestFile = fl.Name
                End If
            Next

            ' Crea il percorso completo del file più recente e della cartella di destinazione
            Dim sourceZipPath As String = Path.Combine(Variabili.DirectoryDownload, latestFile)
            ' The archive is opened and closed first so that an unreadable one ends the method
            ' before any file is deleted.
            Dim destinationFolder As String = Variabili.DirectoryFirmware

            'Verifico che il file .zip si possa leggere prima di cancellare la cartella firmware
            ZipFile.OpenRead(sourceZipPath).Dispose()
            'Cancello il contenuto della cartella firware
            Dim f() As String
            ' Only top-level files are deleted. ExtractToDirectory throws if a file it would write
            ' already exists, so entries in subfolders that are still present would make the
            ' extraction fail.
            f = System.IO.Directory.GetFiles(Variabili.DirectoryFirmware)
            For Each filename As String In f
                'cancello il file
                IO.File.Delete(filename)
            Next

            ' Estrai il contenuto del file .zip nella cartella di destinazione
            ZipFile.ExtractToDirectory(sourceZipPath, destinationFolder)
        Catch
            Return False
        End Try
        Return True
    End Function
    ''' <summary>
    ''' After a confirmation whose default is No, finds the newest local archive and the newest
    ''' archive in the server listing. When the remote one is newer it downloads it and re-extracts.
    ''' The comparison runs outside the Try, so an invalid stamp on either side throws out of the
    ''' handler.
    ''' </summary>
    Private Sub TSM_Sync_Click(sender As Object, e As EventArgs) Handles TSM_Sync.Click
        'controllo di conferma
        Dim strMessage As String = String.Format("{0}{1}{2}{3}", StringaTesto(108), vbCrLf, vbCrLf, StringaTesto(109))
        ' Button2 makes No the default, so pressing Enter cancels the sync.
        Dim result As DialogResult = MessageBox.Show(strMessage, NOME_DELTALOG, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
        If result = DialogResult.No Then Return
        'creao eventuallmente directory firmware 
        If Not Directory.Exists(Variabili.DirectoryFirmware) Then
            Directory.CreateDirectory(Variabili.DirectoryFirmware)
            'creao eventuallmente directory firmware 
            If Not Directory.Exists(Variabili.DirectoryDownload) Then
                Directory.CreateDirectory(Variabili.DirectoryDownload)
            Else
                ' When the firmware folder was missing but a download folder exists, the newest
                ' archive already there is extracted before the server is contacted.
                AggiornoFirmwareDirectoryLocale()
            End If
        End If
        'creo eventuallmente directory download
        If Not Directory.Exists(Variabili.DirectoryDownload) Then
            Directory.CreateDirectory(Variabili.DirectoryDownload)
            'cerco se esiste almeno un file nella directory
        End If
        ' The baseline-stamped placeholder stands for "no local archive", so any valid remote
        ' stamp compares as newer.
        Dim localFile As String = "firmware_000101000000.zip"
        If VerificoPresenzaFileZipLocale(Variabili.DirectoryDownload) Then
            localFile = RestituiscoFileZipLocalePiuRecente(Variabili.DirectoryDownload)
        End If
        If localFile = "" Then localFile = "firmware_000101000000.zip"
        'file Server HTTPS
        Dim serverListing As String
        Try
            Using webClient As New System.Net.WebClient
                serverListing = webClient.DownloadString(Variabili.URL_HTTPS)
            End Using
        Catch
            MessageBox.Show(StringaTesto(94), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Error) 'errore nel download della lista dei file
            Return
        End Try
        ' The listing is split on CR and LF with empty entries removed. Each entry is trimmed when
        ' added, but the ".zip" test runs before trimming and is case-sensitive.
        Dim lines As String() = serverListing.Split(New Char() {ControlChars.Cr, ControlChars.Lf}, StringSplitOptions.RemoveEmptyEntries)
        Dim fileList As List(Of String)
        fileList = New List(Of String)
        For i As Integer = 0 To lines.Length - 1
            If lines(i).ToLowerInvariant.Contains("firmware_") And lines(i).EndsWith(".zip") Then
                'trovato file aggiungo il file alla lista
                fileList.Add(lines(i).Trim)
            End If
        Next
        Dim remoteFile As String = "firmware_000101000000.zip"
        If (fileList.Count > 0) Then
            'ci sono file zip nel server
            remoteFile = TrovoFilePiuRecenteDellaLista(fileList)
        End If
        If remoteFile = "" Then remoteFile = "firmware_000101000000.zip"
        If ConfrontoDateRemotoVsLocal(remoteFile, localFile) Then
            'devo scaricare il file remoto .zip nella directory locale
            'DirectoryDownload
            Try
                If DownloadHTTPFiles(remoteFile) Then
                    'i file sono stati scaricati, devo unzipparli  e copiarli nella directory firmware
                    Cursor.Current = Cursors.Default
                    ' The archive just downloaded carries the latest stamp, so extraction picks it
                    ' over older local archives.
                    If AggiornoFirmwareDirectoryLocale() = True Then
                        MessageBox.Show(StringaTesto(93), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Information) 'scrivo file scaricato correttamente
                    Else
                        MessageBox.Show(StringaTesto(94), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Error) 'file .zip non leggibile
                    End If
                Else
                    Cursor.Current = Cursors.Default
                    MessageBox.Show(StringaTesto(94), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Error) 'errore nel download del file
                End If
            Catch
                'errore nel download del file HTTP
                Cursor.Current = Cursors.Default
                MessageBox.Show(StringaTesto(94), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Error) 'errore nel download del file
            End Try
        Else
            'il file che esiste in locale è quello più aggiornato 
            'non scarico nulla
            Cursor.Current = Cursors.Default
            MessageBox.Show(StringaTesto(95), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub
    ''' <summary>
    ''' Builds the URL by plain concatenation, so URL_HTTPS must already end with the separator
    ''' before the file name. The file is saved under the same name in DirectoryDownload. Any
    ''' exception gives False.
    ''' </summary>
    Private Function DownloadHTTPFiles(ByVal remoteFilePiuRecente As String) As Boolean
        Try

            ' File URL from the web server
            Dim fileURL As String = String.Format("{0}{1}", URL_HTTPS, remoteFilePiuRecente)
            ' Path to save the downloaded file locally
            Dim localFilePath As String = Path.Combine(DirectoryDownload, remoteFilePiuRecente)
            ' Create WebClient instance to download the file
            Using webClient As New WebClient()
                ' Download the file from the URL and save it to the specified path
                webClient.DownloadFile(fileURL, localFilePath)
            End Using
        Catch
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' On failure the button disabled by InviaFirmwareAPI is re-enabled. On success InviaFirmware
    ''' shows the completion dialog and closes the form.
    ''' </summary>
    Private Sub Bt_Upload_API_Click(sender As Object, e As EventArgs) Handles Bt_Upload_API.Click
        Me.Cursor = Cursors.WaitCursor
        If InviaFirmwareAPI() = False Then
            Bt_Upload_API.Enabled = True
        Else
            InviaFirmware()
        End If
        Me.Cursor = Cursors.Default
    End Sub
End Class
