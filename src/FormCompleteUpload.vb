Imports System.IO

''' <summary>
''' This is the final step of the update. The form stays open until Bt_Exit sets fg_statusUpload to
''' 2.
''' </summary>
Public Class FormCompleteUpload

    ''' <summary>
    ''' set language and visibility visual label 
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub FormCompleteUpload_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Resetting the flag to -1 makes FormClosing cancel every close, including the title-bar
        ' X, until Exit is clicked.
        fg_statusUpload = -1
        Me.Size = New System.Drawing.Size(800, 300)
        Me.MinimumSize = New System.Drawing.Size(800, 300)
        Me.Text = StringaTesto(0)
        Me.Lb_Step.Text = StringaTesto(32)
        Me.Lb_Step.Text += vbNewLine
        Me.Lb_Step.Text += StringaTesto(79)
        Me.Lb_Step.Text += vbNewLine
        Me.Lb_Step.Text += StringaTesto(34)
        Me.Lb_Text.Text = StringaTesto(31)
        Me.Lb_Text.BackColor = Drawing.Color.LightGray
        Me.Lb_Text.ForeColor = Drawing.Color.Black
        Me.Pb_OnOff.Visible = True
        Me.Bt_Continue.Visible = True
        Me.Bt_Continue.Text = StringaTesto(33)
        Me.Bt_Exit.Visible = True
        Me.Bt_Exit.Text = StringaTesto(18)
    End Sub

    ''' <summary>
    ''' blocka la x solo se non ha ancora fatto
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub FormCompleteUpload_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Any value below 2 cancels the close. In this form, only Bt_Exit sets 2.
        If (fg_statusUpload < 2) Then
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' detach USB device
    ''' </summary>
    Private Sub DetachUSB()
        Try
            Dim myProcessStartInfo As New ProcessStartInfo
            myProcessStartInfo.FileName = String.Format("{0}{1}STM32_Programmer_CLI.exe", directory_Path, Path.DirectorySeparatorChar)
            ' The -c option connects to the port in USB_Name, and -g then starts execution at the
            ' given address.
            myProcessStartInfo.Arguments = String.Format("-c port={0} -g 0x08000000", USB_Name)
            ' The runas verb only takes effect when shell execute is on.
            myProcessStartInfo.UseShellExecute = True
            If fg_runas Then
                myProcessStartInfo.Verb = "runas"
            End If
            Using myProcess As Process = Process.Start(myProcessStartInfo)
                ' This blocks the UI thread until the command-line tool exits.
                myProcess.WaitForExit()
            End Using
        Catch ex As Exception
            ' Failures are shown to the user and the form stays open. This includes the user
            ' declining elevation.
            MessageBox.Show(ex.Message, NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' collega la scheda 
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub Bt_Continue_Click(sender As Object, e As EventArgs) Handles Bt_Continue.Click
        Cursor = Cursors.WaitCursor
        DetachUSB()
        System.Threading.Thread.Sleep(1000)
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' termina la procedura 
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub Bt_Exit_Click(sender As Object, e As EventArgs) Handles Bt_Exit.Click
        fg_statusUpload = 2
        Me.Close()
    End Sub

    ''' <summary>
    ''' collega la usb per far partire il programma all'avvio del form
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub FormCompleteUpload_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Shown fires once, so the first restart runs by itself. Continue repeats it on demand.
        DetachUSB()
    End Sub

End Class
