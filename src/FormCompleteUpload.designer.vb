<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormCompleteUpload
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormCompleteUpload))
        Me.Bt_Continue = New System.Windows.Forms.Button()
        Me.Lb_Step = New System.Windows.Forms.Label()
        Me.Lb_Text = New System.Windows.Forms.Label()
        Me.Pb_OnOff = New System.Windows.Forms.PictureBox()
        Me.Bt_Exit = New System.Windows.Forms.Button()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        CType(Me.Pb_OnOff, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Bt_Continue
        '
        Me.Bt_Continue.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Bt_Continue.BackColor = System.Drawing.Color.SkyBlue
        Me.Bt_Continue.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Bt_Continue.Font = New System.Drawing.Font("Century Gothic", 14.0!, System.Drawing.FontStyle.Bold)
        Me.Bt_Continue.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Bt_Continue.Location = New System.Drawing.Point(423, 17)
        Me.Bt_Continue.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_Continue.Name = "Bt_Continue"
        Me.Bt_Continue.Size = New System.Drawing.Size(170, 50)
        Me.Bt_Continue.TabIndex = 28
        Me.Bt_Continue.Text = "Bt_Continue"
        Me.Bt_Continue.UseVisualStyleBackColor = False
        '
        'Lb_Step
        '
        Me.Lb_Step.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Lb_Step.Font = New System.Drawing.Font("Century Gothic", 14.0!)
        Me.Lb_Step.Location = New System.Drawing.Point(0, 50)
        Me.Lb_Step.Margin = New System.Windows.Forms.Padding(0)
        Me.Lb_Step.Name = "Lb_Step"
        Me.Lb_Step.Padding = New System.Windows.Forms.Padding(10)
        Me.Lb_Step.Size = New System.Drawing.Size(784, 131)
        Me.Lb_Step.TabIndex = 29
        Me.Lb_Step.Text = "Lb_Step"
        Me.Lb_Step.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_Text
        '
        Me.Lb_Text.BackColor = System.Drawing.Color.Transparent
        Me.Lb_Text.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Lb_Text.Font = New System.Drawing.Font("Century Gothic", 14.0!, System.Drawing.FontStyle.Bold)
        Me.Lb_Text.Location = New System.Drawing.Point(50, 0)
        Me.Lb_Text.Margin = New System.Windows.Forms.Padding(0)
        Me.Lb_Text.Name = "Lb_Text"
        Me.Lb_Text.Size = New System.Drawing.Size(734, 50)
        Me.Lb_Text.TabIndex = 30
        Me.Lb_Text.Text = "Lb_Text"
        Me.Lb_Text.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pb_OnOff
        '
        Me.Pb_OnOff.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Pb_OnOff.Image = Global.SW_DFU_Update.My.Resources.Resources.On_Off_50
        Me.Pb_OnOff.Location = New System.Drawing.Point(0, 0)
        Me.Pb_OnOff.Margin = New System.Windows.Forms.Padding(0)
        Me.Pb_OnOff.Name = "Pb_OnOff"
        Me.Pb_OnOff.Size = New System.Drawing.Size(50, 50)
        Me.Pb_OnOff.TabIndex = 31
        Me.Pb_OnOff.TabStop = False
        '
        'Bt_Exit
        '
        Me.Bt_Exit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Bt_Exit.BackColor = System.Drawing.Color.SkyBlue
        Me.Bt_Exit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Bt_Exit.Font = New System.Drawing.Font("Century Gothic", 14.0!, System.Drawing.FontStyle.Bold)
        Me.Bt_Exit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Bt_Exit.Location = New System.Drawing.Point(601, 17)
        Me.Bt_Exit.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_Exit.Name = "Bt_Exit"
        Me.Bt_Exit.Size = New System.Drawing.Size(170, 50)
        Me.Bt_Exit.TabIndex = 33
        Me.Bt_Exit.Text = "Bt_Exit"
        Me.Bt_Exit.UseVisualStyleBackColor = False
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.LightGray
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Pb_OnOff, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Lb_Text, 1, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(784, 50)
        Me.TableLayoutPanel1.TabIndex = 34
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Bt_Exit)
        Me.Panel1.Controls.Add(Me.Bt_Continue)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 181)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(784, 80)
        Me.Panel1.TabIndex = 35
        '
        'FormCompleteUpload
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 261)
        Me.Controls.Add(Me.Lb_Step)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(800, 300)
        Me.Name = "FormCompleteUpload"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormCompleteUpload"
        CType(Me.Pb_OnOff, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Bt_Continue As Button
    Friend WithEvents Lb_Step As Label
    Friend WithEvents Lb_Text As Label
    Friend WithEvents Pb_OnOff As PictureBox
    Friend WithEvents Bt_Exit As Button
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents Panel1 As Panel
End Class
