<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class VenCheckForm
    Inherits System.Windows.Forms.Form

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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.BTN_CopyCode = New System.Windows.Forms.Button()
        Me.BTN_ExportExcel = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.LB_TestCount = New System.Windows.Forms.Label()
        Me.BTN_ClearData = New System.Windows.Forms.Button()
        Me.CB_Adapter = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.BTN_FactoryCode_Input = New System.Windows.Forms.Button()
        Me.CB_ER_Adapter = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GB_110V = New System.Windows.Forms.GroupBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.LB_110V_TestValue = New System.Windows.Forms.Label()
        Me.LB_110V_MaxValue = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.LB_110V_MinValue = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.LB_110V_ErrOption = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.LB_110V_Vendor = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GB_220V = New System.Windows.Forms.GroupBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.LB_220V_TestValue = New System.Windows.Forms.Label()
        Me.LB_220V_MaxValue = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.LB_220V_MinValue = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.LB_220V_ErrOption = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.LB_220V_Vendor = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.BTN_ERR_INFO_Input = New System.Windows.Forms.Button()
        Me.BTN_Get_EngineerCode = New System.Windows.Forms.Button()
        Me.BTN_PD_INFO_Input = New System.Windows.Forms.Button()
        Me.BTN_FactoryCode_Input_BIN = New System.Windows.Forms.Button()
        Me.BTN_AD_Test_Log = New System.Windows.Forms.Button()
        Me.BTN_TestBox_EC_Code = New System.Windows.Forms.Button()
        Me.BTN_DataCheck = New System.Windows.Forms.Button()
        Me.GB_110V.SuspendLayout()
        Me.GB_220V.SuspendLayout()
        Me.SuspendLayout()
        Me.BTN_CopyCode.Location = New System.Drawing.Point(459, 52)
        Me.BTN_CopyCode.Name = "BTN_CopyCode"
        Me.BTN_CopyCode.Size = New System.Drawing.Size(75, 23)
        Me.BTN_CopyCode.TabIndex = 0
        Me.BTN_CopyCode.Text = "複製閥值"
        Me.BTN_CopyCode.UseVisualStyleBackColor = True
        Me.BTN_ExportExcel.Location = New System.Drawing.Point(26, 81)
        Me.BTN_ExportExcel.Name = "BTN_ExportExcel"
        Me.BTN_ExportExcel.Size = New System.Drawing.Size(87, 23)
        Me.BTN_ExportExcel.TabIndex = 1
        Me.BTN_ExportExcel.Text = "輸出Excel"
        Me.BTN_ExportExcel.UseVisualStyleBackColor = True
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(24, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(89, 12)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "測試資料計數："
        Me.LB_TestCount.AutoSize = True
        Me.LB_TestCount.Location = New System.Drawing.Point(119, 22)
        Me.LB_TestCount.Name = "LB_TestCount"
        Me.LB_TestCount.Size = New System.Drawing.Size(11, 12)
        Me.LB_TestCount.TabIndex = 3
        Me.LB_TestCount.Text = "0"
        Me.BTN_ClearData.Location = New System.Drawing.Point(26, 52)
        Me.BTN_ClearData.Name = "BTN_ClearData"
        Me.BTN_ClearData.Size = New System.Drawing.Size(87, 23)
        Me.BTN_ClearData.TabIndex = 4
        Me.BTN_ClearData.Text = "清除資料"
        Me.BTN_ClearData.UseVisualStyleBackColor = True
        Me.CB_Adapter.FormattingEnabled = True
        Me.CB_Adapter.Location = New System.Drawing.Point(263, 19)
        Me.CB_Adapter.Name = "CB_Adapter"
        Me.CB_Adapter.Size = New System.Drawing.Size(271, 20)
        Me.CB_Adapter.TabIndex = 5
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(144, 22)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(113, 12)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "選擇測試的變壓器："
        Me.BTN_FactoryCode_Input.Location = New System.Drawing.Point(26, 168)
        Me.BTN_FactoryCode_Input.Name = "BTN_FactoryCode_Input"
        Me.BTN_FactoryCode_Input.Size = New System.Drawing.Size(87, 23)
        Me.BTN_FactoryCode_Input.TabIndex = 7
        Me.BTN_FactoryCode_Input.Text = "輸入工程代碼"
        Me.BTN_FactoryCode_Input.UseVisualStyleBackColor = True
        Me.CB_ER_Adapter.FormattingEnabled = True
        Me.CB_ER_Adapter.Location = New System.Drawing.Point(262, 206)
        Me.CB_ER_Adapter.Name = "CB_ER_Adapter"
        Me.CB_ER_Adapter.Size = New System.Drawing.Size(271, 20)
        Me.CB_ER_Adapter.TabIndex = 8
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(119, 209)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(137, 12)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "選擇檢視錯誤的變壓器："
        Me.GB_110V.Controls.Add(Me.Label5)
        Me.GB_110V.Controls.Add(Me.LB_110V_TestValue)
        Me.GB_110V.Controls.Add(Me.LB_110V_MaxValue)
        Me.GB_110V.Controls.Add(Me.Label8)
        Me.GB_110V.Controls.Add(Me.LB_110V_MinValue)
        Me.GB_110V.Controls.Add(Me.Label7)
        Me.GB_110V.Controls.Add(Me.LB_110V_ErrOption)
        Me.GB_110V.Controls.Add(Me.Label6)
        Me.GB_110V.Controls.Add(Me.LB_110V_Vendor)
        Me.GB_110V.Controls.Add(Me.Label4)
        Me.GB_110V.Location = New System.Drawing.Point(12, 235)
        Me.GB_110V.Name = "GB_110V"
        Me.GB_110V.Size = New System.Drawing.Size(250, 109)
        Me.GB_110V.TabIndex = 10
        Me.GB_110V.TabStop = False
        Me.GB_110V.Text = "110V"
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(6, 90)
        Me.Label5.Margin = New System.Windows.Forms.Padding(3)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(54, 12)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "TestValue:"
        Me.LB_110V_TestValue.AutoSize = True
        Me.LB_110V_TestValue.Location = New System.Drawing.Point(65, 90)
        Me.LB_110V_TestValue.Margin = New System.Windows.Forms.Padding(3)
        Me.LB_110V_TestValue.Name = "LB_110V_TestValue"
        Me.LB_110V_TestValue.Size = New System.Drawing.Size(26, 12)
        Me.LB_110V_TestValue.TabIndex = 9
        Me.LB_110V_TestValue.Text = "Text"
        Me.LB_110V_MaxValue.AutoSize = True
        Me.LB_110V_MaxValue.Location = New System.Drawing.Point(65, 72)
        Me.LB_110V_MaxValue.Margin = New System.Windows.Forms.Padding(3)
        Me.LB_110V_MaxValue.Name = "LB_110V_MaxValue"
        Me.LB_110V_MaxValue.Size = New System.Drawing.Size(26, 12)
        Me.LB_110V_MaxValue.TabIndex = 7
        Me.LB_110V_MaxValue.Text = "Text"
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(6, 72)
        Me.Label8.Margin = New System.Windows.Forms.Padding(3)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(56, 12)
        Me.Label8.TabIndex = 6
        Me.Label8.Text = "MaxValue:"
        Me.LB_110V_MinValue.AutoSize = True
        Me.LB_110V_MinValue.Location = New System.Drawing.Point(66, 54)
        Me.LB_110V_MinValue.Margin = New System.Windows.Forms.Padding(3)
        Me.LB_110V_MinValue.Name = "LB_110V_MinValue"
        Me.LB_110V_MinValue.Size = New System.Drawing.Size(26, 12)
        Me.LB_110V_MinValue.TabIndex = 5
        Me.LB_110V_MinValue.Text = "Text"
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(6, 54)
        Me.Label7.Margin = New System.Windows.Forms.Padding(3)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(54, 12)
        Me.Label7.TabIndex = 4
        Me.Label7.Text = "MinValue:"
        Me.LB_110V_ErrOption.AutoSize = True
        Me.LB_110V_ErrOption.Location = New System.Drawing.Point(67, 36)
        Me.LB_110V_ErrOption.Margin = New System.Windows.Forms.Padding(3)
        Me.LB_110V_ErrOption.Name = "LB_110V_ErrOption"
        Me.LB_110V_ErrOption.Size = New System.Drawing.Size(26, 12)
        Me.LB_110V_ErrOption.TabIndex = 3
        Me.LB_110V_ErrOption.Text = "Text"
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(6, 36)
        Me.Label6.Margin = New System.Windows.Forms.Padding(3)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(55, 12)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "ErrOption:"
        Me.LB_110V_Vendor.AutoSize = True
        Me.LB_110V_Vendor.Location = New System.Drawing.Point(55, 18)
        Me.LB_110V_Vendor.Margin = New System.Windows.Forms.Padding(3)
        Me.LB_110V_Vendor.Name = "LB_110V_Vendor"
        Me.LB_110V_Vendor.Size = New System.Drawing.Size(26, 12)
        Me.LB_110V_Vendor.TabIndex = 1
        Me.LB_110V_Vendor.Text = "Text"
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(6, 18)
        Me.Label4.Margin = New System.Windows.Forms.Padding(3)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(43, 12)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Vendor:"
        Me.GB_220V.Controls.Add(Me.Label10)
        Me.GB_220V.Controls.Add(Me.LB_220V_TestValue)
        Me.GB_220V.Controls.Add(Me.LB_220V_MaxValue)
        Me.GB_220V.Controls.Add(Me.Label9)
        Me.GB_220V.Controls.Add(Me.LB_220V_MinValue)
        Me.GB_220V.Controls.Add(Me.Label11)
        Me.GB_220V.Controls.Add(Me.LB_220V_ErrOption)
        Me.GB_220V.Controls.Add(Me.Label13)
        Me.GB_220V.Controls.Add(Me.LB_220V_Vendor)
        Me.GB_220V.Controls.Add(Me.Label15)
        Me.GB_220V.Location = New System.Drawing.Point(283, 235)
        Me.GB_220V.Name = "GB_220V"
        Me.GB_220V.Size = New System.Drawing.Size(250, 109)
        Me.GB_220V.TabIndex = 11
        Me.GB_220V.TabStop = False
        Me.GB_220V.Text = "220V"
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(6, 90)
        Me.Label10.Margin = New System.Windows.Forms.Padding(3)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(54, 12)
        Me.Label10.TabIndex = 12
        Me.Label10.Text = "TestValue:"
        Me.LB_220V_TestValue.AutoSize = True
        Me.LB_220V_TestValue.Location = New System.Drawing.Point(65, 90)
        Me.LB_220V_TestValue.Margin = New System.Windows.Forms.Padding(3)
        Me.LB_220V_TestValue.Name = "LB_220V_TestValue"
        Me.LB_220V_TestValue.Size = New System.Drawing.Size(26, 12)
        Me.LB_220V_TestValue.TabIndex = 11
        Me.LB_220V_TestValue.Text = "Text"
        Me.LB_220V_MaxValue.AutoSize = True
        Me.LB_220V_MaxValue.Location = New System.Drawing.Point(65, 72)
        Me.LB_220V_MaxValue.Margin = New System.Windows.Forms.Padding(3)
        Me.LB_220V_MaxValue.Name = "LB_220V_MaxValue"
        Me.LB_220V_MaxValue.Size = New System.Drawing.Size(26, 12)
        Me.LB_220V_MaxValue.TabIndex = 7
        Me.LB_220V_MaxValue.Text = "Text"
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(6, 72)
        Me.Label9.Margin = New System.Windows.Forms.Padding(3)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(56, 12)
        Me.Label9.TabIndex = 6
        Me.Label9.Text = "MaxValue:"
        Me.LB_220V_MinValue.AutoSize = True
        Me.LB_220V_MinValue.Location = New System.Drawing.Point(66, 54)
        Me.LB_220V_MinValue.Margin = New System.Windows.Forms.Padding(3)
        Me.LB_220V_MinValue.Name = "LB_220V_MinValue"
        Me.LB_220V_MinValue.Size = New System.Drawing.Size(26, 12)
        Me.LB_220V_MinValue.TabIndex = 5
        Me.LB_220V_MinValue.Text = "Text"
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(6, 54)
        Me.Label11.Margin = New System.Windows.Forms.Padding(3)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(54, 12)
        Me.Label11.TabIndex = 4
        Me.Label11.Text = "MinValue:"
        Me.LB_220V_ErrOption.AutoSize = True
        Me.LB_220V_ErrOption.Location = New System.Drawing.Point(67, 36)
        Me.LB_220V_ErrOption.Margin = New System.Windows.Forms.Padding(3)
        Me.LB_220V_ErrOption.Name = "LB_220V_ErrOption"
        Me.LB_220V_ErrOption.Size = New System.Drawing.Size(26, 12)
        Me.LB_220V_ErrOption.TabIndex = 3
        Me.LB_220V_ErrOption.Text = "Text"
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(6, 36)
        Me.Label13.Margin = New System.Windows.Forms.Padding(3)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(55, 12)
        Me.Label13.TabIndex = 2
        Me.Label13.Text = "ErrOption:"
        Me.LB_220V_Vendor.AutoSize = True
        Me.LB_220V_Vendor.Location = New System.Drawing.Point(55, 18)
        Me.LB_220V_Vendor.Margin = New System.Windows.Forms.Padding(3)
        Me.LB_220V_Vendor.Name = "LB_220V_Vendor"
        Me.LB_220V_Vendor.Size = New System.Drawing.Size(26, 12)
        Me.LB_220V_Vendor.TabIndex = 1
        Me.LB_220V_Vendor.Text = "Text"
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(6, 18)
        Me.Label15.Margin = New System.Windows.Forms.Padding(3)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(43, 12)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "Vendor:"
        Me.BTN_ERR_INFO_Input.Location = New System.Drawing.Point(26, 203)
        Me.BTN_ERR_INFO_Input.Name = "BTN_ERR_INFO_Input"
        Me.BTN_ERR_INFO_Input.Size = New System.Drawing.Size(87, 23)
        Me.BTN_ERR_INFO_Input.TabIndex = 12
        Me.BTN_ERR_INFO_Input.Text = "匯入錯誤數據"
        Me.BTN_ERR_INFO_Input.UseVisualStyleBackColor = True
        Me.BTN_Get_EngineerCode.Location = New System.Drawing.Point(26, 139)
        Me.BTN_Get_EngineerCode.Name = "BTN_Get_EngineerCode"
        Me.BTN_Get_EngineerCode.Size = New System.Drawing.Size(87, 23)
        Me.BTN_Get_EngineerCode.TabIndex = 13
        Me.BTN_Get_EngineerCode.Text = "要求測試結果"
        Me.BTN_Get_EngineerCode.UseVisualStyleBackColor = True
        Me.BTN_PD_INFO_Input.Location = New System.Drawing.Point(243, 168)
        Me.BTN_PD_INFO_Input.Name = "BTN_PD_INFO_Input"
        Me.BTN_PD_INFO_Input.Size = New System.Drawing.Size(121, 23)
        Me.BTN_PD_INFO_Input.TabIndex = 14
        Me.BTN_PD_INFO_Input.Text = "輸入PD_INFO_Bin"
        Me.BTN_PD_INFO_Input.UseVisualStyleBackColor = True
        Me.BTN_FactoryCode_Input_BIN.Location = New System.Drawing.Point(119, 168)
        Me.BTN_FactoryCode_Input_BIN.Name = "BTN_FactoryCode_Input_BIN"
        Me.BTN_FactoryCode_Input_BIN.Size = New System.Drawing.Size(121, 23)
        Me.BTN_FactoryCode_Input_BIN.TabIndex = 15
        Me.BTN_FactoryCode_Input_BIN.Text = "輸入工程代碼_Bin"
        Me.BTN_FactoryCode_Input_BIN.UseVisualStyleBackColor = True
        Me.BTN_AD_Test_Log.Location = New System.Drawing.Point(370, 168)
        Me.BTN_AD_Test_Log.Name = "BTN_AD_Test_Log"
        Me.BTN_AD_Test_Log.Size = New System.Drawing.Size(145, 23)
        Me.BTN_AD_Test_Log.TabIndex = 16
        Me.BTN_AD_Test_Log.Text = "輸入AD_Test_Log_Bin"
        Me.BTN_AD_Test_Log.UseVisualStyleBackColor = True
        Me.BTN_TestBox_EC_Code.Location = New System.Drawing.Point(121, 139)
        Me.BTN_TestBox_EC_Code.Name = "BTN_TestBox_EC_Code"
        Me.BTN_TestBox_EC_Code.Size = New System.Drawing.Size(121, 23)
        Me.BTN_TestBox_EC_Code.TabIndex = 17
        Me.BTN_TestBox_EC_Code.Text = "輸入測試盒工程代碼"
        Me.BTN_TestBox_EC_Code.UseVisualStyleBackColor = True
        Me.BTN_DataCheck.Location = New System.Drawing.Point(26, 110)
        Me.BTN_DataCheck.Name = "BTN_DataCheck"
        Me.BTN_DataCheck.Size = New System.Drawing.Size(87, 23)
        Me.BTN_DataCheck.TabIndex = 19
        Me.BTN_DataCheck.Text = "韌體驗證"
        Me.BTN_DataCheck.UseVisualStyleBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(546, 351)
        Me.Controls.Add(Me.BTN_DataCheck)
        Me.Controls.Add(Me.BTN_TestBox_EC_Code)
        Me.Controls.Add(Me.BTN_AD_Test_Log)
        Me.Controls.Add(Me.BTN_FactoryCode_Input_BIN)
        Me.Controls.Add(Me.BTN_PD_INFO_Input)
        Me.Controls.Add(Me.BTN_Get_EngineerCode)
        Me.Controls.Add(Me.BTN_ERR_INFO_Input)
        Me.Controls.Add(Me.GB_220V)
        Me.Controls.Add(Me.GB_110V)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.CB_ER_Adapter)
        Me.Controls.Add(Me.BTN_FactoryCode_Input)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.CB_Adapter)
        Me.Controls.Add(Me.BTN_ClearData)
        Me.Controls.Add(Me.LB_TestCount)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.BTN_ExportExcel)
        Me.Controls.Add(Me.BTN_CopyCode)
        Me.Name = "VenCheckForm"
        Me.Text = "VenCheckForm"
        Me.GB_110V.ResumeLayout(False)
        Me.GB_110V.PerformLayout()
        Me.GB_220V.ResumeLayout(False)
        Me.GB_220V.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents BTN_CopyCode As System.Windows.Forms.Button
    Friend WithEvents BTN_ExportExcel As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LB_TestCount As System.Windows.Forms.Label
    Friend WithEvents BTN_ClearData As System.Windows.Forms.Button
    Friend WithEvents CB_Adapter As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents BTN_FactoryCode_Input As System.Windows.Forms.Button
    Friend WithEvents CB_ER_Adapter As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GB_110V As System.Windows.Forms.GroupBox
    Friend WithEvents LB_110V_MaxValue As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents LB_110V_MinValue As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents LB_110V_ErrOption As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents LB_110V_Vendor As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents GB_220V As System.Windows.Forms.GroupBox
    Friend WithEvents LB_220V_MaxValue As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents LB_220V_MinValue As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents LB_220V_ErrOption As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents LB_220V_Vendor As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents BTN_ERR_INFO_Input As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents LB_110V_TestValue As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents LB_220V_TestValue As System.Windows.Forms.Label
    Friend WithEvents BTN_Get_EngineerCode As System.Windows.Forms.Button
    Friend WithEvents BTN_PD_INFO_Input As System.Windows.Forms.Button
    Friend WithEvents BTN_FactoryCode_Input_BIN As System.Windows.Forms.Button
    Friend WithEvents BTN_AD_Test_Log As System.Windows.Forms.Button
    Friend WithEvents BTN_TestBox_EC_Code As System.Windows.Forms.Button
    Friend WithEvents BTN_DataCheck As System.Windows.Forms.Button
End Class
