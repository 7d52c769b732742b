<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PD_Listener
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

    '注意: 以下為 Windows Form 設計工具所需的程序
    '可以使用 Windows Form 設計工具進行修改。
    '請不要使用程式碼編輯器進行修改。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()

        TextBox1 = New TextBox()
        SaveFileDialog1 = New SaveFileDialog()
        Button2 = New Button()
        Button1 = New Button()
        ListView2 = New ListView()
        ListView1 = New ListView()
        SuspendLayout()
        ' 
        ' TextBox1
        ' 
        TextBox1.Font = New Font("Calibri", 12F)
        TextBox1.Location = New Point(830, 181)
        TextBox1.Multiline = True
        TextBox1.Name = "TextBox1"
        TextBox1.ReadOnly = True
        TextBox1.Size = New Size(200, 150)
        TextBox1.TabIndex = 11
        ' 
        ' Button2
        ' 
        Button2.Location = New Point(830, 337)
        Button2.Name = "Button2"
        Button2.Size = New Size(129, 40)
        Button2.TabIndex = 10
        Button2.Text = "儲存檔案"
        Button2.UseVisualStyleBackColor = True
        ' 
        ' Button1
        ' 
        Button1.Location = New Point(830, 383)
        Button1.Name = "Button1"
        Button1.Size = New Size(129, 40)
        Button1.TabIndex = 9
        Button1.Text = "清除列表"
        Button1.UseVisualStyleBackColor = True
        ' 
        ' ListView2
        ' 
        ListView2.Font = New Font("Calibri", 12F)
        ListView2.Location = New Point(830, 12)
        ListView2.Name = "ListView2"
        ListView2.Size = New Size(200, 163)
        ListView2.TabIndex = 8
        ListView2.UseCompatibleStateImageBehavior = False
        ' 
        ' ListView1
        ' 
        ListView1.Font = New Font("Calibri", 12F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        ListView1.Location = New Point(11, 12)
        ListView1.Name = "ListView1"
        ListView1.Size = New Size(800, 400)
        ListView1.TabIndex = 7
        ListView1.UseCompatibleStateImageBehavior = False
        ' 
        ' PD_Listener
        ' 
        AutoScaleDimensions = New SizeF(6F, 12F)
        AutoScaleMode = AutoScaleMode.Font
        ClientSize = New Size(1047, 440)
        Controls.Add(TextBox1)
        Controls.Add(Button2)
        Controls.Add(Button1)
        Controls.Add(ListView2)
        Controls.Add(ListView1)
        Name = "PD_Listener"
        Text = "PD_Listener"
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents SaveFileDialog1 As SaveFileDialog
    Friend WithEvents Button2 As Button
    Friend WithEvents Button1 As Button
    Friend WithEvents ListView2 As ListView
    Friend WithEvents ListView1 As ListView
End Class
