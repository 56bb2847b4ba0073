<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormWait
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormWait))
        Me.Lb_Text = New System.Windows.Forms.Label()
        Me.Bt_Wait = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Lb_Text
        '
        Me.Lb_Text.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Lb_Text.Font = New System.Drawing.Font("Century Gothic", 14.0!)
        Me.Lb_Text.Location = New System.Drawing.Point(0, 0)
        Me.Lb_Text.Margin = New System.Windows.Forms.Padding(0)
        Me.Lb_Text.Name = "Lb_Text"
        Me.Lb_Text.Padding = New System.Windows.Forms.Padding(10)
        Me.Lb_Text.Size = New System.Drawing.Size(584, 101)
        Me.Lb_Text.TabIndex = 29
        Me.Lb_Text.Text = "Lb_Text"
        Me.Lb_Text.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Bt_Wait
        '
        Me.Bt_Wait.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Bt_Wait.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Bt_Wait.Font = New System.Drawing.Font("Century Gothic", 14.0!, System.Drawing.FontStyle.Bold)
        Me.Bt_Wait.Location = New System.Drawing.Point(401, 17)
        Me.Bt_Wait.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_Wait.Name = "Bt_Wait"
        Me.Bt_Wait.Size = New System.Drawing.Size(170, 50)
        Me.Bt_Wait.TabIndex = 28
        Me.Bt_Wait.Text = "Bt_Wait"
        Me.Bt_Wait.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Bt_Wait)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 101)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(584, 80)
        Me.Panel1.TabIndex = 35
        '
        'FormWait
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(584, 181)
        Me.Controls.Add(Me.Lb_Text)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormWait"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormWait"
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Lb_Text As Label
    Friend WithEvents Bt_Wait As Button
    Friend WithEvents Panel1 As Panel
End Class
