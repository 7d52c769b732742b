<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EmarkerForm
    Inherits System.Windows.Forms.Form

    'Form 覆寫 Dispose 以清除元件清單。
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

    '為 Windows Form 設計工具的必要項
    Private components As System.ComponentModel.IContainer

    '注意: 以下為 Windows Form 設計工具所需的程式
    '可以使用 Windows Form 設計工具進行修改。
    '請不要使用程式碼編輯器進行修改。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EmarkerForm))
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.TB_SSRX2 = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.TB_SSRX1 = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.TB_SSTX2 = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.TB_SSTX1 = New System.Windows.Forms.TextBox()
        Me.TB_PID = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.TB_SuperSpeed = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TB_PD_Ver = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.TB_SOP_PP = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.TB_EPR_Mode = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TB_DeviceType = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TB_PlugType = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TB_Voltage = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.BTN_V2_Data = New System.Windows.Forms.Button()
        Me.TB_LineVBUS = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TB_ModelOperation = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TB_XID = New System.Windows.Forms.TextBox()
        Me.TB_HostType = New System.Windows.Forms.TextBox()
        Me.TB_Termination_Type = New System.Windows.Forms.TextBox()
        Me.TB_Length = New System.Windows.Forms.TextBox()
        Me.TB_Current = New System.Windows.Forms.TextBox()
        Me.TB_Vendor = New System.Windows.Forms.TextBox()
        Me.TB_VendorID = New System.Windows.Forms.TextBox()
        Me.TB_FW_Ver = New System.Windows.Forms.TextBox()
        Me.TB_HD_Ver = New System.Windows.Forms.TextBox()
        Me.TB_bcdDevice = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TabControl1.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(474, 712)
        Me.TabControl1.TabIndex = 166
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(13, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.TabPage3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.TabPage3.Controls.Add(Me.TB_SSRX2)
        Me.TabPage3.Controls.Add(Me.Label21)
        Me.TabPage3.Controls.Add(Me.Label22)
        Me.TabPage3.Controls.Add(Me.TB_SSRX1)
        Me.TabPage3.Controls.Add(Me.Label23)
        Me.TabPage3.Controls.Add(Me.TB_SSTX2)
        Me.TabPage3.Controls.Add(Me.Label24)
        Me.TabPage3.Controls.Add(Me.TB_SSTX1)
        Me.TabPage3.Controls.Add(Me.TB_PID)
        Me.TabPage3.Controls.Add(Me.Label20)
        Me.TabPage3.Controls.Add(Me.TB_SuperSpeed)
        Me.TabPage3.Controls.Add(Me.Label19)
        Me.TabPage3.Controls.Add(Me.TB_PD_Ver)
        Me.TabPage3.Controls.Add(Me.Label18)
        Me.TabPage3.Controls.Add(Me.TB_SOP_PP)
        Me.TabPage3.Controls.Add(Me.Label17)
        Me.TabPage3.Controls.Add(Me.TB_EPR_Mode)
        Me.TabPage3.Controls.Add(Me.Label16)
        Me.TabPage3.Controls.Add(Me.Label15)
        Me.TabPage3.Controls.Add(Me.TB_DeviceType)
        Me.TabPage3.Controls.Add(Me.Label14)
        Me.TabPage3.Controls.Add(Me.TB_PlugType)
        Me.TabPage3.Controls.Add(Me.Label13)
        Me.TabPage3.Controls.Add(Me.TB_Voltage)
        Me.TabPage3.Controls.Add(Me.Label12)
        Me.TabPage3.Controls.Add(Me.BTN_V2_Data)
        Me.TabPage3.Controls.Add(Me.TB_LineVBUS)
        Me.TabPage3.Controls.Add(Me.Label11)
        Me.TabPage3.Controls.Add(Me.TB_ModelOperation)
        Me.TabPage3.Controls.Add(Me.Label10)
        Me.TabPage3.Controls.Add(Me.TB_XID)
        Me.TabPage3.Controls.Add(Me.TB_HostType)
        Me.TabPage3.Controls.Add(Me.TB_Termination_Type)
        Me.TabPage3.Controls.Add(Me.TB_Length)
        Me.TabPage3.Controls.Add(Me.TB_Current)
        Me.TabPage3.Controls.Add(Me.TB_Vendor)
        Me.TabPage3.Controls.Add(Me.TB_VendorID)
        Me.TabPage3.Controls.Add(Me.TB_FW_Ver)
        Me.TabPage3.Controls.Add(Me.TB_HD_Ver)
        Me.TabPage3.Controls.Add(Me.TB_bcdDevice)
        Me.TabPage3.Controls.Add(Me.Label7)
        Me.TabPage3.Controls.Add(Me.Label8)
        Me.TabPage3.Controls.Add(Me.Label6)
        Me.TabPage3.Controls.Add(Me.Label9)
        Me.TabPage3.Controls.Add(Me.Label2)
        Me.TabPage3.Controls.Add(Me.Label1)
        Me.TabPage3.Controls.Add(Me.Label5)
        Me.TabPage3.Controls.Add(Me.Label4)
        Me.TabPage3.Controls.Add(Me.Label3)
        Me.TabPage3.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Bold)
        Me.TabPage3.Location = New System.Drawing.Point(4, 33)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(466, 675)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "解密"
        '
        'TB_SSRX2
        '
        Me.TB_SSRX2.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.TB_SSRX2.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TB_SSRX2.Location = New System.Drawing.Point(357, 337)
        Me.TB_SSRX2.Name = "TB_SSRX2"
        Me.TB_SSRX2.ReadOnly = True
        Me.TB_SSRX2.Size = New System.Drawing.Size(91, 33)
        Me.TB_SSRX2.TabIndex = 203
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(13, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.Label21.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label21.Location = New System.Drawing.Point(283, 340)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(69, 24)
        Me.Label21.TabIndex = 202
        Me.Label21.Text = "SSRX2"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(13, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.Label22.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label22.Location = New System.Drawing.Point(283, 301)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(69, 24)
        Me.Label22.TabIndex = 201
        Me.Label22.Text = "SSRX1"
        '
        'TB_SSRX1
        '
        Me.TB_SSRX1.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TB_SSRX1.Location = New System.Drawing.Point(357, 298)
        Me.TB_SSRX1.Name = "TB_SSRX1"
        Me.TB_SSRX1.ReadOnly = True
        Me.TB_SSRX1.Size = New System.Drawing.Size(91, 33)
        Me.TB_SSRX1.TabIndex = 200
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(13, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.Label23.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label23.Location = New System.Drawing.Point(30, 301)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(67, 24)
        Me.Label23.TabIndex = 199
        Me.Label23.Text = "SSTX1"
        '
        'TB_SSTX2
        '
        Me.TB_SSTX2.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.TB_SSTX2.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TB_SSTX2.Location = New System.Drawing.Point(101, 337)
        Me.TB_SSTX2.Name = "TB_SSTX2"
        Me.TB_SSTX2.ReadOnly = True
        Me.TB_SSTX2.Size = New System.Drawing.Size(91, 33)
        Me.TB_SSTX2.TabIndex = 198
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(13, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.Label24.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label24.Location = New System.Drawing.Point(30, 340)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(67, 24)
        Me.Label24.TabIndex = 197
        Me.Label24.Text = "SSTX2"
        '
        'TB_SSTX1
        '
        Me.TB_SSTX1.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TB_SSTX1.Location = New System.Drawing.Point(101, 298)
        Me.TB_SSTX1.Name = "TB_SSTX1"
        Me.TB_SSTX1.ReadOnly = True
        Me.TB_SSTX1.Size = New System.Drawing.Size(91, 33)
        Me.TB_SSTX1.TabIndex = 196
        '
        'TB_PID
        '
        Me.TB_PID.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.TB_PID.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TB_PID.Location = New System.Drawing.Point(357, 103)
        Me.TB_PID.Name = "TB_PID"
        Me.TB_PID.ReadOnly = True
        Me.TB_PID.Size = New System.Drawing.Size(91, 33)
        Me.TB_PID.TabIndex = 195
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(13, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.Label20.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label20.Location = New System.Drawing.Point(266, 106)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(69, 24)
        Me.Label20.TabIndex = 194
        Me.Label20.Text = "产品ID"
        '
        'TB_SuperSpeed
        '
        Me.TB_SuperSpeed.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.TB_SuperSpeed.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TB_SuperSpeed.Location = New System.Drawing.Point(101, 532)
        Me.TB_SuperSpeed.Name = "TB_SuperSpeed"
        Me.TB_SuperSpeed.ReadOnly = True
        Me.TB_SuperSpeed.Size = New System.Drawing.Size(348, 33)
        Me.TB_SuperSpeed.TabIndex = 193
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(13, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.Label19.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label19.Location = New System.Drawing.Point(11, 535)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(86, 24)
        Me.Label19.TabIndex = 192
        Me.Label19.Text = "速率支持"
        '
        'TB_PD_Ver
        '
        Me.TB_PD_Ver.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.TB_PD_Ver.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TB_PD_Ver.Location = New System.Drawing.Point(101, 493)
        Me.TB_PD_Ver.Name = "TB_PD_Ver"
        Me.TB_PD_Ver.ReadOnly = True
        Me.TB_PD_Ver.Size = New System.Drawing.Size(91, 33)
        Me.TB_PD_Ver.TabIndex = 191
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(13, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.Label18.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label18.Location = New System.Drawing.Point(49, 496)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(48, 24)
        Me.Label18.TabIndex = 190
        Me.Label18.Text = "版本"
        '
        'TB_SOP_PP
        '
        Me.TB_SOP_PP.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.TB_SOP_PP.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TB_SOP_PP.Location = New System.Drawing.Point(357, 454)
        Me.TB_SOP_PP.Name = "TB_SOP_PP"
        Me.TB_SOP_PP.ReadOnly = True
        Me.TB_SOP_PP.Size = New System.Drawing.Size(91, 33)
        Me.TB_SOP_PP.TabIndex = 189
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(13, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.Label17.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label17.Location = New System.Drawing.Point(293, 457)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(59, 24)
        Me.Label17.TabIndex = 188
        Me.Label17.Text = "SOP''"
        '
        'TB_EPR_Mode
        '
        Me.TB_EPR_Mode.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.TB_EPR_Mode.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TB_EPR_Mode.Location = New System.Drawing.Point(357, 415)
        Me.TB_EPR_Mode.Name = "TB_EPR_Mode"
        Me.TB_EPR_Mode.ReadOnly = True
        Me.TB_EPR_Mode.Size = New System.Drawing.Size(91, 33)
        Me.TB_EPR_Mode.TabIndex = 187
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(13, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.Label16.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label16.Location = New System.Drawing.Point(266, 418)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(86, 24)
        Me.Label16.TabIndex = 186
        Me.Label16.Text = "扩展功率"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(13, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.Label15.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label15.Location = New System.Drawing.Point(266, 379)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(86, 24)
        Me.Label15.TabIndex = 185
        Me.Label15.Text = "从端角色"
        '
        'TB_DeviceType
        '
        Me.TB_DeviceType.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TB_DeviceType.Location = New System.Drawing.Point(357, 376)
        Me.TB_DeviceType.Name = "TB_DeviceType"
        Me.TB_DeviceType.ReadOnly = True
        Me.TB_DeviceType.Size = New System.Drawing.Size(91, 33)
        Me.TB_DeviceType.TabIndex = 184
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(13, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.Label14.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label14.Location = New System.Drawing.Point(11, 379)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(86, 24)
        Me.Label14.TabIndex = 183
        Me.Label14.Text = "主端角色"
        '
        'TB_PlugType
        '
        Me.TB_PlugType.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.TB_PlugType.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TB_PlugType.Location = New System.Drawing.Point(356, 181)
        Me.TB_PlugType.Name = "TB_PlugType"
        Me.TB_PlugType.ReadOnly = True
        Me.TB_PlugType.Size = New System.Drawing.Size(91, 33)
        Me.TB_PlugType.TabIndex = 182
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(13, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.Label13.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(239, 184)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(113, 24)
        Me.Label13.TabIndex = 181
        Me.Label13.Text = "Type-C连接"
        '
        'TB_Voltage
        '
        Me.TB_Voltage.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.TB_Voltage.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TB_Voltage.Location = New System.Drawing.Point(357, 220)
        Me.TB_Voltage.Name = "TB_Voltage"
        Me.TB_Voltage.ReadOnly = True
        Me.TB_Voltage.Size = New System.Drawing.Size(90, 33)
        Me.TB_Voltage.TabIndex = 180
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(13, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.Label12.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(304, 223)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(48, 24)
        Me.Label12.TabIndex = 179
        Me.Label12.Text = "电压"
        '
        'BTN_V2_Data
        '
        Me.BTN_V2_Data.Font = New System.Drawing.Font("微軟正黑體", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.BTN_V2_Data.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(212, Byte), Integer), CType(CType(31, Byte), Integer))
        Me.BTN_V2_Data.Image = CType(resources.GetObject("BTN_V2_Data.Image"), System.Drawing.Image)
        Me.BTN_V2_Data.Location = New System.Drawing.Point(333, 609)
        Me.BTN_V2_Data.Name = "BTN_V2_Data"
        Me.BTN_V2_Data.Size = New System.Drawing.Size(116, 58)
        Me.BTN_V2_Data.TabIndex = 178
        Me.BTN_V2_Data.Text = "讀取"
        Me.BTN_V2_Data.UseVisualStyleBackColor = True
        '
        'TB_LineVBUS
        '
        Me.TB_LineVBUS.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.TB_LineVBUS.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TB_LineVBUS.Location = New System.Drawing.Point(101, 454)
        Me.TB_LineVBUS.Name = "TB_LineVBUS"
        Me.TB_LineVBUS.ReadOnly = True
        Me.TB_LineVBUS.Size = New System.Drawing.Size(91, 33)
        Me.TB_LineVBUS.TabIndex = 176
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(13, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.Label11.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(3, 457)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(94, 24)
        Me.Label11.TabIndex = 175
        Me.Label11.Text = "线上Vbus"
        '
        'TB_ModelOperation
        '
        Me.TB_ModelOperation.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.TB_ModelOperation.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TB_ModelOperation.Location = New System.Drawing.Point(101, 415)
        Me.TB_ModelOperation.Name = "TB_ModelOperation"
        Me.TB_ModelOperation.ReadOnly = True
        Me.TB_ModelOperation.Size = New System.Drawing.Size(91, 33)
        Me.TB_ModelOperation.TabIndex = 174
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(13, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.Label10.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(28, 418)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(69, 24)
        Me.Label10.TabIndex = 173
        Me.Label10.Text = "Model"
        '
        'TB_XID
        '
        Me.TB_XID.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.TB_XID.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TB_XID.Location = New System.Drawing.Point(101, 25)
        Me.TB_XID.Name = "TB_XID"
        Me.TB_XID.ReadOnly = True
        Me.TB_XID.Size = New System.Drawing.Size(91, 33)
        Me.TB_XID.TabIndex = 33
        '
        'TB_HostType
        '
        Me.TB_HostType.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TB_HostType.Location = New System.Drawing.Point(101, 376)
        Me.TB_HostType.Name = "TB_HostType"
        Me.TB_HostType.ReadOnly = True
        Me.TB_HostType.Size = New System.Drawing.Size(91, 33)
        Me.TB_HostType.TabIndex = 162
        '
        'TB_Termination_Type
        '
        Me.TB_Termination_Type.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.TB_Termination_Type.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TB_Termination_Type.Location = New System.Drawing.Point(101, 259)
        Me.TB_Termination_Type.Name = "TB_Termination_Type"
        Me.TB_Termination_Type.ReadOnly = True
        Me.TB_Termination_Type.Size = New System.Drawing.Size(346, 33)
        Me.TB_Termination_Type.TabIndex = 41
        '
        'TB_Length
        '
        Me.TB_Length.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.TB_Length.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TB_Length.Location = New System.Drawing.Point(101, 181)
        Me.TB_Length.Name = "TB_Length"
        Me.TB_Length.ReadOnly = True
        Me.TB_Length.Size = New System.Drawing.Size(91, 33)
        Me.TB_Length.TabIndex = 40
        '
        'TB_Current
        '
        Me.TB_Current.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.TB_Current.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TB_Current.Location = New System.Drawing.Point(101, 220)
        Me.TB_Current.Name = "TB_Current"
        Me.TB_Current.ReadOnly = True
        Me.TB_Current.Size = New System.Drawing.Size(91, 33)
        Me.TB_Current.TabIndex = 39
        '
        'TB_Vendor
        '
        Me.TB_Vendor.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.TB_Vendor.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Bold)
        Me.TB_Vendor.Location = New System.Drawing.Point(101, 142)
        Me.TB_Vendor.Name = "TB_Vendor"
        Me.TB_Vendor.ReadOnly = True
        Me.TB_Vendor.Size = New System.Drawing.Size(346, 33)
        Me.TB_Vendor.TabIndex = 38
        '
        'TB_VendorID
        '
        Me.TB_VendorID.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.TB_VendorID.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TB_VendorID.Location = New System.Drawing.Point(101, 103)
        Me.TB_VendorID.Name = "TB_VendorID"
        Me.TB_VendorID.ReadOnly = True
        Me.TB_VendorID.Size = New System.Drawing.Size(91, 33)
        Me.TB_VendorID.TabIndex = 37
        '
        'TB_FW_Ver
        '
        Me.TB_FW_Ver.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.TB_FW_Ver.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TB_FW_Ver.Location = New System.Drawing.Point(357, 64)
        Me.TB_FW_Ver.Name = "TB_FW_Ver"
        Me.TB_FW_Ver.ReadOnly = True
        Me.TB_FW_Ver.Size = New System.Drawing.Size(91, 33)
        Me.TB_FW_Ver.TabIndex = 36
        '
        'TB_HD_Ver
        '
        Me.TB_HD_Ver.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.TB_HD_Ver.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TB_HD_Ver.Location = New System.Drawing.Point(101, 64)
        Me.TB_HD_Ver.Name = "TB_HD_Ver"
        Me.TB_HD_Ver.ReadOnly = True
        Me.TB_HD_Ver.Size = New System.Drawing.Size(91, 33)
        Me.TB_HD_Ver.TabIndex = 35
        '
        'TB_bcdDevice
        '
        Me.TB_bcdDevice.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.TB_bcdDevice.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TB_bcdDevice.Location = New System.Drawing.Point(357, 25)
        Me.TB_bcdDevice.Name = "TB_bcdDevice"
        Me.TB_bcdDevice.ReadOnly = True
        Me.TB_bcdDevice.Size = New System.Drawing.Size(91, 33)
        Me.TB_bcdDevice.TabIndex = 34
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(13, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.Label7.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(49, 223)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(48, 24)
        Me.Label7.TabIndex = 30
        Me.Label7.Text = "电流"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(13, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.Label8.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(49, 184)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(48, 24)
        Me.Label8.TabIndex = 31
        Me.Label8.Text = "长度"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(13, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.Label6.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(30, 145)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(67, 24)
        Me.Label6.TabIndex = 29
        Me.Label6.Text = "制造商"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(13, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.Label9.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(11, 262)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(86, 24)
        Me.Label9.TabIndex = 32
        Me.Label9.Text = "端口类型"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(13, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.Label2.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(265, 28)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(86, 24)
        Me.Label2.TabIndex = 25
        Me.Label2.Text = "设备版本"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(13, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.Label1.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(53, 28)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(44, 24)
        Me.Label1.TabIndex = 24
        Me.Label1.Text = "XID"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(13, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.Label5.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(9, 106)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(88, 24)
        Me.Label5.TabIndex = 28
        Me.Label5.Text = "制造商ID"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(13, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.Label4.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(266, 67)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(86, 24)
        Me.Label4.TabIndex = 27
        Me.Label4.Text = "固件版本"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(13, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.Label3.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(11, 67)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(86, 24)
        Me.Label3.TabIndex = 26
        Me.Label3.Text = "硬件版本"
        '
        'EmarkerForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(474, 712)
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "EmarkerForm"
        Me.Text = "EmarkerEng"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TB_SuperSpeed As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents TB_PD_Ver As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents TB_SOP_PP As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents TB_EPR_Mode As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents TB_DeviceType As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TB_PlugType As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents TB_Voltage As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents BTN_V2_Data As System.Windows.Forms.Button
    Friend WithEvents TB_LineVBUS As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TB_ModelOperation As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TB_XID As System.Windows.Forms.TextBox
    Friend WithEvents TB_HostType As System.Windows.Forms.TextBox
    Friend WithEvents TB_Termination_Type As System.Windows.Forms.TextBox
    Friend WithEvents TB_Length As System.Windows.Forms.TextBox
    Friend WithEvents TB_Current As System.Windows.Forms.TextBox
    Friend WithEvents TB_Vendor As System.Windows.Forms.TextBox
    Friend WithEvents TB_VendorID As System.Windows.Forms.TextBox
    Friend WithEvents TB_FW_Ver As System.Windows.Forms.TextBox
    Friend WithEvents TB_HD_Ver As System.Windows.Forms.TextBox
    Friend WithEvents TB_bcdDevice As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TB_PID As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents TB_SSRX2 As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents TB_SSRX1 As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents TB_SSTX2 As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents TB_SSTX1 As System.Windows.Forms.TextBox
End Class
