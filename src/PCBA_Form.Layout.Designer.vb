Partial Class PCBA_Form
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupBox16 = New System.Windows.Forms.GroupBox()
        Me.LB_INA_VAL = New System.Windows.Forms.Label()
        Me.PN_INA_TPA = New System.Windows.Forms.Panel()
        Me.LB_INA_TPA_RES = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.LB_CB_CNN_SH = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.BTN_SHT_CABLE_BK = New System.Windows.Forms.Button()
        Me.LB_CB_CNN_DN2 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.LB_CB_CNN_DN1 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.LB_CB_CNN_DP2 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.LB_CB_CNN_DP1 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.LB_CB_CNN_ID1 = New System.Windows.Forms.Label()
        Me.LB_CB_CNN_ID2 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.LB_CB_CNN_R150 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.LB_CB_CNN_R1K = New System.Windows.Forms.Label()
        Me.LB_CB_CNN_R10K = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.LB_LIMIT_2_4 = New System.Windows.Forms.Label()
        Me.LB_LIMIT_2_3 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.LB_LIMIT_2_2 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.LB_LIMIT_2_1 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.LB_LIMIT_1_4 = New System.Windows.Forms.Label()
        Me.LB_LIMIT_1_3 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.LB_LIMIT_1_2 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.LB_LIMIT_1_1 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.PN_PD = New System.Windows.Forms.Panel()
        Me.LB_PD_RSL = New System.Windows.Forms.Label()
        Me.LB_PD_VAL = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.GB_VDD_SHORT = New System.Windows.Forms.GroupBox()
        Me.GB_GND_SHORT = New System.Windows.Forms.GroupBox()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.LB_FLASH_VAL = New System.Windows.Forms.Label()
        Me.PN_FLASH = New System.Windows.Forms.Panel()
        Me.LB_FLASH_RSL = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.GB_ConnectStatus = New System.Windows.Forms.GroupBox()
        Me.TB_ProgressBar = New System.Windows.Forms.ProgressBar()
        Me.LB_Connect_STS = New System.Windows.Forms.Label()
        Me.TB_Percent = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.LB_BTN_DOWN = New System.Windows.Forms.Label()
        Me.LB_BTN_OK = New System.Windows.Forms.Label()
        Me.LB_BTN_UP = New System.Windows.Forms.Label()
        Me.BTN_TEST_BK = New System.Windows.Forms.Button()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.LB_SH_GND = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.LB_SH_DP1 = New System.Windows.Forms.Label()
        Me.LB_SH_DN1 = New System.Windows.Forms.Label()
        Me.LB_SH_ID1 = New System.Windows.Forms.Label()
        Me.LB_SH_DN2 = New System.Windows.Forms.Label()
        Me.LB_SH_DP2 = New System.Windows.Forms.Label()
        Me.LB_SH_ID2 = New System.Windows.Forms.Label()
        Me.LB_SH_P5V = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.GroupBox17 = New System.Windows.Forms.GroupBox()
        Me.GroupBox20 = New System.Windows.Forms.GroupBox()
        Me.LB_TypeC_Dn_3_3V = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.LB_TypeC_Dp_3_3V = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.GroupBox19 = New System.Windows.Forms.GroupBox()
        Me.LB_TypeC_Dn_0_6V = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.LB_TypeC_Dp_0_6V = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.GroupBox18 = New System.Windows.Forms.GroupBox()
        Me.LB_TypeC_Dn_0V = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.LB_TypeC_Dp_0V = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.GroupBox21 = New System.Windows.Forms.GroupBox()
        Me.GroupBox22 = New System.Windows.Forms.GroupBox()
        Me.GroupBox23 = New System.Windows.Forms.GroupBox()
        Me.LB_Lightning_Dn_3_3V = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.LB_Lightning_Dp_3_3V = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.GroupBox24 = New System.Windows.Forms.GroupBox()
        Me.LB_Lightning_Dn_0_6V = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.LB_Lightning_Dp_0_6V = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.GroupBox25 = New System.Windows.Forms.GroupBox()
        Me.LB_Lightning_Dn_0V = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.LB_Lightning_Dp_0V = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.GroupBox26 = New System.Windows.Forms.GroupBox()
        Me.LB_Dac2_VAL = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.LB_Dac1_VAL = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.LB_SH_VAL = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.LB_GND_VAL = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.GroupBox41 = New System.Windows.Forms.GroupBox()
        Me.LB_TypeC_QC_12V = New System.Windows.Forms.Label()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.LB_TypeC_QC_9V = New System.Windows.Forms.Label()
        Me.LB_TypeC_QC_5V = New System.Windows.Forms.Label()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.GroupBox39 = New System.Windows.Forms.GroupBox()
        Me.LB_LG_QC_12V = New System.Windows.Forms.Label()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.LB_LG_QC_9V = New System.Windows.Forms.Label()
        Me.LB_LG_QC_5V = New System.Windows.Forms.Label()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.GroupBox37 = New System.Windows.Forms.GroupBox()
        Me.GroupBox38 = New System.Windows.Forms.GroupBox()
        Me.LB_LG_20V_S_Diff = New System.Windows.Forms.Label()
        Me.LB_LG_20V_Curt = New System.Windows.Forms.Label()
        Me.LB_LG_20V_Volt = New System.Windows.Forms.Label()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.GroupBox33 = New System.Windows.Forms.GroupBox()
        Me.GroupBox34 = New System.Windows.Forms.GroupBox()
        Me.LB_LG_15V_S_Diff = New System.Windows.Forms.Label()
        Me.LB_LG_15V_Curt = New System.Windows.Forms.Label()
        Me.LB_LG_15V_Volt = New System.Windows.Forms.Label()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.GroupBox35 = New System.Windows.Forms.GroupBox()
        Me.GroupBox36 = New System.Windows.Forms.GroupBox()
        Me.LB_C_20V_S_Diff = New System.Windows.Forms.Label()
        Me.LB_C_20V_Curt = New System.Windows.Forms.Label()
        Me.LB_C_20V_Volt = New System.Windows.Forms.Label()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.GroupBox14 = New System.Windows.Forms.GroupBox()
        Me.GroupBox15 = New System.Windows.Forms.GroupBox()
        Me.LB_LG_9V_S_Diff = New System.Windows.Forms.Label()
        Me.LB_LG_9V_Curt = New System.Windows.Forms.Label()
        Me.LB_LG_9V_Volt = New System.Windows.Forms.Label()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.GroupBox28 = New System.Windows.Forms.GroupBox()
        Me.GroupBox31 = New System.Windows.Forms.GroupBox()
        Me.LB_C_15V_S_Diff = New System.Windows.Forms.Label()
        Me.LB_C_15V_Curt = New System.Windows.Forms.Label()
        Me.LB_C_15V_Volt = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.GroupBox30 = New System.Windows.Forms.GroupBox()
        Me.GroupBox32 = New System.Windows.Forms.GroupBox()
        Me.LB_LG_5V_S_Diff = New System.Windows.Forms.Label()
        Me.LB_LG_5V_Curt = New System.Windows.Forms.Label()
        Me.LB_LG_5V_Volt = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.GroupBox27 = New System.Windows.Forms.GroupBox()
        Me.GroupBox29 = New System.Windows.Forms.GroupBox()
        Me.LB_C_5V_S_Diff = New System.Windows.Forms.Label()
        Me.LB_C_5V_Curt = New System.Windows.Forms.Label()
        Me.LB_C_5V_Volt = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.LB_C_9V_S_Diff = New System.Windows.Forms.Label()
        Me.LB_C_9V_Curt = New System.Windows.Forms.Label()
        Me.LB_C_9V_Volt = New System.Windows.Forms.Label()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.GroupBox43 = New System.Windows.Forms.GroupBox()
        Me.BTN_D_INA_C_C_BK = New System.Windows.Forms.Button()
        Me.LB_TypeC_D_Cur_9V = New System.Windows.Forms.Label()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.LB_TypeC_D_Vol_9V = New System.Windows.Forms.Label()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.LB_TypeC_D_Cur_5V = New System.Windows.Forms.Label()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.LB_TypeC_D_Vol_5V = New System.Windows.Forms.Label()
        Me.Label96 = New System.Windows.Forms.Label()
        Me.GroupBox44 = New System.Windows.Forms.GroupBox()
        Me.LB_TypeC_R_Cur_9V = New System.Windows.Forms.Label()
        Me.Label97 = New System.Windows.Forms.Label()
        Me.LB_TypeC_R_Vol_9V = New System.Windows.Forms.Label()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.BTN_R_INA_C_C_BK = New System.Windows.Forms.Button()
        Me.LB_TypeC_R_Cur_5V = New System.Windows.Forms.Label()
        Me.Label99 = New System.Windows.Forms.Label()
        Me.LB_TypeC_R_Vol_5V = New System.Windows.Forms.Label()
        Me.Label100 = New System.Windows.Forms.Label()
        Me.GroupBox45 = New System.Windows.Forms.GroupBox()
        Me.BTN_D_INA_L_C_BK = New System.Windows.Forms.Button()
        Me.LB_LG_D_Cur_9V = New System.Windows.Forms.Label()
        Me.Label102 = New System.Windows.Forms.Label()
        Me.LB_LG_D_Vol_9V = New System.Windows.Forms.Label()
        Me.Label104 = New System.Windows.Forms.Label()
        Me.LB_LG_D_Cur_5V = New System.Windows.Forms.Label()
        Me.Label106 = New System.Windows.Forms.Label()
        Me.LB_LG_D_Vol_5V = New System.Windows.Forms.Label()
        Me.Label108 = New System.Windows.Forms.Label()
        Me.GroupBox46 = New System.Windows.Forms.GroupBox()
        Me.LB_LG_R_Cur_9V = New System.Windows.Forms.Label()
        Me.Label110 = New System.Windows.Forms.Label()
        Me.LB_LG_R_Vol_9V = New System.Windows.Forms.Label()
        Me.Label112 = New System.Windows.Forms.Label()
        Me.BTN_R_INA_L_C_BK = New System.Windows.Forms.Button()
        Me.LB_LG_R_Cur_5V = New System.Windows.Forms.Label()
        Me.Label114 = New System.Windows.Forms.Label()
        Me.LB_LG_R_Vol_5V = New System.Windows.Forms.Label()
        Me.Label116 = New System.Windows.Forms.Label()
        Me.GroupBox47 = New System.Windows.Forms.GroupBox()
        Me.BTN_INA_C_A_BK = New System.Windows.Forms.Button()
        Me.LB_TypeC_A_Curt = New System.Windows.Forms.Label()
        Me.Label122 = New System.Windows.Forms.Label()
        Me.LB_TypeC_A_Volt = New System.Windows.Forms.Label()
        Me.Label124 = New System.Windows.Forms.Label()
        Me.GroupBox48 = New System.Windows.Forms.GroupBox()
        Me.BTN_INA_L_A_BK = New System.Windows.Forms.Button()
        Me.LB_LG_A_Curt = New System.Windows.Forms.Label()
        Me.Label130 = New System.Windows.Forms.Label()
        Me.LB_LG_A_Volt = New System.Windows.Forms.Label()
        Me.Label132 = New System.Windows.Forms.Label()
        Me.LB_Prompt_Text = New System.Windows.Forms.Label()
        Me.GroupBox49 = New System.Windows.Forms.GroupBox()
        Me.LB_HD_VER = New System.Windows.Forms.Label()
        Me.LB_SALL = New System.Windows.Forms.Label()
        Me.LB_MFG = New System.Windows.Forms.Label()
        Me.LB_SN = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox40 = New System.Windows.Forms.GroupBox()
        Me.GroupBox50 = New System.Windows.Forms.GroupBox()
        Me.LB_Lightning_CC2_3_3V = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.LB_Lightning_CC1_3_3V = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.GroupBox51 = New System.Windows.Forms.GroupBox()
        Me.LB_Lightning_CC2_0V = New System.Windows.Forms.Label()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.LB_Lightning_CC1_0V = New System.Windows.Forms.Label()
        Me.Label117 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.LB_TypeC_CC2_3_3V = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.LB_TypeC_CC1_3_3V = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.GroupBox42 = New System.Windows.Forms.GroupBox()
        Me.LB_TypeC_CC2_0V = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.LB_TypeC_CC1_0V = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.AD_TEST_C_BK = New System.Windows.Forms.Button()
        Me.AD_TEST_L_BK = New System.Windows.Forms.Button()
        Me.GroupBox16.SuspendLayout()
        Me.PN_INA_TPA.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.PN_PD.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.PN_FLASH.SuspendLayout()
        Me.GB_ConnectStatus.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        Me.GroupBox20.SuspendLayout()
        Me.GroupBox19.SuspendLayout()
        Me.GroupBox18.SuspendLayout()
        Me.GroupBox21.SuspendLayout()
        Me.GroupBox22.SuspendLayout()
        Me.GroupBox23.SuspendLayout()
        Me.GroupBox24.SuspendLayout()
        Me.GroupBox25.SuspendLayout()
        Me.GroupBox26.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox41.SuspendLayout()
        Me.GroupBox39.SuspendLayout()
        Me.GroupBox37.SuspendLayout()
        Me.GroupBox38.SuspendLayout()
        Me.GroupBox33.SuspendLayout()
        Me.GroupBox34.SuspendLayout()
        Me.GroupBox35.SuspendLayout()
        Me.GroupBox36.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.GroupBox28.SuspendLayout()
        Me.GroupBox31.SuspendLayout()
        Me.GroupBox30.SuspendLayout()
        Me.GroupBox32.SuspendLayout()
        Me.GroupBox27.SuspendLayout()
        Me.GroupBox29.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.GroupBox43.SuspendLayout()
        Me.GroupBox44.SuspendLayout()
        Me.GroupBox45.SuspendLayout()
        Me.GroupBox46.SuspendLayout()
        Me.GroupBox47.SuspendLayout()
        Me.GroupBox48.SuspendLayout()
        Me.GroupBox49.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox40.SuspendLayout()
        Me.GroupBox50.SuspendLayout()
        Me.GroupBox51.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox42.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox16
        '
        Me.GroupBox16.Controls.Add(Me.LB_INA_VAL)
        Me.GroupBox16.Controls.Add(Me.PN_INA_TPA)
        Me.GroupBox16.Controls.Add(Me.Label40)
        Me.GroupBox16.Location = New System.Drawing.Point(12, 486)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(354, 53)
        Me.GroupBox16.TabIndex = 18
        Me.GroupBox16.TabStop = False
        Me.GroupBox16.Text = "INA/TPA測試"
        '
        'LB_INA_VAL
        '
        Me.LB_INA_VAL.AutoSize = True
        Me.LB_INA_VAL.Location = New System.Drawing.Point(86, 23)
        Me.LB_INA_VAL.Name = "LB_INA_VAL"
        Me.LB_INA_VAL.Size = New System.Drawing.Size(30, 12)
        Me.LB_INA_VAL.TabIndex = 9
        Me.LB_INA_VAL.Text = "N / A"
        '
        'PN_INA_TPA
        '
        Me.PN_INA_TPA.BackColor = System.Drawing.Color.Gray
        Me.PN_INA_TPA.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PN_INA_TPA.Controls.Add(Me.LB_INA_TPA_RES)
        Me.PN_INA_TPA.Location = New System.Drawing.Point(262, 14)
        Me.PN_INA_TPA.Name = "PN_INA_TPA"
        Me.PN_INA_TPA.Size = New System.Drawing.Size(86, 33)
        Me.PN_INA_TPA.TabIndex = 7
        '
        'LB_INA_TPA_RES
        '
        Me.LB_INA_TPA_RES.AutoSize = True
        Me.LB_INA_TPA_RES.Font = New System.Drawing.Font("微軟正黑體", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.LB_INA_TPA_RES.Location = New System.Drawing.Point(4, 0)
        Me.LB_INA_TPA_RES.Name = "LB_INA_TPA_RES"
        Me.LB_INA_TPA_RES.Size = New System.Drawing.Size(74, 31)
        Me.LB_INA_TPA_RES.TabIndex = 0
        Me.LB_INA_TPA_RES.Text = "N / A"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(16, 23)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(65, 12)
        Me.Label40.TabIndex = 4
        Me.Label40.Text = "測試結果："
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.LB_CB_CNN_SH)
        Me.GroupBox10.Controls.Add(Me.Label51)
        Me.GroupBox10.Controls.Add(Me.BTN_SHT_CABLE_BK)
        Me.GroupBox10.Controls.Add(Me.LB_CB_CNN_DN2)
        Me.GroupBox10.Controls.Add(Me.Label39)
        Me.GroupBox10.Controls.Add(Me.LB_CB_CNN_DN1)
        Me.GroupBox10.Controls.Add(Me.Label41)
        Me.GroupBox10.Controls.Add(Me.LB_CB_CNN_DP2)
        Me.GroupBox10.Controls.Add(Me.Label37)
        Me.GroupBox10.Controls.Add(Me.Label20)
        Me.GroupBox10.Controls.Add(Me.LB_CB_CNN_DP1)
        Me.GroupBox10.Controls.Add(Me.Label32)
        Me.GroupBox10.Controls.Add(Me.LB_CB_CNN_ID1)
        Me.GroupBox10.Controls.Add(Me.LB_CB_CNN_ID2)
        Me.GroupBox10.Controls.Add(Me.Label35)
        Me.GroupBox10.Controls.Add(Me.Label31)
        Me.GroupBox10.Controls.Add(Me.LB_CB_CNN_R150)
        Me.GroupBox10.Controls.Add(Me.Label30)
        Me.GroupBox10.Controls.Add(Me.LB_CB_CNN_R1K)
        Me.GroupBox10.Controls.Add(Me.LB_CB_CNN_R10K)
        Me.GroupBox10.Controls.Add(Me.Label28)
        Me.GroupBox10.Location = New System.Drawing.Point(374, 637)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(353, 118)
        Me.GroupBox10.TabIndex = 20
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "插槽懸空測試 - 使用短路鐵頭"
        '
        'LB_CB_CNN_SH
        '
        Me.LB_CB_CNN_SH.AutoSize = True
        Me.LB_CB_CNN_SH.Location = New System.Drawing.Point(306, 25)
        Me.LB_CB_CNN_SH.Name = "LB_CB_CNN_SH"
        Me.LB_CB_CNN_SH.Size = New System.Drawing.Size(30, 12)
        Me.LB_CB_CNN_SH.TabIndex = 30
        Me.LB_CB_CNN_SH.Text = "N / A"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(269, 25)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(31, 12)
        Me.Label51.TabIndex = 31
        Me.Label51.Text = "SH："
        '
        'BTN_SHT_CABLE_BK
        '
        Me.BTN_SHT_CABLE_BK.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.BTN_SHT_CABLE_BK.Location = New System.Drawing.Point(290, 83)
        Me.BTN_SHT_CABLE_BK.Name = "BTN_SHT_CABLE_BK"
        Me.BTN_SHT_CABLE_BK.Size = New System.Drawing.Size(57, 28)
        Me.BTN_SHT_CABLE_BK.TabIndex = 8
        Me.BTN_SHT_CABLE_BK.Text = "無反應"
        Me.BTN_SHT_CABLE_BK.UseVisualStyleBackColor = True
        '
        'LB_CB_CNN_DN2
        '
        Me.LB_CB_CNN_DN2.AutoSize = True
        Me.LB_CB_CNN_DN2.Location = New System.Drawing.Point(222, 99)
        Me.LB_CB_CNN_DN2.Name = "LB_CB_CNN_DN2"
        Me.LB_CB_CNN_DN2.Size = New System.Drawing.Size(30, 12)
        Me.LB_CB_CNN_DN2.TabIndex = 28
        Me.LB_CB_CNN_DN2.Text = "N / A"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(180, 99)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(39, 12)
        Me.Label39.TabIndex = 29
        Me.Label39.Text = "DN2："
        '
        'LB_CB_CNN_DN1
        '
        Me.LB_CB_CNN_DN1.AutoSize = True
        Me.LB_CB_CNN_DN1.Location = New System.Drawing.Point(222, 49)
        Me.LB_CB_CNN_DN1.Name = "LB_CB_CNN_DN1"
        Me.LB_CB_CNN_DN1.Size = New System.Drawing.Size(30, 12)
        Me.LB_CB_CNN_DN1.TabIndex = 26
        Me.LB_CB_CNN_DN1.Text = "N / A"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(180, 49)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(39, 12)
        Me.Label41.TabIndex = 27
        Me.Label41.Text = "DN1："
        '
        'LB_CB_CNN_DP2
        '
        Me.LB_CB_CNN_DP2.AutoSize = True
        Me.LB_CB_CNN_DP2.Location = New System.Drawing.Point(222, 74)
        Me.LB_CB_CNN_DP2.Name = "LB_CB_CNN_DP2"
        Me.LB_CB_CNN_DP2.Size = New System.Drawing.Size(30, 12)
        Me.LB_CB_CNN_DP2.TabIndex = 24
        Me.LB_CB_CNN_DP2.Text = "N / A"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(180, 74)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(37, 12)
        Me.Label37.TabIndex = 25
        Me.Label37.Text = "DP2："
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(13, 25)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(38, 12)
        Me.Label20.TabIndex = 19
        Me.Label20.Text = "ID 1："
        '
        'LB_CB_CNN_DP1
        '
        Me.LB_CB_CNN_DP1.AutoSize = True
        Me.LB_CB_CNN_DP1.Location = New System.Drawing.Point(222, 26)
        Me.LB_CB_CNN_DP1.Name = "LB_CB_CNN_DP1"
        Me.LB_CB_CNN_DP1.Size = New System.Drawing.Size(30, 12)
        Me.LB_CB_CNN_DP1.TabIndex = 22
        Me.LB_CB_CNN_DP1.Text = "N / A"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(13, 48)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(38, 12)
        Me.Label32.TabIndex = 20
        Me.Label32.Text = "ID 2："
        '
        'LB_CB_CNN_ID1
        '
        Me.LB_CB_CNN_ID1.AutoSize = True
        Me.LB_CB_CNN_ID1.Location = New System.Drawing.Point(54, 25)
        Me.LB_CB_CNN_ID1.Name = "LB_CB_CNN_ID1"
        Me.LB_CB_CNN_ID1.Size = New System.Drawing.Size(30, 12)
        Me.LB_CB_CNN_ID1.TabIndex = 18
        Me.LB_CB_CNN_ID1.Text = "N / A"
        '
        'LB_CB_CNN_ID2
        '
        Me.LB_CB_CNN_ID2.AutoSize = True
        Me.LB_CB_CNN_ID2.Location = New System.Drawing.Point(54, 48)
        Me.LB_CB_CNN_ID2.Name = "LB_CB_CNN_ID2"
        Me.LB_CB_CNN_ID2.Size = New System.Drawing.Size(30, 12)
        Me.LB_CB_CNN_ID2.TabIndex = 21
        Me.LB_CB_CNN_ID2.Text = "N / A"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(180, 26)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(37, 12)
        Me.Label35.TabIndex = 23
        Me.Label35.Text = "DP1："
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(103, 26)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(31, 12)
        Me.Label31.TabIndex = 13
        Me.Label31.Text = "1K："
        '
        'LB_CB_CNN_R150
        '
        Me.LB_CB_CNN_R150.AutoSize = True
        Me.LB_CB_CNN_R150.Location = New System.Drawing.Point(137, 73)
        Me.LB_CB_CNN_R150.Name = "LB_CB_CNN_R150"
        Me.LB_CB_CNN_R150.Size = New System.Drawing.Size(30, 12)
        Me.LB_CB_CNN_R150.TabIndex = 16
        Me.LB_CB_CNN_R150.Text = "N / A"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(97, 49)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(37, 12)
        Me.Label30.TabIndex = 14
        Me.Label30.Text = "10K："
        '
        'LB_CB_CNN_R1K
        '
        Me.LB_CB_CNN_R1K.AutoSize = True
        Me.LB_CB_CNN_R1K.Location = New System.Drawing.Point(137, 25)
        Me.LB_CB_CNN_R1K.Name = "LB_CB_CNN_R1K"
        Me.LB_CB_CNN_R1K.Size = New System.Drawing.Size(30, 12)
        Me.LB_CB_CNN_R1K.TabIndex = 12
        Me.LB_CB_CNN_R1K.Text = "N / A"
        '
        'LB_CB_CNN_R10K
        '
        Me.LB_CB_CNN_R10K.AutoSize = True
        Me.LB_CB_CNN_R10K.Location = New System.Drawing.Point(137, 49)
        Me.LB_CB_CNN_R10K.Name = "LB_CB_CNN_R10K"
        Me.LB_CB_CNN_R10K.Size = New System.Drawing.Size(30, 12)
        Me.LB_CB_CNN_R10K.TabIndex = 15
        Me.LB_CB_CNN_R10K.Text = "N / A"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(99, 73)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(35, 12)
        Me.Label28.TabIndex = 17
        Me.Label28.Text = "150："
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.LB_LIMIT_2_4)
        Me.GroupBox4.Controls.Add(Me.LB_LIMIT_2_3)
        Me.GroupBox4.Controls.Add(Me.Label22)
        Me.GroupBox4.Controls.Add(Me.LB_LIMIT_2_2)
        Me.GroupBox4.Controls.Add(Me.Label24)
        Me.GroupBox4.Controls.Add(Me.LB_LIMIT_2_1)
        Me.GroupBox4.Controls.Add(Me.Label26)
        Me.GroupBox4.Controls.Add(Me.Label27)
        Me.GroupBox4.Controls.Add(Me.LB_LIMIT_1_4)
        Me.GroupBox4.Controls.Add(Me.LB_LIMIT_1_3)
        Me.GroupBox4.Controls.Add(Me.Label19)
        Me.GroupBox4.Controls.Add(Me.LB_LIMIT_1_2)
        Me.GroupBox4.Controls.Add(Me.Label18)
        Me.GroupBox4.Controls.Add(Me.LB_LIMIT_1_1)
        Me.GroupBox4.Controls.Add(Me.Label16)
        Me.GroupBox4.Controls.Add(Me.Label9)
        Me.GroupBox4.Location = New System.Drawing.Point(12, 298)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(354, 123)
        Me.GroupBox4.TabIndex = 16
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "電阻測試"
        '
        'LB_LIMIT_2_4
        '
        Me.LB_LIMIT_2_4.AutoSize = True
        Me.LB_LIMIT_2_4.Location = New System.Drawing.Point(269, 91)
        Me.LB_LIMIT_2_4.Name = "LB_LIMIT_2_4"
        Me.LB_LIMIT_2_4.Size = New System.Drawing.Size(30, 12)
        Me.LB_LIMIT_2_4.TabIndex = 10
        Me.LB_LIMIT_2_4.Text = "N / A"
        '
        'LB_LIMIT_2_3
        '
        Me.LB_LIMIT_2_3.AutoSize = True
        Me.LB_LIMIT_2_3.Location = New System.Drawing.Point(269, 68)
        Me.LB_LIMIT_2_3.Name = "LB_LIMIT_2_3"
        Me.LB_LIMIT_2_3.Size = New System.Drawing.Size(30, 12)
        Me.LB_LIMIT_2_3.TabIndex = 8
        Me.LB_LIMIT_2_3.Text = "N / A"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(198, 91)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(68, 12)
        Me.Label22.TabIndex = 11
        Me.Label22.Text = "R63 (30K)："
        '
        'LB_LIMIT_2_2
        '
        Me.LB_LIMIT_2_2.AutoSize = True
        Me.LB_LIMIT_2_2.Location = New System.Drawing.Point(269, 47)
        Me.LB_LIMIT_2_2.Name = "LB_LIMIT_2_2"
        Me.LB_LIMIT_2_2.Size = New System.Drawing.Size(30, 12)
        Me.LB_LIMIT_2_2.TabIndex = 7
        Me.LB_LIMIT_2_2.Text = "N / A"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(198, 68)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(68, 12)
        Me.Label24.TabIndex = 9
        Me.Label24.Text = "R59 (15K)："
        '
        'LB_LIMIT_2_1
        '
        Me.LB_LIMIT_2_1.AutoSize = True
        Me.LB_LIMIT_2_1.Location = New System.Drawing.Point(269, 25)
        Me.LB_LIMIT_2_1.Name = "LB_LIMIT_2_1"
        Me.LB_LIMIT_2_1.Size = New System.Drawing.Size(30, 12)
        Me.LB_LIMIT_2_1.TabIndex = 4
        Me.LB_LIMIT_2_1.Text = "N / A"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(195, 47)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(71, 12)
        Me.Label26.TabIndex = 6
        Me.Label26.Text = "R49 (4.7K)："
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(206, 25)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(60, 12)
        Me.Label27.TabIndex = 5
        Me.Label27.Text = "R7 (470)："
        '
        'LB_LIMIT_1_4
        '
        Me.LB_LIMIT_1_4.AutoSize = True
        Me.LB_LIMIT_1_4.Location = New System.Drawing.Point(123, 91)
        Me.LB_LIMIT_1_4.Name = "LB_LIMIT_1_4"
        Me.LB_LIMIT_1_4.Size = New System.Drawing.Size(30, 12)
        Me.LB_LIMIT_1_4.TabIndex = 3
        Me.LB_LIMIT_1_4.Text = "N / A"
        '
        'LB_LIMIT_1_3
        '
        Me.LB_LIMIT_1_3.AutoSize = True
        Me.LB_LIMIT_1_3.Location = New System.Drawing.Point(123, 68)
        Me.LB_LIMIT_1_3.Name = "LB_LIMIT_1_3"
        Me.LB_LIMIT_1_3.Size = New System.Drawing.Size(30, 12)
        Me.LB_LIMIT_1_3.TabIndex = 2
        Me.LB_LIMIT_1_3.Text = "N / A"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(50, 91)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(68, 12)
        Me.Label19.TabIndex = 3
        Me.Label19.Text = "R64 (30K)："
        '
        'LB_LIMIT_1_2
        '
        Me.LB_LIMIT_1_2.AutoSize = True
        Me.LB_LIMIT_1_2.Location = New System.Drawing.Point(123, 47)
        Me.LB_LIMIT_1_2.Name = "LB_LIMIT_1_2"
        Me.LB_LIMIT_1_2.Size = New System.Drawing.Size(30, 12)
        Me.LB_LIMIT_1_2.TabIndex = 1
        Me.LB_LIMIT_1_2.Text = "N / A"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(50, 68)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(68, 12)
        Me.Label18.TabIndex = 2
        Me.Label18.Text = "R58 (15K)："
        '
        'LB_LIMIT_1_1
        '
        Me.LB_LIMIT_1_1.AutoSize = True
        Me.LB_LIMIT_1_1.Location = New System.Drawing.Point(123, 25)
        Me.LB_LIMIT_1_1.Name = "LB_LIMIT_1_1"
        Me.LB_LIMIT_1_1.Size = New System.Drawing.Size(30, 12)
        Me.LB_LIMIT_1_1.TabIndex = 0
        Me.LB_LIMIT_1_1.Text = "N / A"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(47, 47)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(71, 12)
        Me.Label16.TabIndex = 1
        Me.Label16.Text = "R48 (4.7K)："
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(58, 25)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(60, 12)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "R5 (470)："
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.PN_PD)
        Me.GroupBox8.Controls.Add(Me.LB_PD_VAL)
        Me.GroupBox8.Controls.Add(Me.Label8)
        Me.GroupBox8.Location = New System.Drawing.Point(12, 545)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(354, 57)
        Me.GroupBox8.TabIndex = 19
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "PD 測試"
        '
        'PN_PD
        '
        Me.PN_PD.BackColor = System.Drawing.Color.Gray
        Me.PN_PD.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PN_PD.Controls.Add(Me.LB_PD_RSL)
        Me.PN_PD.Location = New System.Drawing.Point(262, 18)
        Me.PN_PD.Name = "PN_PD"
        Me.PN_PD.Size = New System.Drawing.Size(86, 33)
        Me.PN_PD.TabIndex = 7
        '
        'LB_PD_RSL
        '
        Me.LB_PD_RSL.AutoSize = True
        Me.LB_PD_RSL.Font = New System.Drawing.Font("微軟正黑體", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.LB_PD_RSL.Location = New System.Drawing.Point(4, -3)
        Me.LB_PD_RSL.Name = "LB_PD_RSL"
        Me.LB_PD_RSL.Size = New System.Drawing.Size(74, 31)
        Me.LB_PD_RSL.TabIndex = 0
        Me.LB_PD_RSL.Text = "N / A"
        '
        'LB_PD_VAL
        '
        Me.LB_PD_VAL.AutoSize = True
        Me.LB_PD_VAL.Location = New System.Drawing.Point(87, 27)
        Me.LB_PD_VAL.Name = "LB_PD_VAL"
        Me.LB_PD_VAL.Size = New System.Drawing.Size(30, 12)
        Me.LB_PD_VAL.TabIndex = 5
        Me.LB_PD_VAL.Text = "N / A"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(16, 27)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(65, 12)
        Me.Label8.TabIndex = 4
        Me.Label8.Text = "測試結果："
        '
        'GB_VDD_SHORT
        '
        Me.GB_VDD_SHORT.Location = New System.Drawing.Point(12, 191)
        Me.GB_VDD_SHORT.Name = "GB_VDD_SHORT"
        Me.GB_VDD_SHORT.Size = New System.Drawing.Size(354, 101)
        Me.GB_VDD_SHORT.TabIndex = 15
        Me.GB_VDD_SHORT.TabStop = False
        Me.GB_VDD_SHORT.Text = "VDD 短路測試"
        '
        'GB_GND_SHORT
        '
        Me.GB_GND_SHORT.Location = New System.Drawing.Point(12, 85)
        Me.GB_GND_SHORT.Name = "GB_GND_SHORT"
        Me.GB_GND_SHORT.Size = New System.Drawing.Size(354, 101)
        Me.GB_GND_SHORT.TabIndex = 13
        Me.GB_GND_SHORT.TabStop = False
        Me.GB_GND_SHORT.Text = "GND 短路測試"
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.LB_FLASH_VAL)
        Me.GroupBox9.Controls.Add(Me.PN_FLASH)
        Me.GroupBox9.Controls.Add(Me.Label14)
        Me.GroupBox9.Location = New System.Drawing.Point(12, 427)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(354, 53)
        Me.GroupBox9.TabIndex = 17
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "FLASH測試"
        '
        'LB_FLASH_VAL
        '
        Me.LB_FLASH_VAL.AutoSize = True
        Me.LB_FLASH_VAL.Location = New System.Drawing.Point(87, 23)
        Me.LB_FLASH_VAL.Name = "LB_FLASH_VAL"
        Me.LB_FLASH_VAL.Size = New System.Drawing.Size(30, 12)
        Me.LB_FLASH_VAL.TabIndex = 8
        Me.LB_FLASH_VAL.Text = "N / A"
        '
        'PN_FLASH
        '
        Me.PN_FLASH.BackColor = System.Drawing.Color.Gray
        Me.PN_FLASH.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PN_FLASH.Controls.Add(Me.LB_FLASH_RSL)
        Me.PN_FLASH.Location = New System.Drawing.Point(262, 14)
        Me.PN_FLASH.Name = "PN_FLASH"
        Me.PN_FLASH.Size = New System.Drawing.Size(86, 33)
        Me.PN_FLASH.TabIndex = 7
        '
        'LB_FLASH_RSL
        '
        Me.LB_FLASH_RSL.AutoSize = True
        Me.LB_FLASH_RSL.Font = New System.Drawing.Font("微軟正黑體", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.LB_FLASH_RSL.Location = New System.Drawing.Point(4, 0)
        Me.LB_FLASH_RSL.Name = "LB_FLASH_RSL"
        Me.LB_FLASH_RSL.Size = New System.Drawing.Size(74, 31)
        Me.LB_FLASH_RSL.TabIndex = 0
        Me.LB_FLASH_RSL.Text = "N / A"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(16, 23)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(65, 12)
        Me.Label14.TabIndex = 4
        Me.Label14.Text = "測試結果："
        '
        'GB_ConnectStatus
        '
        Me.GB_ConnectStatus.Controls.Add(Me.TB_ProgressBar)
        Me.GB_ConnectStatus.Controls.Add(Me.LB_Connect_STS)
        Me.GB_ConnectStatus.Controls.Add(Me.TB_Percent)
        Me.GB_ConnectStatus.Controls.Add(Me.Label1)
        Me.GB_ConnectStatus.Location = New System.Drawing.Point(12, 12)
        Me.GB_ConnectStatus.Name = "GB_ConnectStatus"
        Me.GB_ConnectStatus.Size = New System.Drawing.Size(354, 67)
        Me.GB_ConnectStatus.TabIndex = 14
        Me.GB_ConnectStatus.TabStop = False
        Me.GB_ConnectStatus.Text = "連線狀態"
        '
        'TB_ProgressBar
        '
        Me.TB_ProgressBar.Location = New System.Drawing.Point(22, 38)
        Me.TB_ProgressBar.Name = "TB_ProgressBar"
        Me.TB_ProgressBar.Size = New System.Drawing.Size(197, 18)
        Me.TB_ProgressBar.TabIndex = 5
        '
        'LB_Connect_STS
        '
        Me.LB_Connect_STS.AutoSize = True
        Me.LB_Connect_STS.Location = New System.Drawing.Point(95, 22)
        Me.LB_Connect_STS.Name = "LB_Connect_STS"
        Me.LB_Connect_STS.Size = New System.Drawing.Size(53, 12)
        Me.LB_Connect_STS.TabIndex = 1
        Me.LB_Connect_STS.Text = "尚未連線"
        '
        'TB_Percent
        '
        Me.TB_Percent.AutoSize = True
        Me.TB_Percent.Location = New System.Drawing.Point(234, 42)
        Me.TB_Percent.Name = "TB_Percent"
        Me.TB_Percent.Size = New System.Drawing.Size(20, 12)
        Me.TB_Percent.TabIndex = 6
        Me.TB_Percent.Text = "0%"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(20, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "連線狀態："
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.Label42)
        Me.GroupBox11.Controls.Add(Me.Label15)
        Me.GroupBox11.Controls.Add(Me.Label5)
        Me.GroupBox11.Controls.Add(Me.LB_BTN_DOWN)
        Me.GroupBox11.Controls.Add(Me.LB_BTN_OK)
        Me.GroupBox11.Controls.Add(Me.LB_BTN_UP)
        Me.GroupBox11.Controls.Add(Me.BTN_TEST_BK)
        Me.GroupBox11.Location = New System.Drawing.Point(374, 567)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(353, 64)
        Me.GroupBox11.TabIndex = 21
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "BTN測試"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(164, 28)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(29, 12)
        Me.Label42.TabIndex = 10
        Me.Label42.Text = "下："
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(86, 28)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(29, 12)
        Me.Label15.TabIndex = 9
        Me.Label15.Text = "中："
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(13, 28)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(29, 12)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "上："
        '
        'LB_BTN_DOWN
        '
        Me.LB_BTN_DOWN.AutoSize = True
        Me.LB_BTN_DOWN.Location = New System.Drawing.Point(199, 28)
        Me.LB_BTN_DOWN.Name = "LB_BTN_DOWN"
        Me.LB_BTN_DOWN.Size = New System.Drawing.Size(30, 12)
        Me.LB_BTN_DOWN.TabIndex = 7
        Me.LB_BTN_DOWN.Text = "N / A"
        '
        'LB_BTN_OK
        '
        Me.LB_BTN_OK.AutoSize = True
        Me.LB_BTN_OK.Location = New System.Drawing.Point(121, 28)
        Me.LB_BTN_OK.Name = "LB_BTN_OK"
        Me.LB_BTN_OK.Size = New System.Drawing.Size(30, 12)
        Me.LB_BTN_OK.TabIndex = 6
        Me.LB_BTN_OK.Text = "N / A"
        '
        'LB_BTN_UP
        '
        Me.LB_BTN_UP.AutoSize = True
        Me.LB_BTN_UP.Location = New System.Drawing.Point(47, 28)
        Me.LB_BTN_UP.Name = "LB_BTN_UP"
        Me.LB_BTN_UP.Size = New System.Drawing.Size(30, 12)
        Me.LB_BTN_UP.TabIndex = 5
        Me.LB_BTN_UP.Text = "N / A"
        '
        'BTN_TEST_BK
        '
        Me.BTN_TEST_BK.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.BTN_TEST_BK.Location = New System.Drawing.Point(290, 28)
        Me.BTN_TEST_BK.Name = "BTN_TEST_BK"
        Me.BTN_TEST_BK.Size = New System.Drawing.Size(57, 28)
        Me.BTN_TEST_BK.TabIndex = 1
        Me.BTN_TEST_BK.Text = "無反應"
        Me.BTN_TEST_BK.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.LB_SH_GND)
        Me.GroupBox6.Controls.Add(Me.Label69)
        Me.GroupBox6.Controls.Add(Me.LB_SH_DP1)
        Me.GroupBox6.Controls.Add(Me.LB_SH_DN1)
        Me.GroupBox6.Controls.Add(Me.LB_SH_ID1)
        Me.GroupBox6.Controls.Add(Me.LB_SH_DN2)
        Me.GroupBox6.Controls.Add(Me.LB_SH_DP2)
        Me.GroupBox6.Controls.Add(Me.LB_SH_ID2)
        Me.GroupBox6.Controls.Add(Me.LB_SH_P5V)
        Me.GroupBox6.Controls.Add(Me.Label34)
        Me.GroupBox6.Controls.Add(Me.Label33)
        Me.GroupBox6.Controls.Add(Me.Label29)
        Me.GroupBox6.Controls.Add(Me.Label25)
        Me.GroupBox6.Controls.Add(Me.Label23)
        Me.GroupBox6.Controls.Add(Me.Label21)
        Me.GroupBox6.Controls.Add(Me.Label3)
        Me.GroupBox6.Location = New System.Drawing.Point(374, 495)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(353, 66)
        Me.GroupBox6.TabIndex = 25
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "短路測試"
        '
        'LB_SH_GND
        '
        Me.LB_SH_GND.AutoSize = True
        Me.LB_SH_GND.Location = New System.Drawing.Point(19, 41)
        Me.LB_SH_GND.Name = "LB_SH_GND"
        Me.LB_SH_GND.Size = New System.Drawing.Size(30, 12)
        Me.LB_SH_GND.TabIndex = 23
        Me.LB_SH_GND.Text = "N / A"
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Location = New System.Drawing.Point(19, 21)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(29, 12)
        Me.Label69.TabIndex = 22
        Me.Label69.Text = "GND"
        '
        'LB_SH_DP1
        '
        Me.LB_SH_DP1.AutoSize = True
        Me.LB_SH_DP1.Location = New System.Drawing.Point(186, 41)
        Me.LB_SH_DP1.Name = "LB_SH_DP1"
        Me.LB_SH_DP1.Size = New System.Drawing.Size(30, 12)
        Me.LB_SH_DP1.TabIndex = 21
        Me.LB_SH_DP1.Text = "N / A"
        '
        'LB_SH_DN1
        '
        Me.LB_SH_DN1.AutoSize = True
        Me.LB_SH_DN1.Location = New System.Drawing.Point(229, 41)
        Me.LB_SH_DN1.Name = "LB_SH_DN1"
        Me.LB_SH_DN1.Size = New System.Drawing.Size(30, 12)
        Me.LB_SH_DN1.TabIndex = 20
        Me.LB_SH_DN1.Text = "N / A"
        '
        'LB_SH_ID1
        '
        Me.LB_SH_ID1.AutoSize = True
        Me.LB_SH_ID1.Location = New System.Drawing.Point(62, 41)
        Me.LB_SH_ID1.Name = "LB_SH_ID1"
        Me.LB_SH_ID1.Size = New System.Drawing.Size(30, 12)
        Me.LB_SH_ID1.TabIndex = 19
        Me.LB_SH_ID1.Text = "N / A"
        '
        'LB_SH_DN2
        '
        Me.LB_SH_DN2.AutoSize = True
        Me.LB_SH_DN2.Location = New System.Drawing.Point(273, 41)
        Me.LB_SH_DN2.Name = "LB_SH_DN2"
        Me.LB_SH_DN2.Size = New System.Drawing.Size(30, 12)
        Me.LB_SH_DN2.TabIndex = 18
        Me.LB_SH_DN2.Text = "N / A"
        '
        'LB_SH_DP2
        '
        Me.LB_SH_DP2.AutoSize = True
        Me.LB_SH_DP2.Location = New System.Drawing.Point(315, 41)
        Me.LB_SH_DP2.Name = "LB_SH_DP2"
        Me.LB_SH_DP2.Size = New System.Drawing.Size(30, 12)
        Me.LB_SH_DP2.TabIndex = 17
        Me.LB_SH_DP2.Text = "N / A"
        '
        'LB_SH_ID2
        '
        Me.LB_SH_ID2.AutoSize = True
        Me.LB_SH_ID2.Location = New System.Drawing.Point(105, 41)
        Me.LB_SH_ID2.Name = "LB_SH_ID2"
        Me.LB_SH_ID2.Size = New System.Drawing.Size(30, 12)
        Me.LB_SH_ID2.TabIndex = 16
        Me.LB_SH_ID2.Text = "N / A"
        '
        'LB_SH_P5V
        '
        Me.LB_SH_P5V.AutoSize = True
        Me.LB_SH_P5V.Location = New System.Drawing.Point(145, 41)
        Me.LB_SH_P5V.Name = "LB_SH_P5V"
        Me.LB_SH_P5V.Size = New System.Drawing.Size(30, 12)
        Me.LB_SH_P5V.TabIndex = 15
        Me.LB_SH_P5V.Text = "N / A"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(186, 21)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(25, 12)
        Me.Label34.TabIndex = 14
        Me.Label34.Text = "DP1"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(229, 21)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(27, 12)
        Me.Label33.TabIndex = 13
        Me.Label33.Text = "DN1"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(62, 21)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(23, 12)
        Me.Label29.TabIndex = 12
        Me.Label29.Text = "ID1"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(273, 21)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(27, 12)
        Me.Label25.TabIndex = 11
        Me.Label25.Text = "DN2"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(315, 21)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(25, 12)
        Me.Label23.TabIndex = 10
        Me.Label23.Text = "DP2"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(105, 21)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(23, 12)
        Me.Label21.TabIndex = 9
        Me.Label21.Text = "ID2"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(145, 21)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(25, 12)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "P5V"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.GroupBox17)
        Me.GroupBox5.Location = New System.Drawing.Point(374, 89)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(353, 93)
        Me.GroupBox5.TabIndex = 22
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "U7 D+D- 測試"
        '
        'GroupBox17
        '
        Me.GroupBox17.Controls.Add(Me.GroupBox20)
        Me.GroupBox17.Controls.Add(Me.GroupBox19)
        Me.GroupBox17.Controls.Add(Me.GroupBox18)
        Me.GroupBox17.Location = New System.Drawing.Point(6, 15)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New System.Drawing.Size(341, 72)
        Me.GroupBox17.TabIndex = 23
        Me.GroupBox17.TabStop = False
        Me.GroupBox17.Text = "Type-C"
        '
        'GroupBox20
        '
        Me.GroupBox20.Controls.Add(Me.LB_TypeC_Dn_3_3V)
        Me.GroupBox20.Controls.Add(Me.Label52)
        Me.GroupBox20.Controls.Add(Me.LB_TypeC_Dp_3_3V)
        Me.GroupBox20.Controls.Add(Me.Label54)
        Me.GroupBox20.Location = New System.Drawing.Point(238, 14)
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.Size = New System.Drawing.Size(80, 49)
        Me.GroupBox20.TabIndex = 12
        Me.GroupBox20.TabStop = False
        Me.GroupBox20.Text = "3.3V"
        '
        'LB_TypeC_Dn_3_3V
        '
        Me.LB_TypeC_Dn_3_3V.AutoSize = True
        Me.LB_TypeC_Dn_3_3V.Location = New System.Drawing.Point(42, 32)
        Me.LB_TypeC_Dn_3_3V.Margin = New System.Windows.Forms.Padding(3)
        Me.LB_TypeC_Dn_3_3V.Name = "LB_TypeC_Dn_3_3V"
        Me.LB_TypeC_Dn_3_3V.Size = New System.Drawing.Size(30, 12)
        Me.LB_TypeC_Dn_3_3V.TabIndex = 6
        Me.LB_TypeC_Dn_3_3V.Text = "N / A"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(4, 32)
        Me.Label52.Margin = New System.Windows.Forms.Padding(3)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(29, 12)
        Me.Label52.TabIndex = 5
        Me.Label52.Text = "D-："
        '
        'LB_TypeC_Dp_3_3V
        '
        Me.LB_TypeC_Dp_3_3V.AutoSize = True
        Me.LB_TypeC_Dp_3_3V.Location = New System.Drawing.Point(42, 14)
        Me.LB_TypeC_Dp_3_3V.Margin = New System.Windows.Forms.Padding(3)
        Me.LB_TypeC_Dp_3_3V.Name = "LB_TypeC_Dp_3_3V"
        Me.LB_TypeC_Dp_3_3V.Size = New System.Drawing.Size(30, 12)
        Me.LB_TypeC_Dp_3_3V.TabIndex = 1
        Me.LB_TypeC_Dp_3_3V.Text = "N / A"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(4, 14)
        Me.Label54.Margin = New System.Windows.Forms.Padding(3)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(31, 12)
        Me.Label54.TabIndex = 0
        Me.Label54.Text = "D+："
        '
        'GroupBox19
        '
        Me.GroupBox19.Controls.Add(Me.LB_TypeC_Dn_0_6V)
        Me.GroupBox19.Controls.Add(Me.Label6)
        Me.GroupBox19.Controls.Add(Me.LB_TypeC_Dp_0_6V)
        Me.GroupBox19.Controls.Add(Me.Label45)
        Me.GroupBox19.Location = New System.Drawing.Point(117, 14)
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.Size = New System.Drawing.Size(80, 49)
        Me.GroupBox19.TabIndex = 11
        Me.GroupBox19.TabStop = False
        Me.GroupBox19.Text = "0.6V"
        '
        'LB_TypeC_Dn_0_6V
        '
        Me.LB_TypeC_Dn_0_6V.AutoSize = True
        Me.LB_TypeC_Dn_0_6V.Location = New System.Drawing.Point(43, 33)
        Me.LB_TypeC_Dn_0_6V.Margin = New System.Windows.Forms.Padding(3)
        Me.LB_TypeC_Dn_0_6V.Name = "LB_TypeC_Dn_0_6V"
        Me.LB_TypeC_Dn_0_6V.Size = New System.Drawing.Size(30, 12)
        Me.LB_TypeC_Dn_0_6V.TabIndex = 6
        Me.LB_TypeC_Dn_0_6V.Text = "N / A"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(6, 33)
        Me.Label6.Margin = New System.Windows.Forms.Padding(3)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(29, 12)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "D-："
        '
        'LB_TypeC_Dp_0_6V
        '
        Me.LB_TypeC_Dp_0_6V.AutoSize = True
        Me.LB_TypeC_Dp_0_6V.Location = New System.Drawing.Point(43, 15)
        Me.LB_TypeC_Dp_0_6V.Margin = New System.Windows.Forms.Padding(3)
        Me.LB_TypeC_Dp_0_6V.Name = "LB_TypeC_Dp_0_6V"
        Me.LB_TypeC_Dp_0_6V.Size = New System.Drawing.Size(30, 12)
        Me.LB_TypeC_Dp_0_6V.TabIndex = 1
        Me.LB_TypeC_Dp_0_6V.Text = "N / A"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(6, 15)
        Me.Label45.Margin = New System.Windows.Forms.Padding(3)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(31, 12)
        Me.Label45.TabIndex = 0
        Me.Label45.Text = "D+："
        '
        'GroupBox18
        '
        Me.GroupBox18.Controls.Add(Me.LB_TypeC_Dn_0V)
        Me.GroupBox18.Controls.Add(Me.Label36)
        Me.GroupBox18.Controls.Add(Me.LB_TypeC_Dp_0V)
        Me.GroupBox18.Controls.Add(Me.Label49)
        Me.GroupBox18.Location = New System.Drawing.Point(7, 14)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Size = New System.Drawing.Size(79, 49)
        Me.GroupBox18.TabIndex = 10
        Me.GroupBox18.TabStop = False
        Me.GroupBox18.Text = "0V"
        '
        'LB_TypeC_Dn_0V
        '
        Me.LB_TypeC_Dn_0V.AutoSize = True
        Me.LB_TypeC_Dn_0V.Location = New System.Drawing.Point(40, 32)
        Me.LB_TypeC_Dn_0V.Margin = New System.Windows.Forms.Padding(3)
        Me.LB_TypeC_Dn_0V.Name = "LB_TypeC_Dn_0V"
        Me.LB_TypeC_Dn_0V.Size = New System.Drawing.Size(30, 12)
        Me.LB_TypeC_Dn_0V.TabIndex = 6
        Me.LB_TypeC_Dn_0V.Text = "N / A"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(5, 32)
        Me.Label36.Margin = New System.Windows.Forms.Padding(3)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(29, 12)
        Me.Label36.TabIndex = 5
        Me.Label36.Text = "D-："
        '
        'LB_TypeC_Dp_0V
        '
        Me.LB_TypeC_Dp_0V.AutoSize = True
        Me.LB_TypeC_Dp_0V.Location = New System.Drawing.Point(40, 14)
        Me.LB_TypeC_Dp_0V.Margin = New System.Windows.Forms.Padding(3)
        Me.LB_TypeC_Dp_0V.Name = "LB_TypeC_Dp_0V"
        Me.LB_TypeC_Dp_0V.Size = New System.Drawing.Size(30, 12)
        Me.LB_TypeC_Dp_0V.TabIndex = 1
        Me.LB_TypeC_Dp_0V.Text = "N / A"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(5, 14)
        Me.Label49.Margin = New System.Windows.Forms.Padding(3)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(31, 12)
        Me.Label49.TabIndex = 0
        Me.Label49.Text = "D+："
        '
        'GroupBox21
        '
        Me.GroupBox21.Controls.Add(Me.GroupBox22)
        Me.GroupBox21.Location = New System.Drawing.Point(374, 188)
        Me.GroupBox21.Name = "GroupBox21"
        Me.GroupBox21.Size = New System.Drawing.Size(353, 84)
        Me.GroupBox21.TabIndex = 26
        Me.GroupBox21.TabStop = False
        Me.GroupBox21.Text = "U7 D+D- 測試"
        '
        'GroupBox22
        '
        Me.GroupBox22.Controls.Add(Me.GroupBox23)
        Me.GroupBox22.Controls.Add(Me.GroupBox24)
        Me.GroupBox22.Controls.Add(Me.GroupBox25)
        Me.GroupBox22.Location = New System.Drawing.Point(6, 13)
        Me.GroupBox22.Name = "GroupBox22"
        Me.GroupBox22.Size = New System.Drawing.Size(341, 65)
        Me.GroupBox22.TabIndex = 23
        Me.GroupBox22.TabStop = False
        Me.GroupBox22.Text = "Lightning"
        '
        'GroupBox23
        '
        Me.GroupBox23.Controls.Add(Me.LB_Lightning_Dn_3_3V)
        Me.GroupBox23.Controls.Add(Me.Label56)
        Me.GroupBox23.Controls.Add(Me.LB_Lightning_Dp_3_3V)
        Me.GroupBox23.Controls.Add(Me.Label58)
        Me.GroupBox23.Location = New System.Drawing.Point(238, 15)
        Me.GroupBox23.Name = "GroupBox23"
        Me.GroupBox23.Size = New System.Drawing.Size(80, 46)
        Me.GroupBox23.TabIndex = 12
        Me.GroupBox23.TabStop = False
        Me.GroupBox23.Text = "3.3V"
        '
        'LB_Lightning_Dn_3_3V
        '
        Me.LB_Lightning_Dn_3_3V.AutoSize = True
        Me.LB_Lightning_Dn_3_3V.Location = New System.Drawing.Point(43, 30)
        Me.LB_Lightning_Dn_3_3V.Margin = New System.Windows.Forms.Padding(3)
        Me.LB_Lightning_Dn_3_3V.Name = "LB_Lightning_Dn_3_3V"
        Me.LB_Lightning_Dn_3_3V.Size = New System.Drawing.Size(30, 12)
        Me.LB_Lightning_Dn_3_3V.TabIndex = 6
        Me.LB_Lightning_Dn_3_3V.Text = "N / A"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(6, 30)
        Me.Label56.Margin = New System.Windows.Forms.Padding(3)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(29, 12)
        Me.Label56.TabIndex = 5
        Me.Label56.Text = "D-："
        '
        'LB_Lightning_Dp_3_3V
        '
        Me.LB_Lightning_Dp_3_3V.AutoSize = True
        Me.LB_Lightning_Dp_3_3V.Location = New System.Drawing.Point(43, 12)
        Me.LB_Lightning_Dp_3_3V.Margin = New System.Windows.Forms.Padding(3)
        Me.LB_Lightning_Dp_3_3V.Name = "LB_Lightning_Dp_3_3V"
        Me.LB_Lightning_Dp_3_3V.Size = New System.Drawing.Size(30, 12)
        Me.LB_Lightning_Dp_3_3V.TabIndex = 1
        Me.LB_Lightning_Dp_3_3V.Text = "N / A"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(6, 12)
        Me.Label58.Margin = New System.Windows.Forms.Padding(3)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(31, 12)
        Me.Label58.TabIndex = 0
        Me.Label58.Text = "D+："
        '
        'GroupBox24
        '
        Me.GroupBox24.Controls.Add(Me.LB_Lightning_Dn_0_6V)
        Me.GroupBox24.Controls.Add(Me.Label60)
        Me.GroupBox24.Controls.Add(Me.LB_Lightning_Dp_0_6V)
        Me.GroupBox24.Controls.Add(Me.Label62)
        Me.GroupBox24.Location = New System.Drawing.Point(117, 15)
        Me.GroupBox24.Name = "GroupBox24"
        Me.GroupBox24.Size = New System.Drawing.Size(80, 46)
        Me.GroupBox24.TabIndex = 11
        Me.GroupBox24.TabStop = False
        Me.GroupBox24.Text = "0.6V"
        '
        'LB_Lightning_Dn_0_6V
        '
        Me.LB_Lightning_Dn_0_6V.AutoSize = True
        Me.LB_Lightning_Dn_0_6V.Location = New System.Drawing.Point(43, 30)
        Me.LB_Lightning_Dn_0_6V.Margin = New System.Windows.Forms.Padding(3)
        Me.LB_Lightning_Dn_0_6V.Name = "LB_Lightning_Dn_0_6V"
        Me.LB_Lightning_Dn_0_6V.Size = New System.Drawing.Size(30, 12)
        Me.LB_Lightning_Dn_0_6V.TabIndex = 6
        Me.LB_Lightning_Dn_0_6V.Text = "N / A"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(6, 30)
        Me.Label60.Margin = New System.Windows.Forms.Padding(3)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(29, 12)
        Me.Label60.TabIndex = 5
        Me.Label60.Text = "D-："
        '
        'LB_Lightning_Dp_0_6V
        '
        Me.LB_Lightning_Dp_0_6V.AutoSize = True
        Me.LB_Lightning_Dp_0_6V.Location = New System.Drawing.Point(43, 12)
        Me.LB_Lightning_Dp_0_6V.Margin = New System.Windows.Forms.Padding(3)
        Me.LB_Lightning_Dp_0_6V.Name = "LB_Lightning_Dp_0_6V"
        Me.LB_Lightning_Dp_0_6V.Size = New System.Drawing.Size(30, 12)
        Me.LB_Lightning_Dp_0_6V.TabIndex = 1
        Me.LB_Lightning_Dp_0_6V.Text = "N / A"
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(6, 12)
        Me.Label62.Margin = New System.Windows.Forms.Padding(3)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(31, 12)
        Me.Label62.TabIndex = 0
        Me.Label62.Text = "D+："
        '
        'GroupBox25
        '
        Me.GroupBox25.Controls.Add(Me.LB_Lightning_Dn_0V)
        Me.GroupBox25.Controls.Add(Me.Label64)
        Me.GroupBox25.Controls.Add(Me.LB_Lightning_Dp_0V)
        Me.GroupBox25.Controls.Add(Me.Label66)
        Me.GroupBox25.Location = New System.Drawing.Point(6, 15)
        Me.GroupBox25.Name = "GroupBox25"
        Me.GroupBox25.Size = New System.Drawing.Size(80, 46)
        Me.GroupBox25.TabIndex = 10
        Me.GroupBox25.TabStop = False
        Me.GroupBox25.Text = "0V"
        '
        'LB_Lightning_Dn_0V
        '
        Me.LB_Lightning_Dn_0V.AutoSize = True
        Me.LB_Lightning_Dn_0V.Location = New System.Drawing.Point(43, 30)
        Me.LB_Lightning_Dn_0V.Margin = New System.Windows.Forms.Padding(3)
        Me.LB_Lightning_Dn_0V.Name = "LB_Lightning_Dn_0V"
        Me.LB_Lightning_Dn_0V.Size = New System.Drawing.Size(30, 12)
        Me.LB_Lightning_Dn_0V.TabIndex = 6
        Me.LB_Lightning_Dn_0V.Text = "N / A"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(6, 30)
        Me.Label64.Margin = New System.Windows.Forms.Padding(3)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(29, 12)
        Me.Label64.TabIndex = 5
        Me.Label64.Text = "D-："
        '
        'LB_Lightning_Dp_0V
        '
        Me.LB_Lightning_Dp_0V.AutoSize = True
        Me.LB_Lightning_Dp_0V.Location = New System.Drawing.Point(43, 12)
        Me.LB_Lightning_Dp_0V.Margin = New System.Windows.Forms.Padding(3)
        Me.LB_Lightning_Dp_0V.Name = "LB_Lightning_Dp_0V"
        Me.LB_Lightning_Dp_0V.Size = New System.Drawing.Size(30, 12)
        Me.LB_Lightning_Dp_0V.TabIndex = 1
        Me.LB_Lightning_Dp_0V.Text = "N / A"
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(6, 12)
        Me.Label66.Margin = New System.Windows.Forms.Padding(3)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(31, 12)
        Me.Label66.TabIndex = 0
        Me.Label66.Text = "D+："
        '
        'GroupBox26
        '
        Me.GroupBox26.Controls.Add(Me.LB_Dac2_VAL)
        Me.GroupBox26.Controls.Add(Me.Label63)
        Me.GroupBox26.Controls.Add(Me.LB_Dac1_VAL)
        Me.GroupBox26.Controls.Add(Me.Label55)
        Me.GroupBox26.Controls.Add(Me.LB_SH_VAL)
        Me.GroupBox26.Controls.Add(Me.Label13)
        Me.GroupBox26.Controls.Add(Me.LB_GND_VAL)
        Me.GroupBox26.Controls.Add(Me.Label67)
        Me.GroupBox26.Location = New System.Drawing.Point(375, 452)
        Me.GroupBox26.Name = "GroupBox26"
        Me.GroupBox26.Size = New System.Drawing.Size(353, 37)
        Me.GroupBox26.TabIndex = 27
        Me.GroupBox26.TabStop = False
        Me.GroupBox26.Text = "其他測試"
        '
        'LB_Dac2_VAL
        '
        Me.LB_Dac2_VAL.AutoSize = True
        Me.LB_Dac2_VAL.Location = New System.Drawing.Point(309, 18)
        Me.LB_Dac2_VAL.Name = "LB_Dac2_VAL"
        Me.LB_Dac2_VAL.Size = New System.Drawing.Size(30, 12)
        Me.LB_Dac2_VAL.TabIndex = 14
        Me.LB_Dac2_VAL.Text = "N / A"
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(270, 18)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(41, 12)
        Me.Label63.TabIndex = 13
        Me.Label63.Text = "Dac2："
        '
        'LB_Dac1_VAL
        '
        Me.LB_Dac1_VAL.AutoSize = True
        Me.LB_Dac1_VAL.Location = New System.Drawing.Point(228, 18)
        Me.LB_Dac1_VAL.Name = "LB_Dac1_VAL"
        Me.LB_Dac1_VAL.Size = New System.Drawing.Size(30, 12)
        Me.LB_Dac1_VAL.TabIndex = 12
        Me.LB_Dac1_VAL.Text = "N / A"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(189, 18)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(41, 12)
        Me.Label55.TabIndex = 11
        Me.Label55.Text = "Dac1："
        '
        'LB_SH_VAL
        '
        Me.LB_SH_VAL.AutoSize = True
        Me.LB_SH_VAL.Location = New System.Drawing.Point(144, 18)
        Me.LB_SH_VAL.Name = "LB_SH_VAL"
        Me.LB_SH_VAL.Size = New System.Drawing.Size(30, 12)
        Me.LB_SH_VAL.TabIndex = 10
        Me.LB_SH_VAL.Text = "N / A"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(100, 18)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(47, 12)
        Me.Label13.TabIndex = 9
        Me.Label13.Text = "SH(H)："
        '
        'LB_GND_VAL
        '
        Me.LB_GND_VAL.AutoSize = True
        Me.LB_GND_VAL.Location = New System.Drawing.Point(61, 18)
        Me.LB_GND_VAL.Name = "LB_GND_VAL"
        Me.LB_GND_VAL.Size = New System.Drawing.Size(30, 12)
        Me.LB_GND_VAL.TabIndex = 8
        Me.LB_GND_VAL.Text = "N / A"
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(5, 18)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(57, 12)
        Me.Label67.TabIndex = 7
        Me.Label67.Text = "GND(H)："
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.AD_TEST_L_BK)
        Me.GroupBox7.Controls.Add(Me.AD_TEST_C_BK)
        Me.GroupBox7.Controls.Add(Me.GroupBox41)
        Me.GroupBox7.Controls.Add(Me.GroupBox39)
        Me.GroupBox7.Controls.Add(Me.GroupBox37)
        Me.GroupBox7.Controls.Add(Me.GroupBox33)
        Me.GroupBox7.Controls.Add(Me.GroupBox35)
        Me.GroupBox7.Controls.Add(Me.GroupBox14)
        Me.GroupBox7.Controls.Add(Me.GroupBox28)
        Me.GroupBox7.Controls.Add(Me.GroupBox30)
        Me.GroupBox7.Controls.Add(Me.Label71)
        Me.GroupBox7.Controls.Add(Me.Label48)
        Me.GroupBox7.Controls.Add(Me.GroupBox27)
        Me.GroupBox7.Controls.Add(Me.GroupBox12)
        Me.GroupBox7.Location = New System.Drawing.Point(733, 85)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(464, 454)
        Me.GroupBox7.TabIndex = 28
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "充電頭測試"
        '
        'GroupBox41
        '
        Me.GroupBox41.Controls.Add(Me.LB_TypeC_QC_12V)
        Me.GroupBox41.Controls.Add(Me.Label79)
        Me.GroupBox41.Controls.Add(Me.LB_TypeC_QC_9V)
        Me.GroupBox41.Controls.Add(Me.LB_TypeC_QC_5V)
        Me.GroupBox41.Controls.Add(Me.Label85)
        Me.GroupBox41.Controls.Add(Me.Label86)
        Me.GroupBox41.Location = New System.Drawing.Point(15, 371)
        Me.GroupBox41.Name = "GroupBox41"
        Me.GroupBox41.Size = New System.Drawing.Size(212, 76)
        Me.GroupBox41.TabIndex = 39
        Me.GroupBox41.TabStop = False
        Me.GroupBox41.Text = "QC"
        '
        'LB_TypeC_QC_12V
        '
        Me.LB_TypeC_QC_12V.AutoSize = True
        Me.LB_TypeC_QC_12V.Location = New System.Drawing.Point(53, 57)
        Me.LB_TypeC_QC_12V.Margin = New System.Windows.Forms.Padding(3)
        Me.LB_TypeC_QC_12V.Name = "LB_TypeC_QC_12V"
        Me.LB_TypeC_QC_12V.Size = New System.Drawing.Size(30, 12)
        Me.LB_TypeC_QC_12V.TabIndex = 13
        Me.LB_TypeC_QC_12V.Text = "N / A"
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Location = New System.Drawing.Point(10, 57)
        Me.Label79.Margin = New System.Windows.Forms.Padding(3)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(37, 12)
        Me.Label79.TabIndex = 12
        Me.Label79.Text = "12V："
        '
        'LB_TypeC_QC_9V
        '
        Me.LB_TypeC_QC_9V.AutoSize = True
        Me.LB_TypeC_QC_9V.Location = New System.Drawing.Point(53, 39)
        Me.LB_TypeC_QC_9V.Margin = New System.Windows.Forms.Padding(3)
        Me.LB_TypeC_QC_9V.Name = "LB_TypeC_QC_9V"
        Me.LB_TypeC_QC_9V.Size = New System.Drawing.Size(30, 12)
        Me.LB_TypeC_QC_9V.TabIndex = 11
        Me.LB_TypeC_QC_9V.Text = "N / A"
        '
        'LB_TypeC_QC_5V
        '
        Me.LB_TypeC_QC_5V.AutoSize = True
        Me.LB_TypeC_QC_5V.Location = New System.Drawing.Point(53, 21)
        Me.LB_TypeC_QC_5V.Margin = New System.Windows.Forms.Padding(3)
        Me.LB_TypeC_QC_5V.Name = "LB_TypeC_QC_5V"
        Me.LB_TypeC_QC_5V.Size = New System.Drawing.Size(30, 12)
        Me.LB_TypeC_QC_5V.TabIndex = 10
        Me.LB_TypeC_QC_5V.Text = "N / A"
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Location = New System.Drawing.Point(10, 39)
        Me.Label85.Margin = New System.Windows.Forms.Padding(3)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(31, 12)
        Me.Label85.TabIndex = 9
        Me.Label85.Text = "9V："
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.Location = New System.Drawing.Point(10, 21)
        Me.Label86.Margin = New System.Windows.Forms.Padding(3)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(31, 12)
        Me.Label86.TabIndex = 8
        Me.Label86.Text = "5V："
        '
        'GroupBox39
        '
        Me.GroupBox39.Controls.Add(Me.LB_LG_QC_12V)
        Me.GroupBox39.Controls.Add(Me.Label72)
        Me.GroupBox39.Controls.Add(Me.LB_LG_QC_9V)
        Me.GroupBox39.Controls.Add(Me.LB_LG_QC_5V)
        Me.GroupBox39.Controls.Add(Me.Label73)
        Me.GroupBox39.Controls.Add(Me.Label74)
        Me.GroupBox39.Location = New System.Drawing.Point(244, 371)
        Me.GroupBox39.Name = "GroupBox39"
        Me.GroupBox39.Size = New System.Drawing.Size(212, 77)
        Me.GroupBox39.TabIndex = 38
        Me.GroupBox39.TabStop = False
        Me.GroupBox39.Text = "QC"
        '
        'LB_LG_QC_12V
        '
        Me.LB_LG_QC_12V.AutoSize = True
        Me.LB_LG_QC_12V.Location = New System.Drawing.Point(53, 57)
        Me.LB_LG_QC_12V.Margin = New System.Windows.Forms.Padding(3)
        Me.LB_LG_QC_12V.Name = "LB_LG_QC_12V"
        Me.LB_LG_QC_12V.Size = New System.Drawing.Size(30, 12)
        Me.LB_LG_QC_12V.TabIndex = 13
        Me.LB_LG_QC_12V.Text = "N / A"
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Location = New System.Drawing.Point(10, 57)
        Me.Label72.Margin = New System.Windows.Forms.Padding(3)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(37, 12)
        Me.Label72.TabIndex = 12
        Me.Label72.Text = "12V："
        '
        'LB_LG_QC_9V
        '
        Me.LB_LG_QC_9V.AutoSize = True
        Me.LB_LG_QC_9V.Location = New System.Drawing.Point(53, 39)
        Me.LB_LG_QC_9V.Margin = New System.Windows.Forms.Padding(3)
        Me.LB_LG_QC_9V.Name = "LB_LG_QC_9V"
        Me.LB_LG_QC_9V.Size = New System.Drawing.Size(30, 12)
        Me.LB_LG_QC_9V.TabIndex = 11
        Me.LB_LG_QC_9V.Text = "N / A"
        '
        'LB_LG_QC_5V
        '
        Me.LB_LG_QC_5V.AutoSize = True
        Me.LB_LG_QC_5V.Location = New System.Drawing.Point(53, 21)
        Me.LB_LG_QC_5V.Margin = New System.Windows.Forms.Padding(3)
        Me.LB_LG_QC_5V.Name = "LB_LG_QC_5V"
        Me.LB_LG_QC_5V.Size = New System.Drawing.Size(30, 12)
        Me.LB_LG_QC_5V.TabIndex = 10
        Me.LB_LG_QC_5V.Text = "N / A"
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Location = New System.Drawing.Point(10, 39)
        Me.Label73.Margin = New System.Windows.Forms.Padding(3)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(31, 12)
        Me.Label73.TabIndex = 9
        Me.Label73.Text = "9V："
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Location = New System.Drawing.Point(10, 21)
        Me.Label74.Margin = New System.Windows.Forms.Padding(3)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(31, 12)
        Me.Label74.TabIndex = 8
        Me.Label74.Text = "5V："
        '
        'GroupBox37
        '
        Me.GroupBox37.Controls.Add(Me.GroupBox38)
        Me.GroupBox37.Location = New System.Drawing.Point(244, 289)
        Me.GroupBox37.Name = "GroupBox37"
        Me.GroupBox37.Size = New System.Drawing.Size(212, 76)
        Me.GroupBox37.TabIndex = 37
        Me.GroupBox37.TabStop = False
        Me.GroupBox37.Text = "20V"
        Me.GroupBox37.Visible = False
        '
        'GroupBox38
        '
        Me.GroupBox38.Controls.Add(Me.LB_LG_20V_S_Diff)
        Me.GroupBox38.Controls.Add(Me.LB_LG_20V_Curt)
        Me.GroupBox38.Controls.Add(Me.LB_LG_20V_Volt)
        Me.GroupBox38.Controls.Add(Me.Label87)
        Me.GroupBox38.Controls.Add(Me.Label91)
        Me.GroupBox38.Controls.Add(Me.Label92)
        Me.GroupBox38.Location = New System.Drawing.Point(4, 16)
        Me.GroupBox38.Margin = New System.Windows.Forms.Padding(0)
        Me.GroupBox38.Name = "GroupBox38"
        Me.GroupBox38.Size = New System.Drawing.Size(203, 55)
        Me.GroupBox38.TabIndex = 0
        Me.GroupBox38.TabStop = False
        Me.GroupBox38.Text = "12R"
        '
        'LB_LG_20V_S_Diff
        '
        Me.LB_LG_20V_S_Diff.AutoSize = True
        Me.LB_LG_20V_S_Diff.Location = New System.Drawing.Point(149, 18)
        Me.LB_LG_20V_S_Diff.Margin = New System.Windows.Forms.Padding(3)
        Me.LB_LG_20V_S_Diff.Name = "LB_LG_20V_S_Diff"
        Me.LB_LG_20V_S_Diff.Size = New System.Drawing.Size(30, 12)
        Me.LB_LG_20V_S_Diff.TabIndex = 6
        Me.LB_LG_20V_S_Diff.Text = "N / A"
        '
        'LB_LG_20V_Curt
        '
        Me.LB_LG_20V_Curt.AutoSize = True
        Me.LB_LG_20V_Curt.Location = New System.Drawing.Point(49, 36)
        Me.LB_LG_20V_Curt.Margin = New System.Windows.Forms.Padding(3)
        Me.LB_LG_20V_Curt.Name = "LB_LG_20V_Curt"
        Me.LB_LG_20V_Curt.Size = New System.Drawing.Size(30, 12)
        Me.LB_LG_20V_Curt.TabIndex = 5
        Me.LB_LG_20V_Curt.Text = "N / A"
        '
        'LB_LG_20V_Volt
        '
        Me.LB_LG_20V_Volt.AutoSize = True
        Me.LB_LG_20V_Volt.Location = New System.Drawing.Point(49, 18)
        Me.LB_LG_20V_Volt.Margin = New System.Windows.Forms.Padding(3)
        Me.LB_LG_20V_Volt.Name = "LB_LG_20V_Volt"
        Me.LB_LG_20V_Volt.Size = New System.Drawing.Size(30, 12)
        Me.LB_LG_20V_Volt.TabIndex = 4
        Me.LB_LG_20V_Volt.Text = "N / A"
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.Location = New System.Drawing.Point(95, 18)
        Me.Label87.Margin = New System.Windows.Forms.Padding(3)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(46, 12)
        Me.Label87.TabIndex = 2
        Me.Label87.Text = "Sigma："
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.Location = New System.Drawing.Point(6, 36)
        Me.Label91.Margin = New System.Windows.Forms.Padding(3)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(38, 12)
        Me.Label91.TabIndex = 1
        Me.Label91.Text = "Curt："
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.Location = New System.Drawing.Point(6, 18)
        Me.Label92.Margin = New System.Windows.Forms.Padding(3)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(37, 12)
        Me.Label92.TabIndex = 0
        Me.Label92.Text = "Volt："
        '
        'GroupBox33
        '
        Me.GroupBox33.Controls.Add(Me.GroupBox34)
        Me.GroupBox33.Location = New System.Drawing.Point(244, 207)
        Me.GroupBox33.Name = "GroupBox33"
        Me.GroupBox33.Size = New System.Drawing.Size(212, 76)
        Me.GroupBox33.TabIndex = 35
        Me.GroupBox33.TabStop = False
        Me.GroupBox33.Text = "15V"
        '
        'GroupBox34
        '
        Me.GroupBox34.Controls.Add(Me.LB_LG_15V_S_Diff)
        Me.GroupBox34.Controls.Add(Me.LB_LG_15V_Curt)
        Me.GroupBox34.Controls.Add(Me.LB_LG_15V_Volt)
        Me.GroupBox34.Controls.Add(Me.Label75)
        Me.GroupBox34.Controls.Add(Me.Label76)
        Me.GroupBox34.Controls.Add(Me.Label77)
        Me.GroupBox34.Location = New System.Drawing.Point(4, 16)
        Me.GroupBox34.Margin = New System.Windows.Forms.Padding(0)
        Me.GroupBox34.Name = "GroupBox34"
        Me.GroupBox34.Size = New System.Drawing.Size(203, 55)
        Me.GroupBox34.TabIndex = 0
        Me.GroupBox34.TabStop = False
        Me.GroupBox34.Text = "6.66R"
        '
        'LB_LG_15V_S_Diff
        '
        Me.LB_LG_15V_S_Diff.AutoSize = True
        Me.LB_LG_15V_S_Diff.Location = New System.Drawing.Point(149, 18)
        Me.LB_LG_15V_S_Diff.Margin = New System.Windows.Forms.Padding(3)
        Me.LB_LG_15V_S_Diff.Name = "LB_LG_15V_S_Diff"
        Me.LB_LG_15V_S_Diff.Size = New System.Drawing.Size(30, 12)
        Me.LB_LG_15V_S_Diff.TabIndex = 6
        Me.LB_LG_15V_S_Diff.Text = "N / A"
        '
        'LB_LG_15V_Curt
        '
        Me.LB_LG_15V_Curt.AutoSize = True
        Me.LB_LG_15V_Curt.Location = New System.Drawing.Point(49, 36)
        Me.LB_LG_15V_Curt.Margin = New System.Windows.Forms.Padding(3)
        Me.LB_LG_15V_Curt.Name = "LB_LG_15V_Curt"
        Me.LB_LG_15V_Curt.Size = New System.Drawing.Size(30, 12)
        Me.LB_LG_15V_Curt.TabIndex = 5
        Me.LB_LG_15V_Curt.Text = "N / A"
        '
        'LB_LG_15V_Volt
        '
        Me.LB_LG_15V_Volt.AutoSize = True
        Me.LB_LG_15V_Volt.Location = New System.Drawing.Point(49, 18)
        Me.LB_LG_15V_Volt.Margin = New System.Windows.Forms.Padding(3)
        Me.LB_LG_15V_Volt.Name = "LB_LG_15V_Volt"
        Me.LB_LG_15V_Volt.Size = New System.Drawing.Size(30, 12)
        Me.LB_LG_15V_Volt.TabIndex = 4
        Me.LB_LG_15V_Volt.Text = "N / A"
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Location = New System.Drawing.Point(95, 18)
        Me.Label75.Margin = New System.Windows.Forms.Padding(3)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(46, 12)
        Me.Label75.TabIndex = 2
        Me.Label75.Text = "Sigma："
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Location = New System.Drawing.Point(6, 36)
        Me.Label76.Margin = New System.Windows.Forms.Padding(3)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(38, 12)
        Me.Label76.TabIndex = 1
        Me.Label76.Text = "Curt："
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Location = New System.Drawing.Point(6, 18)
        Me.Label77.Margin = New System.Windows.Forms.Padding(3)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(37, 12)
        Me.Label77.TabIndex = 0
        Me.Label77.Text = "Volt："
        '
        'GroupBox35
        '
        Me.GroupBox35.Controls.Add(Me.GroupBox36)
        Me.GroupBox35.Location = New System.Drawing.Point(15, 289)
        Me.GroupBox35.Name = "GroupBox35"
        Me.GroupBox35.Size = New System.Drawing.Size(212, 76)
        Me.GroupBox35.TabIndex = 38
        Me.GroupBox35.TabStop = False
        Me.GroupBox35.Text = "20V"
        '
        'GroupBox36
        '
        Me.GroupBox36.Controls.Add(Me.LB_C_20V_S_Diff)
        Me.GroupBox36.Controls.Add(Me.LB_C_20V_Curt)
        Me.GroupBox36.Controls.Add(Me.LB_C_20V_Volt)
        Me.GroupBox36.Controls.Add(Me.Label81)
        Me.GroupBox36.Controls.Add(Me.Label82)
        Me.GroupBox36.Controls.Add(Me.Label83)
        Me.GroupBox36.Location = New System.Drawing.Point(4, 18)
        Me.GroupBox36.Margin = New System.Windows.Forms.Padding(0)
        Me.GroupBox36.Name = "GroupBox36"
        Me.GroupBox36.Size = New System.Drawing.Size(203, 55)
        Me.GroupBox36.TabIndex = 0
        Me.GroupBox36.TabStop = False
        Me.GroupBox36.Text = "12R"
        '
        'LB_C_20V_S_Diff
        '
        Me.LB_C_20V_S_Diff.AutoSize = True
        Me.LB_C_20V_S_Diff.Location = New System.Drawing.Point(149, 18)
        Me.LB_C_20V_S_Diff.Margin = New System.Windows.Forms.Padding(3)
        Me.LB_C_20V_S_Diff.Name = "LB_C_20V_S_Diff"
        Me.LB_C_20V_S_Diff.Size = New System.Drawing.Size(30, 12)
        Me.LB_C_20V_S_Diff.TabIndex = 6
        Me.LB_C_20V_S_Diff.Text = "N / A"
        '
        'LB_C_20V_Curt
        '
        Me.LB_C_20V_Curt.AutoSize = True
        Me.LB_C_20V_Curt.Location = New System.Drawing.Point(49, 36)
        Me.LB_C_20V_Curt.Margin = New System.Windows.Forms.Padding(3)
        Me.LB_C_20V_Curt.Name = "LB_C_20V_Curt"
        Me.LB_C_20V_Curt.Size = New System.Drawing.Size(30, 12)
        Me.LB_C_20V_Curt.TabIndex = 5
        Me.LB_C_20V_Curt.Text = "N / A"
        '
        'LB_C_20V_Volt
        '
        Me.LB_C_20V_Volt.AutoSize = True
        Me.LB_C_20V_Volt.Location = New System.Drawing.Point(49, 18)
        Me.LB_C_20V_Volt.Margin = New System.Windows.Forms.Padding(3)
        Me.LB_C_20V_Volt.Name = "LB_C_20V_Volt"
        Me.LB_C_20V_Volt.Size = New System.Drawing.Size(30, 12)
        Me.LB_C_20V_Volt.TabIndex = 4
        Me.LB_C_20V_Volt.Text = "N / A"
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Location = New System.Drawing.Point(95, 18)
        Me.Label81.Margin = New System.Windows.Forms.Padding(3)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(46, 12)
        Me.Label81.TabIndex = 2
        Me.Label81.Text = "Sigma："
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Location = New System.Drawing.Point(6, 36)
        Me.Label82.Margin = New System.Windows.Forms.Padding(3)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(38, 12)
        Me.Label82.TabIndex = 1
        Me.Label82.Text = "Curt："
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Location = New System.Drawing.Point(6, 18)
        Me.Label83.Margin = New System.Windows.Forms.Padding(3)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(37, 12)
        Me.Label83.TabIndex = 0
        Me.Label83.Text = "Volt："
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.GroupBox15)
        Me.GroupBox14.Location = New System.Drawing.Point(244, 125)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(212, 76)
        Me.GroupBox14.TabIndex = 33
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "9V"
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.LB_LG_9V_S_Diff)
        Me.GroupBox15.Controls.Add(Me.LB_LG_9V_Curt)
        Me.GroupBox15.Controls.Add(Me.LB_LG_9V_Volt)
        Me.GroupBox15.Controls.Add(Me.Label88)
        Me.GroupBox15.Controls.Add(Me.Label89)
        Me.GroupBox15.Controls.Add(Me.Label90)
        Me.GroupBox15.Location = New System.Drawing.Point(4, 16)
        Me.GroupBox15.Margin = New System.Windows.Forms.Padding(0)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(203, 55)
        Me.GroupBox15.TabIndex = 0
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Text = "4.08R"
        '
        'LB_LG_9V_S_Diff
        '
        Me.LB_LG_9V_S_Diff.AutoSize = True
        Me.LB_LG_9V_S_Diff.Location = New System.Drawing.Point(149, 18)
        Me.LB_LG_9V_S_Diff.Margin = New System.Windows.Forms.Padding(3)
        Me.LB_LG_9V_S_Diff.Name = "LB_LG_9V_S_Diff"
        Me.LB_LG_9V_S_Diff.Size = New System.Drawing.Size(30, 12)
        Me.LB_LG_9V_S_Diff.TabIndex = 6
        Me.LB_LG_9V_S_Diff.Text = "N / A"
        '
        'LB_LG_9V_Curt
        '
        Me.LB_LG_9V_Curt.AutoSize = True
        Me.LB_LG_9V_Curt.Location = New System.Drawing.Point(49, 36)
        Me.LB_LG_9V_Curt.Margin = New System.Windows.Forms.Padding(3)
        Me.LB_LG_9V_Curt.Name = "LB_LG_9V_Curt"
        Me.LB_LG_9V_Curt.Size = New System.Drawing.Size(30, 12)
        Me.LB_LG_9V_Curt.TabIndex = 5
        Me.LB_LG_9V_Curt.Text = "N / A"
        '
        'LB_LG_9V_Volt
        '
        Me.LB_LG_9V_Volt.AutoSize = True
        Me.LB_LG_9V_Volt.Location = New System.Drawing.Point(49, 18)
        Me.LB_LG_9V_Volt.Margin = New System.Windows.Forms.Padding(3)
        Me.LB_LG_9V_Volt.Name = "LB_LG_9V_Volt"
        Me.LB_LG_9V_Volt.Size = New System.Drawing.Size(30, 12)
        Me.LB_LG_9V_Volt.TabIndex = 4
        Me.LB_LG_9V_Volt.Text = "N / A"
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.Location = New System.Drawing.Point(95, 18)
        Me.Label88.Margin = New System.Windows.Forms.Padding(3)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(46, 12)
        Me.Label88.TabIndex = 2
        Me.Label88.Text = "Sigma："
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.Location = New System.Drawing.Point(6, 36)
        Me.Label89.Margin = New System.Windows.Forms.Padding(3)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(38, 12)
        Me.Label89.TabIndex = 1
        Me.Label89.Text = "Curt："
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.Location = New System.Drawing.Point(6, 18)
        Me.Label90.Margin = New System.Windows.Forms.Padding(3)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(37, 12)
        Me.Label90.TabIndex = 0
        Me.Label90.Text = "Volt："
        '
        'GroupBox28
        '
        Me.GroupBox28.Controls.Add(Me.GroupBox31)
        Me.GroupBox28.Location = New System.Drawing.Point(15, 207)
        Me.GroupBox28.Name = "GroupBox28"
        Me.GroupBox28.Size = New System.Drawing.Size(212, 76)
        Me.GroupBox28.TabIndex = 36
        Me.GroupBox28.TabStop = False
        Me.GroupBox28.Text = "15V"
        '
        'GroupBox31
        '
        Me.GroupBox31.Controls.Add(Me.LB_C_15V_S_Diff)
        Me.GroupBox31.Controls.Add(Me.LB_C_15V_Curt)
        Me.GroupBox31.Controls.Add(Me.LB_C_15V_Volt)
        Me.GroupBox31.Controls.Add(Me.Label17)
        Me.GroupBox31.Controls.Add(Me.Label38)
        Me.GroupBox31.Controls.Add(Me.Label50)
        Me.GroupBox31.Location = New System.Drawing.Point(4, 18)
        Me.GroupBox31.Margin = New System.Windows.Forms.Padding(0)
        Me.GroupBox31.Name = "GroupBox31"
        Me.GroupBox31.Size = New System.Drawing.Size(203, 55)
        Me.GroupBox31.TabIndex = 0
        Me.GroupBox31.TabStop = False
        Me.GroupBox31.Text = "6.66R"
        '
        'LB_C_15V_S_Diff
        '
        Me.LB_C_15V_S_Diff.AutoSize = True
        Me.LB_C_15V_S_Diff.Location = New System.Drawing.Point(149, 18)
        Me.LB_C_15V_S_Diff.Margin = New System.Windows.Forms.Padding(3)
        Me.LB_C_15V_S_Diff.Name = "LB_C_15V_S_Diff"
        Me.LB_C_15V_S_Diff.Size = New System.Drawing.Size(30, 12)
        Me.LB_C_15V_S_Diff.TabIndex = 6
        Me.LB_C_15V_S_Diff.Text = "N / A"
        '
        'LB_C_15V_Curt
        '
        Me.LB_C_15V_Curt.AutoSize = True
        Me.LB_C_15V_Curt.Location = New System.Drawing.Point(49, 36)
        Me.LB_C_15V_Curt.Margin = New System.Windows.Forms.Padding(3)
        Me.LB_C_15V_Curt.Name = "LB_C_15V_Curt"
        Me.LB_C_15V_Curt.Size = New System.Drawing.Size(30, 12)
        Me.LB_C_15V_Curt.TabIndex = 5
        Me.LB_C_15V_Curt.Text = "N / A"
        '
        'LB_C_15V_Volt
        '
        Me.LB_C_15V_Volt.AutoSize = True
        Me.LB_C_15V_Volt.Location = New System.Drawing.Point(49, 18)
        Me.LB_C_15V_Volt.Margin = New System.Windows.Forms.Padding(3)
        Me.LB_C_15V_Volt.Name = "LB_C_15V_Volt"
        Me.LB_C_15V_Volt.Size = New System.Drawing.Size(30, 12)
        Me.LB_C_15V_Volt.TabIndex = 4
        Me.LB_C_15V_Volt.Text = "N / A"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(95, 18)
        Me.Label17.Margin = New System.Windows.Forms.Padding(3)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(46, 12)
        Me.Label17.TabIndex = 2
        Me.Label17.Text = "Sigma："
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(6, 36)
        Me.Label38.Margin = New System.Windows.Forms.Padding(3)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(38, 12)
        Me.Label38.TabIndex = 1
        Me.Label38.Text = "Curt："
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(6, 18)
        Me.Label50.Margin = New System.Windows.Forms.Padding(3)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(37, 12)
        Me.Label50.TabIndex = 0
        Me.Label50.Text = "Volt："
        '
        'GroupBox30
        '
        Me.GroupBox30.Controls.Add(Me.GroupBox32)
        Me.GroupBox30.Location = New System.Drawing.Point(244, 36)
        Me.GroupBox30.Name = "GroupBox30"
        Me.GroupBox30.Size = New System.Drawing.Size(212, 83)
        Me.GroupBox30.TabIndex = 32
        Me.GroupBox30.TabStop = False
        Me.GroupBox30.Text = "5V"
        '
        'GroupBox32
        '
        Me.GroupBox32.Controls.Add(Me.LB_LG_5V_S_Diff)
        Me.GroupBox32.Controls.Add(Me.LB_LG_5V_Curt)
        Me.GroupBox32.Controls.Add(Me.LB_LG_5V_Volt)
        Me.GroupBox32.Controls.Add(Me.Label43)
        Me.GroupBox32.Controls.Add(Me.Label44)
        Me.GroupBox32.Controls.Add(Me.Label46)
        Me.GroupBox32.Location = New System.Drawing.Point(4, 18)
        Me.GroupBox32.Margin = New System.Windows.Forms.Padding(0)
        Me.GroupBox32.Name = "GroupBox32"
        Me.GroupBox32.Size = New System.Drawing.Size(203, 55)
        Me.GroupBox32.TabIndex = 0
        Me.GroupBox32.TabStop = False
        Me.GroupBox32.Text = "2.24R"
        '
        'LB_LG_5V_S_Diff
        '
        Me.LB_LG_5V_S_Diff.AutoSize = True
        Me.LB_LG_5V_S_Diff.Location = New System.Drawing.Point(149, 18)
        Me.LB_LG_5V_S_Diff.Margin = New System.Windows.Forms.Padding(3)
        Me.LB_LG_5V_S_Diff.Name = "LB_LG_5V_S_Diff"
        Me.LB_LG_5V_S_Diff.Size = New System.Drawing.Size(30, 12)
        Me.LB_LG_5V_S_Diff.TabIndex = 6
        Me.LB_LG_5V_S_Diff.Text = "N / A"
        '
        'LB_LG_5V_Curt
        '
        Me.LB_LG_5V_Curt.AutoSize = True
        Me.LB_LG_5V_Curt.Location = New System.Drawing.Point(49, 36)
        Me.LB_LG_5V_Curt.Margin = New System.Windows.Forms.Padding(3)
        Me.LB_LG_5V_Curt.Name = "LB_LG_5V_Curt"
        Me.LB_LG_5V_Curt.Size = New System.Drawing.Size(30, 12)
        Me.LB_LG_5V_Curt.TabIndex = 5
        Me.LB_LG_5V_Curt.Text = "N / A"
        '
        'LB_LG_5V_Volt
        '
        Me.LB_LG_5V_Volt.AutoSize = True
        Me.LB_LG_5V_Volt.Location = New System.Drawing.Point(49, 18)
        Me.LB_LG_5V_Volt.Margin = New System.Windows.Forms.Padding(3)
        Me.LB_LG_5V_Volt.Name = "LB_LG_5V_Volt"
        Me.LB_LG_5V_Volt.Size = New System.Drawing.Size(30, 12)
        Me.LB_LG_5V_Volt.TabIndex = 4
        Me.LB_LG_5V_Volt.Text = "N / A"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(95, 18)
        Me.Label43.Margin = New System.Windows.Forms.Padding(3)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(46, 12)
        Me.Label43.TabIndex = 2
        Me.Label43.Text = "Sigma："
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(6, 36)
        Me.Label44.Margin = New System.Windows.Forms.Padding(3)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(38, 12)
        Me.Label44.TabIndex = 1
        Me.Label44.Text = "Curt："
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(6, 18)
        Me.Label46.Margin = New System.Windows.Forms.Padding(3)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(37, 12)
        Me.Label46.TabIndex = 0
        Me.Label46.Text = "Volt："
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Location = New System.Drawing.Point(242, 18)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(41, 12)
        Me.Label71.TabIndex = 30
        Me.Label71.Text = "蘋果線"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(13, 18)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(37, 12)
        Me.Label48.TabIndex = 31
        Me.Label48.Text = "C公線"
        '
        'GroupBox27
        '
        Me.GroupBox27.Controls.Add(Me.GroupBox29)
        Me.GroupBox27.Location = New System.Drawing.Point(15, 36)
        Me.GroupBox27.Name = "GroupBox27"
        Me.GroupBox27.Size = New System.Drawing.Size(212, 83)
        Me.GroupBox27.TabIndex = 33
        Me.GroupBox27.TabStop = False
        Me.GroupBox27.Text = "5V"
        '
        'GroupBox29
        '
        Me.GroupBox29.Controls.Add(Me.LB_C_5V_S_Diff)
        Me.GroupBox29.Controls.Add(Me.LB_C_5V_Curt)
        Me.GroupBox29.Controls.Add(Me.LB_C_5V_Volt)
        Me.GroupBox29.Controls.Add(Me.Label10)
        Me.GroupBox29.Controls.Add(Me.Label11)
        Me.GroupBox29.Controls.Add(Me.Label12)
        Me.GroupBox29.Location = New System.Drawing.Point(4, 18)
        Me.GroupBox29.Margin = New System.Windows.Forms.Padding(0)
        Me.GroupBox29.Name = "GroupBox29"
        Me.GroupBox29.Size = New System.Drawing.Size(203, 55)
        Me.GroupBox29.TabIndex = 0
        Me.GroupBox29.TabStop = False
        Me.GroupBox29.Text = "2.24R"
        '
        'LB_C_5V_S_Diff
        '
        Me.LB_C_5V_S_Diff.AutoSize = True
        Me.LB_C_5V_S_Diff.Location = New System.Drawing.Point(149, 18)
        Me.LB_C_5V_S_Diff.Margin = New System.Windows.Forms.Padding(3)
        Me.LB_C_5V_S_Diff.Name = "LB_C_5V_S_Diff"
        Me.LB_C_5V_S_Diff.Size = New System.Drawing.Size(30, 12)
        Me.LB_C_5V_S_Diff.TabIndex = 6
        Me.LB_C_5V_S_Diff.Text = "N / A"
        '
        'LB_C_5V_Curt
        '
        Me.LB_C_5V_Curt.AutoSize = True
        Me.LB_C_5V_Curt.Location = New System.Drawing.Point(49, 36)
        Me.LB_C_5V_Curt.Margin = New System.Windows.Forms.Padding(3)
        Me.LB_C_5V_Curt.Name = "LB_C_5V_Curt"
        Me.LB_C_5V_Curt.Size = New System.Drawing.Size(30, 12)
        Me.LB_C_5V_Curt.TabIndex = 5
        Me.LB_C_5V_Curt.Text = "N / A"
        '
        'LB_C_5V_Volt
        '
        Me.LB_C_5V_Volt.AutoSize = True
        Me.LB_C_5V_Volt.Location = New System.Drawing.Point(49, 18)
        Me.LB_C_5V_Volt.Margin = New System.Windows.Forms.Padding(3)
        Me.LB_C_5V_Volt.Name = "LB_C_5V_Volt"
        Me.LB_C_5V_Volt.Size = New System.Drawing.Size(30, 12)
        Me.LB_C_5V_Volt.TabIndex = 4
        Me.LB_C_5V_Volt.Text = "N / A"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(95, 18)
        Me.Label10.Margin = New System.Windows.Forms.Padding(3)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(46, 12)
        Me.Label10.TabIndex = 2
        Me.Label10.Text = "Sigma："
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(6, 36)
        Me.Label11.Margin = New System.Windows.Forms.Padding(3)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(38, 12)
        Me.Label11.TabIndex = 1
        Me.Label11.Text = "Curt："
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(6, 18)
        Me.Label12.Margin = New System.Windows.Forms.Padding(3)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(37, 12)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "Volt："
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.GroupBox13)
        Me.GroupBox12.Location = New System.Drawing.Point(15, 125)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(212, 76)
        Me.GroupBox12.TabIndex = 34
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "9V"
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.LB_C_9V_S_Diff)
        Me.GroupBox13.Controls.Add(Me.LB_C_9V_Curt)
        Me.GroupBox13.Controls.Add(Me.LB_C_9V_Volt)
        Me.GroupBox13.Controls.Add(Me.Label68)
        Me.GroupBox13.Controls.Add(Me.Label2)
        Me.GroupBox13.Controls.Add(Me.Label70)
        Me.GroupBox13.Location = New System.Drawing.Point(4, 18)
        Me.GroupBox13.Margin = New System.Windows.Forms.Padding(0)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(203, 55)
        Me.GroupBox13.TabIndex = 0
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "4.08R"
        '
        'LB_C_9V_S_Diff
        '
        Me.LB_C_9V_S_Diff.AutoSize = True
        Me.LB_C_9V_S_Diff.Location = New System.Drawing.Point(149, 18)
        Me.LB_C_9V_S_Diff.Margin = New System.Windows.Forms.Padding(3)
        Me.LB_C_9V_S_Diff.Name = "LB_C_9V_S_Diff"
        Me.LB_C_9V_S_Diff.Size = New System.Drawing.Size(30, 12)
        Me.LB_C_9V_S_Diff.TabIndex = 6
        Me.LB_C_9V_S_Diff.Text = "N / A"
        '
        'LB_C_9V_Curt
        '
        Me.LB_C_9V_Curt.AutoSize = True
        Me.LB_C_9V_Curt.Location = New System.Drawing.Point(49, 36)
        Me.LB_C_9V_Curt.Margin = New System.Windows.Forms.Padding(3)
        Me.LB_C_9V_Curt.Name = "LB_C_9V_Curt"
        Me.LB_C_9V_Curt.Size = New System.Drawing.Size(30, 12)
        Me.LB_C_9V_Curt.TabIndex = 5
        Me.LB_C_9V_Curt.Text = "N / A"
        '
        'LB_C_9V_Volt
        '
        Me.LB_C_9V_Volt.AutoSize = True
        Me.LB_C_9V_Volt.Location = New System.Drawing.Point(49, 18)
        Me.LB_C_9V_Volt.Margin = New System.Windows.Forms.Padding(3)
        Me.LB_C_9V_Volt.Name = "LB_C_9V_Volt"
        Me.LB_C_9V_Volt.Size = New System.Drawing.Size(30, 12)
        Me.LB_C_9V_Volt.TabIndex = 4
        Me.LB_C_9V_Volt.Text = "N / A"
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Location = New System.Drawing.Point(95, 18)
        Me.Label68.Margin = New System.Windows.Forms.Padding(3)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(46, 12)
        Me.Label68.TabIndex = 2
        Me.Label68.Text = "Sigma："
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 36)
        Me.Label2.Margin = New System.Windows.Forms.Padding(3)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(38, 12)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Curt："
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Location = New System.Drawing.Point(6, 18)
        Me.Label70.Margin = New System.Windows.Forms.Padding(3)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(37, 12)
        Me.Label70.TabIndex = 0
        Me.Label70.Text = "Volt："
        '
        'GroupBox43
        '
        Me.GroupBox43.Controls.Add(Me.BTN_D_INA_C_C_BK)
        Me.GroupBox43.Controls.Add(Me.LB_TypeC_D_Cur_9V)
        Me.GroupBox43.Controls.Add(Me.Label93)
        Me.GroupBox43.Controls.Add(Me.LB_TypeC_D_Vol_9V)
        Me.GroupBox43.Controls.Add(Me.Label94)
        Me.GroupBox43.Controls.Add(Me.LB_TypeC_D_Cur_5V)
        Me.GroupBox43.Controls.Add(Me.Label95)
        Me.GroupBox43.Controls.Add(Me.LB_TypeC_D_Vol_5V)
        Me.GroupBox43.Controls.Add(Me.Label96)
        Me.GroupBox43.Location = New System.Drawing.Point(977, 589)
        Me.GroupBox43.Name = "GroupBox43"
        Me.GroupBox43.Size = New System.Drawing.Size(220, 57)
        Me.GroupBox43.TabIndex = 30
        Me.GroupBox43.TabStop = False
        Me.GroupBox43.Text = "Type C - Type C充電測試-下"
        '
        'BTN_D_INA_C_C_BK
        '
        Me.BTN_D_INA_C_C_BK.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.BTN_D_INA_C_C_BK.Location = New System.Drawing.Point(158, 22)
        Me.BTN_D_INA_C_C_BK.Name = "BTN_D_INA_C_C_BK"
        Me.BTN_D_INA_C_C_BK.Size = New System.Drawing.Size(57, 28)
        Me.BTN_D_INA_C_C_BK.TabIndex = 12
        Me.BTN_D_INA_C_C_BK.Text = "無反應"
        Me.BTN_D_INA_C_C_BK.UseVisualStyleBackColor = True
        '
        'LB_TypeC_D_Cur_9V
        '
        Me.LB_TypeC_D_Cur_9V.AutoSize = True
        Me.LB_TypeC_D_Cur_9V.Location = New System.Drawing.Point(127, 38)
        Me.LB_TypeC_D_Cur_9V.Name = "LB_TypeC_D_Cur_9V"
        Me.LB_TypeC_D_Cur_9V.Size = New System.Drawing.Size(30, 12)
        Me.LB_TypeC_D_Cur_9V.TabIndex = 8
        Me.LB_TypeC_D_Cur_9V.Text = "N / A"
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.Location = New System.Drawing.Point(88, 38)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(41, 12)
        Me.Label93.TabIndex = 7
        Me.Label93.Text = "電流："
        '
        'LB_TypeC_D_Vol_9V
        '
        Me.LB_TypeC_D_Vol_9V.AutoSize = True
        Me.LB_TypeC_D_Vol_9V.Location = New System.Drawing.Point(53, 38)
        Me.LB_TypeC_D_Vol_9V.Name = "LB_TypeC_D_Vol_9V"
        Me.LB_TypeC_D_Vol_9V.Size = New System.Drawing.Size(30, 12)
        Me.LB_TypeC_D_Vol_9V.TabIndex = 6
        Me.LB_TypeC_D_Vol_9V.Text = "N / A"
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.Location = New System.Drawing.Point(13, 38)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(41, 12)
        Me.Label94.TabIndex = 5
        Me.Label94.Text = "電壓："
        '
        'LB_TypeC_D_Cur_5V
        '
        Me.LB_TypeC_D_Cur_5V.AutoSize = True
        Me.LB_TypeC_D_Cur_5V.Location = New System.Drawing.Point(127, 18)
        Me.LB_TypeC_D_Cur_5V.Name = "LB_TypeC_D_Cur_5V"
        Me.LB_TypeC_D_Cur_5V.Size = New System.Drawing.Size(30, 12)
        Me.LB_TypeC_D_Cur_5V.TabIndex = 3
        Me.LB_TypeC_D_Cur_5V.Text = "N / A"
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.Location = New System.Drawing.Point(87, 18)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(41, 12)
        Me.Label95.TabIndex = 2
        Me.Label95.Text = "電流："
        '
        'LB_TypeC_D_Vol_5V
        '
        Me.LB_TypeC_D_Vol_5V.AutoSize = True
        Me.LB_TypeC_D_Vol_5V.Location = New System.Drawing.Point(53, 18)
        Me.LB_TypeC_D_Vol_5V.Name = "LB_TypeC_D_Vol_5V"
        Me.LB_TypeC_D_Vol_5V.Size = New System.Drawing.Size(30, 12)
        Me.LB_TypeC_D_Vol_5V.TabIndex = 1
        Me.LB_TypeC_D_Vol_5V.Text = "N / A"
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.Location = New System.Drawing.Point(13, 18)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(41, 12)
        Me.Label96.TabIndex = 0
        Me.Label96.Text = "電壓："
        '
        'GroupBox44
        '
        Me.GroupBox44.Controls.Add(Me.LB_TypeC_R_Cur_9V)
        Me.GroupBox44.Controls.Add(Me.Label97)
        Me.GroupBox44.Controls.Add(Me.LB_TypeC_R_Vol_9V)
        Me.GroupBox44.Controls.Add(Me.Label98)
        Me.GroupBox44.Controls.Add(Me.BTN_R_INA_C_C_BK)
        Me.GroupBox44.Controls.Add(Me.LB_TypeC_R_Cur_5V)
        Me.GroupBox44.Controls.Add(Me.Label99)
        Me.GroupBox44.Controls.Add(Me.LB_TypeC_R_Vol_5V)
        Me.GroupBox44.Controls.Add(Me.Label100)
        Me.GroupBox44.Location = New System.Drawing.Point(731, 589)
        Me.GroupBox44.Name = "GroupBox44"
        Me.GroupBox44.Size = New System.Drawing.Size(234, 57)
        Me.GroupBox44.TabIndex = 29
        Me.GroupBox44.TabStop = False
        Me.GroupBox44.Text = "Type C- Type C充電測試-右"
        '
        'LB_TypeC_R_Cur_9V
        '
        Me.LB_TypeC_R_Cur_9V.AutoSize = True
        Me.LB_TypeC_R_Cur_9V.Location = New System.Drawing.Point(141, 38)
        Me.LB_TypeC_R_Cur_9V.Name = "LB_TypeC_R_Cur_9V"
        Me.LB_TypeC_R_Cur_9V.Size = New System.Drawing.Size(30, 12)
        Me.LB_TypeC_R_Cur_9V.TabIndex = 8
        Me.LB_TypeC_R_Cur_9V.Text = "N / A"
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.Location = New System.Drawing.Point(94, 38)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(41, 12)
        Me.Label97.TabIndex = 7
        Me.Label97.Text = "電流："
        '
        'LB_TypeC_R_Vol_9V
        '
        Me.LB_TypeC_R_Vol_9V.AutoSize = True
        Me.LB_TypeC_R_Vol_9V.Location = New System.Drawing.Point(58, 38)
        Me.LB_TypeC_R_Vol_9V.Name = "LB_TypeC_R_Vol_9V"
        Me.LB_TypeC_R_Vol_9V.Size = New System.Drawing.Size(30, 12)
        Me.LB_TypeC_R_Vol_9V.TabIndex = 6
        Me.LB_TypeC_R_Vol_9V.Text = "N / A"
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.Location = New System.Drawing.Point(11, 38)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(41, 12)
        Me.Label98.TabIndex = 5
        Me.Label98.Text = "電壓："
        '
        'BTN_R_INA_C_C_BK
        '
        Me.BTN_R_INA_C_C_BK.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.BTN_R_INA_C_C_BK.Location = New System.Drawing.Point(172, 22)
        Me.BTN_R_INA_C_C_BK.Name = "BTN_R_INA_C_C_BK"
        Me.BTN_R_INA_C_C_BK.Size = New System.Drawing.Size(57, 28)
        Me.BTN_R_INA_C_C_BK.TabIndex = 4
        Me.BTN_R_INA_C_C_BK.Text = "無反應"
        Me.BTN_R_INA_C_C_BK.UseVisualStyleBackColor = True
        '
        'LB_TypeC_R_Cur_5V
        '
        Me.LB_TypeC_R_Cur_5V.AutoSize = True
        Me.LB_TypeC_R_Cur_5V.Location = New System.Drawing.Point(141, 18)
        Me.LB_TypeC_R_Cur_5V.Name = "LB_TypeC_R_Cur_5V"
        Me.LB_TypeC_R_Cur_5V.Size = New System.Drawing.Size(30, 12)
        Me.LB_TypeC_R_Cur_5V.TabIndex = 3
        Me.LB_TypeC_R_Cur_5V.Text = "N / A"
        '
        'Label99
        '
        Me.Label99.AutoSize = True
        Me.Label99.Location = New System.Drawing.Point(94, 18)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(41, 12)
        Me.Label99.TabIndex = 2
        Me.Label99.Text = "電流："
        '
        'LB_TypeC_R_Vol_5V
        '
        Me.LB_TypeC_R_Vol_5V.AutoSize = True
        Me.LB_TypeC_R_Vol_5V.Location = New System.Drawing.Point(58, 18)
        Me.LB_TypeC_R_Vol_5V.Name = "LB_TypeC_R_Vol_5V"
        Me.LB_TypeC_R_Vol_5V.Size = New System.Drawing.Size(30, 12)
        Me.LB_TypeC_R_Vol_5V.TabIndex = 1
        Me.LB_TypeC_R_Vol_5V.Text = "N / A"
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.Location = New System.Drawing.Point(11, 18)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(41, 12)
        Me.Label100.TabIndex = 0
        Me.Label100.Text = "電壓："
        '
        'GroupBox45
        '
        Me.GroupBox45.Controls.Add(Me.BTN_D_INA_L_C_BK)
        Me.GroupBox45.Controls.Add(Me.LB_LG_D_Cur_9V)
        Me.GroupBox45.Controls.Add(Me.Label102)
        Me.GroupBox45.Controls.Add(Me.LB_LG_D_Vol_9V)
        Me.GroupBox45.Controls.Add(Me.Label104)
        Me.GroupBox45.Controls.Add(Me.LB_LG_D_Cur_5V)
        Me.GroupBox45.Controls.Add(Me.Label106)
        Me.GroupBox45.Controls.Add(Me.LB_LG_D_Vol_5V)
        Me.GroupBox45.Controls.Add(Me.Label108)
        Me.GroupBox45.Location = New System.Drawing.Point(979, 698)
        Me.GroupBox45.Name = "GroupBox45"
        Me.GroupBox45.Size = New System.Drawing.Size(218, 57)
        Me.GroupBox45.TabIndex = 32
        Me.GroupBox45.TabStop = False
        Me.GroupBox45.Text = "Lightning - Type C充電測試-下"
        '
        'BTN_D_INA_L_C_BK
        '
        Me.BTN_D_INA_L_C_BK.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.BTN_D_INA_L_C_BK.Location = New System.Drawing.Point(156, 22)
        Me.BTN_D_INA_L_C_BK.Name = "BTN_D_INA_L_C_BK"
        Me.BTN_D_INA_L_C_BK.Size = New System.Drawing.Size(57, 28)
        Me.BTN_D_INA_L_C_BK.TabIndex = 12
        Me.BTN_D_INA_L_C_BK.Text = "無反應"
        Me.BTN_D_INA_L_C_BK.UseVisualStyleBackColor = True
        '
        'LB_LG_D_Cur_9V
        '
        Me.LB_LG_D_Cur_9V.AutoSize = True
        Me.LB_LG_D_Cur_9V.Location = New System.Drawing.Point(125, 38)
        Me.LB_LG_D_Cur_9V.Name = "LB_LG_D_Cur_9V"
        Me.LB_LG_D_Cur_9V.Size = New System.Drawing.Size(30, 12)
        Me.LB_LG_D_Cur_9V.TabIndex = 8
        Me.LB_LG_D_Cur_9V.Text = "N / A"
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.Location = New System.Drawing.Point(85, 38)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(41, 12)
        Me.Label102.TabIndex = 7
        Me.Label102.Text = "電流："
        '
        'LB_LG_D_Vol_9V
        '
        Me.LB_LG_D_Vol_9V.AutoSize = True
        Me.LB_LG_D_Vol_9V.Location = New System.Drawing.Point(51, 38)
        Me.LB_LG_D_Vol_9V.Name = "LB_LG_D_Vol_9V"
        Me.LB_LG_D_Vol_9V.Size = New System.Drawing.Size(30, 12)
        Me.LB_LG_D_Vol_9V.TabIndex = 6
        Me.LB_LG_D_Vol_9V.Text = "N / A"
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.Location = New System.Drawing.Point(10, 38)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(41, 12)
        Me.Label104.TabIndex = 5
        Me.Label104.Text = "電壓："
        '
        'LB_LG_D_Cur_5V
        '
        Me.LB_LG_D_Cur_5V.AutoSize = True
        Me.LB_LG_D_Cur_5V.Location = New System.Drawing.Point(125, 18)
        Me.LB_LG_D_Cur_5V.Name = "LB_LG_D_Cur_5V"
        Me.LB_LG_D_Cur_5V.Size = New System.Drawing.Size(30, 12)
        Me.LB_LG_D_Cur_5V.TabIndex = 3
        Me.LB_LG_D_Cur_5V.Text = "N / A"
        '
        'Label106
        '
        Me.Label106.AutoSize = True
        Me.Label106.Location = New System.Drawing.Point(86, 18)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(41, 12)
        Me.Label106.TabIndex = 2
        Me.Label106.Text = "電流："
        '
        'LB_LG_D_Vol_5V
        '
        Me.LB_LG_D_Vol_5V.AutoSize = True
        Me.LB_LG_D_Vol_5V.Location = New System.Drawing.Point(51, 18)
        Me.LB_LG_D_Vol_5V.Name = "LB_LG_D_Vol_5V"
        Me.LB_LG_D_Vol_5V.Size = New System.Drawing.Size(30, 12)
        Me.LB_LG_D_Vol_5V.TabIndex = 1
        Me.LB_LG_D_Vol_5V.Text = "N / A"
        '
        'Label108
        '
        Me.Label108.AutoSize = True
        Me.Label108.Location = New System.Drawing.Point(11, 18)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(41, 12)
        Me.Label108.TabIndex = 0
        Me.Label108.Text = "電壓："
        '
        'GroupBox46
        '
        Me.GroupBox46.Controls.Add(Me.LB_LG_R_Cur_9V)
        Me.GroupBox46.Controls.Add(Me.Label110)
        Me.GroupBox46.Controls.Add(Me.LB_LG_R_Vol_9V)
        Me.GroupBox46.Controls.Add(Me.Label112)
        Me.GroupBox46.Controls.Add(Me.BTN_R_INA_L_C_BK)
        Me.GroupBox46.Controls.Add(Me.LB_LG_R_Cur_5V)
        Me.GroupBox46.Controls.Add(Me.Label114)
        Me.GroupBox46.Controls.Add(Me.LB_LG_R_Vol_5V)
        Me.GroupBox46.Controls.Add(Me.Label116)
        Me.GroupBox46.Location = New System.Drawing.Point(733, 698)
        Me.GroupBox46.Name = "GroupBox46"
        Me.GroupBox46.Size = New System.Drawing.Size(232, 57)
        Me.GroupBox46.TabIndex = 31
        Me.GroupBox46.TabStop = False
        Me.GroupBox46.Text = "Lightning - Type C充電測試-右"
        '
        'LB_LG_R_Cur_9V
        '
        Me.LB_LG_R_Cur_9V.AutoSize = True
        Me.LB_LG_R_Cur_9V.Location = New System.Drawing.Point(139, 38)
        Me.LB_LG_R_Cur_9V.Name = "LB_LG_R_Cur_9V"
        Me.LB_LG_R_Cur_9V.Size = New System.Drawing.Size(30, 12)
        Me.LB_LG_R_Cur_9V.TabIndex = 8
        Me.LB_LG_R_Cur_9V.Text = "N / A"
        '
        'Label110
        '
        Me.Label110.AutoSize = True
        Me.Label110.Location = New System.Drawing.Point(92, 38)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(41, 12)
        Me.Label110.TabIndex = 7
        Me.Label110.Text = "電流："
        '
        'LB_LG_R_Vol_9V
        '
        Me.LB_LG_R_Vol_9V.AutoSize = True
        Me.LB_LG_R_Vol_9V.Location = New System.Drawing.Point(56, 38)
        Me.LB_LG_R_Vol_9V.Name = "LB_LG_R_Vol_9V"
        Me.LB_LG_R_Vol_9V.Size = New System.Drawing.Size(30, 12)
        Me.LB_LG_R_Vol_9V.TabIndex = 6
        Me.LB_LG_R_Vol_9V.Text = "N / A"
        '
        'Label112
        '
        Me.Label112.AutoSize = True
        Me.Label112.Location = New System.Drawing.Point(9, 38)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(41, 12)
        Me.Label112.TabIndex = 5
        Me.Label112.Text = "電壓："
        '
        'BTN_R_INA_L_C_BK
        '
        Me.BTN_R_INA_L_C_BK.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.BTN_R_INA_L_C_BK.Location = New System.Drawing.Point(170, 23)
        Me.BTN_R_INA_L_C_BK.Name = "BTN_R_INA_L_C_BK"
        Me.BTN_R_INA_L_C_BK.Size = New System.Drawing.Size(57, 28)
        Me.BTN_R_INA_L_C_BK.TabIndex = 4
        Me.BTN_R_INA_L_C_BK.Text = "無反應"
        Me.BTN_R_INA_L_C_BK.UseVisualStyleBackColor = True
        '
        'LB_LG_R_Cur_5V
        '
        Me.LB_LG_R_Cur_5V.AutoSize = True
        Me.LB_LG_R_Cur_5V.Location = New System.Drawing.Point(139, 18)
        Me.LB_LG_R_Cur_5V.Name = "LB_LG_R_Cur_5V"
        Me.LB_LG_R_Cur_5V.Size = New System.Drawing.Size(30, 12)
        Me.LB_LG_R_Cur_5V.TabIndex = 3
        Me.LB_LG_R_Cur_5V.Text = "N / A"
        '
        'Label114
        '
        Me.Label114.AutoSize = True
        Me.Label114.Location = New System.Drawing.Point(92, 18)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(41, 12)
        Me.Label114.TabIndex = 2
        Me.Label114.Text = "電流："
        '
        'LB_LG_R_Vol_5V
        '
        Me.LB_LG_R_Vol_5V.AutoSize = True
        Me.LB_LG_R_Vol_5V.Location = New System.Drawing.Point(56, 18)
        Me.LB_LG_R_Vol_5V.Name = "LB_LG_R_Vol_5V"
        Me.LB_LG_R_Vol_5V.Size = New System.Drawing.Size(30, 12)
        Me.LB_LG_R_Vol_5V.TabIndex = 1
        Me.LB_LG_R_Vol_5V.Text = "N / A"
        '
        'Label116
        '
        Me.Label116.AutoSize = True
        Me.Label116.Location = New System.Drawing.Point(9, 18)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(41, 12)
        Me.Label116.TabIndex = 0
        Me.Label116.Text = "電壓："
        '
        'GroupBox47
        '
        Me.GroupBox47.Controls.Add(Me.BTN_INA_C_A_BK)
        Me.GroupBox47.Controls.Add(Me.LB_TypeC_A_Curt)
        Me.GroupBox47.Controls.Add(Me.Label122)
        Me.GroupBox47.Controls.Add(Me.LB_TypeC_A_Volt)
        Me.GroupBox47.Controls.Add(Me.Label124)
        Me.GroupBox47.Location = New System.Drawing.Point(733, 543)
        Me.GroupBox47.Name = "GroupBox47"
        Me.GroupBox47.Size = New System.Drawing.Size(232, 40)
        Me.GroupBox47.TabIndex = 30
        Me.GroupBox47.TabStop = False
        Me.GroupBox47.Text = "Type-C - Type-A 充電測試"
        '
        'BTN_INA_C_A_BK
        '
        Me.BTN_INA_C_A_BK.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.BTN_INA_C_A_BK.Location = New System.Drawing.Point(170, 10)
        Me.BTN_INA_C_A_BK.Name = "BTN_INA_C_A_BK"
        Me.BTN_INA_C_A_BK.Size = New System.Drawing.Size(57, 28)
        Me.BTN_INA_C_A_BK.TabIndex = 30
        Me.BTN_INA_C_A_BK.Text = "無反應"
        Me.BTN_INA_C_A_BK.UseVisualStyleBackColor = True
        '
        'LB_TypeC_A_Curt
        '
        Me.LB_TypeC_A_Curt.AutoSize = True
        Me.LB_TypeC_A_Curt.Location = New System.Drawing.Point(139, 18)
        Me.LB_TypeC_A_Curt.Name = "LB_TypeC_A_Curt"
        Me.LB_TypeC_A_Curt.Size = New System.Drawing.Size(30, 12)
        Me.LB_TypeC_A_Curt.TabIndex = 3
        Me.LB_TypeC_A_Curt.Text = "N / A"
        '
        'Label122
        '
        Me.Label122.AutoSize = True
        Me.Label122.Location = New System.Drawing.Point(92, 18)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(41, 12)
        Me.Label122.TabIndex = 2
        Me.Label122.Text = "電流："
        '
        'LB_TypeC_A_Volt
        '
        Me.LB_TypeC_A_Volt.AutoSize = True
        Me.LB_TypeC_A_Volt.Location = New System.Drawing.Point(56, 18)
        Me.LB_TypeC_A_Volt.Name = "LB_TypeC_A_Volt"
        Me.LB_TypeC_A_Volt.Size = New System.Drawing.Size(30, 12)
        Me.LB_TypeC_A_Volt.TabIndex = 1
        Me.LB_TypeC_A_Volt.Text = "N / A"
        '
        'Label124
        '
        Me.Label124.AutoSize = True
        Me.Label124.Location = New System.Drawing.Point(9, 18)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(41, 12)
        Me.Label124.TabIndex = 0
        Me.Label124.Text = "電壓："
        '
        'GroupBox48
        '
        Me.GroupBox48.Controls.Add(Me.BTN_INA_L_A_BK)
        Me.GroupBox48.Controls.Add(Me.LB_LG_A_Curt)
        Me.GroupBox48.Controls.Add(Me.Label130)
        Me.GroupBox48.Controls.Add(Me.LB_LG_A_Volt)
        Me.GroupBox48.Controls.Add(Me.Label132)
        Me.GroupBox48.Location = New System.Drawing.Point(734, 652)
        Me.GroupBox48.Name = "GroupBox48"
        Me.GroupBox48.Size = New System.Drawing.Size(231, 40)
        Me.GroupBox48.TabIndex = 30
        Me.GroupBox48.TabStop = False
        Me.GroupBox48.Text = "Lightning - Type-A 充電測試"
        '
        'BTN_INA_L_A_BK
        '
        Me.BTN_INA_L_A_BK.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.BTN_INA_L_A_BK.Location = New System.Drawing.Point(169, 10)
        Me.BTN_INA_L_A_BK.Name = "BTN_INA_L_A_BK"
        Me.BTN_INA_L_A_BK.Size = New System.Drawing.Size(57, 28)
        Me.BTN_INA_L_A_BK.TabIndex = 31
        Me.BTN_INA_L_A_BK.Text = "無反應"
        Me.BTN_INA_L_A_BK.UseVisualStyleBackColor = True
        '
        'LB_LG_A_Curt
        '
        Me.LB_LG_A_Curt.AutoSize = True
        Me.LB_LG_A_Curt.Location = New System.Drawing.Point(138, 18)
        Me.LB_LG_A_Curt.Name = "LB_LG_A_Curt"
        Me.LB_LG_A_Curt.Size = New System.Drawing.Size(30, 12)
        Me.LB_LG_A_Curt.TabIndex = 3
        Me.LB_LG_A_Curt.Text = "N / A"
        '
        'Label130
        '
        Me.Label130.AutoSize = True
        Me.Label130.Location = New System.Drawing.Point(91, 18)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(41, 12)
        Me.Label130.TabIndex = 2
        Me.Label130.Text = "電流："
        '
        'LB_LG_A_Volt
        '
        Me.LB_LG_A_Volt.AutoSize = True
        Me.LB_LG_A_Volt.Location = New System.Drawing.Point(55, 18)
        Me.LB_LG_A_Volt.Name = "LB_LG_A_Volt"
        Me.LB_LG_A_Volt.Size = New System.Drawing.Size(30, 12)
        Me.LB_LG_A_Volt.TabIndex = 1
        Me.LB_LG_A_Volt.Text = "N / A"
        '
        'Label132
        '
        Me.Label132.AutoSize = True
        Me.Label132.Location = New System.Drawing.Point(8, 18)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(41, 12)
        Me.Label132.TabIndex = 0
        Me.Label132.Text = "電壓："
        '
        'LB_Prompt_Text
        '
        Me.LB_Prompt_Text.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LB_Prompt_Text.Font = New System.Drawing.Font("新細明體", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.LB_Prompt_Text.Location = New System.Drawing.Point(379, 12)
        Me.LB_Prompt_Text.Name = "LB_Prompt_Text"
        Me.LB_Prompt_Text.Size = New System.Drawing.Size(528, 67)
        Me.LB_Prompt_Text.TabIndex = 33
        Me.LB_Prompt_Text.Text = "提示文字"
        '
        'GroupBox49
        '
        Me.GroupBox49.Controls.Add(Me.LB_HD_VER)
        Me.GroupBox49.Controls.Add(Me.LB_SALL)
        Me.GroupBox49.Controls.Add(Me.LB_MFG)
        Me.GroupBox49.Controls.Add(Me.LB_SN)
        Me.GroupBox49.Location = New System.Drawing.Point(913, 9)
        Me.GroupBox49.Name = "GroupBox49"
        Me.GroupBox49.Size = New System.Drawing.Size(284, 70)
        Me.GroupBox49.TabIndex = 34
        Me.GroupBox49.TabStop = False
        Me.GroupBox49.Text = "Information"
        '
        'LB_HD_VER
        '
        Me.LB_HD_VER.AutoSize = True
        Me.LB_HD_VER.Location = New System.Drawing.Point(15, 45)
        Me.LB_HD_VER.Name = "LB_HD_VER"
        Me.LB_HD_VER.Size = New System.Drawing.Size(41, 12)
        Me.LB_HD_VER.TabIndex = 20
        Me.LB_HD_VER.Text = "HD Ver"
        '
        'LB_SALL
        '
        Me.LB_SALL.AutoSize = True
        Me.LB_SALL.Location = New System.Drawing.Point(132, 45)
        Me.LB_SALL.Name = "LB_SALL"
        Me.LB_SALL.Size = New System.Drawing.Size(39, 12)
        Me.LB_SALL.TabIndex = 19
        Me.LB_SALL.Text = "SALLS"
        '
        'LB_MFG
        '
        Me.LB_MFG.AutoSize = True
        Me.LB_MFG.Location = New System.Drawing.Point(133, 18)
        Me.LB_MFG.Name = "LB_MFG"
        Me.LB_MFG.Size = New System.Drawing.Size(29, 12)
        Me.LB_MFG.TabIndex = 16
        Me.LB_MFG.Text = "MFG"
        '
        'LB_SN
        '
        Me.LB_SN.AutoSize = True
        Me.LB_SN.Location = New System.Drawing.Point(15, 18)
        Me.LB_SN.Name = "LB_SN"
        Me.LB_SN.Size = New System.Drawing.Size(19, 12)
        Me.LB_SN.TabIndex = 15
        Me.LB_SN.Text = "SN"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.GroupBox40)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Location = New System.Drawing.Point(375, 278)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(353, 168)
        Me.GroupBox1.TabIndex = 35
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "U11 CC 測試"
        '
        'GroupBox40
        '
        Me.GroupBox40.Controls.Add(Me.GroupBox50)
        Me.GroupBox40.Controls.Add(Me.GroupBox51)
        Me.GroupBox40.Location = New System.Drawing.Point(6, 90)
        Me.GroupBox40.Name = "GroupBox40"
        Me.GroupBox40.Size = New System.Drawing.Size(187, 67)
        Me.GroupBox40.TabIndex = 24
        Me.GroupBox40.TabStop = False
        Me.GroupBox40.Text = "Lightning"
        '
        'GroupBox50
        '
        Me.GroupBox50.Controls.Add(Me.LB_Lightning_CC2_3_3V)
        Me.GroupBox50.Controls.Add(Me.Label53)
        Me.GroupBox50.Controls.Add(Me.LB_Lightning_CC1_3_3V)
        Me.GroupBox50.Controls.Add(Me.Label57)
        Me.GroupBox50.Location = New System.Drawing.Point(96, 12)
        Me.GroupBox50.Name = "GroupBox50"
        Me.GroupBox50.Size = New System.Drawing.Size(81, 51)
        Me.GroupBox50.TabIndex = 11
        Me.GroupBox50.TabStop = False
        Me.GroupBox50.Text = "3.3V"
        '
        'LB_Lightning_CC2_3_3V
        '
        Me.LB_Lightning_CC2_3_3V.AutoSize = True
        Me.LB_Lightning_CC2_3_3V.Location = New System.Drawing.Point(43, 34)
        Me.LB_Lightning_CC2_3_3V.Margin = New System.Windows.Forms.Padding(3)
        Me.LB_Lightning_CC2_3_3V.Name = "LB_Lightning_CC2_3_3V"
        Me.LB_Lightning_CC2_3_3V.Size = New System.Drawing.Size(30, 12)
        Me.LB_Lightning_CC2_3_3V.TabIndex = 6
        Me.LB_Lightning_CC2_3_3V.Text = "N / A"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(6, 34)
        Me.Label53.Margin = New System.Windows.Forms.Padding(3)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(39, 12)
        Me.Label53.TabIndex = 5
        Me.Label53.Text = "CC2："
        '
        'LB_Lightning_CC1_3_3V
        '
        Me.LB_Lightning_CC1_3_3V.AutoSize = True
        Me.LB_Lightning_CC1_3_3V.Location = New System.Drawing.Point(43, 16)
        Me.LB_Lightning_CC1_3_3V.Margin = New System.Windows.Forms.Padding(3)
        Me.LB_Lightning_CC1_3_3V.Name = "LB_Lightning_CC1_3_3V"
        Me.LB_Lightning_CC1_3_3V.Size = New System.Drawing.Size(30, 12)
        Me.LB_Lightning_CC1_3_3V.TabIndex = 1
        Me.LB_Lightning_CC1_3_3V.Text = "N / A"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(6, 16)
        Me.Label57.Margin = New System.Windows.Forms.Padding(3)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(39, 12)
        Me.Label57.TabIndex = 0
        Me.Label57.Text = "CC1："
        '
        'GroupBox51
        '
        Me.GroupBox51.Controls.Add(Me.LB_Lightning_CC2_0V)
        Me.GroupBox51.Controls.Add(Me.Label80)
        Me.GroupBox51.Controls.Add(Me.LB_Lightning_CC1_0V)
        Me.GroupBox51.Controls.Add(Me.Label117)
        Me.GroupBox51.Location = New System.Drawing.Point(9, 12)
        Me.GroupBox51.Name = "GroupBox51"
        Me.GroupBox51.Size = New System.Drawing.Size(81, 51)
        Me.GroupBox51.TabIndex = 10
        Me.GroupBox51.TabStop = False
        Me.GroupBox51.Text = "0V"
        '
        'LB_Lightning_CC2_0V
        '
        Me.LB_Lightning_CC2_0V.AutoSize = True
        Me.LB_Lightning_CC2_0V.Location = New System.Drawing.Point(43, 34)
        Me.LB_Lightning_CC2_0V.Margin = New System.Windows.Forms.Padding(3)
        Me.LB_Lightning_CC2_0V.Name = "LB_Lightning_CC2_0V"
        Me.LB_Lightning_CC2_0V.Size = New System.Drawing.Size(30, 12)
        Me.LB_Lightning_CC2_0V.TabIndex = 6
        Me.LB_Lightning_CC2_0V.Text = "N / A"
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Location = New System.Drawing.Point(6, 34)
        Me.Label80.Margin = New System.Windows.Forms.Padding(3)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(39, 12)
        Me.Label80.TabIndex = 5
        Me.Label80.Text = "CC2："
        '
        'LB_Lightning_CC1_0V
        '
        Me.LB_Lightning_CC1_0V.AutoSize = True
        Me.LB_Lightning_CC1_0V.Location = New System.Drawing.Point(43, 16)
        Me.LB_Lightning_CC1_0V.Margin = New System.Windows.Forms.Padding(3)
        Me.LB_Lightning_CC1_0V.Name = "LB_Lightning_CC1_0V"
        Me.LB_Lightning_CC1_0V.Size = New System.Drawing.Size(30, 12)
        Me.LB_Lightning_CC1_0V.TabIndex = 1
        Me.LB_Lightning_CC1_0V.Text = "N / A"
        '
        'Label117
        '
        Me.Label117.AutoSize = True
        Me.Label117.Location = New System.Drawing.Point(6, 16)
        Me.Label117.Margin = New System.Windows.Forms.Padding(3)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(39, 12)
        Me.Label117.TabIndex = 0
        Me.Label117.Text = "CC1："
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.GroupBox3)
        Me.GroupBox2.Controls.Add(Me.GroupBox42)
        Me.GroupBox2.Location = New System.Drawing.Point(6, 16)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(187, 68)
        Me.GroupBox2.TabIndex = 23
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Type-C"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.LB_TypeC_CC2_3_3V)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.LB_TypeC_CC1_3_3V)
        Me.GroupBox3.Controls.Add(Me.Label47)
        Me.GroupBox3.Location = New System.Drawing.Point(96, 12)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(81, 51)
        Me.GroupBox3.TabIndex = 11
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "3.3V"
        '
        'LB_TypeC_CC2_3_3V
        '
        Me.LB_TypeC_CC2_3_3V.AutoSize = True
        Me.LB_TypeC_CC2_3_3V.Location = New System.Drawing.Point(43, 34)
        Me.LB_TypeC_CC2_3_3V.Margin = New System.Windows.Forms.Padding(3)
        Me.LB_TypeC_CC2_3_3V.Name = "LB_TypeC_CC2_3_3V"
        Me.LB_TypeC_CC2_3_3V.Size = New System.Drawing.Size(30, 12)
        Me.LB_TypeC_CC2_3_3V.TabIndex = 6
        Me.LB_TypeC_CC2_3_3V.Text = "N / A"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(6, 34)
        Me.Label7.Margin = New System.Windows.Forms.Padding(3)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(39, 12)
        Me.Label7.TabIndex = 5
        Me.Label7.Text = "CC2："
        '
        'LB_TypeC_CC1_3_3V
        '
        Me.LB_TypeC_CC1_3_3V.AutoSize = True
        Me.LB_TypeC_CC1_3_3V.Location = New System.Drawing.Point(43, 16)
        Me.LB_TypeC_CC1_3_3V.Margin = New System.Windows.Forms.Padding(3)
        Me.LB_TypeC_CC1_3_3V.Name = "LB_TypeC_CC1_3_3V"
        Me.LB_TypeC_CC1_3_3V.Size = New System.Drawing.Size(30, 12)
        Me.LB_TypeC_CC1_3_3V.TabIndex = 1
        Me.LB_TypeC_CC1_3_3V.Text = "N / A"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(6, 16)
        Me.Label47.Margin = New System.Windows.Forms.Padding(3)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(39, 12)
        Me.Label47.TabIndex = 0
        Me.Label47.Text = "CC1："
        '
        'GroupBox42
        '
        Me.GroupBox42.Controls.Add(Me.LB_TypeC_CC2_0V)
        Me.GroupBox42.Controls.Add(Me.Label61)
        Me.GroupBox42.Controls.Add(Me.LB_TypeC_CC1_0V)
        Me.GroupBox42.Controls.Add(Me.Label65)
        Me.GroupBox42.Location = New System.Drawing.Point(9, 12)
        Me.GroupBox42.Name = "GroupBox42"
        Me.GroupBox42.Size = New System.Drawing.Size(81, 51)
        Me.GroupBox42.TabIndex = 10
        Me.GroupBox42.TabStop = False
        Me.GroupBox42.Text = "0V"
        '
        'LB_TypeC_CC2_0V
        '
        Me.LB_TypeC_CC2_0V.AutoSize = True
        Me.LB_TypeC_CC2_0V.Location = New System.Drawing.Point(43, 34)
        Me.LB_TypeC_CC2_0V.Margin = New System.Windows.Forms.Padding(3)
        Me.LB_TypeC_CC2_0V.Name = "LB_TypeC_CC2_0V"
        Me.LB_TypeC_CC2_0V.Size = New System.Drawing.Size(30, 12)
        Me.LB_TypeC_CC2_0V.TabIndex = 6
        Me.LB_TypeC_CC2_0V.Text = "N / A"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(6, 34)
        Me.Label61.Margin = New System.Windows.Forms.Padding(3)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(39, 12)
        Me.Label61.TabIndex = 5
        Me.Label61.Text = "CC2："
        '
        'LB_TypeC_CC1_0V
        '
        Me.LB_TypeC_CC1_0V.AutoSize = True
        Me.LB_TypeC_CC1_0V.Location = New System.Drawing.Point(43, 16)
        Me.LB_TypeC_CC1_0V.Margin = New System.Windows.Forms.Padding(3)
        Me.LB_TypeC_CC1_0V.Name = "LB_TypeC_CC1_0V"
        Me.LB_TypeC_CC1_0V.Size = New System.Drawing.Size(30, 12)
        Me.LB_TypeC_CC1_0V.TabIndex = 1
        Me.LB_TypeC_CC1_0V.Text = "N / A"
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(6, 16)
        Me.Label65.Margin = New System.Windows.Forms.Padding(3)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(39, 12)
        Me.Label65.TabIndex = 0
        Me.Label65.Text = "CC1："
        '
        'AD_TEST_C_BK
        '
        Me.AD_TEST_C_BK.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.AD_TEST_C_BK.Location = New System.Drawing.Point(56, 10)
        Me.AD_TEST_C_BK.Name = "AD_TEST_C_BK"
        Me.AD_TEST_C_BK.Size = New System.Drawing.Size(57, 28)
        Me.AD_TEST_C_BK.TabIndex = 40
        Me.AD_TEST_C_BK.Text = "無反應"
        Me.AD_TEST_C_BK.UseVisualStyleBackColor = True
        '
        'AD_TEST_L_BK
        '
        Me.AD_TEST_L_BK.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.AD_TEST_L_BK.Location = New System.Drawing.Point(289, 10)
        Me.AD_TEST_L_BK.Name = "AD_TEST_L_BK"
        Me.AD_TEST_L_BK.Size = New System.Drawing.Size(57, 28)
        Me.AD_TEST_L_BK.TabIndex = 41
        Me.AD_TEST_L_BK.Text = "無反應"
        Me.AD_TEST_L_BK.UseVisualStyleBackColor = True
        '
        'PCBA_Form
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1204, 762)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox49)
        Me.Controls.Add(Me.LB_Prompt_Text)
        Me.Controls.Add(Me.GroupBox48)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox47)
        Me.Controls.Add(Me.GroupBox45)
        Me.Controls.Add(Me.GroupBox43)
        Me.Controls.Add(Me.GroupBox46)
        Me.Controls.Add(Me.GroupBox44)
        Me.Controls.Add(Me.GroupBox7)
        Me.Controls.Add(Me.GroupBox26)
        Me.Controls.Add(Me.GroupBox21)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.GroupBox11)
        Me.Controls.Add(Me.GroupBox16)
        Me.Controls.Add(Me.GroupBox10)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox8)
        Me.Controls.Add(Me.GB_VDD_SHORT)
        Me.Controls.Add(Me.GB_GND_SHORT)
        Me.Controls.Add(Me.GroupBox9)
        Me.Controls.Add(Me.GB_ConnectStatus)
        Me.Name = "PCBA_Form"
        Me.Text = "WeldaRio 工廠測試軟體"
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox16.PerformLayout()
        Me.PN_INA_TPA.ResumeLayout(False)
        Me.PN_INA_TPA.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.PN_PD.ResumeLayout(False)
        Me.PN_PD.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.PN_FLASH.ResumeLayout(False)
        Me.PN_FLASH.PerformLayout()
        Me.GB_ConnectStatus.ResumeLayout(False)
        Me.GB_ConnectStatus.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox20.ResumeLayout(False)
        Me.GroupBox20.PerformLayout()
        Me.GroupBox19.ResumeLayout(False)
        Me.GroupBox19.PerformLayout()
        Me.GroupBox18.ResumeLayout(False)
        Me.GroupBox18.PerformLayout()
        Me.GroupBox21.ResumeLayout(False)
        Me.GroupBox22.ResumeLayout(False)
        Me.GroupBox23.ResumeLayout(False)
        Me.GroupBox23.PerformLayout()
        Me.GroupBox24.ResumeLayout(False)
        Me.GroupBox24.PerformLayout()
        Me.GroupBox25.ResumeLayout(False)
        Me.GroupBox25.PerformLayout()
        Me.GroupBox26.ResumeLayout(False)
        Me.GroupBox26.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox41.ResumeLayout(False)
        Me.GroupBox41.PerformLayout()
        Me.GroupBox39.ResumeLayout(False)
        Me.GroupBox39.PerformLayout()
        Me.GroupBox37.ResumeLayout(False)
        Me.GroupBox38.ResumeLayout(False)
        Me.GroupBox38.PerformLayout()
        Me.GroupBox33.ResumeLayout(False)
        Me.GroupBox34.ResumeLayout(False)
        Me.GroupBox34.PerformLayout()
        Me.GroupBox35.ResumeLayout(False)
        Me.GroupBox36.ResumeLayout(False)
        Me.GroupBox36.PerformLayout()
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        Me.GroupBox28.ResumeLayout(False)
        Me.GroupBox31.ResumeLayout(False)
        Me.GroupBox31.PerformLayout()
        Me.GroupBox30.ResumeLayout(False)
        Me.GroupBox32.ResumeLayout(False)
        Me.GroupBox32.PerformLayout()
        Me.GroupBox27.ResumeLayout(False)
        Me.GroupBox29.ResumeLayout(False)
        Me.GroupBox29.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.GroupBox43.ResumeLayout(False)
        Me.GroupBox43.PerformLayout()
        Me.GroupBox44.ResumeLayout(False)
        Me.GroupBox44.PerformLayout()
        Me.GroupBox45.ResumeLayout(False)
        Me.GroupBox45.PerformLayout()
        Me.GroupBox46.ResumeLayout(False)
        Me.GroupBox46.PerformLayout()
        Me.GroupBox47.ResumeLayout(False)
        Me.GroupBox47.PerformLayout()
        Me.GroupBox48.ResumeLayout(False)
        Me.GroupBox48.PerformLayout()
        Me.GroupBox49.ResumeLayout(False)
        Me.GroupBox49.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox40.ResumeLayout(False)
        Me.GroupBox50.ResumeLayout(False)
        Me.GroupBox50.PerformLayout()
        Me.GroupBox51.ResumeLayout(False)
        Me.GroupBox51.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox42.ResumeLayout(False)
        Me.GroupBox42.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
