Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Text

''' <summary>
''' Variabili globali del programma e file dei parametri.
''' </summary>
Module Variabili

    ''' <summary>
    ''' Also names the per-user folder under ApplicationData that holds the Ini, Download and
    ''' Firmware folders.
    ''' </summary>
    Public Const NOME_DELTALOG As String = "SW DFU Update"

    'Parametri salvati nel file dei parametri
    Public Language As String = "ENG"
    ''' <summary>
    ''' Serial settings stay strings, exactly as written to and read back from Parameters.ini;
    ''' LoadParameters assigns whatever text follows the key without checking it.
    ''' </summary>
    Public SP_PortCom As String = "COM1"
    Public SP_BaudRate As String = "115200"
    Public SP_DataBits As String = "8"
    Public SP_Parity As String = "N"
    Public SP_DataBitStop As String = "2"
    Public SP_Handshake As String = "N"
    ''' <summary>
    ''' Saved as True or False and read back with CBool; a value CBool cannot convert throws out of
    ''' LoadParameters, after the earlier lines of the file were already applied.
    ''' </summary>
    Public fg_autoconnect As Boolean = False
    Public fg_runas As Boolean = False
    Public fg_autoupload As Boolean = False
    Public URL_HTTPS As String = "http://127.0.0.1:8080/"

    ''' <summary>
    ''' -1 dispositivo aggiornato, 0 aggiornamento rifiutato, 1 aggiornamento accettato.
    ''' </summary>
    Public fg_autoaggiornamento As Integer = -1
    Public fg_statusUpload As Integer = -1

    'Dati del dispositivo
    Public ReceivedData As String = ""
    Public Dispositivo_Type As String = ""
    Public Dispositivo_FW_Version As String = ""
    Public USB_Name As String = "USB1"

    'Colori
    Public colorButton As Color = Color.SkyBlue
    Public colorForeColorButton As Color = Color.Black
    ''' <summary>
    ''' Colours come in background and text pairs; the port status is green when open and red when
    ''' closed, as the tests check.
    ''' </summary>
    Public colorGreen As Color = Color.Green
    Public colorForecolorGreen As Color = Color.White
    Public colorRed As Color = Color.Red
    Public colorForecolorRed As Color = Color.White
    Public colorYellow As Color = Color.Yellow
    Public colorForecolorYellow As Color = Color.Black

    'Cartelle: parametri, download e firmware nella cartella dati dell'utente, programmatore accanto all'exe
    Private ReadOnly DirectoryUtente As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), NOME_DELTALOG)
    ''' <summary>
    ''' Public and writable, unlike DirectoryUtente, so FirstStart in the tests moves the three
    ''' per-user folders to a fresh temporary home.
    ''' </summary>
    Public DirectoryIni As String = Path.Combine(DirectoryUtente, "Ini")
    Public DirectoryDownload As String = Path.Combine(DirectoryUtente, "Download")
    Public DirectoryFirmware As String = Path.Combine(DirectoryUtente, "Firmware")
    Public directory_Path As String = Path.Combine(My.Application.Info.DirectoryPath, "DFU")

    Const FILE_PARAMETRI As String = "Parameters.ini"

    ''' <summary>
    ''' Win32 call that returns the length of the short path, or 0 when the path has no short form
    ''' or does not exist.
    ''' </summary>
    <DllImport("kernel32.dll", CharSet:=CharSet.Auto)>
    Private Function GetShortPathName(ByVal longPath As String, ByVal shortPath As StringBuilder, ByVal bufferSize As Integer) As Integer
    End Function

    ''' <summary>
    ''' Forma breve del percorso; dove il sistema non la conosce, il percorso stesso.
    ''' </summary>
    Public Function GetShortName(ByVal longPath As String) As String
        ' If the call cannot be made at all, the exception is swallowed and the long path is
        ' returned.
        Try
            Dim shortPath As New StringBuilder(260)
            If GetShortPathName(longPath, shortPath, shortPath.Capacity) > 0 Then Return shortPath.ToString()
        Catch
        End Try
        Return longPath
    End Function

    Public Function GetSerialPortName() As List(Of String)
        Return New List(Of String)(My.Computer.Ports.SerialPortNames)
    End Function

    ''' <summary>
    ''' Crea il file dei parametri con i valori predefiniti solo se manca.
    ''' </summary>
    Public Sub CreateFileParameters()
        ' Never overwrites an existing file, so saved choices survive; SaveParameters needs
        ' DirectoryIni to exist already, since File.WriteAllLines creates no folders.
        If Not File.Exists(Path.Combine(DirectoryIni, FILE_PARAMETRI)) Then SaveParameters()
    End Sub

    ''' <summary>
    ''' ReadAllLines throws if the file is missing, so CreateFileParameters runs first; lines
    ''' without = and unknown keys are skipped, and a repeated key keeps its last value.
    ''' </summary>
    Public Sub LoadParameters()
        For Each riga As String In File.ReadAllLines(Path.Combine(DirectoryIni, FILE_PARAMETRI))
            Dim i As Integer = riga.IndexOf("=")
            If i < 0 Then Continue For
            Dim valore As String = riga.Substring(i + 1).Trim
            Select Case riga.Substring(0, i).Trim
                Case "Language" : Language = valore
                Case "SP_PortCom" : SP_PortCom = valore
                Case "SP_BaudRate" : SP_BaudRate = valore
                Case "SP_DataBits" : SP_DataBits = valore
                Case "SP_Parity" : SP_Parity = valore
                Case "SP_DataBitStop" : SP_DataBitStop = valore
                Case "SP_Handshake" : SP_Handshake = valore
                Case "fg_autoconnect" : fg_autoconnect = CBool(valore)
                Case "fg_runas" : fg_runas = CBool(valore)
                Case "fg_autoupload" : fg_autoupload = CBool(valore)
                Case "URL_HTTPS" : URL_HTTPS = valore
            End Select
        Next
    End Sub

    Public Sub SaveParameters()
        ' Rewrites the whole file with all eleven keys in a fixed order, in the key=value form
        ' LoadParameters reads back.
        File.WriteAllLines(Path.Combine(DirectoryIni, FILE_PARAMETRI), {
            "Language=" & Language,
            "SP_PortCom=" & SP_PortCom,
            "SP_BaudRate=" & SP_BaudRate,
            "SP_DataBits=" & SP_DataBits,
            "SP_Parity=" & SP_Parity,
            "SP_DataBitStop=" & SP_DataBitStop,
            "SP_Handshake=" & SP_Handshake,
            "fg_autoconnect=" & fg_autoconnect,
            "fg_runas=" & fg_runas,
            "fg_autoupload=" & fg_autoupload,
            "URL_HTTPS=" & URL_HTTPS})
    End Sub

End Module
