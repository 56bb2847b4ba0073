' Dialog for choosing the serial port used by Form1. On load it fills the combo boxes and sets
' fixed line settings; only the port name and auto-search box can be edited. Apply copies the
' choices into the shared SP_ values and fg_autoconnect, passes them to Form1.SetSerialPort1,
' saves the parameters and closes.
Imports System.IO.Ports
Public Class FormImpostaConnessioneSeriale
    ''' <summary>
    ''' Set to True while Load runs and to False at its end.
    ''' </summary>
    Dim fg_load As Boolean = True
    Private Sub Bt_Exit_Click(sender As Object, e As EventArgs) Handles Bt_Exit.Click
        Me.Close()
    End Sub
    Private Sub Setup_Icons()

    End Sub

    Private Sub FormImpostaConnessioneSeriale_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        fg_load = True
        Setup_Icons()

        Bt_Apply.BackColor = colorButton
        Bt_Exit.BackColor = colorButton

        Bt_Apply.ForeColor = colorForeColorButton
        Bt_Exit.ForeColor = colorForeColorButton


        '*********************************************************
        '* MULTILANGUAGE
        '*********************************************************
        Me.Text = StringaTesto(19)
        Lb_PortName.Text = StringaTesto(23)
        Chb_AutoSearch.Text = StringaTesto(8)

        Lb_Baudrate.Text = StringaTesto(24)
        Lb_Databits.Text = StringaTesto(25)
        Lb_Parity.Text = StringaTesto(26)
        Lb_StopBit.Text = StringaTesto(27)
        Lb_Handshake.Text = StringaTesto(20)
        Chb_RTS.Text = StringaTesto(21)
        Chb_DTR.Text = StringaTesto(22)
        Bt_Apply.Text = StringaTesto(28)
        Bt_Exit.Text = StringaTesto(18)
        '---------------------------------------------------------

        Call GetSerialPortName()
        ' Set after the list is rebuilt, so a stored port that is now absent still appears as
        ' text.
        Cb_PortName.Text = SP_PortCom

        Cb_Baudrate.Items.Clear()
        Cb_Baudrate.Items.Add("1200")
        Cb_Baudrate.Items.Add("2400")
        Cb_Baudrate.Items.Add("4800")
        Cb_Baudrate.Items.Add("9600")
        Cb_Baudrate.Items.Add("19200")
        Cb_Baudrate.Items.Add("38400")
        Cb_Baudrate.Items.Add("57600")
        Cb_Baudrate.Items.Add("115200")

        ' Overwrites the shared baud rate on every load, even if the dialog is then closed without
        ' applying.
        SP_BaudRate = "115200"
        Cb_Baudrate.Text = SP_BaudRate

        Cb_Databits.Items.Clear()
        Cb_Databits.Items.Add("8")
        Cb_Databits.Text = "8"

        Cb_Parity.Items.Clear()
        Cb_Parity.Items.Add("N")
        Cb_Parity.Text = "N"


        Cb_StopBit.Items.Clear()
        Cb_StopBit.Items.Add("1")
        Cb_StopBit.Items.Add("2")
        ' Stop bits are likewise reset to 2 in shared state on each load.
        SP_DataBitStop = "2"
        Cb_StopBit.Text = SP_DataBitStop

        Cb_Handshake.Items.Clear()
        Cb_Handshake.Items.Add("None")
        Cb_Handshake.Text = "None"

        Chb_RTS.Checked = False
        Chb_DTR.Checked = False

        ' All line settings except the port name are disabled, so Apply always receives the values
        ' set above.
        Cb_PortName.Enabled = True
        Cb_Baudrate.Enabled = False
        Cb_Databits.Enabled = False
        Cb_Parity.Enabled = False
        Cb_StopBit.Enabled = False
        Cb_Handshake.Enabled = False
        Chb_RTS.Enabled = False
        Chb_DTR.Enabled = False

        Chb_AutoSearch.Checked = fg_autoconnect

        fg_load = False
    End Sub
    Private Sub GetSerialPortName()

        Cb_PortName.Items.Clear()

        For Each sp As String In My.Computer.Ports.SerialPortNames
            Cb_PortName.Items.Add(sp)
        Next

    End Sub

    Private Sub Bt_Apply_Click(sender As Object, e As EventArgs) Handles Bt_Apply.Click
        Dim portName, baudRate As String


        portName = Cb_PortName.Text.Trim

        ' An empty entry falls back to COM1 rather than passing a blank name to Form1.
        If portName = "" Then portName = "COM1"

        ' Strips a "(USB)" tag, e.g. "115200 (USB)" becomes "115200"; blank falls back to 115200.
        baudRate = Cb_Baudrate.Text.Trim.Replace("(USB)", "").Trim

        If baudRate = "" Then baudRate = "115200"

        fg_autoconnect = Chb_AutoSearch.Checked

        SP_PortCom = portName
        SP_BaudRate = baudRate
        ' These are fixed whatever the combo boxes show; handshake is stored as "N" while its box
        ' shows "None".
        SP_DataBits = "8"
        SP_Parity = "N"
        SP_DataBitStop = "2"
        SP_Handshake = "N"
        Form1.SetSerialPort1(SP_PortCom, SP_BaudRate, SP_DataBits, SP_Parity, SP_DataBitStop, SP_Handshake)

        Call SaveParameters()
        Me.Close()

    End Sub

    ''' <summary>
    ''' Rescans on each click so ports attached after the dialog opened are listed; the port
    ''' chosen stays chosen.
    ''' </summary>
    Private Sub ComboBoxPorta_Click(sender As Object, e As EventArgs) Handles Cb_PortName.Click


        ' Kept before the rescan because clearing the items can drop the current text.
        Dim selected As String = Cb_PortName.Text
        Call GetSerialPortName()
        Cb_PortName.Text = selected

    End Sub


End Class
