<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.Lb_Text = New System.Windows.Forms.Label()
        Me.Lb_SelectedFile = New System.Windows.Forms.Label()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.TSS_COM = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TSS_Status = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Tb_GetInfo = New System.Windows.Forms.RichTextBox()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.CMS_ClearAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Bt_Upload_API = New System.Windows.Forms.Button()
        Me.Tb_SelectedFile = New System.Windows.Forms.TextBox()
        Me.Pb_Upload = New System.Windows.Forms.ProgressBar()
        Me.Bt_Connect = New System.Windows.Forms.Button()
        Me.Bt_SelectFile = New System.Windows.Forms.Button()
        Me.Bt_DFUmode = New System.Windows.Forms.Button()
        Me.ProLine_Interface = New System.IO.Ports.SerialPort(Me.components)
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.TSM_Setups = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSM_SerialConnectionSetup = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSM_RunAsAdim = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSM_AutoUpload = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSM_Lang = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSM_ENG = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSM_ITA = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSM_TED = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSM_FRA = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSM_ESP = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSM_JAP = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSM_USER = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSM_Exit = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSM_Help = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSM_Sync = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Bt_Show_Maximize = New System.Windows.Forms.Button()
        Me.Bt_Show_Normal = New System.Windows.Forms.Button()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.StatusStrip1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Lb_Text
        '
        Me.Lb_Text.BackColor = System.Drawing.Color.LightGray
        Me.Lb_Text.Dock = System.Windows.Forms.DockStyle.Top
        Me.Lb_Text.Font = New System.Drawing.Font("Century Gothic", 14.0!, System.Drawing.FontStyle.Bold)
        Me.Lb_Text.Location = New System.Drawing.Point(0, 25)
        Me.Lb_Text.Name = "Lb_Text"
        Me.Lb_Text.Size = New System.Drawing.Size(906, 48)
        Me.Lb_Text.TabIndex = 2
        Me.Lb_Text.Text = "Lb_Text"
        Me.Lb_Text.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lb_SelectedFile
        '
        Me.Lb_SelectedFile.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Lb_SelectedFile.AutoSize = True
        Me.Lb_SelectedFile.Location = New System.Drawing.Point(9, 25)
        Me.Lb_SelectedFile.Name = "Lb_SelectedFile"
        Me.Lb_SelectedFile.Size = New System.Drawing.Size(105, 17)
        Me.Lb_SelectedFile.TabIndex = 4
        Me.Lb_SelectedFile.Text = "Lb_SelectedFile"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSS_COM, Me.TSS_Status})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 533)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(906, 28)
        Me.StatusStrip1.TabIndex = 6
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'TSS_COM
        '
        Me.TSS_COM.AutoSize = False
        Me.TSS_COM.BackColor = System.Drawing.Color.Red
        Me.TSS_COM.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TSS_COM.ForeColor = System.Drawing.Color.White
        Me.TSS_COM.Margin = New System.Windows.Forms.Padding(1, 0, 0, 2)
        Me.TSS_COM.Name = "TSS_COM"
        Me.TSS_COM.Size = New System.Drawing.Size(227, 26)
        Me.TSS_COM.Text = "TSS_COM"
        '
        'TSS_Status
        '
        Me.TSS_Status.Name = "TSS_Status"
        Me.TSS_Status.Size = New System.Drawing.Size(70, 23)
        Me.TSS_Status.Text = "TSS_Status"
        '
        'Panel2
        '
        Me.Panel2.AutoScroll = True
        Me.Panel2.Controls.Add(Me.Tb_GetInfo)
        Me.Panel2.Controls.Add(Me.Panel5)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 73)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(906, 460)
        Me.Panel2.TabIndex = 21
        '
        'Tb_GetInfo
        '
        Me.Tb_GetInfo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Tb_GetInfo.ContextMenuStrip = Me.ContextMenuStrip1
        Me.Tb_GetInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tb_GetInfo.Enabled = False
        Me.Tb_GetInfo.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tb_GetInfo.Location = New System.Drawing.Point(0, 0)
        Me.Tb_GetInfo.Name = "Tb_GetInfo"
        Me.Tb_GetInfo.Size = New System.Drawing.Size(906, 281)
        Me.Tb_GetInfo.TabIndex = 28
        Me.Tb_GetInfo.Text = ""
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CMS_ClearAll})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(233, 42)
        '
        'CMS_ClearAll
        '
        Me.CMS_ClearAll.Image = Global.SW_DFU_Update.My.Resources.Resources._9024966_x_circle_light_icon
        Me.CMS_ClearAll.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.CMS_ClearAll.Name = "CMS_ClearAll"
        Me.CMS_ClearAll.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me.CMS_ClearAll.Size = New System.Drawing.Size(232, 38)
        Me.CMS_ClearAll.Text = "CMS_ClearAll"
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.Bt_Upload_API)
        Me.Panel5.Controls.Add(Me.Tb_SelectedFile)
        Me.Panel5.Controls.Add(Me.Pb_Upload)
        Me.Panel5.Controls.Add(Me.Bt_Connect)
        Me.Panel5.Controls.Add(Me.Lb_SelectedFile)
        Me.Panel5.Controls.Add(Me.Bt_SelectFile)
        Me.Panel5.Controls.Add(Me.Bt_DFUmode)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel5.Location = New System.Drawing.Point(0, 281)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(906, 179)
        Me.Panel5.TabIndex = 28
        '
        'Bt_Upload_API
        '
        Me.Bt_Upload_API.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Bt_Upload_API.BackColor = System.Drawing.Color.SkyBlue
        Me.Bt_Upload_API.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Bt_Upload_API.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bt_Upload_API.Image = Global.SW_DFU_Update.My.Resources.Resources._9024493_download_simple_light_icon1
        Me.Bt_Upload_API.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Bt_Upload_API.Location = New System.Drawing.Point(545, 106)
        Me.Bt_Upload_API.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_Upload_API.Name = "Bt_Upload_API"
        Me.Bt_Upload_API.Size = New System.Drawing.Size(170, 50)
        Me.Bt_Upload_API.TabIndex = 32
        Me.Bt_Upload_API.Text = "Bt_Upload_API"
        Me.Bt_Upload_API.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Bt_Upload_API.UseVisualStyleBackColor = False
        '
        'Tb_SelectedFile
        '
        Me.Tb_SelectedFile.BackColor = System.Drawing.Color.White
        Me.Tb_SelectedFile.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Tb_SelectedFile.Location = New System.Drawing.Point(11, 42)
        Me.Tb_SelectedFile.Name = "Tb_SelectedFile"
        Me.Tb_SelectedFile.ReadOnly = True
        Me.Tb_SelectedFile.Size = New System.Drawing.Size(882, 23)
        Me.Tb_SelectedFile.TabIndex = 31
        '
        'Pb_Upload
        '
        Me.Pb_Upload.Location = New System.Drawing.Point(11, 65)
        Me.Pb_Upload.Maximum = 1000
        Me.Pb_Upload.Name = "Pb_Upload"
        Me.Pb_Upload.Size = New System.Drawing.Size(882, 13)
        Me.Pb_Upload.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.Pb_Upload.TabIndex = 30
        '
        'Bt_Connect
        '
        Me.Bt_Connect.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Bt_Connect.BackColor = System.Drawing.Color.SkyBlue
        Me.Bt_Connect.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Bt_Connect.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bt_Connect.Image = Global.SW_DFU_Update.My.Resources.Resources._9024944_plugs_connected_light_icon2
        Me.Bt_Connect.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Bt_Connect.Location = New System.Drawing.Point(11, 106)
        Me.Bt_Connect.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_Connect.Name = "Bt_Connect"
        Me.Bt_Connect.Size = New System.Drawing.Size(170, 50)
        Me.Bt_Connect.TabIndex = 28
        Me.Bt_Connect.Text = "Bt_Connect"
        Me.Bt_Connect.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Bt_Connect.UseVisualStyleBackColor = False
        '
        'Bt_SelectFile
        '
        Me.Bt_SelectFile.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Bt_SelectFile.BackColor = System.Drawing.Color.SkyBlue
        Me.Bt_SelectFile.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Bt_SelectFile.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bt_SelectFile.Image = Global.SW_DFU_Update.My.Resources.Resources._9024378_folder_notch_open_light_icon2
        Me.Bt_SelectFile.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Bt_SelectFile.Location = New System.Drawing.Point(189, 106)
        Me.Bt_SelectFile.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_SelectFile.Name = "Bt_SelectFile"
        Me.Bt_SelectFile.Size = New System.Drawing.Size(170, 50)
        Me.Bt_SelectFile.TabIndex = 0
        Me.Bt_SelectFile.Text = "Bt_SelectFile"
        Me.Bt_SelectFile.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Bt_SelectFile.UseVisualStyleBackColor = False
        '
        'Bt_DFUmode
        '
        Me.Bt_DFUmode.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Bt_DFUmode.BackColor = System.Drawing.Color.SkyBlue
        Me.Bt_DFUmode.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Bt_DFUmode.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bt_DFUmode.Image = Global.SW_DFU_Update.My.Resources.Resources._9024412_check_circle_light_icon2
        Me.Bt_DFUmode.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Bt_DFUmode.Location = New System.Drawing.Point(367, 106)
        Me.Bt_DFUmode.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_DFUmode.Name = "Bt_DFUmode"
        Me.Bt_DFUmode.Size = New System.Drawing.Size(170, 50)
        Me.Bt_DFUmode.TabIndex = 26
        Me.Bt_DFUmode.Text = "Bt_DFUmode"
        Me.Bt_DFUmode.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Bt_DFUmode.UseVisualStyleBackColor = False
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSM_Setups, Me.TSM_Exit, Me.TSM_Help, Me.TSM_Sync})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.ShowItemToolTips = True
        Me.MenuStrip1.Size = New System.Drawing.Size(906, 25)
        Me.MenuStrip1.TabIndex = 31
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'TSM_Setups
        '
        Me.TSM_Setups.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSM_SerialConnectionSetup, Me.TSM_RunAsAdim, Me.TSM_AutoUpload, Me.TSM_Lang})
        Me.TSM_Setups.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TSM_Setups.Name = "TSM_Setups"
        Me.TSM_Setups.Size = New System.Drawing.Size(90, 21)
        Me.TSM_Setups.Text = "TSM_Setups"
        '
        'TSM_SerialConnectionSetup
        '
        Me.TSM_SerialConnectionSetup.Image = Global.SW_DFU_Update.My.Resources.Resources._9024659_gear_light_icon
        Me.TSM_SerialConnectionSetup.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TSM_SerialConnectionSetup.Name = "TSM_SerialConnectionSetup"
        Me.TSM_SerialConnectionSetup.Size = New System.Drawing.Size(267, 38)
        Me.TSM_SerialConnectionSetup.Text = "TSM_SerialConnectionSetup"
        '
        'TSM_RunAsAdim
        '
        Me.TSM_RunAsAdim.Checked = True
        Me.TSM_RunAsAdim.CheckOnClick = True
        Me.TSM_RunAsAdim.CheckState = System.Windows.Forms.CheckState.Checked
        Me.TSM_RunAsAdim.Image = Global.SW_DFU_Update.My.Resources.Resources._9024412_check_circle_light_icon
        Me.TSM_RunAsAdim.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TSM_RunAsAdim.Name = "TSM_RunAsAdim"
        Me.TSM_RunAsAdim.Size = New System.Drawing.Size(267, 38)
        Me.TSM_RunAsAdim.Text = "TSM_RunAsAdim"
        '
        'TSM_AutoUpload
        '
        Me.TSM_AutoUpload.Checked = True
        Me.TSM_AutoUpload.CheckOnClick = True
        Me.TSM_AutoUpload.CheckState = System.Windows.Forms.CheckState.Checked
        Me.TSM_AutoUpload.Image = Global.SW_DFU_Update.My.Resources.Resources._9024412_check_circle_light_icon
        Me.TSM_AutoUpload.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TSM_AutoUpload.Name = "TSM_AutoUpload"
        Me.TSM_AutoUpload.Size = New System.Drawing.Size(267, 38)
        Me.TSM_AutoUpload.Text = "TSM_AutoUpload"
        '
        'TSM_Lang
        '
        Me.TSM_Lang.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSM_ENG, Me.TSM_ITA, Me.TSM_TED, Me.TSM_FRA, Me.TSM_ESP, Me.TSM_JAP, Me.TSM_USER})
        Me.TSM_Lang.Image = Global.SW_DFU_Update.My.Resources.Resources.flag_granbretagna_32
        Me.TSM_Lang.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TSM_Lang.Name = "TSM_Lang"
        Me.TSM_Lang.Size = New System.Drawing.Size(267, 38)
        Me.TSM_Lang.Text = "TSM_Lang"
        '
        'TSM_ENG
        '
        Me.TSM_ENG.Image = Global.SW_DFU_Update.My.Resources.Resources.flag_granbretagna_32
        Me.TSM_ENG.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TSM_ENG.Name = "TSM_ENG"
        Me.TSM_ENG.Size = New System.Drawing.Size(150, 38)
        Me.TSM_ENG.Text = "TSM_ENG"
        '
        'TSM_ITA
        '
        Me.TSM_ITA.Image = Global.SW_DFU_Update.My.Resources.Resources.flag_italia_32
        Me.TSM_ITA.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TSM_ITA.Name = "TSM_ITA"
        Me.TSM_ITA.Size = New System.Drawing.Size(150, 38)
        Me.TSM_ITA.Text = "TSM_ITA"
        '
        'TSM_TED
        '
        Me.TSM_TED.Image = Global.SW_DFU_Update.My.Resources.Resources.flag_germania_32
        Me.TSM_TED.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TSM_TED.Name = "TSM_TED"
        Me.TSM_TED.Size = New System.Drawing.Size(150, 38)
        Me.TSM_TED.Text = "TSM_TED"
        '
        'TSM_FRA
        '
        Me.TSM_FRA.Image = Global.SW_DFU_Update.My.Resources.Resources.flag_francia_32
        Me.TSM_FRA.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TSM_FRA.Name = "TSM_FRA"
        Me.TSM_FRA.Size = New System.Drawing.Size(150, 38)
        Me.TSM_FRA.Text = "TSM_FRA"
        '
        'TSM_ESP
        '
        Me.TSM_ESP.Image = Global.SW_DFU_Update.My.Resources.Resources.flag_spagna_32
        Me.TSM_ESP.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TSM_ESP.Name = "TSM_ESP"
        Me.TSM_ESP.Size = New System.Drawing.Size(150, 38)
        Me.TSM_ESP.Text = "TSM_ESP"
        '
        'TSM_JAP
        '
        Me.TSM_JAP.Image = Global.SW_DFU_Update.My.Resources.Resources.flag_giappone_32
        Me.TSM_JAP.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TSM_JAP.Name = "TSM_JAP"
        Me.TSM_JAP.Size = New System.Drawing.Size(150, 38)
        Me.TSM_JAP.Text = "TSM_JAP"
        '
        'TSM_USER
        '
        Me.TSM_USER.Image = Global.SW_DFU_Update.My.Resources.Resources.flag_utente_32
        Me.TSM_USER.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TSM_USER.Name = "TSM_USER"
        Me.TSM_USER.Size = New System.Drawing.Size(150, 38)
        Me.TSM_USER.Text = "TSM_USER"
        '
        'TSM_Exit
        '
        Me.TSM_Exit.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.TSM_Exit.Font = New System.Drawing.Font("Century Gothic", 9.75!)
        Me.TSM_Exit.Name = "TSM_Exit"
        Me.TSM_Exit.Size = New System.Drawing.Size(70, 21)
        Me.TSM_Exit.Text = "TSM_Exit"
        '
        'TSM_Help
        '
        Me.TSM_Help.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.TSM_Help.Name = "TSM_Help"
        Me.TSM_Help.Size = New System.Drawing.Size(78, 21)
        Me.TSM_Help.Text = "TSM_Help"
        '
        'TSM_Sync
        '
        Me.TSM_Sync.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TSM_Sync.Name = "TSM_Sync"
        Me.TSM_Sync.Size = New System.Drawing.Size(77, 21)
        Me.TSM_Sync.Text = "TSM_Sync"
        '
        'Bt_Show_Maximize
        '
        Me.Bt_Show_Maximize.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Bt_Show_Maximize.BackColor = System.Drawing.Color.LightGray
        Me.Bt_Show_Maximize.FlatAppearance.BorderSize = 0
        Me.Bt_Show_Maximize.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Bt_Show_Maximize.Image = Global.SW_DFU_Update.My.Resources.Resources.icons8_espandere_32
        Me.Bt_Show_Maximize.Location = New System.Drawing.Point(855, 25)
        Me.Bt_Show_Maximize.Name = "Bt_Show_Maximize"
        Me.Bt_Show_Maximize.Size = New System.Drawing.Size(48, 48)
        Me.Bt_Show_Maximize.TabIndex = 33
        Me.Bt_Show_Maximize.UseVisualStyleBackColor = False
        '
        'Bt_Show_Normal
        '
        Me.Bt_Show_Normal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Bt_Show_Normal.BackColor = System.Drawing.Color.LightGray
        Me.Bt_Show_Normal.FlatAppearance.BorderSize = 0
        Me.Bt_Show_Normal.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Bt_Show_Normal.Image = Global.SW_DFU_Update.My.Resources.Resources.icons8_normale_32
        Me.Bt_Show_Normal.Location = New System.Drawing.Point(801, 25)
        Me.Bt_Show_Normal.Name = "Bt_Show_Normal"
        Me.Bt_Show_Normal.Size = New System.Drawing.Size(48, 48)
        Me.Bt_Show_Normal.TabIndex = 32
        Me.Bt_Show_Normal.UseVisualStyleBackColor = False
        '
        'BackgroundWorker1
        '
        Me.BackgroundWorker1.WorkerReportsProgress = True
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(906, 561)
        Me.Controls.Add(Me.Bt_Show_Maximize)
        Me.Controls.Add(Me.Bt_Show_Normal)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.Lb_Text)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Form1"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Bt_SelectFile As Button
    Friend WithEvents Lb_Text As Label
    Friend WithEvents Lb_SelectedFile As Label
    Friend WithEvents StatusStrip1 As StatusStrip
    Friend WithEvents Panel2 As Panel
    Friend WithEvents ProLine_Interface As IO.Ports.SerialPort
    Friend WithEvents TSS_COM As ToolStripStatusLabel
    Friend WithEvents Bt_DFUmode As Button
    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents TSM_Setups As ToolStripMenuItem
    Friend WithEvents TSM_SerialConnectionSetup As ToolStripMenuItem
    Friend WithEvents Tb_GetInfo As RichTextBox
    Friend WithEvents Panel5 As Panel
    Friend WithEvents Bt_Connect As Button
    Friend WithEvents TSM_Exit As ToolStripMenuItem
    Friend WithEvents TSM_Lang As ToolStripMenuItem
    Friend WithEvents TSM_ENG As ToolStripMenuItem
    Friend WithEvents TSM_ITA As ToolStripMenuItem
    Friend WithEvents TSM_TED As ToolStripMenuItem
    Friend WithEvents TSM_FRA As ToolStripMenuItem
    Friend WithEvents TSM_ESP As ToolStripMenuItem
    Friend WithEvents Pb_Upload As ProgressBar
    Friend WithEvents Bt_Show_Normal As Button
    Friend WithEvents TSM_Help As ToolStripMenuItem
    Friend WithEvents TSM_JAP As ToolStripMenuItem
    Friend WithEvents TSM_USER As ToolStripMenuItem
    Friend WithEvents Tb_SelectedFile As TextBox
    Friend WithEvents TSS_Status As ToolStripStatusLabel
    Friend WithEvents ContextMenuStrip1 As ContextMenuStrip
    Friend WithEvents CMS_ClearAll As ToolStripMenuItem
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents Bt_Show_Maximize As Button
    Friend WithEvents TSM_RunAsAdim As ToolStripMenuItem
    Friend WithEvents TSM_AutoUpload As ToolStripMenuItem
    Friend WithEvents TSM_Sync As ToolStripMenuItem
    Friend WithEvents Bt_Upload_API As Button
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
End Class
