<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormImpostaConnessioneSeriale
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormImpostaConnessioneSeriale))
        Me.Bt_Exit = New System.Windows.Forms.Button()
        Me.Bt_Apply = New System.Windows.Forms.Button()
        Me.Lb_PortName = New System.Windows.Forms.Label()
        Me.Cb_PortName = New System.Windows.Forms.ComboBox()
        Me.Lb_StopBit = New System.Windows.Forms.Label()
        Me.Lb_Parity = New System.Windows.Forms.Label()
        Me.Lb_Databits = New System.Windows.Forms.Label()
        Me.Lb_Baudrate = New System.Windows.Forms.Label()
        Me.Cb_Baudrate = New System.Windows.Forms.ComboBox()
        Me.Cb_StopBit = New System.Windows.Forms.ComboBox()
        Me.Chb_RTS = New System.Windows.Forms.CheckBox()
        Me.Chb_DTR = New System.Windows.Forms.CheckBox()
        Me.Cb_Databits = New System.Windows.Forms.ComboBox()
        Me.Cb_Parity = New System.Windows.Forms.ComboBox()
        Me.Cb_Handshake = New System.Windows.Forms.ComboBox()
        Me.Lb_Handshake = New System.Windows.Forms.Label()
        Me.Chb_AutoSearch = New System.Windows.Forms.CheckBox()
        Me.SuspendLayout()
        '
        'Bt_Exit
        '
        Me.Bt_Exit.BackColor = System.Drawing.Color.SkyBlue
        Me.Bt_Exit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Bt_Exit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Bt_Exit.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bt_Exit.Image = My.Resources.Resources._9025101_sign_out_light_icon2
        Me.Bt_Exit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Bt_Exit.Location = New System.Drawing.Point(248, 341)
        Me.Bt_Exit.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_Exit.Name = "Bt_Exit"
        Me.Bt_Exit.Size = New System.Drawing.Size(227, 49)
        Me.Bt_Exit.TabIndex = 13
        Me.Bt_Exit.Text = "Bt_Exit"
        Me.Bt_Exit.UseVisualStyleBackColor = False
        '
        'Bt_Apply
        '
        Me.Bt_Apply.BackColor = System.Drawing.Color.SkyBlue
        Me.Bt_Apply.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Bt_Apply.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Bt_Apply.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bt_Apply.Image = My.Resources.Resources._9024412_check_circle_light_icon2
        Me.Bt_Apply.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Bt_Apply.Location = New System.Drawing.Point(13, 341)
        Me.Bt_Apply.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_Apply.Name = "Bt_Apply"
        Me.Bt_Apply.Size = New System.Drawing.Size(227, 49)
        Me.Bt_Apply.TabIndex = 12
        Me.Bt_Apply.Text = "Bt_Apply"
        Me.Bt_Apply.UseVisualStyleBackColor = False
        '
        'Lb_PortName
        '
        Me.Lb_PortName.AutoSize = True
        Me.Lb_PortName.Location = New System.Drawing.Point(13, 28)
        Me.Lb_PortName.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_PortName.Name = "Lb_PortName"
        Me.Lb_PortName.Size = New System.Drawing.Size(96, 17)
        Me.Lb_PortName.TabIndex = 15
        Me.Lb_PortName.Text = "Lb_PortName"
        '
        'Cb_PortName
        '
        Me.Cb_PortName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cb_PortName.FormattingEnabled = True
        Me.Cb_PortName.Location = New System.Drawing.Point(207, 24)
        Me.Cb_PortName.Margin = New System.Windows.Forms.Padding(4)
        Me.Cb_PortName.Name = "Cb_PortName"
        Me.Cb_PortName.Size = New System.Drawing.Size(267, 25)
        Me.Cb_PortName.TabIndex = 1
        '
        'Lb_StopBit
        '
        Me.Lb_StopBit.AutoSize = True
        Me.Lb_StopBit.Location = New System.Drawing.Point(13, 200)
        Me.Lb_StopBit.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_StopBit.Name = "Lb_StopBit"
        Me.Lb_StopBit.Size = New System.Drawing.Size(74, 17)
        Me.Lb_StopBit.TabIndex = 7
        Me.Lb_StopBit.Text = "Lb_StopBit"
        '
        'Lb_Parity
        '
        Me.Lb_Parity.AutoSize = True
        Me.Lb_Parity.Location = New System.Drawing.Point(13, 168)
        Me.Lb_Parity.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_Parity.Name = "Lb_Parity"
        Me.Lb_Parity.Size = New System.Drawing.Size(65, 17)
        Me.Lb_Parity.TabIndex = 4
        Me.Lb_Parity.Text = "Lb_Parity"
        '
        'Lb_Databits
        '
        Me.Lb_Databits.AutoSize = True
        Me.Lb_Databits.Location = New System.Drawing.Point(13, 137)
        Me.Lb_Databits.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_Databits.Name = "Lb_Databits"
        Me.Lb_Databits.Size = New System.Drawing.Size(85, 17)
        Me.Lb_Databits.TabIndex = 2
        Me.Lb_Databits.Text = "Lb_Databits"
        '
        'Lb_Baudrate
        '
        Me.Lb_Baudrate.AutoSize = True
        Me.Lb_Baudrate.Location = New System.Drawing.Point(13, 105)
        Me.Lb_Baudrate.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_Baudrate.Name = "Lb_Baudrate"
        Me.Lb_Baudrate.Size = New System.Drawing.Size(89, 17)
        Me.Lb_Baudrate.TabIndex = 0
        Me.Lb_Baudrate.Text = "Lb_Baudrate"
        '
        'Cb_Baudrate
        '
        Me.Cb_Baudrate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cb_Baudrate.Enabled = False
        Me.Cb_Baudrate.FormattingEnabled = True
        Me.Cb_Baudrate.Location = New System.Drawing.Point(207, 101)
        Me.Cb_Baudrate.Margin = New System.Windows.Forms.Padding(4)
        Me.Cb_Baudrate.Name = "Cb_Baudrate"
        Me.Cb_Baudrate.Size = New System.Drawing.Size(267, 25)
        Me.Cb_Baudrate.TabIndex = 2
        '
        'Cb_StopBit
        '
        Me.Cb_StopBit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cb_StopBit.Enabled = False
        Me.Cb_StopBit.FormattingEnabled = True
        Me.Cb_StopBit.Location = New System.Drawing.Point(207, 196)
        Me.Cb_StopBit.Margin = New System.Windows.Forms.Padding(4)
        Me.Cb_StopBit.Name = "Cb_StopBit"
        Me.Cb_StopBit.Size = New System.Drawing.Size(267, 25)
        Me.Cb_StopBit.TabIndex = 15
        '
        'Chb_RTS
        '
        Me.Chb_RTS.AutoSize = True
        Me.Chb_RTS.Location = New System.Drawing.Point(16, 269)
        Me.Chb_RTS.Name = "Chb_RTS"
        Me.Chb_RTS.Size = New System.Drawing.Size(81, 21)
        Me.Chb_RTS.TabIndex = 133
        Me.Chb_RTS.Text = "Chb_RTS"
        Me.Chb_RTS.UseVisualStyleBackColor = True
        '
        'Chb_DTR
        '
        Me.Chb_DTR.AutoSize = True
        Me.Chb_DTR.Location = New System.Drawing.Point(16, 296)
        Me.Chb_DTR.Name = "Chb_DTR"
        Me.Chb_DTR.Size = New System.Drawing.Size(85, 21)
        Me.Chb_DTR.TabIndex = 132
        Me.Chb_DTR.Text = "Chb_DTR"
        Me.Chb_DTR.UseVisualStyleBackColor = True
        '
        'Cb_Databits
        '
        Me.Cb_Databits.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cb_Databits.Enabled = False
        Me.Cb_Databits.FormattingEnabled = True
        Me.Cb_Databits.Location = New System.Drawing.Point(207, 133)
        Me.Cb_Databits.Margin = New System.Windows.Forms.Padding(4)
        Me.Cb_Databits.Name = "Cb_Databits"
        Me.Cb_Databits.Size = New System.Drawing.Size(267, 25)
        Me.Cb_Databits.TabIndex = 134
        '
        'Cb_Parity
        '
        Me.Cb_Parity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cb_Parity.Enabled = False
        Me.Cb_Parity.FormattingEnabled = True
        Me.Cb_Parity.Location = New System.Drawing.Point(207, 164)
        Me.Cb_Parity.Margin = New System.Windows.Forms.Padding(4)
        Me.Cb_Parity.Name = "Cb_Parity"
        Me.Cb_Parity.Size = New System.Drawing.Size(267, 25)
        Me.Cb_Parity.TabIndex = 135
        '
        'Cb_Handshake
        '
        Me.Cb_Handshake.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cb_Handshake.FormattingEnabled = True
        Me.Cb_Handshake.Location = New System.Drawing.Point(207, 228)
        Me.Cb_Handshake.Name = "Cb_Handshake"
        Me.Cb_Handshake.Size = New System.Drawing.Size(267, 25)
        Me.Cb_Handshake.TabIndex = 137
        '
        'Lb_Handshake
        '
        Me.Lb_Handshake.AutoSize = True
        Me.Lb_Handshake.Location = New System.Drawing.Point(13, 232)
        Me.Lb_Handshake.Name = "Lb_Handshake"
        Me.Lb_Handshake.Size = New System.Drawing.Size(102, 17)
        Me.Lb_Handshake.TabIndex = 136
        Me.Lb_Handshake.Text = "Lb_Handshake"
        '
        'Chb_AutoSearch
        '
        Me.Chb_AutoSearch.AutoSize = True
        Me.Chb_AutoSearch.Location = New System.Drawing.Point(16, 64)
        Me.Chb_AutoSearch.Name = "Chb_AutoSearch"
        Me.Chb_AutoSearch.Size = New System.Drawing.Size(136, 21)
        Me.Chb_AutoSearch.TabIndex = 138
        Me.Chb_AutoSearch.Text = "Chb_AutoSearch"
        Me.Chb_AutoSearch.UseVisualStyleBackColor = True
        '
        'FormImpostaConnessioneSeriale
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(488, 403)
        Me.Controls.Add(Me.Chb_AutoSearch)
        Me.Controls.Add(Me.Cb_Handshake)
        Me.Controls.Add(Me.Lb_Handshake)
        Me.Controls.Add(Me.Cb_Parity)
        Me.Controls.Add(Me.Cb_Databits)
        Me.Controls.Add(Me.Chb_RTS)
        Me.Controls.Add(Me.Chb_DTR)
        Me.Controls.Add(Me.Lb_PortName)
        Me.Controls.Add(Me.Cb_StopBit)
        Me.Controls.Add(Me.Bt_Exit)
        Me.Controls.Add(Me.Cb_Baudrate)
        Me.Controls.Add(Me.Bt_Apply)
        Me.Controls.Add(Me.Cb_PortName)
        Me.Controls.Add(Me.Lb_Baudrate)
        Me.Controls.Add(Me.Lb_Parity)
        Me.Controls.Add(Me.Lb_StopBit)
        Me.Controls.Add(Me.Lb_Databits)
        Me.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(504, 442)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(504, 442)
        Me.Name = "FormImpostaConnessioneSeriale"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "FormImpostaConnessioneSeriale"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Bt_Exit As Button
    Friend WithEvents Bt_Apply As Button
    Friend WithEvents Cb_StopBit As ComboBox
    Friend WithEvents Lb_PortName As Label
    Friend WithEvents Cb_PortName As ComboBox
    Friend WithEvents Lb_StopBit As Label
    Friend WithEvents Lb_Parity As Label
    Friend WithEvents Lb_Databits As Label
    Friend WithEvents Lb_Baudrate As Label
    Friend WithEvents Cb_Baudrate As ComboBox
    Friend WithEvents Chb_RTS As CheckBox
    Friend WithEvents Chb_DTR As CheckBox
    Friend WithEvents Cb_Databits As ComboBox
    Friend WithEvents Cb_Parity As ComboBox
    Friend WithEvents Cb_Handshake As ComboBox
    Friend WithEvents Lb_Handshake As Label
    Friend WithEvents Chb_AutoSearch As CheckBox
End Class
