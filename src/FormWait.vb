''' <summary>
''' Shown while the device enters DFU mode; the button closes it.
''' </summary>
Public Class FormWait

    ''' <summary>
    ''' set language and colours
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub FormWait_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Text = StringaTesto(14)
        Me.Lb_Text.Text = StringaTesto(15)
        Me.Bt_Wait.Text = StringaTesto(35)
        Me.Bt_Wait.BackColor = colorButton
        Me.Bt_Wait.ForeColor = colorForeColorButton
    End Sub

    Private Sub Bt_Wait_Click(sender As Object, e As EventArgs) Handles Bt_Wait.Click
        Me.Close()
    End Sub

End Class
