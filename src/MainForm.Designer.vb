Partial Class MainForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Me.BackgroundRead = New System.ComponentModel.BackgroundWorker()
        Me.BackgroundWrite = New System.ComponentModel.BackgroundWorker()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.TB_ConnectState = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TB_TAB1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TB_Version = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TB_ProgressBar = New System.Windows.Forms.ToolStripProgressBar()
        Me.TB_Percent = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TB_SMA = New System.Windows.Forms.TextBox()
        Me.BTN_CreateExcel = New System.Windows.Forms.Button()
        Me.BTN_CopyCode = New System.Windows.Forms.Button()
        Me.TB_CableEngineerCode = New System.Windows.Forms.TextBox()
        Me.TB_ProductCode = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TB_Description = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.BTN_FailReport = New System.Windows.Forms.Button()
        Me.PN_Cable_Score = New System.Windows.Forms.Panel()
        Me.PB_Cable_Score_H1 = New System.Windows.Forms.PictureBox()
        Me.PB_Cable_Score_H3 = New System.Windows.Forms.PictureBox()
        Me.PB_Cable_Score_H2 = New System.Windows.Forms.PictureBox()
        Me.TB_CHIP_ID = New System.Windows.Forms.TextBox()
        Me.TB_PW_RESULT = New System.Windows.Forms.TextBox()
        Me.TB_RESULT = New System.Windows.Forms.TextBox()
        Me.TB_ASN = New System.Windows.Forms.TextBox()
        Me.TB_MSN = New System.Windows.Forms.TextBox()
        Me.TB_IDSN = New System.Windows.Forms.TextBox()
        Me.TB_AV = New System.Windows.Forms.TextBox()
        Me.TB_REV = New System.Windows.Forms.TextBox()
        Me.TB_PID = New System.Windows.Forms.TextBox()
        Me.TB_VID = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.BTN_SendTest = New System.Windows.Forms.Button()
        Me.Main_UpdatePage = New System.Windows.Forms.TabPage()
        Me.LK_WebSideLink = New System.Windows.Forms.LinkLabel()
        Me.LK_UpdateLink = New System.Windows.Forms.LinkLabel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.LB_WebVersion = New System.Windows.Forms.Label()
        Me.L_WebVersion = New System.Windows.Forms.Label()
        Me.Btn_FirmwareUpdate = New System.Windows.Forms.Button()
        Me.LB_Version = New System.Windows.Forms.Label()
        Me.BTN_ForceLCD = New System.Windows.Forms.Button()
        Me.LB_MFG_DATE = New System.Windows.Forms.Label()
        Me.LB_LCD_VER = New System.Windows.Forms.Label()
        Me.LB_SALLS_DATE = New System.Windows.Forms.Label()
        Me.L_LCD_VER = New System.Windows.Forms.Label()
        Me.LB_SN = New System.Windows.Forms.Label()
        Me.LB_HD_VER = New System.Windows.Forms.Label()
        Me.L_Version = New System.Windows.Forms.Label()
        Me.L_HD_VER = New System.Windows.Forms.Label()
        Me.L_MFG_DATE = New System.Windows.Forms.Label()
        Me.L_SN = New System.Windows.Forms.Label()
        Me.L_SALES_DATE = New System.Windows.Forms.Label()
        Me.LB_VersionDate = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.Main_AdapterPage = New System.Windows.Forms.TabPage()
        Me.PN_Middle = New System.Windows.Forms.Panel()
        Me.PN_OpenVolt_Menu_Select = New System.Windows.Forms.Panel()
        Me.FLP_AD_ChargeMenu = New System.Windows.Forms.FlowLayoutPanel()
        Me.LB_PD_Page = New System.Windows.Forms.Label()
        Me.LB_QC2_0_Page = New System.Windows.Forms.Label()
        Me.LB_QC3_0_Page = New System.Windows.Forms.Label()
        Me.BTN_Right = New System.Windows.Forms.Button()
        Me.BTN_Left = New System.Windows.Forms.Button()
        Me.TabCtrl_Adapter_OpenVolt_Page = New System.Windows.Forms.TabControl()
        Me.AD_PD_Page = New System.Windows.Forms.TabPage()
        Me.FLP_PD_OpenVolt = New System.Windows.Forms.FlowLayoutPanel()
        Me.FLP_PD_SupVolt = New System.Windows.Forms.FlowLayoutPanel()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.AD_QC2_0_Page = New System.Windows.Forms.TabPage()
        Me.FLP_QC2_0_OpenVolt = New System.Windows.Forms.FlowLayoutPanel()
        Me.FLP_QC2_0_SupVolt = New System.Windows.Forms.FlowLayoutPanel()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.AD_QC3_0_Page = New System.Windows.Forms.TabPage()
        Me.PN_QC3_0 = New System.Windows.Forms.Panel()
        Me.TB_QC3_0_RangeBar = New System.Windows.Forms.TextBox()
        Me.TB_HighestVolt = New System.Windows.Forms.TextBox()
        Me.TB_QC3_0_LowestVolt = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.AD_PD_INFO_Page = New System.Windows.Forms.TabPage()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.LB_SerialNumber = New System.Windows.Forms.Label()
        Me.TB_SerialNumber = New System.Windows.Forms.TextBox()
        Me.TB_ProductName = New System.Windows.Forms.TextBox()
        Me.TB_PD_FW_Version = New System.Windows.Forms.TextBox()
        Me.TB_PD_HW_Version = New System.Windows.Forms.TextBox()
        Me.TB_PD_Date = New System.Windows.Forms.TextBox()
        Me.TB_PD_Vendor = New System.Windows.Forms.TextBox()
        Me.TB_PD_ID = New System.Windows.Forms.TextBox()
        Me.LB_PD_FW_Version = New System.Windows.Forms.Label()
        Me.LB_PD_HW_Version = New System.Windows.Forms.Label()
        Me.LB_PD_Date = New System.Windows.Forms.Label()
        Me.LB_PD_Vendor = New System.Windows.Forms.Label()
        Me.LB_PD_ID = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.PN_Bottom = New System.Windows.Forms.Panel()
        Me.TB_AdapterEngineerCode = New System.Windows.Forms.TextBox()
        Me.BTN_VendorCheck = New System.Windows.Forms.Button()
        Me.BTN_AdapterFailReport = New System.Windows.Forms.Button()
        Me.BTN_AdapterSendTest = New System.Windows.Forms.Button()
        Me.PN_Frame1 = New System.Windows.Forms.Panel()
        Me.TB_OutputPower_Watt = New System.Windows.Forms.Label()
        Me.PN_Score = New System.Windows.Forms.Panel()
        Me.FLP_Score = New System.Windows.Forms.FlowLayoutPanel()
        Me.PB_Adapter_Score_0 = New System.Windows.Forms.PictureBox()
        Me.PB_Adapter_Score_1 = New System.Windows.Forms.PictureBox()
        Me.PB_Adapter_Score_2 = New System.Windows.Forms.PictureBox()
        Me.TB_OutputPower = New System.Windows.Forms.Label()
        Me.LB_IntRes = New System.Windows.Forms.Label()
        Me.TB_IntRes = New System.Windows.Forms.Label()
        Me.LB_AppleVerify = New System.Windows.Forms.TextBox()
        Me.LB_OutputPower_Text = New System.Windows.Forms.Label()
        Me.FLP_Frame1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.TB_OpenVolt = New System.Windows.Forms.Label()
        Me.TB_LoadVolt = New System.Windows.Forms.Label()
        Me.TB_LoadCurt = New System.Windows.Forms.Label()
        Me.TB_OpenSigma = New System.Windows.Forms.Label()
        Me.TB_LoadSigma = New System.Windows.Forms.Label()
        Me.TB_RisingTime = New System.Windows.Forms.Label()
        Me.TB_FallingTime = New System.Windows.Forms.Label()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.LB_OpenVolt = New System.Windows.Forms.Label()
        Me.LB_LoadVolt = New System.Windows.Forms.Label()
        Me.LB_LoadCurt = New System.Windows.Forms.Label()
        Me.LB_OpenSigma = New System.Windows.Forms.Label()
        Me.LB_LoadSigma = New System.Windows.Forms.Label()
        Me.LB_RisingSpeed = New System.Windows.Forms.Label()
        Me.LB_FallingSpeed = New System.Windows.Forms.Label()
        Me.TB_PortType = New System.Windows.Forms.TextBox()
        Me.TB_Watt = New System.Windows.Forms.TextBox()
        Me.TB_AD_Result = New System.Windows.Forms.TextBox()
        Me.PrintConsole = New System.Windows.Forms.TabPage()
        Me.BTN_Console_Clear = New System.Windows.Forms.Button()
        Me.TB_Console = New System.Windows.Forms.TextBox()
        Me.LCD_MenuStrip = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.HX8352 = New System.Windows.Forms.ToolStripMenuItem()
        Me.S6D04D1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.S6D04D2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.BootKEY_A = New System.Windows.Forms.ToolStripMenuItem()
        Me.GB_INFO = New System.Windows.Forms.GroupBox()
        Me.LB_SoftWareVersion_ForceBurn = New System.Windows.Forms.Label()
        Me.TB_ProgressBar_ForceBurn = New System.Windows.Forms.ProgressBar()
        Me.TB_Version_ForceBurn = New System.Windows.Forms.Label()
        Me.LB_SALLS_ForceBurn = New System.Windows.Forms.Label()
        Me.TB_Percent_ForceBurn = New System.Windows.Forms.Label()
        Me.TB_ConnectState_ForceBurn = New System.Windows.Forms.Label()
        Me.Background_GetSoftware = New System.ComponentModel.BackgroundWorker()
        Me.StatusStrip1.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.PN_Cable_Score.SuspendLayout()
        CType(Me.PB_Cable_Score_H1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB_Cable_Score_H3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB_Cable_Score_H2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Main_UpdatePage.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.Main_AdapterPage.SuspendLayout()
        Me.PN_Middle.SuspendLayout()
        Me.PN_OpenVolt_Menu_Select.SuspendLayout()
        Me.FLP_AD_ChargeMenu.SuspendLayout()
        Me.TabCtrl_Adapter_OpenVolt_Page.SuspendLayout()
        Me.AD_PD_Page.SuspendLayout()
        Me.AD_QC2_0_Page.SuspendLayout()
        Me.AD_QC3_0_Page.SuspendLayout()
        Me.PN_QC3_0.SuspendLayout()
        Me.AD_PD_INFO_Page.SuspendLayout()
        Me.PN_Bottom.SuspendLayout()
        Me.PN_Frame1.SuspendLayout()
        Me.PN_Score.SuspendLayout()
        Me.FLP_Score.SuspendLayout()
        CType(Me.PB_Adapter_Score_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB_Adapter_Score_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB_Adapter_Score_2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FLP_Frame1.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.PrintConsole.SuspendLayout()
        Me.LCD_MenuStrip.SuspendLayout()
        Me.GB_INFO.SuspendLayout()
        Me.SuspendLayout()
        '
        'BackgroundRead
        '
        Me.BackgroundRead.WorkerReportsProgress = True
        Me.BackgroundRead.WorkerSupportsCancellation = True
        '
        'BackgroundWrite
        '
        Me.BackgroundWrite.WorkerReportsProgress = True
        Me.BackgroundWrite.WorkerSupportsCancellation = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TB_ConnectState, Me.TB_TAB1, Me.TB_Version, Me.TB_ProgressBar, Me.TB_Percent})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 697)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(464, 34)
        Me.StatusStrip1.SizingGrip = False
        Me.StatusStrip1.TabIndex = 163
        Me.StatusStrip1.Text = "TB_Percent"
        '
        'TB_ConnectState
        '
        Me.TB_ConnectState.BackColor = System.Drawing.SystemColors.Control
        Me.TB_ConnectState.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TB_ConnectState.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TB_ConnectState.Name = "TB_ConnectState"
        Me.TB_ConnectState.Size = New System.Drawing.Size(104, 29)
        Me.TB_ConnectState.Text = "连线状态：未连线"
        '
        'TB_TAB1
        '
        Me.TB_TAB1.BackColor = System.Drawing.SystemColors.Control
        Me.TB_TAB1.Name = "TB_TAB1"
        Me.TB_TAB1.Size = New System.Drawing.Size(10, 29)
        Me.TB_TAB1.Text = " "
        '
        'TB_Version
        '
        Me.TB_Version.BackColor = System.Drawing.SystemColors.Control
        Me.TB_Version.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TB_Version.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TB_Version.Name = "TB_Version"
        Me.TB_Version.Size = New System.Drawing.Size(97, 29)
        Me.TB_Version.Text = "固件版本：N / A"
        '
        'TB_ProgressBar
        '
        Me.TB_ProgressBar.Name = "TB_ProgressBar"
        Me.TB_ProgressBar.Size = New System.Drawing.Size(150, 28)
        '
        'TB_Percent
        '
        Me.TB_Percent.AutoSize = False
        Me.TB_Percent.BackColor = System.Drawing.SystemColors.Control
        Me.TB_Percent.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TB_Percent.Name = "TB_Percent"
        Me.TB_Percent.Size = New System.Drawing.Size(37, 29)
        Me.TB_Percent.Text = "0%"
        Me.TB_Percent.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(13, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.TabPage3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.TabPage3.Controls.Add(Me.Label13)
        Me.TabPage3.Controls.Add(Me.TB_SMA)
        Me.TabPage3.Controls.Add(Me.BTN_CreateExcel)
        Me.TabPage3.Controls.Add(Me.BTN_CopyCode)
        Me.TabPage3.Controls.Add(Me.TB_CableEngineerCode)
        Me.TabPage3.Controls.Add(Me.TB_ProductCode)
        Me.TabPage3.Controls.Add(Me.Label11)
        Me.TabPage3.Controls.Add(Me.TB_Description)
        Me.TabPage3.Controls.Add(Me.Label10)
        Me.TabPage3.Controls.Add(Me.BTN_FailReport)
        Me.TabPage3.Controls.Add(Me.PN_Cable_Score)
        Me.TabPage3.Controls.Add(Me.TB_CHIP_ID)
        Me.TabPage3.Controls.Add(Me.TB_PW_RESULT)
        Me.TabPage3.Controls.Add(Me.TB_RESULT)
        Me.TabPage3.Controls.Add(Me.TB_ASN)
        Me.TabPage3.Controls.Add(Me.TB_MSN)
        Me.TabPage3.Controls.Add(Me.TB_IDSN)
        Me.TabPage3.Controls.Add(Me.TB_AV)
        Me.TabPage3.Controls.Add(Me.TB_REV)
        Me.TabPage3.Controls.Add(Me.TB_PID)
        Me.TabPage3.Controls.Add(Me.TB_VID)
        Me.TabPage3.Controls.Add(Me.Label7)
        Me.TabPage3.Controls.Add(Me.Label8)
        Me.TabPage3.Controls.Add(Me.Label6)
        Me.TabPage3.Controls.Add(Me.Label9)
        Me.TabPage3.Controls.Add(Me.Label2)
        Me.TabPage3.Controls.Add(Me.Label1)
        Me.TabPage3.Controls.Add(Me.Label5)
        Me.TabPage3.Controls.Add(Me.Label4)
        Me.TabPage3.Controls.Add(Me.Label3)
        Me.TabPage3.Controls.Add(Me.BTN_SendTest)
        Me.TabPage3.Location = New System.Drawing.Point(4, 33)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(456, 660)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "铁头识别"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(13, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.Label13.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(43, 294)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(54, 24)
        Me.Label13.TabIndex = 176
        Me.Label13.Text = "SMA"
        '
        'TB_SMA
        '
        Me.TB_SMA.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.TB_SMA.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TB_SMA.Location = New System.Drawing.Point(101, 291)
        Me.TB_SMA.Name = "TB_SMA"
        Me.TB_SMA.ReadOnly = True
        Me.TB_SMA.Size = New System.Drawing.Size(322, 33)
        Me.TB_SMA.TabIndex = 175
        '
        'BTN_CreateExcel
        '
        Me.BTN_CreateExcel.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.BTN_CreateExcel.Location = New System.Drawing.Point(47, 596)
        Me.BTN_CreateExcel.Name = "BTN_CreateExcel"
        Me.BTN_CreateExcel.Size = New System.Drawing.Size(96, 23)
        Me.BTN_CreateExcel.TabIndex = 174
        Me.BTN_CreateExcel.Text = "CreateExcel"
        Me.BTN_CreateExcel.UseVisualStyleBackColor = True
        Me.BTN_CreateExcel.Visible = False
        '
        'BTN_CopyCode
        '
        Me.BTN_CopyCode.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.BTN_CopyCode.Location = New System.Drawing.Point(260, 596)
        Me.BTN_CopyCode.Name = "BTN_CopyCode"
        Me.BTN_CopyCode.Size = New System.Drawing.Size(77, 23)
        Me.BTN_CopyCode.TabIndex = 173
        Me.BTN_CopyCode.Text = "复制代码"
        Me.BTN_CopyCode.UseVisualStyleBackColor = True
        '
        'TB_CableEngineerCode
        '
        Me.TB_CableEngineerCode.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.TB_CableEngineerCode.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TB_CableEngineerCode.Location = New System.Drawing.Point(47, 625)
        Me.TB_CableEngineerCode.Name = "TB_CableEngineerCode"
        Me.TB_CableEngineerCode.ReadOnly = True
        Me.TB_CableEngineerCode.Size = New System.Drawing.Size(375, 33)
        Me.TB_CableEngineerCode.TabIndex = 172
        '
        'TB_ProductCode
        '
        Me.TB_ProductCode.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.TB_ProductCode.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TB_ProductCode.Location = New System.Drawing.Point(101, 397)
        Me.TB_ProductCode.Name = "TB_ProductCode"
        Me.TB_ProductCode.ReadOnly = True
        Me.TB_ProductCode.Size = New System.Drawing.Size(322, 33)
        Me.TB_ProductCode.TabIndex = 171
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(13, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.Label11.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(13, 400)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(86, 24)
        Me.Label11.TabIndex = 170
        Me.Label11.Text = "产品代号"
        '
        'TB_Description
        '
        Me.TB_Description.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.TB_Description.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TB_Description.Location = New System.Drawing.Point(101, 455)
        Me.TB_Description.Name = "TB_Description"
        Me.TB_Description.ReadOnly = True
        Me.TB_Description.Size = New System.Drawing.Size(322, 33)
        Me.TB_Description.TabIndex = 169
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(13, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.Label10.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(43, 453)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(48, 24)
        Me.Label10.TabIndex = 168
        Me.Label10.Text = "描述"
        '
        'BTN_FailReport
        '
        Me.BTN_FailReport.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.BTN_FailReport.Location = New System.Drawing.Point(345, 596)
        Me.BTN_FailReport.Name = "BTN_FailReport"
        Me.BTN_FailReport.Size = New System.Drawing.Size(77, 23)
        Me.BTN_FailReport.TabIndex = 167
        Me.BTN_FailReport.Text = "错误回报"
        Me.BTN_FailReport.UseVisualStyleBackColor = True
        '
        'PN_Cable_Score
        '
        Me.PN_Cable_Score.Controls.Add(Me.PB_Cable_Score_H1)
        Me.PN_Cable_Score.Controls.Add(Me.PB_Cable_Score_H3)
        Me.PN_Cable_Score.Controls.Add(Me.PB_Cable_Score_H2)
        Me.PN_Cable_Score.Location = New System.Drawing.Point(293, 511)
        Me.PN_Cable_Score.Name = "PN_Cable_Score"
        Me.PN_Cable_Score.Size = New System.Drawing.Size(129, 76)
        Me.PN_Cable_Score.TabIndex = 166
        '
        'PB_Cable_Score_H1
        '
        Me.PB_Cable_Score_H1.Location = New System.Drawing.Point(85, 3)
        Me.PB_Cable_Score_H1.Name = "PB_Cable_Score_H1"
        Me.PB_Cable_Score_H1.Size = New System.Drawing.Size(41, 70)
        Me.PB_Cable_Score_H1.TabIndex = 163
        Me.PB_Cable_Score_H1.TabStop = False
        '
        'PB_Cable_Score_H3
        '
        Me.PB_Cable_Score_H3.Location = New System.Drawing.Point(3, 3)
        Me.PB_Cable_Score_H3.Name = "PB_Cable_Score_H3"
        Me.PB_Cable_Score_H3.Size = New System.Drawing.Size(41, 70)
        Me.PB_Cable_Score_H3.TabIndex = 165
        Me.PB_Cable_Score_H3.TabStop = False
        '
        'PB_Cable_Score_H2
        '
        Me.PB_Cable_Score_H2.Location = New System.Drawing.Point(44, 3)
        Me.PB_Cable_Score_H2.Name = "PB_Cable_Score_H2"
        Me.PB_Cable_Score_H2.Size = New System.Drawing.Size(41, 70)
        Me.PB_Cable_Score_H2.TabIndex = 164
        Me.PB_Cable_Score_H2.TabStop = False
        '
        'TB_CHIP_ID
        '
        Me.TB_CHIP_ID.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.TB_CHIP_ID.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TB_CHIP_ID.Location = New System.Drawing.Point(101, 25)
        Me.TB_CHIP_ID.Name = "TB_CHIP_ID"
        Me.TB_CHIP_ID.ReadOnly = True
        Me.TB_CHIP_ID.Size = New System.Drawing.Size(322, 33)
        Me.TB_CHIP_ID.TabIndex = 33
        '
        'TB_PW_RESULT
        '
        Me.TB_PW_RESULT.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TB_PW_RESULT.Location = New System.Drawing.Point(272, 344)
        Me.TB_PW_RESULT.Name = "TB_PW_RESULT"
        Me.TB_PW_RESULT.ReadOnly = True
        Me.TB_PW_RESULT.Size = New System.Drawing.Size(151, 33)
        Me.TB_PW_RESULT.TabIndex = 162
        '
        'TB_RESULT
        '
        Me.TB_RESULT.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.TB_RESULT.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TB_RESULT.Location = New System.Drawing.Point(101, 344)
        Me.TB_RESULT.Name = "TB_RESULT"
        Me.TB_RESULT.ReadOnly = True
        Me.TB_RESULT.Size = New System.Drawing.Size(153, 33)
        Me.TB_RESULT.TabIndex = 41
        '
        'TB_ASN
        '
        Me.TB_ASN.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.TB_ASN.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TB_ASN.Location = New System.Drawing.Point(101, 185)
        Me.TB_ASN.Multiline = True
        Me.TB_ASN.Name = "TB_ASN"
        Me.TB_ASN.ReadOnly = True
        Me.TB_ASN.Size = New System.Drawing.Size(322, 33)
        Me.TB_ASN.TabIndex = 40
        '
        'TB_MSN
        '
        Me.TB_MSN.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.TB_MSN.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TB_MSN.Location = New System.Drawing.Point(101, 238)
        Me.TB_MSN.Name = "TB_MSN"
        Me.TB_MSN.ReadOnly = True
        Me.TB_MSN.Size = New System.Drawing.Size(322, 33)
        Me.TB_MSN.TabIndex = 39
        '
        'TB_IDSN
        '
        Me.TB_IDSN.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.TB_IDSN.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Bold)
        Me.TB_IDSN.Location = New System.Drawing.Point(101, 132)
        Me.TB_IDSN.Name = "TB_IDSN"
        Me.TB_IDSN.ReadOnly = True
        Me.TB_IDSN.Size = New System.Drawing.Size(322, 33)
        Me.TB_IDSN.TabIndex = 38
        '
        'TB_AV
        '
        Me.TB_AV.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.TB_AV.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TB_AV.Location = New System.Drawing.Point(381, 79)
        Me.TB_AV.Name = "TB_AV"
        Me.TB_AV.ReadOnly = True
        Me.TB_AV.Size = New System.Drawing.Size(42, 33)
        Me.TB_AV.TabIndex = 37
        '
        'TB_REV
        '
        Me.TB_REV.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.TB_REV.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TB_REV.Location = New System.Drawing.Point(293, 79)
        Me.TB_REV.Name = "TB_REV"
        Me.TB_REV.ReadOnly = True
        Me.TB_REV.Size = New System.Drawing.Size(42, 33)
        Me.TB_REV.TabIndex = 36
        '
        'TB_PID
        '
        Me.TB_PID.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.TB_PID.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TB_PID.Location = New System.Drawing.Point(194, 79)
        Me.TB_PID.Name = "TB_PID"
        Me.TB_PID.ReadOnly = True
        Me.TB_PID.Size = New System.Drawing.Size(42, 33)
        Me.TB_PID.TabIndex = 35
        '
        'TB_VID
        '
        Me.TB_VID.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.TB_VID.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TB_VID.Location = New System.Drawing.Point(101, 79)
        Me.TB_VID.Name = "TB_VID"
        Me.TB_VID.ReadOnly = True
        Me.TB_VID.Size = New System.Drawing.Size(42, 33)
        Me.TB_VID.TabIndex = 34
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(13, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.Label7.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(43, 241)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(56, 24)
        Me.Label7.TabIndex = 30
        Me.Label7.Text = "MSN"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(13, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.Label8.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(48, 188)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(51, 24)
        Me.Label8.TabIndex = 31
        Me.Label8.Text = "ASN"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(13, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.Label6.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(36, 135)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(63, 24)
        Me.Label6.TabIndex = 29
        Me.Label6.Text = "ID SN"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(13, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.Label9.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(32, 347)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(67, 24)
        Me.Label9.TabIndex = 32
        Me.Label9.Text = "IC方案"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(13, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.Label2.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(55, 82)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(44, 24)
        Me.Label2.TabIndex = 25
        Me.Label2.Text = "VID"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(13, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.Label1.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(21, 29)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(78, 24)
        Me.Label1.TabIndex = 24
        Me.Label1.Text = "Chip ID"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(13, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.Label5.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(341, 82)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(37, 24)
        Me.Label5.TabIndex = 28
        Me.Label5.Text = "AV"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(13, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.Label4.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(242, 82)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(47, 24)
        Me.Label4.TabIndex = 27
        Me.Label4.Text = "REV"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(13, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.Label3.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(149, 82)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(43, 24)
        Me.Label3.TabIndex = 26
        Me.Label3.Text = "PID"
        '
        'BTN_SendTest
        '
        Me.BTN_SendTest.Font = New System.Drawing.Font("微軟正黑體", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.BTN_SendTest.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(212, Byte), Integer), CType(CType(31, Byte), Integer))
        Me.BTN_SendTest.Image = CType(resources.GetObject("BTN_SendTest.Image"), System.Drawing.Image)
        Me.BTN_SendTest.Location = New System.Drawing.Point(47, 529)
        Me.BTN_SendTest.Name = "BTN_SendTest"
        Me.BTN_SendTest.Size = New System.Drawing.Size(133, 58)
        Me.BTN_SendTest.TabIndex = 0
        Me.BTN_SendTest.Text = "读码识别"
        Me.BTN_SendTest.UseVisualStyleBackColor = True
        '
        'Main_UpdatePage
        '
        Me.Main_UpdatePage.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(13, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.Main_UpdatePage.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Main_UpdatePage.Controls.Add(Me.LK_WebSideLink)
        Me.Main_UpdatePage.Controls.Add(Me.LK_UpdateLink)
        Me.Main_UpdatePage.Controls.Add(Me.Panel2)
        Me.Main_UpdatePage.Controls.Add(Me.LB_VersionDate)
        Me.Main_UpdatePage.Font = New System.Drawing.Font("微軟正黑體", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Main_UpdatePage.Location = New System.Drawing.Point(4, 33)
        Me.Main_UpdatePage.Name = "Main_UpdatePage"
        Me.Main_UpdatePage.Padding = New System.Windows.Forms.Padding(3)
        Me.Main_UpdatePage.Size = New System.Drawing.Size(456, 660)
        Me.Main_UpdatePage.TabIndex = 1
        Me.Main_UpdatePage.Text = "版本资讯"
        '
        'LK_WebSideLink
        '
        Me.LK_WebSideLink.AutoSize = True
        Me.LK_WebSideLink.LinkColor = System.Drawing.Color.White
        Me.LK_WebSideLink.Location = New System.Drawing.Point(8, 69)
        Me.LK_WebSideLink.Name = "LK_WebSideLink"
        Me.LK_WebSideLink.Size = New System.Drawing.Size(96, 27)
        Me.LK_WebSideLink.TabIndex = 25
        Me.LK_WebSideLink.TabStop = True
        Me.LK_WebSideLink.Text = "产品介绍"
        '
        'LK_UpdateLink
        '
        Me.LK_UpdateLink.AutoSize = True
        Me.LK_UpdateLink.LinkColor = System.Drawing.Color.White
        Me.LK_UpdateLink.Location = New System.Drawing.Point(8, 118)
        Me.LK_UpdateLink.Name = "LK_UpdateLink"
        Me.LK_UpdateLink.Size = New System.Drawing.Size(96, 27)
        Me.LK_UpdateLink.TabIndex = 24
        Me.LK_UpdateLink.TabStop = True
        Me.LK_UpdateLink.Text = "更新日志"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.LB_WebVersion)
        Me.Panel2.Controls.Add(Me.L_WebVersion)
        Me.Panel2.Controls.Add(Me.Btn_FirmwareUpdate)
        Me.Panel2.Controls.Add(Me.LB_Version)
        Me.Panel2.Controls.Add(Me.BTN_ForceLCD)
        Me.Panel2.Controls.Add(Me.LB_MFG_DATE)
        Me.Panel2.Controls.Add(Me.LB_LCD_VER)
        Me.Panel2.Controls.Add(Me.LB_SALLS_DATE)
        Me.Panel2.Controls.Add(Me.L_LCD_VER)
        Me.Panel2.Controls.Add(Me.LB_SN)
        Me.Panel2.Controls.Add(Me.LB_HD_VER)
        Me.Panel2.Controls.Add(Me.L_Version)
        Me.Panel2.Controls.Add(Me.L_HD_VER)
        Me.Panel2.Controls.Add(Me.L_MFG_DATE)
        Me.Panel2.Controls.Add(Me.L_SN)
        Me.Panel2.Controls.Add(Me.L_SALES_DATE)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(3, 486)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(450, 171)
        Me.Panel2.TabIndex = 23
        '
        'LB_WebVersion
        '
        Me.LB_WebVersion.AutoSize = True
        Me.LB_WebVersion.Font = New System.Drawing.Font("微軟正黑體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.LB_WebVersion.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.LB_WebVersion.Location = New System.Drawing.Point(302, 138)
        Me.LB_WebVersion.Name = "LB_WebVersion"
        Me.LB_WebVersion.Size = New System.Drawing.Size(69, 20)
        Me.LB_WebVersion.TabIndex = 24
        Me.LB_WebVersion.Text = "读取中..."
        '
        'L_WebVersion
        '
        Me.L_WebVersion.AutoSize = True
        Me.L_WebVersion.Font = New System.Drawing.Font("微軟正黑體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.L_WebVersion.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.L_WebVersion.Location = New System.Drawing.Point(207, 138)
        Me.L_WebVersion.Name = "L_WebVersion"
        Me.L_WebVersion.Size = New System.Drawing.Size(89, 20)
        Me.L_WebVersion.TabIndex = 23
        Me.L_WebVersion.Text = "线上版本："
        '
        'Btn_FirmwareUpdate
        '
        Me.Btn_FirmwareUpdate.Font = New System.Drawing.Font("微軟正黑體", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Btn_FirmwareUpdate.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(212, Byte), Integer), CType(CType(31, Byte), Integer))
        Me.Btn_FirmwareUpdate.Image = CType(resources.GetObject("Btn_FirmwareUpdate.Image"), System.Drawing.Image)
        Me.Btn_FirmwareUpdate.Location = New System.Drawing.Point(19, 110)
        Me.Btn_FirmwareUpdate.Name = "Btn_FirmwareUpdate"
        Me.Btn_FirmwareUpdate.Size = New System.Drawing.Size(137, 48)
        Me.Btn_FirmwareUpdate.TabIndex = 1
        Me.Btn_FirmwareUpdate.Text = "固件更新"
        Me.Btn_FirmwareUpdate.UseVisualStyleBackColor = True
        '
        'LB_Version
        '
        Me.LB_Version.AutoSize = True
        Me.LB_Version.Font = New System.Drawing.Font("微軟正黑體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.LB_Version.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.LB_Version.Location = New System.Drawing.Point(302, 110)
        Me.LB_Version.Name = "LB_Version"
        Me.LB_Version.Size = New System.Drawing.Size(25, 20)
        Me.LB_Version.TabIndex = 11
        Me.LB_Version.Text = "　"
        '
        'BTN_ForceLCD
        '
        Me.BTN_ForceLCD.Font = New System.Drawing.Font("微軟正黑體", 7.75!)
        Me.BTN_ForceLCD.Location = New System.Drawing.Point(19, 78)
        Me.BTN_ForceLCD.Name = "BTN_ForceLCD"
        Me.BTN_ForceLCD.Size = New System.Drawing.Size(75, 23)
        Me.BTN_ForceLCD.TabIndex = 22
        Me.BTN_ForceLCD.Text = "屏幕設定"
        Me.BTN_ForceLCD.UseVisualStyleBackColor = True
        '
        'LB_MFG_DATE
        '
        Me.LB_MFG_DATE.AutoSize = True
        Me.LB_MFG_DATE.Font = New System.Drawing.Font("微軟正黑體", 12.0!)
        Me.LB_MFG_DATE.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.LB_MFG_DATE.Location = New System.Drawing.Point(302, 52)
        Me.LB_MFG_DATE.Name = "LB_MFG_DATE"
        Me.LB_MFG_DATE.Size = New System.Drawing.Size(25, 20)
        Me.LB_MFG_DATE.TabIndex = 13
        Me.LB_MFG_DATE.Text = "　"
        '
        'LB_LCD_VER
        '
        Me.LB_LCD_VER.AutoSize = True
        Me.LB_LCD_VER.Font = New System.Drawing.Font("微軟正黑體", 12.0!)
        Me.LB_LCD_VER.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.LB_LCD_VER.Location = New System.Drawing.Point(99, 52)
        Me.LB_LCD_VER.Name = "LB_LCD_VER"
        Me.LB_LCD_VER.Size = New System.Drawing.Size(25, 20)
        Me.LB_LCD_VER.TabIndex = 19
        Me.LB_LCD_VER.Text = "　"
        '
        'LB_SALLS_DATE
        '
        Me.LB_SALLS_DATE.AutoSize = True
        Me.LB_SALLS_DATE.Font = New System.Drawing.Font("微軟正黑體", 12.0!)
        Me.LB_SALLS_DATE.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.LB_SALLS_DATE.Location = New System.Drawing.Point(302, 81)
        Me.LB_SALLS_DATE.Name = "LB_SALLS_DATE"
        Me.LB_SALLS_DATE.Size = New System.Drawing.Size(25, 20)
        Me.LB_SALLS_DATE.TabIndex = 14
        Me.LB_SALLS_DATE.Text = "　"
        '
        'L_LCD_VER
        '
        Me.L_LCD_VER.AutoSize = True
        Me.L_LCD_VER.Font = New System.Drawing.Font("微軟正黑體", 12.0!)
        Me.L_LCD_VER.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.L_LCD_VER.Location = New System.Drawing.Point(15, 52)
        Me.L_LCD_VER.Name = "L_LCD_VER"
        Me.L_LCD_VER.Size = New System.Drawing.Size(89, 20)
        Me.L_LCD_VER.TabIndex = 18
        Me.L_LCD_VER.Text = "屏幕版本："
        '
        'LB_SN
        '
        Me.LB_SN.AutoSize = True
        Me.LB_SN.Font = New System.Drawing.Font("微軟正黑體", 12.0!)
        Me.LB_SN.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.LB_SN.Location = New System.Drawing.Point(302, 23)
        Me.LB_SN.Name = "LB_SN"
        Me.LB_SN.Size = New System.Drawing.Size(25, 20)
        Me.LB_SN.TabIndex = 15
        Me.LB_SN.Text = "　"
        '
        'LB_HD_VER
        '
        Me.LB_HD_VER.AutoSize = True
        Me.LB_HD_VER.Font = New System.Drawing.Font("微軟正黑體", 12.0!)
        Me.LB_HD_VER.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.LB_HD_VER.Location = New System.Drawing.Point(99, 23)
        Me.LB_HD_VER.Name = "LB_HD_VER"
        Me.LB_HD_VER.Size = New System.Drawing.Size(25, 20)
        Me.LB_HD_VER.TabIndex = 17
        Me.LB_HD_VER.Text = "　"
        '
        'L_Version
        '
        Me.L_Version.AutoSize = True
        Me.L_Version.Font = New System.Drawing.Font("微軟正黑體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.L_Version.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.L_Version.Location = New System.Drawing.Point(207, 110)
        Me.L_Version.Name = "L_Version"
        Me.L_Version.Size = New System.Drawing.Size(89, 20)
        Me.L_Version.TabIndex = 3
        Me.L_Version.Text = "目前版本："
        '
        'L_HD_VER
        '
        Me.L_HD_VER.AutoSize = True
        Me.L_HD_VER.Font = New System.Drawing.Font("微軟正黑體", 12.0!)
        Me.L_HD_VER.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.L_HD_VER.Location = New System.Drawing.Point(15, 23)
        Me.L_HD_VER.Name = "L_HD_VER"
        Me.L_HD_VER.Size = New System.Drawing.Size(89, 20)
        Me.L_HD_VER.TabIndex = 16
        Me.L_HD_VER.Text = "硬体版本："
        '
        'L_MFG_DATE
        '
        Me.L_MFG_DATE.AutoSize = True
        Me.L_MFG_DATE.Font = New System.Drawing.Font("微軟正黑體", 12.0!)
        Me.L_MFG_DATE.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.L_MFG_DATE.Location = New System.Drawing.Point(207, 52)
        Me.L_MFG_DATE.Name = "L_MFG_DATE"
        Me.L_MFG_DATE.Size = New System.Drawing.Size(89, 20)
        Me.L_MFG_DATE.TabIndex = 8
        Me.L_MFG_DATE.Text = "生产日期："
        '
        'L_SN
        '
        Me.L_SN.AutoSize = True
        Me.L_SN.Font = New System.Drawing.Font("微軟正黑體", 12.0!)
        Me.L_SN.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.L_SN.Location = New System.Drawing.Point(239, 23)
        Me.L_SN.Name = "L_SN"
        Me.L_SN.Size = New System.Drawing.Size(57, 20)
        Me.L_SN.TabIndex = 10
        Me.L_SN.Text = "序号："
        '
        'L_SALES_DATE
        '
        Me.L_SALES_DATE.AutoSize = True
        Me.L_SALES_DATE.Font = New System.Drawing.Font("微軟正黑體", 12.0!)
        Me.L_SALES_DATE.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.L_SALES_DATE.Location = New System.Drawing.Point(207, 81)
        Me.L_SALES_DATE.Name = "L_SALES_DATE"
        Me.L_SALES_DATE.Size = New System.Drawing.Size(89, 20)
        Me.L_SALES_DATE.TabIndex = 9
        Me.L_SALES_DATE.Text = "出厂日期："
        '
        'LB_VersionDate
        '
        Me.LB_VersionDate.AutoSize = True
        Me.LB_VersionDate.Font = New System.Drawing.Font("微軟正黑體", 18.0!)
        Me.LB_VersionDate.ForeColor = System.Drawing.Color.White
        Me.LB_VersionDate.Location = New System.Drawing.Point(7, 18)
        Me.LB_VersionDate.Name = "LB_VersionDate"
        Me.LB_VersionDate.Size = New System.Drawing.Size(145, 30)
        Me.LB_VersionDate.TabIndex = 0
        Me.LB_VersionDate.Text = "2000/00/00"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.Main_UpdatePage)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.Main_AdapterPage)
        Me.TabControl1.Controls.Add(Me.PrintConsole)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Margin = New System.Windows.Forms.Padding(0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.Padding = New System.Drawing.Point(0, 0)
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(464, 697)
        Me.TabControl1.TabIndex = 164
        '
        'Main_AdapterPage
        '
        Me.Main_AdapterPage.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(13, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.Main_AdapterPage.Controls.Add(Me.PN_Middle)
        Me.Main_AdapterPage.Controls.Add(Me.PN_Bottom)
        Me.Main_AdapterPage.Controls.Add(Me.PN_Frame1)
        Me.Main_AdapterPage.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Bold)
        Me.Main_AdapterPage.ForeColor = System.Drawing.Color.White
        Me.Main_AdapterPage.Location = New System.Drawing.Point(4, 33)
        Me.Main_AdapterPage.Margin = New System.Windows.Forms.Padding(0)
        Me.Main_AdapterPage.Name = "Main_AdapterPage"
        Me.Main_AdapterPage.Padding = New System.Windows.Forms.Padding(5)
        Me.Main_AdapterPage.Size = New System.Drawing.Size(456, 660)
        Me.Main_AdapterPage.TabIndex = 4
        Me.Main_AdapterPage.Text = "充电头识别"
        '
        'PN_Middle
        '
        Me.PN_Middle.Controls.Add(Me.PN_OpenVolt_Menu_Select)
        Me.PN_Middle.Controls.Add(Me.TabCtrl_Adapter_OpenVolt_Page)
        Me.PN_Middle.Controls.Add(Me.Panel5)
        Me.PN_Middle.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PN_Middle.Location = New System.Drawing.Point(5, 267)
        Me.PN_Middle.Name = "PN_Middle"
        Me.PN_Middle.Size = New System.Drawing.Size(446, 288)
        Me.PN_Middle.TabIndex = 8
        '
        'PN_OpenVolt_Menu_Select
        '
        Me.PN_OpenVolt_Menu_Select.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PN_OpenVolt_Menu_Select.Controls.Add(Me.FLP_AD_ChargeMenu)
        Me.PN_OpenVolt_Menu_Select.Controls.Add(Me.BTN_Right)
        Me.PN_OpenVolt_Menu_Select.Controls.Add(Me.BTN_Left)
        Me.PN_OpenVolt_Menu_Select.Dock = System.Windows.Forms.DockStyle.Top
        Me.PN_OpenVolt_Menu_Select.Location = New System.Drawing.Point(0, 10)
        Me.PN_OpenVolt_Menu_Select.Name = "PN_OpenVolt_Menu_Select"
        Me.PN_OpenVolt_Menu_Select.Size = New System.Drawing.Size(446, 46)
        Me.PN_OpenVolt_Menu_Select.TabIndex = 178
        '
        'FLP_AD_ChargeMenu
        '
        Me.FLP_AD_ChargeMenu.Controls.Add(Me.LB_PD_Page)
        Me.FLP_AD_ChargeMenu.Controls.Add(Me.LB_QC2_0_Page)
        Me.FLP_AD_ChargeMenu.Controls.Add(Me.LB_QC3_0_Page)
        Me.FLP_AD_ChargeMenu.Location = New System.Drawing.Point(50, 4)
        Me.FLP_AD_ChargeMenu.Name = "FLP_AD_ChargeMenu"
        Me.FLP_AD_ChargeMenu.Padding = New System.Windows.Forms.Padding(3, 8, 3, 3)
        Me.FLP_AD_ChargeMenu.Size = New System.Drawing.Size(341, 35)
        Me.FLP_AD_ChargeMenu.TabIndex = 2
        '
        'LB_PD_Page
        '
        Me.LB_PD_Page.AutoSize = True
        Me.LB_PD_Page.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LB_PD_Page.Location = New System.Drawing.Point(13, 8)
        Me.LB_PD_Page.Margin = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.LB_PD_Page.Name = "LB_PD_Page"
        Me.LB_PD_Page.Size = New System.Drawing.Size(37, 24)
        Me.LB_PD_Page.TabIndex = 0
        Me.LB_PD_Page.Text = "PD"
        '
        'LB_QC2_0_Page
        '
        Me.LB_QC2_0_Page.AutoSize = True
        Me.LB_QC2_0_Page.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LB_QC2_0_Page.Location = New System.Drawing.Point(120, 8)
        Me.LB_QC2_0_Page.Margin = New System.Windows.Forms.Padding(70, 0, 0, 0)
        Me.LB_QC2_0_Page.Name = "LB_QC2_0_Page"
        Me.LB_QC2_0_Page.Size = New System.Drawing.Size(66, 24)
        Me.LB_QC2_0_Page.TabIndex = 1
        Me.LB_QC2_0_Page.Text = "QC2.0"
        '
        'LB_QC3_0_Page
        '
        Me.LB_QC3_0_Page.AutoSize = True
        Me.LB_QC3_0_Page.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LB_QC3_0_Page.Location = New System.Drawing.Point(256, 8)
        Me.LB_QC3_0_Page.Margin = New System.Windows.Forms.Padding(70, 0, 0, 0)
        Me.LB_QC3_0_Page.Name = "LB_QC3_0_Page"
        Me.LB_QC3_0_Page.Size = New System.Drawing.Size(66, 24)
        Me.LB_QC3_0_Page.TabIndex = 2
        Me.LB_QC3_0_Page.Text = "QC3.0"
        '
        'BTN_Right
        '
        Me.BTN_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(13, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.BTN_Right.ForeColor = System.Drawing.Color.White
        Me.BTN_Right.Location = New System.Drawing.Point(405, 4)
        Me.BTN_Right.Name = "BTN_Right"
        Me.BTN_Right.Size = New System.Drawing.Size(32, 35)
        Me.BTN_Right.TabIndex = 1
        Me.BTN_Right.Text = "►"
        Me.BTN_Right.UseVisualStyleBackColor = False
        '
        'BTN_Left
        '
        Me.BTN_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(13, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.BTN_Left.ForeColor = System.Drawing.Color.White
        Me.BTN_Left.Location = New System.Drawing.Point(4, 4)
        Me.BTN_Left.Name = "BTN_Left"
        Me.BTN_Left.Size = New System.Drawing.Size(32, 35)
        Me.BTN_Left.TabIndex = 0
        Me.BTN_Left.Text = "◄"
        Me.BTN_Left.UseVisualStyleBackColor = False
        '
        'TabCtrl_Adapter_OpenVolt_Page
        '
        Me.TabCtrl_Adapter_OpenVolt_Page.Controls.Add(Me.AD_PD_Page)
        Me.TabCtrl_Adapter_OpenVolt_Page.Controls.Add(Me.AD_QC2_0_Page)
        Me.TabCtrl_Adapter_OpenVolt_Page.Controls.Add(Me.AD_QC3_0_Page)
        Me.TabCtrl_Adapter_OpenVolt_Page.Controls.Add(Me.AD_PD_INFO_Page)
        Me.TabCtrl_Adapter_OpenVolt_Page.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabCtrl_Adapter_OpenVolt_Page.Location = New System.Drawing.Point(0, 10)
        Me.TabCtrl_Adapter_OpenVolt_Page.Name = "TabCtrl_Adapter_OpenVolt_Page"
        Me.TabCtrl_Adapter_OpenVolt_Page.SelectedIndex = 0
        Me.TabCtrl_Adapter_OpenVolt_Page.Size = New System.Drawing.Size(446, 278)
        Me.TabCtrl_Adapter_OpenVolt_Page.TabIndex = 0
        '
        'AD_PD_Page
        '
        Me.AD_PD_Page.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(13, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.AD_PD_Page.Controls.Add(Me.FLP_PD_OpenVolt)
        Me.AD_PD_Page.Controls.Add(Me.FLP_PD_SupVolt)
        Me.AD_PD_Page.Controls.Add(Me.Label12)
        Me.AD_PD_Page.Controls.Add(Me.Label14)
        Me.AD_PD_Page.Location = New System.Drawing.Point(4, 33)
        Me.AD_PD_Page.Name = "AD_PD_Page"
        Me.AD_PD_Page.Padding = New System.Windows.Forms.Padding(3)
        Me.AD_PD_Page.Size = New System.Drawing.Size(438, 241)
        Me.AD_PD_Page.TabIndex = 0
        Me.AD_PD_Page.Text = "PD"
        '
        'FLP_PD_OpenVolt
        '
        Me.FLP_PD_OpenVolt.Location = New System.Drawing.Point(273, 44)
        Me.FLP_PD_OpenVolt.Name = "FLP_PD_OpenVolt"
        Me.FLP_PD_OpenVolt.Size = New System.Drawing.Size(141, 191)
        Me.FLP_PD_OpenVolt.TabIndex = 180
        '
        'FLP_PD_SupVolt
        '
        Me.FLP_PD_SupVolt.Location = New System.Drawing.Point(40, 43)
        Me.FLP_PD_SupVolt.Name = "FLP_PD_SupVolt"
        Me.FLP_PD_SupVolt.Size = New System.Drawing.Size(193, 192)
        Me.FLP_PD_SupVolt.TabIndex = 179
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(13, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.Label12.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(63, 15)
        Me.Label12.Margin = New System.Windows.Forms.Padding(60, 5, 5, 5)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(86, 24)
        Me.Label12.TabIndex = 178
        Me.Label12.Text = "支援电压"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(13, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.Label14.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label14.Location = New System.Drawing.Point(269, 15)
        Me.Label14.Margin = New System.Windows.Forms.Padding(5, 5, 60, 5)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(86, 24)
        Me.Label14.TabIndex = 177
        Me.Label14.Text = "空载电压"
        '
        'AD_QC2_0_Page
        '
        Me.AD_QC2_0_Page.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(13, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.AD_QC2_0_Page.Controls.Add(Me.FLP_QC2_0_OpenVolt)
        Me.AD_QC2_0_Page.Controls.Add(Me.FLP_QC2_0_SupVolt)
        Me.AD_QC2_0_Page.Controls.Add(Me.Label15)
        Me.AD_QC2_0_Page.Controls.Add(Me.Label16)
        Me.AD_QC2_0_Page.Location = New System.Drawing.Point(4, 33)
        Me.AD_QC2_0_Page.Name = "AD_QC2_0_Page"
        Me.AD_QC2_0_Page.Padding = New System.Windows.Forms.Padding(3)
        Me.AD_QC2_0_Page.Size = New System.Drawing.Size(438, 241)
        Me.AD_QC2_0_Page.TabIndex = 1
        Me.AD_QC2_0_Page.Text = "QC2.0"
        '
        'FLP_QC2_0_OpenVolt
        '
        Me.FLP_QC2_0_OpenVolt.Location = New System.Drawing.Point(273, 44)
        Me.FLP_QC2_0_OpenVolt.Name = "FLP_QC2_0_OpenVolt"
        Me.FLP_QC2_0_OpenVolt.Size = New System.Drawing.Size(89, 173)
        Me.FLP_QC2_0_OpenVolt.TabIndex = 184
        '
        'FLP_QC2_0_SupVolt
        '
        Me.FLP_QC2_0_SupVolt.Location = New System.Drawing.Point(67, 44)
        Me.FLP_QC2_0_SupVolt.Name = "FLP_QC2_0_SupVolt"
        Me.FLP_QC2_0_SupVolt.Size = New System.Drawing.Size(82, 172)
        Me.FLP_QC2_0_SupVolt.TabIndex = 183
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(13, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.Label15.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label15.Location = New System.Drawing.Point(63, 15)
        Me.Label15.Margin = New System.Windows.Forms.Padding(60, 5, 5, 5)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(86, 24)
        Me.Label15.TabIndex = 182
        Me.Label15.Text = "支援电压"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(13, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.Label16.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label16.Location = New System.Drawing.Point(269, 15)
        Me.Label16.Margin = New System.Windows.Forms.Padding(5, 5, 60, 5)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(86, 24)
        Me.Label16.TabIndex = 181
        Me.Label16.Text = "空载电压"
        '
        'AD_QC3_0_Page
        '
        Me.AD_QC3_0_Page.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(13, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.AD_QC3_0_Page.Controls.Add(Me.PN_QC3_0)
        Me.AD_QC3_0_Page.Controls.Add(Me.Label20)
        Me.AD_QC3_0_Page.Controls.Add(Me.Label21)
        Me.AD_QC3_0_Page.Location = New System.Drawing.Point(4, 33)
        Me.AD_QC3_0_Page.Name = "AD_QC3_0_Page"
        Me.AD_QC3_0_Page.Padding = New System.Windows.Forms.Padding(3)
        Me.AD_QC3_0_Page.Size = New System.Drawing.Size(438, 241)
        Me.AD_QC3_0_Page.TabIndex = 2
        Me.AD_QC3_0_Page.Text = "QC3.0"
        '
        'PN_QC3_0
        '
        Me.PN_QC3_0.Controls.Add(Me.TB_QC3_0_RangeBar)
        Me.PN_QC3_0.Controls.Add(Me.TB_HighestVolt)
        Me.PN_QC3_0.Controls.Add(Me.TB_QC3_0_LowestVolt)
        Me.PN_QC3_0.Controls.Add(Me.Label17)
        Me.PN_QC3_0.Controls.Add(Me.Label18)
        Me.PN_QC3_0.Controls.Add(Me.Label19)
        Me.PN_QC3_0.Location = New System.Drawing.Point(30, 44)
        Me.PN_QC3_0.Name = "PN_QC3_0"
        Me.PN_QC3_0.Size = New System.Drawing.Size(363, 109)
        Me.PN_QC3_0.TabIndex = 189
        Me.PN_QC3_0.Visible = False
        '
        'TB_QC3_0_RangeBar
        '
        Me.TB_QC3_0_RangeBar.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(13, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.TB_QC3_0_RangeBar.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TB_QC3_0_RangeBar.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TB_QC3_0_RangeBar.ForeColor = System.Drawing.SystemColors.Window
        Me.TB_QC3_0_RangeBar.Location = New System.Drawing.Point(232, 37)
        Me.TB_QC3_0_RangeBar.Margin = New System.Windows.Forms.Padding(5, 7, 5, 7)
        Me.TB_QC3_0_RangeBar.Name = "TB_QC3_0_RangeBar"
        Me.TB_QC3_0_RangeBar.ReadOnly = True
        Me.TB_QC3_0_RangeBar.Size = New System.Drawing.Size(100, 26)
        Me.TB_QC3_0_RangeBar.TabIndex = 197
        Me.TB_QC3_0_RangeBar.TabStop = False
        Me.TB_QC3_0_RangeBar.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TB_HighestVolt
        '
        Me.TB_HighestVolt.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(13, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.TB_HighestVolt.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TB_HighestVolt.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TB_HighestVolt.ForeColor = System.Drawing.SystemColors.Window
        Me.TB_HighestVolt.Location = New System.Drawing.Point(232, 71)
        Me.TB_HighestVolt.Margin = New System.Windows.Forms.Padding(5, 7, 5, 7)
        Me.TB_HighestVolt.Name = "TB_HighestVolt"
        Me.TB_HighestVolt.ReadOnly = True
        Me.TB_HighestVolt.Size = New System.Drawing.Size(100, 26)
        Me.TB_HighestVolt.TabIndex = 196
        Me.TB_HighestVolt.TabStop = False
        Me.TB_HighestVolt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TB_QC3_0_LowestVolt
        '
        Me.TB_QC3_0_LowestVolt.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(13, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.TB_QC3_0_LowestVolt.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TB_QC3_0_LowestVolt.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TB_QC3_0_LowestVolt.ForeColor = System.Drawing.SystemColors.Window
        Me.TB_QC3_0_LowestVolt.Location = New System.Drawing.Point(232, 5)
        Me.TB_QC3_0_LowestVolt.Margin = New System.Windows.Forms.Padding(5, 7, 5, 7)
        Me.TB_QC3_0_LowestVolt.Name = "TB_QC3_0_LowestVolt"
        Me.TB_QC3_0_LowestVolt.ReadOnly = True
        Me.TB_QC3_0_LowestVolt.Size = New System.Drawing.Size(100, 26)
        Me.TB_QC3_0_LowestVolt.TabIndex = 195
        Me.TB_QC3_0_LowestVolt.TabStop = False
        Me.TB_QC3_0_LowestVolt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(52, 41)
        Me.Label17.Margin = New System.Windows.Forms.Padding(3, 6, 3, 6)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(35, 24)
        Me.Label17.TabIndex = 191
        Me.Label17.Text = "　|"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(34, 77)
        Me.Label18.Margin = New System.Windows.Forms.Padding(3, 6, 3, 6)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(86, 24)
        Me.Label18.TabIndex = 190
        Me.Label18.Text = "最高电压"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(33, 5)
        Me.Label19.Margin = New System.Windows.Forms.Padding(3, 6, 3, 6)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(86, 24)
        Me.Label19.TabIndex = 189
        Me.Label19.Text = "最低电压"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(13, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.Label20.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label20.Location = New System.Drawing.Point(63, 15)
        Me.Label20.Margin = New System.Windows.Forms.Padding(60, 5, 5, 5)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(86, 24)
        Me.Label20.TabIndex = 182
        Me.Label20.Text = "支援电压"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(13, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.Label21.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label21.Location = New System.Drawing.Point(269, 15)
        Me.Label21.Margin = New System.Windows.Forms.Padding(5, 5, 60, 5)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(86, 24)
        Me.Label21.TabIndex = 181
        Me.Label21.Text = "空载电压"
        '
        'AD_PD_INFO_Page
        '
        Me.AD_PD_INFO_Page.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(13, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.AD_PD_INFO_Page.Controls.Add(Me.Label22)
        Me.AD_PD_INFO_Page.Controls.Add(Me.LB_SerialNumber)
        Me.AD_PD_INFO_Page.Controls.Add(Me.TB_SerialNumber)
        Me.AD_PD_INFO_Page.Controls.Add(Me.TB_ProductName)
        Me.AD_PD_INFO_Page.Controls.Add(Me.TB_PD_FW_Version)
        Me.AD_PD_INFO_Page.Controls.Add(Me.TB_PD_HW_Version)
        Me.AD_PD_INFO_Page.Controls.Add(Me.TB_PD_Date)
        Me.AD_PD_INFO_Page.Controls.Add(Me.TB_PD_Vendor)
        Me.AD_PD_INFO_Page.Controls.Add(Me.TB_PD_ID)
        Me.AD_PD_INFO_Page.Controls.Add(Me.LB_PD_FW_Version)
        Me.AD_PD_INFO_Page.Controls.Add(Me.LB_PD_HW_Version)
        Me.AD_PD_INFO_Page.Controls.Add(Me.LB_PD_Date)
        Me.AD_PD_INFO_Page.Controls.Add(Me.LB_PD_Vendor)
        Me.AD_PD_INFO_Page.Controls.Add(Me.LB_PD_ID)
        Me.AD_PD_INFO_Page.Location = New System.Drawing.Point(4, 33)
        Me.AD_PD_INFO_Page.Name = "AD_PD_INFO_Page"
        Me.AD_PD_INFO_Page.Padding = New System.Windows.Forms.Padding(3)
        Me.AD_PD_INFO_Page.Size = New System.Drawing.Size(438, 241)
        Me.AD_PD_INFO_Page.TabIndex = 3
        Me.AD_PD_INFO_Page.Text = "PD_INFO"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(13, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.Label22.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label22.Location = New System.Drawing.Point(23, 24)
        Me.Label22.Margin = New System.Windows.Forms.Padding(5)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(48, 24)
        Me.Label22.TabIndex = 193
        Me.Label22.Text = "名称"
        '
        'LB_SerialNumber
        '
        Me.LB_SerialNumber.AutoSize = True
        Me.LB_SerialNumber.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(13, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.LB_SerialNumber.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.LB_SerialNumber.ForeColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LB_SerialNumber.Location = New System.Drawing.Point(23, 94)
        Me.LB_SerialNumber.Margin = New System.Windows.Forms.Padding(5)
        Me.LB_SerialNumber.Name = "LB_SerialNumber"
        Me.LB_SerialNumber.Size = New System.Drawing.Size(48, 24)
        Me.LB_SerialNumber.TabIndex = 191
        Me.LB_SerialNumber.Text = "序号"
        '
        'TB_SerialNumber
        '
        Me.TB_SerialNumber.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(13, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.TB_SerialNumber.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TB_SerialNumber.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TB_SerialNumber.ForeColor = System.Drawing.Color.White
        Me.TB_SerialNumber.Location = New System.Drawing.Point(96, 94)
        Me.TB_SerialNumber.Margin = New System.Windows.Forms.Padding(5)
        Me.TB_SerialNumber.Name = "TB_SerialNumber"
        Me.TB_SerialNumber.ReadOnly = True
        Me.TB_SerialNumber.Size = New System.Drawing.Size(322, 26)
        Me.TB_SerialNumber.TabIndex = 192
        Me.TB_SerialNumber.TabStop = False
        Me.TB_SerialNumber.Text = "Text"
        '
        'TB_ProductName
        '
        Me.TB_ProductName.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(13, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.TB_ProductName.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TB_ProductName.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TB_ProductName.ForeColor = System.Drawing.SystemColors.Window
        Me.TB_ProductName.Location = New System.Drawing.Point(40, 58)
        Me.TB_ProductName.Margin = New System.Windows.Forms.Padding(5)
        Me.TB_ProductName.Name = "TB_ProductName"
        Me.TB_ProductName.ReadOnly = True
        Me.TB_ProductName.Size = New System.Drawing.Size(396, 26)
        Me.TB_ProductName.TabIndex = 190
        Me.TB_ProductName.TabStop = False
        Me.TB_ProductName.Text = "Text"
        '
        'TB_PD_FW_Version
        '
        Me.TB_PD_FW_Version.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(13, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.TB_PD_FW_Version.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TB_PD_FW_Version.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TB_PD_FW_Version.ForeColor = System.Drawing.SystemColors.Window
        Me.TB_PD_FW_Version.Location = New System.Drawing.Point(96, 162)
        Me.TB_PD_FW_Version.Margin = New System.Windows.Forms.Padding(5)
        Me.TB_PD_FW_Version.Name = "TB_PD_FW_Version"
        Me.TB_PD_FW_Version.ReadOnly = True
        Me.TB_PD_FW_Version.Size = New System.Drawing.Size(111, 26)
        Me.TB_PD_FW_Version.TabIndex = 188
        Me.TB_PD_FW_Version.TabStop = False
        Me.TB_PD_FW_Version.Text = "Text"
        '
        'TB_PD_HW_Version
        '
        Me.TB_PD_HW_Version.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(13, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.TB_PD_HW_Version.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TB_PD_HW_Version.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TB_PD_HW_Version.ForeColor = System.Drawing.SystemColors.Window
        Me.TB_PD_HW_Version.Location = New System.Drawing.Point(305, 162)
        Me.TB_PD_HW_Version.Margin = New System.Windows.Forms.Padding(5)
        Me.TB_PD_HW_Version.Name = "TB_PD_HW_Version"
        Me.TB_PD_HW_Version.ReadOnly = True
        Me.TB_PD_HW_Version.Size = New System.Drawing.Size(111, 26)
        Me.TB_PD_HW_Version.TabIndex = 187
        Me.TB_PD_HW_Version.TabStop = False
        Me.TB_PD_HW_Version.Text = "Text"
        '
        'TB_PD_Date
        '
        Me.TB_PD_Date.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(13, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.TB_PD_Date.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TB_PD_Date.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TB_PD_Date.ForeColor = System.Drawing.SystemColors.Window
        Me.TB_PD_Date.Location = New System.Drawing.Point(96, 196)
        Me.TB_PD_Date.Margin = New System.Windows.Forms.Padding(5)
        Me.TB_PD_Date.Name = "TB_PD_Date"
        Me.TB_PD_Date.ReadOnly = True
        Me.TB_PD_Date.Size = New System.Drawing.Size(111, 26)
        Me.TB_PD_Date.TabIndex = 186
        Me.TB_PD_Date.TabStop = False
        Me.TB_PD_Date.Text = "Text"
        '
        'TB_PD_Vendor
        '
        Me.TB_PD_Vendor.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(13, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.TB_PD_Vendor.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TB_PD_Vendor.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TB_PD_Vendor.ForeColor = System.Drawing.SystemColors.Window
        Me.TB_PD_Vendor.Location = New System.Drawing.Point(96, 128)
        Me.TB_PD_Vendor.Margin = New System.Windows.Forms.Padding(5)
        Me.TB_PD_Vendor.Name = "TB_PD_Vendor"
        Me.TB_PD_Vendor.ReadOnly = True
        Me.TB_PD_Vendor.Size = New System.Drawing.Size(111, 26)
        Me.TB_PD_Vendor.TabIndex = 185
        Me.TB_PD_Vendor.TabStop = False
        Me.TB_PD_Vendor.Text = "Text"
        '
        'TB_PD_ID
        '
        Me.TB_PD_ID.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(13, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.TB_PD_ID.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TB_PD_ID.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TB_PD_ID.ForeColor = System.Drawing.SystemColors.Window
        Me.TB_PD_ID.Location = New System.Drawing.Point(305, 128)
        Me.TB_PD_ID.Margin = New System.Windows.Forms.Padding(5)
        Me.TB_PD_ID.Name = "TB_PD_ID"
        Me.TB_PD_ID.ReadOnly = True
        Me.TB_PD_ID.Size = New System.Drawing.Size(111, 26)
        Me.TB_PD_ID.TabIndex = 179
        Me.TB_PD_ID.TabStop = False
        Me.TB_PD_ID.Text = "Text"
        '
        'LB_PD_FW_Version
        '
        Me.LB_PD_FW_Version.AutoSize = True
        Me.LB_PD_FW_Version.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(13, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.LB_PD_FW_Version.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.LB_PD_FW_Version.ForeColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LB_PD_FW_Version.Location = New System.Drawing.Point(23, 162)
        Me.LB_PD_FW_Version.Margin = New System.Windows.Forms.Padding(5)
        Me.LB_PD_FW_Version.Name = "LB_PD_FW_Version"
        Me.LB_PD_FW_Version.Size = New System.Drawing.Size(48, 24)
        Me.LB_PD_FW_Version.TabIndex = 183
        Me.LB_PD_FW_Version.Text = "软件"
        '
        'LB_PD_HW_Version
        '
        Me.LB_PD_HW_Version.AutoSize = True
        Me.LB_PD_HW_Version.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(13, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.LB_PD_HW_Version.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.LB_PD_HW_Version.ForeColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LB_PD_HW_Version.Location = New System.Drawing.Point(247, 162)
        Me.LB_PD_HW_Version.Margin = New System.Windows.Forms.Padding(5)
        Me.LB_PD_HW_Version.Name = "LB_PD_HW_Version"
        Me.LB_PD_HW_Version.Size = New System.Drawing.Size(48, 24)
        Me.LB_PD_HW_Version.TabIndex = 182
        Me.LB_PD_HW_Version.Text = "硬件"
        '
        'LB_PD_Date
        '
        Me.LB_PD_Date.AutoSize = True
        Me.LB_PD_Date.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(13, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.LB_PD_Date.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.LB_PD_Date.ForeColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LB_PD_Date.Location = New System.Drawing.Point(23, 196)
        Me.LB_PD_Date.Margin = New System.Windows.Forms.Padding(5)
        Me.LB_PD_Date.Name = "LB_PD_Date"
        Me.LB_PD_Date.Size = New System.Drawing.Size(48, 24)
        Me.LB_PD_Date.TabIndex = 181
        Me.LB_PD_Date.Text = "日期"
        '
        'LB_PD_Vendor
        '
        Me.LB_PD_Vendor.AutoSize = True
        Me.LB_PD_Vendor.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(13, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.LB_PD_Vendor.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.LB_PD_Vendor.ForeColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LB_PD_Vendor.Location = New System.Drawing.Point(23, 128)
        Me.LB_PD_Vendor.Margin = New System.Windows.Forms.Padding(5)
        Me.LB_PD_Vendor.Name = "LB_PD_Vendor"
        Me.LB_PD_Vendor.Size = New System.Drawing.Size(67, 24)
        Me.LB_PD_Vendor.TabIndex = 180
        Me.LB_PD_Vendor.Text = "制造商"
        '
        'LB_PD_ID
        '
        Me.LB_PD_ID.AutoSize = True
        Me.LB_PD_ID.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(13, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.LB_PD_ID.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.LB_PD_ID.ForeColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LB_PD_ID.Location = New System.Drawing.Point(266, 128)
        Me.LB_PD_ID.Margin = New System.Windows.Forms.Padding(5)
        Me.LB_PD_ID.Name = "LB_PD_ID"
        Me.LB_PD_ID.Size = New System.Drawing.Size(31, 24)
        Me.LB_PD_ID.TabIndex = 179
        Me.LB_PD_ID.Text = "ID"
        '
        'Panel5
        '
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel5.Location = New System.Drawing.Point(0, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(446, 10)
        Me.Panel5.TabIndex = 0
        '
        'PN_Bottom
        '
        Me.PN_Bottom.Controls.Add(Me.TB_AdapterEngineerCode)
        Me.PN_Bottom.Controls.Add(Me.BTN_VendorCheck)
        Me.PN_Bottom.Controls.Add(Me.BTN_AdapterFailReport)
        Me.PN_Bottom.Controls.Add(Me.BTN_AdapterSendTest)
        Me.PN_Bottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PN_Bottom.Location = New System.Drawing.Point(5, 555)
        Me.PN_Bottom.Margin = New System.Windows.Forms.Padding(0)
        Me.PN_Bottom.Name = "PN_Bottom"
        Me.PN_Bottom.Size = New System.Drawing.Size(446, 100)
        Me.PN_Bottom.TabIndex = 7
        '
        'TB_AdapterEngineerCode
        '
        Me.TB_AdapterEngineerCode.Location = New System.Drawing.Point(6, 67)
        Me.TB_AdapterEngineerCode.Name = "TB_AdapterEngineerCode"
        Me.TB_AdapterEngineerCode.ReadOnly = True
        Me.TB_AdapterEngineerCode.Size = New System.Drawing.Size(436, 33)
        Me.TB_AdapterEngineerCode.TabIndex = 179
        '
        'BTN_VendorCheck
        '
        Me.BTN_VendorCheck.BackColor = System.Drawing.Color.Transparent
        Me.BTN_VendorCheck.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.BTN_VendorCheck.ForeColor = System.Drawing.Color.Black
        Me.BTN_VendorCheck.Location = New System.Drawing.Point(168, 41)
        Me.BTN_VendorCheck.Margin = New System.Windows.Forms.Padding(6)
        Me.BTN_VendorCheck.Name = "BTN_VendorCheck"
        Me.BTN_VendorCheck.Size = New System.Drawing.Size(117, 23)
        Me.BTN_VendorCheck.TabIndex = 177
        Me.BTN_VendorCheck.Text = "變壓器辨識工具"
        Me.BTN_VendorCheck.UseVisualStyleBackColor = False
        Me.BTN_VendorCheck.Visible = False
        '
        'BTN_AdapterFailReport
        '
        Me.BTN_AdapterFailReport.BackColor = System.Drawing.Color.Transparent
        Me.BTN_AdapterFailReport.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.BTN_AdapterFailReport.ForeColor = System.Drawing.Color.Black
        Me.BTN_AdapterFailReport.Location = New System.Drawing.Point(313, 41)
        Me.BTN_AdapterFailReport.Margin = New System.Windows.Forms.Padding(6)
        Me.BTN_AdapterFailReport.Name = "BTN_AdapterFailReport"
        Me.BTN_AdapterFailReport.Size = New System.Drawing.Size(129, 23)
        Me.BTN_AdapterFailReport.TabIndex = 176
        Me.BTN_AdapterFailReport.Text = "错误回报"
        Me.BTN_AdapterFailReport.UseVisualStyleBackColor = False
        '
        'BTN_AdapterSendTest
        '
        Me.BTN_AdapterSendTest.Font = New System.Drawing.Font("微軟正黑體", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.BTN_AdapterSendTest.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(212, Byte), Integer), CType(CType(31, Byte), Integer))
        Me.BTN_AdapterSendTest.Image = CType(resources.GetObject("BTN_AdapterSendTest.Image"), System.Drawing.Image)
        Me.BTN_AdapterSendTest.Location = New System.Drawing.Point(6, 6)
        Me.BTN_AdapterSendTest.Margin = New System.Windows.Forms.Padding(6)
        Me.BTN_AdapterSendTest.Name = "BTN_AdapterSendTest"
        Me.BTN_AdapterSendTest.Size = New System.Drawing.Size(133, 58)
        Me.BTN_AdapterSendTest.TabIndex = 175
        Me.BTN_AdapterSendTest.Text = "读码识别"
        Me.BTN_AdapterSendTest.UseVisualStyleBackColor = True
        '
        'PN_Frame1
        '
        Me.PN_Frame1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PN_Frame1.Controls.Add(Me.TB_OutputPower_Watt)
        Me.PN_Frame1.Controls.Add(Me.PN_Score)
        Me.PN_Frame1.Controls.Add(Me.TB_OutputPower)
        Me.PN_Frame1.Controls.Add(Me.LB_IntRes)
        Me.PN_Frame1.Controls.Add(Me.TB_IntRes)
        Me.PN_Frame1.Controls.Add(Me.LB_AppleVerify)
        Me.PN_Frame1.Controls.Add(Me.LB_OutputPower_Text)
        Me.PN_Frame1.Controls.Add(Me.FLP_Frame1)
        Me.PN_Frame1.Controls.Add(Me.FlowLayoutPanel1)
        Me.PN_Frame1.Controls.Add(Me.TB_PortType)
        Me.PN_Frame1.Controls.Add(Me.TB_Watt)
        Me.PN_Frame1.Controls.Add(Me.TB_AD_Result)
        Me.PN_Frame1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PN_Frame1.Location = New System.Drawing.Point(5, 5)
        Me.PN_Frame1.Name = "PN_Frame1"
        Me.PN_Frame1.Size = New System.Drawing.Size(446, 262)
        Me.PN_Frame1.TabIndex = 6
        '
        'TB_OutputPower_Watt
        '
        Me.TB_OutputPower_Watt.AutoSize = True
        Me.TB_OutputPower_Watt.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(13, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.TB_OutputPower_Watt.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TB_OutputPower_Watt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TB_OutputPower_Watt.Location = New System.Drawing.Point(321, 143)
        Me.TB_OutputPower_Watt.Margin = New System.Windows.Forms.Padding(3)
        Me.TB_OutputPower_Watt.Name = "TB_OutputPower_Watt"
        Me.TB_OutputPower_Watt.Size = New System.Drawing.Size(42, 16)
        Me.TB_OutputPower_Watt.TabIndex = 196
        Me.TB_OutputPower_Watt.Text = "(20W)"
        '
        'PN_Score
        '
        Me.PN_Score.BackColor = System.Drawing.Color.White
        Me.PN_Score.Controls.Add(Me.FLP_Score)
        Me.PN_Score.Location = New System.Drawing.Point(306, 211)
        Me.PN_Score.Margin = New System.Windows.Forms.Padding(0)
        Me.PN_Score.Name = "PN_Score"
        Me.PN_Score.Size = New System.Drawing.Size(78, 42)
        Me.PN_Score.TabIndex = 195
        '
        'FLP_Score
        '
        Me.FLP_Score.AutoSize = True
        Me.FLP_Score.BackColor = System.Drawing.Color.Black
        Me.FLP_Score.Controls.Add(Me.PB_Adapter_Score_0)
        Me.FLP_Score.Controls.Add(Me.PB_Adapter_Score_1)
        Me.FLP_Score.Controls.Add(Me.PB_Adapter_Score_2)
        Me.FLP_Score.Location = New System.Drawing.Point(3, 3)
        Me.FLP_Score.Name = "FLP_Score"
        Me.FLP_Score.Size = New System.Drawing.Size(72, 36)
        Me.FLP_Score.TabIndex = 189
        '
        'PB_Adapter_Score_0
        '
        Me.PB_Adapter_Score_0.BackColor = System.Drawing.Color.Black
        Me.PB_Adapter_Score_0.Location = New System.Drawing.Point(0, 0)
        Me.PB_Adapter_Score_0.Margin = New System.Windows.Forms.Padding(0)
        Me.PB_Adapter_Score_0.Name = "PB_Adapter_Score_0"
        Me.PB_Adapter_Score_0.Size = New System.Drawing.Size(24, 36)
        Me.PB_Adapter_Score_0.TabIndex = 0
        Me.PB_Adapter_Score_0.TabStop = False
        '
        'PB_Adapter_Score_1
        '
        Me.PB_Adapter_Score_1.BackColor = System.Drawing.Color.Black
        Me.PB_Adapter_Score_1.Location = New System.Drawing.Point(24, 0)
        Me.PB_Adapter_Score_1.Margin = New System.Windows.Forms.Padding(0)
        Me.PB_Adapter_Score_1.Name = "PB_Adapter_Score_1"
        Me.PB_Adapter_Score_1.Size = New System.Drawing.Size(24, 36)
        Me.PB_Adapter_Score_1.TabIndex = 1
        Me.PB_Adapter_Score_1.TabStop = False
        '
        'PB_Adapter_Score_2
        '
        Me.PB_Adapter_Score_2.BackColor = System.Drawing.Color.Black
        Me.PB_Adapter_Score_2.Location = New System.Drawing.Point(48, 0)
        Me.PB_Adapter_Score_2.Margin = New System.Windows.Forms.Padding(0)
        Me.PB_Adapter_Score_2.Name = "PB_Adapter_Score_2"
        Me.PB_Adapter_Score_2.Size = New System.Drawing.Size(24, 36)
        Me.PB_Adapter_Score_2.TabIndex = 2
        Me.PB_Adapter_Score_2.TabStop = False
        '
        'TB_OutputPower
        '
        Me.TB_OutputPower.AutoSize = True
        Me.TB_OutputPower.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(13, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.TB_OutputPower.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TB_OutputPower.ForeColor = System.Drawing.Color.White
        Me.TB_OutputPower.Location = New System.Drawing.Point(365, 136)
        Me.TB_OutputPower.Margin = New System.Windows.Forms.Padding(2)
        Me.TB_OutputPower.Name = "TB_OutputPower"
        Me.TB_OutputPower.Size = New System.Drawing.Size(79, 24)
        Me.TB_OutputPower.TabIndex = 193
        Me.TB_OutputPower.Text = "100　%"
        '
        'LB_IntRes
        '
        Me.LB_IntRes.AutoSize = True
        Me.LB_IntRes.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(13, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.LB_IntRes.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.LB_IntRes.ForeColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LB_IntRes.Location = New System.Drawing.Point(280, 173)
        Me.LB_IntRes.Margin = New System.Windows.Forms.Padding(2)
        Me.LB_IntRes.Name = "LB_IntRes"
        Me.LB_IntRes.Size = New System.Drawing.Size(48, 24)
        Me.LB_IntRes.TabIndex = 3
        Me.LB_IntRes.Text = "内阻"
        '
        'TB_IntRes
        '
        Me.TB_IntRes.AutoSize = True
        Me.TB_IntRes.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(13, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.TB_IntRes.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TB_IntRes.ForeColor = System.Drawing.Color.White
        Me.TB_IntRes.Location = New System.Drawing.Point(334, 173)
        Me.TB_IntRes.Margin = New System.Windows.Forms.Padding(2)
        Me.TB_IntRes.Name = "TB_IntRes"
        Me.TB_IntRes.Size = New System.Drawing.Size(98, 24)
        Me.TB_IntRes.TabIndex = 12
        Me.TB_IntRes.Text = "123.0 mΩ"
        '
        'LB_AppleVerify
        '
        Me.LB_AppleVerify.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(13, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.LB_AppleVerify.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LB_AppleVerify.Font = New System.Drawing.Font("微軟正黑體", 20.0!, System.Drawing.FontStyle.Bold)
        Me.LB_AppleVerify.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(212, Byte), Integer), CType(CType(31, Byte), Integer))
        Me.LB_AppleVerify.Location = New System.Drawing.Point(246, 92)
        Me.LB_AppleVerify.Margin = New System.Windows.Forms.Padding(5)
        Me.LB_AppleVerify.Name = "LB_AppleVerify"
        Me.LB_AppleVerify.ReadOnly = True
        Me.LB_AppleVerify.Size = New System.Drawing.Size(194, 36)
        Me.LB_AppleVerify.TabIndex = 187
        Me.LB_AppleVerify.TabStop = False
        Me.LB_AppleVerify.Text = "蘋   果   兼   容"
        Me.LB_AppleVerify.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LB_OutputPower_Text
        '
        Me.LB_OutputPower_Text.AutoSize = True
        Me.LB_OutputPower_Text.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(13, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.LB_OutputPower_Text.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.LB_OutputPower_Text.ForeColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LB_OutputPower_Text.Location = New System.Drawing.Point(242, 136)
        Me.LB_OutputPower_Text.Margin = New System.Windows.Forms.Padding(3)
        Me.LB_OutputPower_Text.Name = "LB_OutputPower_Text"
        Me.LB_OutputPower_Text.Size = New System.Drawing.Size(86, 24)
        Me.LB_OutputPower_Text.TabIndex = 185
        Me.LB_OutputPower_Text.Text = "输出功率"
        '
        'FLP_Frame1
        '
        Me.FLP_Frame1.Controls.Add(Me.TB_OpenVolt)
        Me.FLP_Frame1.Controls.Add(Me.TB_LoadVolt)
        Me.FLP_Frame1.Controls.Add(Me.TB_LoadCurt)
        Me.FLP_Frame1.Controls.Add(Me.TB_OpenSigma)
        Me.FLP_Frame1.Controls.Add(Me.TB_LoadSigma)
        Me.FLP_Frame1.Controls.Add(Me.TB_RisingTime)
        Me.FLP_Frame1.Controls.Add(Me.TB_FallingTime)
        Me.FLP_Frame1.Location = New System.Drawing.Point(102, 0)
        Me.FLP_Frame1.Margin = New System.Windows.Forms.Padding(0)
        Me.FLP_Frame1.Name = "FLP_Frame1"
        Me.FLP_Frame1.Size = New System.Drawing.Size(139, 253)
        Me.FLP_Frame1.TabIndex = 184
        '
        'TB_OpenVolt
        '
        Me.TB_OpenVolt.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(13, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.TB_OpenVolt.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TB_OpenVolt.ForeColor = System.Drawing.Color.White
        Me.TB_OpenVolt.Location = New System.Drawing.Point(4, 6)
        Me.TB_OpenVolt.Margin = New System.Windows.Forms.Padding(4, 6, 4, 6)
        Me.TB_OpenVolt.Name = "TB_OpenVolt"
        Me.TB_OpenVolt.Size = New System.Drawing.Size(129, 24)
        Me.TB_OpenVolt.TabIndex = 1
        Me.TB_OpenVolt.Text = "5.12 V"
        '
        'TB_LoadVolt
        '
        Me.TB_LoadVolt.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(13, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.TB_LoadVolt.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TB_LoadVolt.ForeColor = System.Drawing.Color.White
        Me.TB_LoadVolt.Location = New System.Drawing.Point(4, 42)
        Me.TB_LoadVolt.Margin = New System.Windows.Forms.Padding(4, 6, 4, 6)
        Me.TB_LoadVolt.Name = "TB_LoadVolt"
        Me.TB_LoadVolt.Size = New System.Drawing.Size(129, 24)
        Me.TB_LoadVolt.TabIndex = 3
        Me.TB_LoadVolt.Text = "4.99 V"
        '
        'TB_LoadCurt
        '
        Me.TB_LoadCurt.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(13, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.TB_LoadCurt.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TB_LoadCurt.ForeColor = System.Drawing.Color.White
        Me.TB_LoadCurt.Location = New System.Drawing.Point(4, 78)
        Me.TB_LoadCurt.Margin = New System.Windows.Forms.Padding(4, 6, 4, 6)
        Me.TB_LoadCurt.Name = "TB_LoadCurt"
        Me.TB_LoadCurt.Size = New System.Drawing.Size(129, 24)
        Me.TB_LoadCurt.TabIndex = 2
        Me.TB_LoadCurt.Text = "3.00 A"
        '
        'TB_OpenSigma
        '
        Me.TB_OpenSigma.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(13, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.TB_OpenSigma.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TB_OpenSigma.ForeColor = System.Drawing.Color.White
        Me.TB_OpenSigma.Location = New System.Drawing.Point(4, 114)
        Me.TB_OpenSigma.Margin = New System.Windows.Forms.Padding(4, 6, 4, 6)
        Me.TB_OpenSigma.Name = "TB_OpenSigma"
        Me.TB_OpenSigma.Size = New System.Drawing.Size(129, 24)
        Me.TB_OpenSigma.TabIndex = 5
        Me.TB_OpenSigma.Text = "0 dB"
        '
        'TB_LoadSigma
        '
        Me.TB_LoadSigma.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(13, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.TB_LoadSigma.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TB_LoadSigma.ForeColor = System.Drawing.Color.White
        Me.TB_LoadSigma.Location = New System.Drawing.Point(4, 150)
        Me.TB_LoadSigma.Margin = New System.Windows.Forms.Padding(4, 6, 4, 6)
        Me.TB_LoadSigma.Name = "TB_LoadSigma"
        Me.TB_LoadSigma.Size = New System.Drawing.Size(129, 24)
        Me.TB_LoadSigma.TabIndex = 6
        Me.TB_LoadSigma.Text = "-1 dB"
        '
        'TB_RisingTime
        '
        Me.TB_RisingTime.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(13, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.TB_RisingTime.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TB_RisingTime.ForeColor = System.Drawing.Color.White
        Me.TB_RisingTime.Location = New System.Drawing.Point(4, 186)
        Me.TB_RisingTime.Margin = New System.Windows.Forms.Padding(4, 6, 4, 6)
        Me.TB_RisingTime.Name = "TB_RisingTime"
        Me.TB_RisingTime.Size = New System.Drawing.Size(129, 24)
        Me.TB_RisingTime.TabIndex = 7
        Me.TB_RisingTime.Text = "108 %"
        '
        'TB_FallingTime
        '
        Me.TB_FallingTime.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(13, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.TB_FallingTime.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TB_FallingTime.ForeColor = System.Drawing.Color.White
        Me.TB_FallingTime.Location = New System.Drawing.Point(4, 222)
        Me.TB_FallingTime.Margin = New System.Windows.Forms.Padding(4, 6, 4, 6)
        Me.TB_FallingTime.Name = "TB_FallingTime"
        Me.TB_FallingTime.Size = New System.Drawing.Size(129, 24)
        Me.TB_FallingTime.TabIndex = 8
        Me.TB_FallingTime.Text = "105 %"
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Controls.Add(Me.LB_OpenVolt)
        Me.FlowLayoutPanel1.Controls.Add(Me.LB_LoadVolt)
        Me.FlowLayoutPanel1.Controls.Add(Me.LB_LoadCurt)
        Me.FlowLayoutPanel1.Controls.Add(Me.LB_OpenSigma)
        Me.FlowLayoutPanel1.Controls.Add(Me.LB_LoadSigma)
        Me.FlowLayoutPanel1.Controls.Add(Me.LB_RisingSpeed)
        Me.FlowLayoutPanel1.Controls.Add(Me.LB_FallingSpeed)
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(3, 0)
        Me.FlowLayoutPanel1.Margin = New System.Windows.Forms.Padding(0)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(99, 253)
        Me.FlowLayoutPanel1.TabIndex = 182
        '
        'LB_OpenVolt
        '
        Me.LB_OpenVolt.AutoSize = True
        Me.LB_OpenVolt.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(13, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.LB_OpenVolt.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.LB_OpenVolt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LB_OpenVolt.Location = New System.Drawing.Point(4, 6)
        Me.LB_OpenVolt.Margin = New System.Windows.Forms.Padding(4, 6, 4, 6)
        Me.LB_OpenVolt.Name = "LB_OpenVolt"
        Me.LB_OpenVolt.Size = New System.Drawing.Size(86, 24)
        Me.LB_OpenVolt.TabIndex = 1
        Me.LB_OpenVolt.Text = "空载电压"
        '
        'LB_LoadVolt
        '
        Me.LB_LoadVolt.AutoSize = True
        Me.LB_LoadVolt.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(13, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.LB_LoadVolt.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.LB_LoadVolt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LB_LoadVolt.Location = New System.Drawing.Point(4, 42)
        Me.LB_LoadVolt.Margin = New System.Windows.Forms.Padding(4, 6, 4, 6)
        Me.LB_LoadVolt.Name = "LB_LoadVolt"
        Me.LB_LoadVolt.Size = New System.Drawing.Size(86, 24)
        Me.LB_LoadVolt.TabIndex = 3
        Me.LB_LoadVolt.Text = "负载电压"
        '
        'LB_LoadCurt
        '
        Me.LB_LoadCurt.AutoSize = True
        Me.LB_LoadCurt.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(13, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.LB_LoadCurt.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.LB_LoadCurt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LB_LoadCurt.Location = New System.Drawing.Point(4, 78)
        Me.LB_LoadCurt.Margin = New System.Windows.Forms.Padding(4, 6, 4, 6)
        Me.LB_LoadCurt.Name = "LB_LoadCurt"
        Me.LB_LoadCurt.Size = New System.Drawing.Size(86, 24)
        Me.LB_LoadCurt.TabIndex = 2
        Me.LB_LoadCurt.Text = "负载电流"
        '
        'LB_OpenSigma
        '
        Me.LB_OpenSigma.AutoSize = True
        Me.LB_OpenSigma.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(13, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.LB_OpenSigma.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.LB_OpenSigma.ForeColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LB_OpenSigma.Location = New System.Drawing.Point(4, 114)
        Me.LB_OpenSigma.Margin = New System.Windows.Forms.Padding(4, 6, 4, 6)
        Me.LB_OpenSigma.Name = "LB_OpenSigma"
        Me.LB_OpenSigma.Size = New System.Drawing.Size(86, 24)
        Me.LB_OpenSigma.TabIndex = 5
        Me.LB_OpenSigma.Text = "空载杂讯"
        '
        'LB_LoadSigma
        '
        Me.LB_LoadSigma.AutoSize = True
        Me.LB_LoadSigma.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(13, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.LB_LoadSigma.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.LB_LoadSigma.ForeColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LB_LoadSigma.Location = New System.Drawing.Point(4, 150)
        Me.LB_LoadSigma.Margin = New System.Windows.Forms.Padding(4, 6, 4, 6)
        Me.LB_LoadSigma.Name = "LB_LoadSigma"
        Me.LB_LoadSigma.Size = New System.Drawing.Size(86, 24)
        Me.LB_LoadSigma.TabIndex = 6
        Me.LB_LoadSigma.Text = "负载杂讯"
        '
        'LB_RisingSpeed
        '
        Me.LB_RisingSpeed.AutoSize = True
        Me.LB_RisingSpeed.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(13, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.LB_RisingSpeed.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.LB_RisingSpeed.ForeColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LB_RisingSpeed.Location = New System.Drawing.Point(4, 186)
        Me.LB_RisingSpeed.Margin = New System.Windows.Forms.Padding(4, 6, 4, 6)
        Me.LB_RisingSpeed.Name = "LB_RisingSpeed"
        Me.LB_RisingSpeed.Size = New System.Drawing.Size(86, 24)
        Me.LB_RisingSpeed.TabIndex = 7
        Me.LB_RisingSpeed.Text = "升压时间"
        '
        'LB_FallingSpeed
        '
        Me.LB_FallingSpeed.AutoSize = True
        Me.LB_FallingSpeed.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(13, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.LB_FallingSpeed.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.LB_FallingSpeed.ForeColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LB_FallingSpeed.Location = New System.Drawing.Point(4, 222)
        Me.LB_FallingSpeed.Margin = New System.Windows.Forms.Padding(4, 6, 4, 6)
        Me.LB_FallingSpeed.Name = "LB_FallingSpeed"
        Me.LB_FallingSpeed.Size = New System.Drawing.Size(86, 24)
        Me.LB_FallingSpeed.TabIndex = 8
        Me.LB_FallingSpeed.Text = "降压时间"
        '
        'TB_PortType
        '
        Me.TB_PortType.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(13, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.TB_PortType.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TB_PortType.Font = New System.Drawing.Font("微軟正黑體", 15.75!, System.Drawing.FontStyle.Bold)
        Me.TB_PortType.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(212, Byte), Integer), CType(CType(31, Byte), Integer))
        Me.TB_PortType.Location = New System.Drawing.Point(361, 66)
        Me.TB_PortType.Margin = New System.Windows.Forms.Padding(5)
        Me.TB_PortType.Name = "TB_PortType"
        Me.TB_PortType.ReadOnly = True
        Me.TB_PortType.Size = New System.Drawing.Size(66, 28)
        Me.TB_PortType.TabIndex = 181
        Me.TB_PortType.TabStop = False
        Me.TB_PortType.Text = "DCP"
        Me.TB_PortType.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TB_Watt
        '
        Me.TB_Watt.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(13, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.TB_Watt.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TB_Watt.Font = New System.Drawing.Font("微軟正黑體", 15.75!, System.Drawing.FontStyle.Bold)
        Me.TB_Watt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(212, Byte), Integer), CType(CType(31, Byte), Integer))
        Me.TB_Watt.Location = New System.Drawing.Point(265, 66)
        Me.TB_Watt.Margin = New System.Windows.Forms.Padding(5)
        Me.TB_Watt.Name = "TB_Watt"
        Me.TB_Watt.ReadOnly = True
        Me.TB_Watt.Size = New System.Drawing.Size(80, 28)
        Me.TB_Watt.TabIndex = 180
        Me.TB_Watt.TabStop = False
        Me.TB_Watt.Text = "30　W"
        '
        'TB_AD_Result
        '
        Me.TB_AD_Result.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(13, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.TB_AD_Result.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TB_AD_Result.Font = New System.Drawing.Font("微軟正黑體", 40.0!, System.Drawing.FontStyle.Bold)
        Me.TB_AD_Result.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(212, Byte), Integer), CType(CType(31, Byte), Integer))
        Me.TB_AD_Result.Location = New System.Drawing.Point(266, 2)
        Me.TB_AD_Result.Margin = New System.Windows.Forms.Padding(5)
        Me.TB_AD_Result.Name = "TB_AD_Result"
        Me.TB_AD_Result.ReadOnly = True
        Me.TB_AD_Result.Size = New System.Drawing.Size(174, 71)
        Me.TB_AD_Result.TabIndex = 179
        Me.TB_AD_Result.TabStop = False
        Me.TB_AD_Result.Text = "原　裝"
        '
        'PrintConsole
        '
        Me.PrintConsole.Controls.Add(Me.BTN_Console_Clear)
        Me.PrintConsole.Controls.Add(Me.TB_Console)
        Me.PrintConsole.Location = New System.Drawing.Point(4, 33)
        Me.PrintConsole.Name = "PrintConsole"
        Me.PrintConsole.Padding = New System.Windows.Forms.Padding(3)
        Me.PrintConsole.Size = New System.Drawing.Size(456, 660)
        Me.PrintConsole.TabIndex = 3
        Me.PrintConsole.Text = "終端機"
        Me.PrintConsole.UseVisualStyleBackColor = True
        '
        'BTN_Console_Clear
        '
        Me.BTN_Console_Clear.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.BTN_Console_Clear.Location = New System.Drawing.Point(383, 636)
        Me.BTN_Console_Clear.Name = "BTN_Console_Clear"
        Me.BTN_Console_Clear.Size = New System.Drawing.Size(65, 23)
        Me.BTN_Console_Clear.TabIndex = 1
        Me.BTN_Console_Clear.Text = "Clear"
        Me.BTN_Console_Clear.UseVisualStyleBackColor = True
        '
        'TB_Console
        '
        Me.TB_Console.Dock = System.Windows.Forms.DockStyle.Top
        Me.TB_Console.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TB_Console.Location = New System.Drawing.Point(3, 3)
        Me.TB_Console.Multiline = True
        Me.TB_Console.Name = "TB_Console"
        Me.TB_Console.ReadOnly = True
        Me.TB_Console.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TB_Console.Size = New System.Drawing.Size(450, 588)
        Me.TB_Console.TabIndex = 0
        '
        'LCD_MenuStrip
        '
        Me.LCD_MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HX8352, Me.S6D04D1, Me.S6D04D2, Me.BootKEY_A})
        Me.LCD_MenuStrip.Name = "ContextMenuStrip1"
        Me.LCD_MenuStrip.Size = New System.Drawing.Size(141, 92)
        '
        'HX8352
        '
        Me.HX8352.Name = "HX8352"
        Me.HX8352.Size = New System.Drawing.Size(140, 22)
        Me.HX8352.Text = "HX8352"
        '
        'S6D04D1
        '
        Me.S6D04D1.Name = "S6D04D1"
        Me.S6D04D1.Size = New System.Drawing.Size(140, 22)
        Me.S6D04D1.Text = "S6D04D1"
        '
        'S6D04D2
        '
        Me.S6D04D2.Name = "S6D04D2"
        Me.S6D04D2.Size = New System.Drawing.Size(140, 22)
        Me.S6D04D2.Text = "S6D04D2"
        '
        'BootKEY_A
        '
        Me.BootKEY_A.Name = "BootKEY_A"
        Me.BootKEY_A.Size = New System.Drawing.Size(140, 22)
        Me.BootKEY_A.Text = "Boot_KEY_A"
        '
        'GB_INFO
        '
        Me.GB_INFO.Controls.Add(Me.LB_SoftWareVersion_ForceBurn)
        Me.GB_INFO.Controls.Add(Me.TB_ProgressBar_ForceBurn)
        Me.GB_INFO.Controls.Add(Me.TB_Version_ForceBurn)
        Me.GB_INFO.Controls.Add(Me.LB_SALLS_ForceBurn)
        Me.GB_INFO.Controls.Add(Me.TB_Percent_ForceBurn)
        Me.GB_INFO.Controls.Add(Me.TB_ConnectState_ForceBurn)
        Me.GB_INFO.Location = New System.Drawing.Point(101, 223)
        Me.GB_INFO.Margin = New System.Windows.Forms.Padding(5)
        Me.GB_INFO.Name = "GB_INFO"
        Me.GB_INFO.Size = New System.Drawing.Size(271, 114)
        Me.GB_INFO.TabIndex = 168
        Me.GB_INFO.TabStop = False
        Me.GB_INFO.Text = "Information"
        Me.GB_INFO.Visible = False
        '
        'LB_SoftWareVersion_ForceBurn
        '
        Me.LB_SoftWareVersion_ForceBurn.Location = New System.Drawing.Point(20, 44)
        Me.LB_SoftWareVersion_ForceBurn.Margin = New System.Windows.Forms.Padding(3)
        Me.LB_SoftWareVersion_ForceBurn.Name = "LB_SoftWareVersion_ForceBurn"
        Me.LB_SoftWareVersion_ForceBurn.Size = New System.Drawing.Size(199, 17)
        Me.LB_SoftWareVersion_ForceBurn.TabIndex = 9
        Me.LB_SoftWareVersion_ForceBurn.Text = "目前版本：N / A"
        '
        'TB_ProgressBar_ForceBurn
        '
        Me.TB_ProgressBar_ForceBurn.Location = New System.Drawing.Point(22, 80)
        Me.TB_ProgressBar_ForceBurn.Name = "TB_ProgressBar_ForceBurn"
        Me.TB_ProgressBar_ForceBurn.Size = New System.Drawing.Size(197, 18)
        Me.TB_ProgressBar_ForceBurn.TabIndex = 5
        '
        'TB_Version_ForceBurn
        '
        Me.TB_Version_ForceBurn.Location = New System.Drawing.Point(20, 65)
        Me.TB_Version_ForceBurn.Margin = New System.Windows.Forms.Padding(3)
        Me.TB_Version_ForceBurn.Name = "TB_Version_ForceBurn"
        Me.TB_Version_ForceBurn.Size = New System.Drawing.Size(199, 17)
        Me.TB_Version_ForceBurn.TabIndex = 8
        Me.TB_Version_ForceBurn.Text = "固件版本：N / A"
        '
        'LB_SALLS_ForceBurn
        '
        Me.LB_SALLS_ForceBurn.AutoSize = True
        Me.LB_SALLS_ForceBurn.Location = New System.Drawing.Point(20, 86)
        Me.LB_SALLS_ForceBurn.Margin = New System.Windows.Forms.Padding(3)
        Me.LB_SALLS_ForceBurn.Name = "LB_SALLS_ForceBurn"
        Me.LB_SALLS_ForceBurn.Size = New System.Drawing.Size(90, 12)
        Me.LB_SALLS_ForceBurn.TabIndex = 7
        Me.LB_SALLS_ForceBurn.Text = "出厂日期：N / A"
        '
        'TB_Percent_ForceBurn
        '
        Me.TB_Percent_ForceBurn.AutoSize = True
        Me.TB_Percent_ForceBurn.Location = New System.Drawing.Point(234, 84)
        Me.TB_Percent_ForceBurn.Name = "TB_Percent_ForceBurn"
        Me.TB_Percent_ForceBurn.Size = New System.Drawing.Size(20, 12)
        Me.TB_Percent_ForceBurn.TabIndex = 6
        Me.TB_Percent_ForceBurn.Text = "0%"
        '
        'TB_ConnectState_ForceBurn
        '
        Me.TB_ConnectState_ForceBurn.Location = New System.Drawing.Point(20, 23)
        Me.TB_ConnectState_ForceBurn.Margin = New System.Windows.Forms.Padding(3)
        Me.TB_ConnectState_ForceBurn.Name = "TB_ConnectState_ForceBurn"
        Me.TB_ConnectState_ForceBurn.Size = New System.Drawing.Size(199, 12)
        Me.TB_ConnectState_ForceBurn.TabIndex = 0
        Me.TB_ConnectState_ForceBurn.Text = "连线状态：未连线"
        '
        'Background_GetSoftware
        '
        Me.Background_GetSoftware.WorkerReportsProgress = True
        Me.Background_GetSoftware.WorkerSupportsCancellation = True
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(464, 731)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.GB_INFO)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "MainForm"
        Me.Text = "BlackMagic - Reader"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.PN_Cable_Score.ResumeLayout(False)
        CType(Me.PB_Cable_Score_H1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB_Cable_Score_H3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB_Cable_Score_H2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Main_UpdatePage.ResumeLayout(False)
        Me.Main_UpdatePage.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.Main_AdapterPage.ResumeLayout(False)
        Me.PN_Middle.ResumeLayout(False)
        Me.PN_OpenVolt_Menu_Select.ResumeLayout(False)
        Me.FLP_AD_ChargeMenu.ResumeLayout(False)
        Me.FLP_AD_ChargeMenu.PerformLayout()
        Me.TabCtrl_Adapter_OpenVolt_Page.ResumeLayout(False)
        Me.AD_PD_Page.ResumeLayout(False)
        Me.AD_PD_Page.PerformLayout()
        Me.AD_QC2_0_Page.ResumeLayout(False)
        Me.AD_QC2_0_Page.PerformLayout()
        Me.AD_QC3_0_Page.ResumeLayout(False)
        Me.AD_QC3_0_Page.PerformLayout()
        Me.PN_QC3_0.ResumeLayout(False)
        Me.PN_QC3_0.PerformLayout()
        Me.AD_PD_INFO_Page.ResumeLayout(False)
        Me.AD_PD_INFO_Page.PerformLayout()
        Me.PN_Bottom.ResumeLayout(False)
        Me.PN_Bottom.PerformLayout()
        Me.PN_Frame1.ResumeLayout(False)
        Me.PN_Frame1.PerformLayout()
        Me.PN_Score.ResumeLayout(False)
        Me.PN_Score.PerformLayout()
        Me.FLP_Score.ResumeLayout(False)
        CType(Me.PB_Adapter_Score_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB_Adapter_Score_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB_Adapter_Score_2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FLP_Frame1.ResumeLayout(False)
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.FlowLayoutPanel1.PerformLayout()
        Me.PrintConsole.ResumeLayout(False)
        Me.PrintConsole.PerformLayout()
        Me.LCD_MenuStrip.ResumeLayout(False)
        Me.GB_INFO.ResumeLayout(False)
        Me.GB_INFO.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
