Imports System.Runtime.InteropServices
Imports Microsoft.VisualBasic.FileIO

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class PCBA_Form
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

End Class
