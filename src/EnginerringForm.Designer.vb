<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EnginerringForm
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

    '注意:  以下為 Windows Form 設計工具所需的程序
    '可以使用 Windows Form 設計工具進行修改。
    '請不要使用程式碼編輯器進行修改。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EnginerringForm))
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.BTN_DataCheck = New System.Windows.Forms.Button()
        Me.TB_SMA_3 = New System.Windows.Forms.TextBox()
        Me.TB_SMA_2 = New System.Windows.Forms.TextBox()
        Me.TB_SMA_1 = New System.Windows.Forms.TextBox()
        Me.TB_SMA = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Btn_Org = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.PB_Score_H1 = New System.Windows.Forms.PictureBox()
        Me.PB_Score_H3 = New System.Windows.Forms.PictureBox()
        Me.PB_Score_H2 = New System.Windows.Forms.PictureBox()
        Me.TB_Description = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TB_ProductCode = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TB_ASN_3 = New System.Windows.Forms.TextBox()
        Me.TB_ASN_2 = New System.Windows.Forms.TextBox()
        Me.TB_ASN_1 = New System.Windows.Forms.TextBox()
        Me.TB_MSN_3 = New System.Windows.Forms.TextBox()
        Me.TB_MSN_2 = New System.Windows.Forms.TextBox()
        Me.TB_MSN_1 = New System.Windows.Forms.TextBox()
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
        Me.BTN_Decrept = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ListBox5 = New System.Windows.Forms.ListBox()
        Me.ListBox4 = New System.Windows.Forms.ListBox()
        Me.ListBox3 = New System.Windows.Forms.ListBox()
        Me.ListBox2 = New System.Windows.Forms.ListBox()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.ListBox6 = New System.Windows.Forms.ListBox()
        Me.ListBox7 = New System.Windows.Forms.ListBox()
        Me.ListBox8 = New System.Windows.Forms.ListBox()
        Me.TabControl1.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.PB_Score_H1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB_Score_H3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB_Score_H2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Left
        Me.TabControl1.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(521, 762)
        Me.TabControl1.TabIndex = 165
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(13, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.TabPage3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.TabPage3.Controls.Add(Me.BTN_DataCheck)
        Me.TabPage3.Controls.Add(Me.TB_SMA_3)
        Me.TabPage3.Controls.Add(Me.TB_SMA_2)
        Me.TabPage3.Controls.Add(Me.TB_SMA_1)
        Me.TabPage3.Controls.Add(Me.TB_SMA)
        Me.TabPage3.Controls.Add(Me.Label12)
        Me.TabPage3.Controls.Add(Me.Btn_Org)
        Me.TabPage3.Controls.Add(Me.Panel1)
        Me.TabPage3.Controls.Add(Me.TB_Description)
        Me.TabPage3.Controls.Add(Me.Label11)
        Me.TabPage3.Controls.Add(Me.TB_ProductCode)
        Me.TabPage3.Controls.Add(Me.Label10)
        Me.TabPage3.Controls.Add(Me.TB_ASN_3)
        Me.TabPage3.Controls.Add(Me.TB_ASN_2)
        Me.TabPage3.Controls.Add(Me.TB_ASN_1)
        Me.TabPage3.Controls.Add(Me.TB_MSN_3)
        Me.TabPage3.Controls.Add(Me.TB_MSN_2)
        Me.TabPage3.Controls.Add(Me.TB_MSN_1)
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
        Me.TabPage3.Controls.Add(Me.BTN_Decrept)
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
        Me.TabPage3.Size = New System.Drawing.Size(513, 725)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "解密"
        '
        'BTN_DataCheck
        '
        Me.BTN_DataCheck.Font = New System.Drawing.Font("微軟正黑體", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.BTN_DataCheck.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(212, Byte), Integer), CType(CType(31, Byte), Integer))
        Me.BTN_DataCheck.Image = CType(resources.GetObject("BTN_DataCheck.Image"), System.Drawing.Image)
        Me.BTN_DataCheck.Location = New System.Drawing.Point(101, 468)
        Me.BTN_DataCheck.Name = "BTN_DataCheck"
        Me.BTN_DataCheck.Size = New System.Drawing.Size(143, 58)
        Me.BTN_DataCheck.TabIndex = 184
        Me.BTN_DataCheck.Text = "韌體驗證"
        Me.BTN_DataCheck.UseVisualStyleBackColor = True
        '
        'TB_SMA_3
        '
        Me.TB_SMA_3.Location = New System.Drawing.Point(447, 219)
        Me.TB_SMA_3.Name = "TB_SMA_3"
        Me.TB_SMA_3.Size = New System.Drawing.Size(42, 33)
        Me.TB_SMA_3.TabIndex = 183
        '
        'TB_SMA_2
        '
        Me.TB_SMA_2.Location = New System.Drawing.Point(400, 219)
        Me.TB_SMA_2.Name = "TB_SMA_2"
        Me.TB_SMA_2.Size = New System.Drawing.Size(42, 33)
        Me.TB_SMA_2.TabIndex = 182
        '
        'TB_SMA_1
        '
        Me.TB_SMA_1.Location = New System.Drawing.Point(353, 219)
        Me.TB_SMA_1.Name = "TB_SMA_1"
        Me.TB_SMA_1.Size = New System.Drawing.Size(42, 33)
        Me.TB_SMA_1.TabIndex = 181
        '
        'TB_SMA
        '
        Me.TB_SMA.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.TB_SMA.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TB_SMA.Location = New System.Drawing.Point(101, 219)
        Me.TB_SMA.Name = "TB_SMA"
        Me.TB_SMA.ReadOnly = True
        Me.TB_SMA.Size = New System.Drawing.Size(245, 33)
        Me.TB_SMA.TabIndex = 180
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(13, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.Label12.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(43, 222)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(54, 24)
        Me.Label12.TabIndex = 179
        Me.Label12.Text = "SMA"
        '
        'Btn_Org
        '
        Me.Btn_Org.Font = New System.Drawing.Font("微軟正黑體", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Btn_Org.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(212, Byte), Integer), CType(CType(31, Byte), Integer))
        Me.Btn_Org.Image = CType(resources.GetObject("Btn_Org.Image"), System.Drawing.Image)
        Me.Btn_Org.Location = New System.Drawing.Point(101, 394)
        Me.Btn_Org.Name = "Btn_Org"
        Me.Btn_Org.Size = New System.Drawing.Size(64, 58)
        Me.Btn_Org.TabIndex = 178
        Me.Btn_Org.Text = "源碼"
        Me.Btn_Org.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.PB_Score_H1)
        Me.Panel1.Controls.Add(Me.PB_Score_H3)
        Me.Panel1.Controls.Add(Me.PB_Score_H2)
        Me.Panel1.Location = New System.Drawing.Point(294, 379)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(129, 76)
        Me.Panel1.TabIndex = 177
        '
        'PB_Score_H1
        '
        Me.PB_Score_H1.Location = New System.Drawing.Point(85, 3)
        Me.PB_Score_H1.Name = "PB_Score_H1"
        Me.PB_Score_H1.Size = New System.Drawing.Size(41, 70)
        Me.PB_Score_H1.TabIndex = 163
        Me.PB_Score_H1.TabStop = False
        '
        'PB_Score_H3
        '
        Me.PB_Score_H3.Location = New System.Drawing.Point(3, 3)
        Me.PB_Score_H3.Name = "PB_Score_H3"
        Me.PB_Score_H3.Size = New System.Drawing.Size(41, 70)
        Me.PB_Score_H3.TabIndex = 165
        Me.PB_Score_H3.TabStop = False
        '
        'PB_Score_H2
        '
        Me.PB_Score_H2.Location = New System.Drawing.Point(44, 3)
        Me.PB_Score_H2.Name = "PB_Score_H2"
        Me.PB_Score_H2.Size = New System.Drawing.Size(41, 70)
        Me.PB_Score_H2.TabIndex = 164
        Me.PB_Score_H2.TabStop = False
        '
        'TB_Description
        '
        Me.TB_Description.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.TB_Description.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TB_Description.Location = New System.Drawing.Point(101, 336)
        Me.TB_Description.Name = "TB_Description"
        Me.TB_Description.ReadOnly = True
        Me.TB_Description.Size = New System.Drawing.Size(322, 33)
        Me.TB_Description.TabIndex = 176
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(13, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.Label11.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(51, 339)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(48, 24)
        Me.Label11.TabIndex = 175
        Me.Label11.Text = "描述"
        '
        'TB_ProductCode
        '
        Me.TB_ProductCode.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.TB_ProductCode.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TB_ProductCode.Location = New System.Drawing.Point(101, 297)
        Me.TB_ProductCode.Name = "TB_ProductCode"
        Me.TB_ProductCode.ReadOnly = True
        Me.TB_ProductCode.Size = New System.Drawing.Size(322, 33)
        Me.TB_ProductCode.TabIndex = 174
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(13, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.Label10.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(13, 300)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(86, 24)
        Me.Label10.TabIndex = 173
        Me.Label10.Text = "產品代號"
        '
        'TB_ASN_3
        '
        Me.TB_ASN_3.Location = New System.Drawing.Point(447, 141)
        Me.TB_ASN_3.Name = "TB_ASN_3"
        Me.TB_ASN_3.Size = New System.Drawing.Size(42, 33)
        Me.TB_ASN_3.TabIndex = 172
        '
        'TB_ASN_2
        '
        Me.TB_ASN_2.Location = New System.Drawing.Point(400, 141)
        Me.TB_ASN_2.Name = "TB_ASN_2"
        Me.TB_ASN_2.Size = New System.Drawing.Size(42, 33)
        Me.TB_ASN_2.TabIndex = 171
        '
        'TB_ASN_1
        '
        Me.TB_ASN_1.Location = New System.Drawing.Point(353, 141)
        Me.TB_ASN_1.Name = "TB_ASN_1"
        Me.TB_ASN_1.Size = New System.Drawing.Size(42, 33)
        Me.TB_ASN_1.TabIndex = 170
        '
        'TB_MSN_3
        '
        Me.TB_MSN_3.Location = New System.Drawing.Point(447, 180)
        Me.TB_MSN_3.Name = "TB_MSN_3"
        Me.TB_MSN_3.Size = New System.Drawing.Size(42, 33)
        Me.TB_MSN_3.TabIndex = 169
        '
        'TB_MSN_2
        '
        Me.TB_MSN_2.Location = New System.Drawing.Point(400, 180)
        Me.TB_MSN_2.Name = "TB_MSN_2"
        Me.TB_MSN_2.Size = New System.Drawing.Size(42, 33)
        Me.TB_MSN_2.TabIndex = 168
        '
        'TB_MSN_1
        '
        Me.TB_MSN_1.Location = New System.Drawing.Point(353, 180)
        Me.TB_MSN_1.Name = "TB_MSN_1"
        Me.TB_MSN_1.Size = New System.Drawing.Size(42, 33)
        Me.TB_MSN_1.TabIndex = 167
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
        Me.TB_PW_RESULT.Location = New System.Drawing.Point(272, 258)
        Me.TB_PW_RESULT.Name = "TB_PW_RESULT"
        Me.TB_PW_RESULT.Size = New System.Drawing.Size(151, 33)
        Me.TB_PW_RESULT.TabIndex = 162
        '
        'TB_RESULT
        '
        Me.TB_RESULT.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.TB_RESULT.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TB_RESULT.Location = New System.Drawing.Point(101, 258)
        Me.TB_RESULT.Name = "TB_RESULT"
        Me.TB_RESULT.ReadOnly = True
        Me.TB_RESULT.Size = New System.Drawing.Size(153, 33)
        Me.TB_RESULT.TabIndex = 41
        '
        'TB_ASN
        '
        Me.TB_ASN.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.TB_ASN.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TB_ASN.Location = New System.Drawing.Point(101, 141)
        Me.TB_ASN.Name = "TB_ASN"
        Me.TB_ASN.ReadOnly = True
        Me.TB_ASN.Size = New System.Drawing.Size(245, 33)
        Me.TB_ASN.TabIndex = 40
        '
        'TB_MSN
        '
        Me.TB_MSN.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.TB_MSN.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TB_MSN.Location = New System.Drawing.Point(101, 180)
        Me.TB_MSN.Name = "TB_MSN"
        Me.TB_MSN.ReadOnly = True
        Me.TB_MSN.Size = New System.Drawing.Size(245, 33)
        Me.TB_MSN.TabIndex = 39
        '
        'TB_IDSN
        '
        Me.TB_IDSN.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.TB_IDSN.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Bold)
        Me.TB_IDSN.Location = New System.Drawing.Point(101, 102)
        Me.TB_IDSN.Name = "TB_IDSN"
        Me.TB_IDSN.ReadOnly = True
        Me.TB_IDSN.Size = New System.Drawing.Size(322, 33)
        Me.TB_IDSN.TabIndex = 38
        '
        'TB_AV
        '
        Me.TB_AV.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.TB_AV.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TB_AV.Location = New System.Drawing.Point(381, 63)
        Me.TB_AV.Name = "TB_AV"
        Me.TB_AV.ReadOnly = True
        Me.TB_AV.Size = New System.Drawing.Size(42, 33)
        Me.TB_AV.TabIndex = 37
        '
        'TB_REV
        '
        Me.TB_REV.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.TB_REV.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TB_REV.Location = New System.Drawing.Point(292, 63)
        Me.TB_REV.Name = "TB_REV"
        Me.TB_REV.ReadOnly = True
        Me.TB_REV.Size = New System.Drawing.Size(42, 33)
        Me.TB_REV.TabIndex = 36
        '
        'TB_PID
        '
        Me.TB_PID.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.TB_PID.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TB_PID.Location = New System.Drawing.Point(193, 63)
        Me.TB_PID.Name = "TB_PID"
        Me.TB_PID.ReadOnly = True
        Me.TB_PID.Size = New System.Drawing.Size(42, 33)
        Me.TB_PID.TabIndex = 35
        '
        'TB_VID
        '
        Me.TB_VID.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.TB_VID.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TB_VID.Location = New System.Drawing.Point(101, 63)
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
        Me.Label7.Location = New System.Drawing.Point(43, 183)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(56, 24)
        Me.Label7.TabIndex = 30
        Me.Label7.Text = "MSN"
        '
        'BTN_Decrept
        '
        Me.BTN_Decrept.Font = New System.Drawing.Font("微軟正黑體", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.BTN_Decrept.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(212, Byte), Integer), CType(CType(31, Byte), Integer))
        Me.BTN_Decrept.Image = CType(resources.GetObject("BTN_Decrept.Image"), System.Drawing.Image)
        Me.BTN_Decrept.Location = New System.Drawing.Point(180, 394)
        Me.BTN_Decrept.Name = "BTN_Decrept"
        Me.BTN_Decrept.Size = New System.Drawing.Size(64, 58)
        Me.BTN_Decrept.TabIndex = 0
        Me.BTN_Decrept.Text = "解密"
        Me.BTN_Decrept.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(13, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.Label8.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(48, 145)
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
        Me.Label6.Location = New System.Drawing.Point(36, 106)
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
        Me.Label9.Location = New System.Drawing.Point(32, 262)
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
        Me.Label2.Location = New System.Drawing.Point(55, 67)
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
        Me.Label5.Location = New System.Drawing.Point(341, 67)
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
        Me.Label4.Location = New System.Drawing.Point(242, 67)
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
        Me.Label3.Location = New System.Drawing.Point(149, 67)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(43, 24)
        Me.Label3.TabIndex = 26
        Me.Label3.Text = "PID"
        '
        'ListBox5
        '
        Me.ListBox5.FormattingEnabled = True
        Me.ListBox5.ItemHeight = 12
        Me.ListBox5.Location = New System.Drawing.Point(523, 540)
        Me.ListBox5.Name = "ListBox5"
        Me.ListBox5.Size = New System.Drawing.Size(187, 220)
        Me.ListBox5.TabIndex = 175
        '
        'ListBox4
        '
        Me.ListBox4.FormattingEnabled = True
        Me.ListBox4.ItemHeight = 12
        Me.ListBox4.Location = New System.Drawing.Point(523, 375)
        Me.ListBox4.Name = "ListBox4"
        Me.ListBox4.Size = New System.Drawing.Size(382, 160)
        Me.ListBox4.TabIndex = 174
        '
        'ListBox3
        '
        Me.ListBox3.FormattingEnabled = True
        Me.ListBox3.ItemHeight = 12
        Me.ListBox3.Location = New System.Drawing.Point(717, 199)
        Me.ListBox3.Name = "ListBox3"
        Me.ListBox3.Size = New System.Drawing.Size(188, 76)
        Me.ListBox3.TabIndex = 173
        '
        'ListBox2
        '
        Me.ListBox2.FormattingEnabled = True
        Me.ListBox2.ItemHeight = 12
        Me.ListBox2.Location = New System.Drawing.Point(523, 199)
        Me.ListBox2.Name = "ListBox2"
        Me.ListBox2.Size = New System.Drawing.Size(188, 172)
        Me.ListBox2.TabIndex = 172
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.ItemHeight = 12
        Me.ListBox1.Location = New System.Drawing.Point(523, 33)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(188, 160)
        Me.ListBox1.TabIndex = 171
        '
        'ListBox6
        '
        Me.ListBox6.FormattingEnabled = True
        Me.ListBox6.ItemHeight = 12
        Me.ListBox6.Location = New System.Drawing.Point(717, 33)
        Me.ListBox6.Name = "ListBox6"
        Me.ListBox6.Size = New System.Drawing.Size(187, 160)
        Me.ListBox6.TabIndex = 176
        '
        'ListBox7
        '
        Me.ListBox7.FormattingEnabled = True
        Me.ListBox7.ItemHeight = 12
        Me.ListBox7.Location = New System.Drawing.Point(718, 281)
        Me.ListBox7.Name = "ListBox7"
        Me.ListBox7.Size = New System.Drawing.Size(187, 88)
        Me.ListBox7.TabIndex = 177
        '
        'ListBox8
        '
        Me.ListBox8.FormattingEnabled = True
        Me.ListBox8.ItemHeight = 12
        Me.ListBox8.Location = New System.Drawing.Point(716, 540)
        Me.ListBox8.Name = "ListBox8"
        Me.ListBox8.Size = New System.Drawing.Size(187, 220)
        Me.ListBox8.TabIndex = 178
        '
        'EnginerringForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(916, 762)
        Me.Controls.Add(Me.ListBox8)
        Me.Controls.Add(Me.ListBox7)
        Me.Controls.Add(Me.ListBox6)
        Me.Controls.Add(Me.ListBox5)
        Me.Controls.Add(Me.ListBox4)
        Me.Controls.Add(Me.ListBox3)
        Me.Controls.Add(Me.ListBox2)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "EnginerringForm"
        Me.Text = "EnginerringForm"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        CType(Me.PB_Score_H1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB_Score_H3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB_Score_H2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TB_Description As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TB_ProductCode As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TB_ASN_3 As System.Windows.Forms.TextBox
    Friend WithEvents TB_ASN_2 As System.Windows.Forms.TextBox
    Friend WithEvents TB_ASN_1 As System.Windows.Forms.TextBox
    Friend WithEvents TB_MSN_3 As System.Windows.Forms.TextBox
    Friend WithEvents TB_MSN_2 As System.Windows.Forms.TextBox
    Friend WithEvents TB_MSN_1 As System.Windows.Forms.TextBox
    Friend WithEvents TB_CHIP_ID As System.Windows.Forms.TextBox
    Friend WithEvents TB_PW_RESULT As System.Windows.Forms.TextBox
    Friend WithEvents TB_RESULT As System.Windows.Forms.TextBox
    Friend WithEvents TB_ASN As System.Windows.Forms.TextBox
    Friend WithEvents TB_MSN As System.Windows.Forms.TextBox
    Friend WithEvents TB_IDSN As System.Windows.Forms.TextBox
    Friend WithEvents TB_AV As System.Windows.Forms.TextBox
    Friend WithEvents TB_REV As System.Windows.Forms.TextBox
    Friend WithEvents TB_PID As System.Windows.Forms.TextBox
    Friend WithEvents TB_VID As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents BTN_Decrept As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ListBox5 As System.Windows.Forms.ListBox
    Friend WithEvents ListBox4 As System.Windows.Forms.ListBox
    Friend WithEvents ListBox3 As System.Windows.Forms.ListBox
    Friend WithEvents ListBox2 As System.Windows.Forms.ListBox
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents PB_Score_H1 As System.Windows.Forms.PictureBox
    Friend WithEvents PB_Score_H3 As System.Windows.Forms.PictureBox
    Friend WithEvents PB_Score_H2 As System.Windows.Forms.PictureBox
    Friend WithEvents ListBox6 As System.Windows.Forms.ListBox
    Friend WithEvents Btn_Org As System.Windows.Forms.Button
    Friend WithEvents ListBox7 As System.Windows.Forms.ListBox
    Friend WithEvents ListBox8 As System.Windows.Forms.ListBox
    Friend WithEvents TB_SMA_3 As System.Windows.Forms.TextBox
    Friend WithEvents TB_SMA_2 As System.Windows.Forms.TextBox
    Friend WithEvents TB_SMA_1 As System.Windows.Forms.TextBox
    Friend WithEvents TB_SMA As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents BTN_DataCheck As System.Windows.Forms.Button
End Class
