Partial Class PCBA_Form
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'FORM 覆寫 Dispose 以清除元件清單。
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

    Private PLUG_PROMPT_STR() As String = {"測試中...", "請按下上鍵", "請按下中鍵", "請按下下鍵", "請使用短路鐵頭插入左下方蘋果口母座", "請拔除短路鐵頭", _
        "請使用C公線材連接變壓器與測試盒(左方C口母座)", "請拔除C公線材", "請使用蘋果線材連接變壓器與測試盒(左下方蘋果口母座)", "請拔除蘋果線材", _
        "請使用C公線材連接變壓器與測試盒(左方C口母座)，下方A口插入負載裝置", "請拔除負載裝置", _
        "請使用C公線材連接變壓器與測試盒(左方C口母座)，並使用C公線材連接負載裝置", "請拔除線材與負載裝置", _
        "請使用蘋果線材連接變壓器與測試盒(左下方蘋果口母座)，下方A口插入負載裝置", "請拔除負載裝置", _
        "請使用蘋果線材連接變壓器與測試盒(左下方蘋果口母座)，並使用C公線材連接負載裝置", "請拔除線材與負載裝置", _
        "測試完畢"}
    Private LB_ADC_GND(15) As Label
    Private LB_ADC_VDD(15) As Label
    Private LB_ADC_GND_Num(15) As Label
    Private LB_ADC_VDD_Num(15) As Label
End Class
