''' <summary>
''' Declares user32 functions for finding windows, reading their text and class, and sending
''' messages and keystrokes, along with the message, button, combobox and virtual-key constants they
''' take. Window handles are passed as Integer throughout. FindObj searches a window's descendants
''' depth-first with FindWindowEx. It matches each title by prefix and, optionally, the class name
''' by equality, and it uses the ByRef NextV counter, shared across the recursion, to skip earlier
''' matches. GetName reads a window's text by sending WM_GETTEXT into a StringBuilder buffer.
''' </summary>
Public Class WinAPI

    'FindWindow
    Public Declare Function FindWindow Lib "user32" Alias "FindWindowA" (ByVal lpClassName As String, ByVal lpWindowName As String) As Integer
    '查找窗体ID
    'lpClassName:窗口类名,没有为0
    'lpWindowName:窗口标题, 没有为0

    '注意find窗体不区分大小写
    'FindWindowEx
    Public Declare Function FindWindowEx Lib "user32.dll" Alias "FindWindowExA" (ByVal hwndParent As Integer, ByVal hwndChildAfter As Integer, ByVal lpszClass As String, ByVal lpszWindow As String) As Integer
    'FindWindowEx函数能返回符合条件的下个窗体
    'hwndParent : 父对象，如果为零,只搜索hwndChildAfter后面的窗体。
    'hwndChildAfter : 下一个从此窗体之后开始寻找，如果为零，从第一个子窗体找起。
    'lpszClass : 类名称，如果为零，所有类符合。
    'lpszWindow : 窗口标题，如果为零，所有窗口标题符合

    Const WM_ACTIVATE As Integer = 6
    Public Const WM_CLOSE As Integer = 16
    Public Const WM_SETTEXT As Integer = &HC
    Public Const WM_GETTEXT As Integer = &HD
    Public Const WM_LBUTTONDOWN As Integer = &H201
    Public Const WM_LBUTTONUP As Integer = &H202
    ''' <summary>
    ''' SendMessage waits until the target window has processed the message and returns its result,
    ''' while PostMessage only queues the message and returns at once.
    ''' </summary>
    Declare Function SendMessage Lib "user32" Alias "SendMessageA" (ByVal hwnd As Integer, ByVal Msg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer
    ''' <summary>
    ''' This overload of SendMessageA passes a StringBuilder as lParam, so a message such as
    ''' WM_GETTEXT can write text into the caller's buffer.
    ''' </summary>
    Declare Function SendMessageByStringBuilder Lib "user32" Alias "SendMessageA" (ByVal hwnd As Integer, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As System.Text.StringBuilder) As Integer
    Declare Function PostMessage Lib "user32" Alias "PostMessageA" (ByVal hwnd As Integer, ByVal Msg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer
    '发送信息给目标窗体


    Public Const WM_PASTE As Integer = &H302
    Public Const WM_KEYDOWN As Integer = &H100
    Public Const WM_KEYUP As Integer = &H101
    Public Const WM_SYSKEYDOWN As Integer = &H104
    Public Const WM_SYSKEYUP As Integer = &H105
    Public Const KEYEVENTF_KEYDOWN As Integer = &H0
    Public Const KEYEVENTF_KEYUP As Integer = &H2

    Public Const WA_ACTIVE As Integer = 1
    Public Const BM_CLICK As Integer = &HF5

    Public Const BM_SETCHECK As Integer = &HF1&
    Public Const BST_CHECKED As Integer = &H1
    Public Const BST_INDETERMINATE As Integer = &H2
    Public Const BST_UNCHECKED As Integer = &H0

    Public Const CB_SETCURSEL As Integer = &H14E 'CB means combobox
    Public Const CB_SHOWDROPDOWN As Integer = &H14F
    Public Const CBN_SELCHANGE As Integer = 1


    ''' <summary>
    ''' These are the wFlag/wCmd values for GetNextWindow, which is an alias of GetWindow.
    ''' </summary>
    Public Const GW_HWNDLAST As Integer = 1
    Public Const GW_HWNDNEXT As Integer = 2
    Public Const GW_HWNDPREV As Integer = 3
    Public Const GW_CHILD As Integer = 5


    'FindWindowNext
    Declare Function GetNextWindow Lib "user32" Alias "GetWindow" (ByVal hwnd As Integer, ByVal wFlag As Integer) As Integer
    'GetWindowText
    Declare Function GetWindowText Lib "user32" Alias "GetWindowTextA" (ByVal hwnd As Integer, ByVal lpString As System.Text.StringBuilder, ByVal nMaxCount As Integer) As Integer
    Declare Function GetClassName Lib "user32" Alias "GetClassNameA" (ByVal hwnd As Integer, ByVal lpString As System.Text.StringBuilder, ByVal nMaxCount As Integer) As Integer
    ''' <summary>
    ''' The W variant returns the title as Unicode, whereas the A variants convert it through the
    ''' ANSI code page.
    ''' </summary>
    Declare Function GetWindowTextW Lib "user32" Alias "GetWindowTextW" (ByVal hwnd As Integer, ByVal lpString As System.Text.StringBuilder, ByVal nMaxCount As Integer) As Integer
    '获取窗体标题
    '.Net2009 用 StringBuilder
    Declare Function GetFocus Lib "user32" Alias "GetFocus" () As Integer


    Public Const VK_CONTROL = 17
    Public Const VK_MENU = 18
    Public Const VK_RETURN = &HD
    Public Const VK_RIGHT = &H27
    Public Const VK_DOWN = &H28
    ''' <summary>
    ''' The letter key codes equal the ASCII codes of the uppercase letters, for example &amp;H46
    ''' for F.
    ''' </summary>
    Public Const VK_F = &H46
    Public Const VK_W = &H57
    Public Const VK_O = &H4F


    Private Declare Sub keybd_event Lib "user32" (ByVal bVk As Byte, ByVal bScan As Byte, ByVal dwFlags As Integer, ByVal dwExtraInfo As Integer)
    Private Declare Function MapVirtualKey Lib "user32" Alias "MapVirtualKeyA" (ByVal wCode As Integer, ByVal wMapType As Integer) As Integer


    Declare Function GetParent Lib "user32" (ByVal hwnd As Integer) As Integer
    Declare Function SetForegroundWindow Lib "user32" (ByVal hwnd As Integer) As Integer

    '窗体属性
    Declare Function GetNextWindow Lib "user32" Alias "GetWindow" (ByVal hWnd As IntPtr, ByVal wCmd As Integer) As Integer
    Declare Function GetDlgItemText Lib "user32" Alias "GetDlgItemTextA" (ByVal nID As Integer, ByVal nIDDlgItem As Integer, ByVal lpString As String, ByVal nMaxCount As Integer) As Integer

    Private Const ICP_Password As String = "PASSWORD_PLACEHOLDER"

    ''' <summary>
    ''' Tracing the counter for NextV = 1 with no CName: the first matching title turns NextV into
    ''' &amp;H8000, and the next matching title then has zero low bits and is returned, so it is the
    ''' second match. NextV = 2 passes through &amp;H8001 and &amp;H8000 and returns the third
    ''' match.
    ''' </summary>
    Function FindObj(ByVal hwnd As Integer, ByVal name As String, Optional ByVal CName As String = "", Optional ByRef NextV As UShort = 0) As Integer
        'name 控件名字
        'Cname 控件类名
        'NextV 读取第几个控件，1表示第二个（如果相同名字的控件有多个，按顺序读取）最高位为1则返回列数目
        Dim i As Integer = 0
        Dim j As Boolean = False
        Dim newWindowTitle As System.Text.StringBuilder = Nothing
        Dim nextHwnd As Integer
        Dim liststring As String
        Do
            ' Passing the previous child as hwndChildAfter steps through the direct children of
            ' hwnd one at a time, and 0 means no more children.
            i = FindWindowEx(hwnd, i, Nothing, Nothing)
            If i = 0 Then
                Exit Do
            End If

            newWindowTitle = New System.Text.StringBuilder(256)
            ' The 256-character buffer limits the title to 255 characters plus the terminator.
            GetWindowText(i, newWindowTitle, 256)
            j = False
            liststring = newWindowTitle.ToString

            ' When the top bit of NextV is set, it carries the remaining skip count in its low 15
            ' bits, and only a window whose title matches counts.
            If (NextV And &H8000) AndAlso CName = "" AndAlso Mid(liststring, 1, name.Length) = name Then
                If (NextV And &H7FFF) = 0 Then
                    '返回数目
                    Return i
                Else
                    ' The low bits are non-zero here, so decrementing keeps the top bit set, for
                    ' example &H8002 becomes &H8001.
                    NextV = CType(NextV - 1, UInt16)
                End If
            Else
                If Mid(liststring, 1, name.Length) = name Then
                    If NextV = 0 And CName = "" Then
                        Return i
                    Else
                        ' Without a class name, the first title match sets the top bit and counts
                        ' itself, so NextV = 1 becomes &H8000 and the top-bit branch returns the
                        ' next match.
                        If CName = "" Then
                            '输入的Cname为空跳过 不需要判断类名
                            NextV = CType(CType(NextV Or &H8000, UInt16) - 1, UInt16)
                        Else
                            '需要判断类名
                            GetClassName(i, newWindowTitle, 256)
                            ' The same builder now holds the class name, which replaces the title
                            ' read earlier.
                            liststring = newWindowTitle.ToString
                            If CName = liststring Then
                                ' With CName given, a window counts only if its title prefix and
                                ' its class name both match. The counter then steps down just as
                                ' it does in the title-only case.
                                If (NextV And &H7FFF) = 0 Then
                                    Return i
                                Else
                                    NextV = CType(CType(NextV Or &H8000, UInt16) - 1, UInt16)
                                End If
                            End If
                        End If
                    End If
                End If
            End If

            ' Depth-first search into the children of i. NextV is passed ByRef, so a count changed
            ' inside the child search carries back to the next sibling here.
            nextHwnd = FindObj(i, name, CName, NextV)
            If nextHwnd <> 0 Then
                Return nextHwnd
            End If
        Loop
        ' Returns 0 when no window at this level or in any subtree matched with the remaining
        ' count.
        Return 0
    End Function


    ''' <summary>
    ''' WM_GETTEXT is answered by the window itself, and that also works for controls owned by other
    ''' processes. A wParam of 255 lets up to 254 characters plus the terminator into the
    ''' 256-character buffer.
    ''' </summary>
    Function GetName(ByVal hwnd As Integer) As String
        Dim outstr As New System.Text.StringBuilder(256)
        Call SendMessageByStringBuilder(hwnd, WM_GETTEXT, 255, outstr)
        Dim j As Boolean = False
        Dim liststring As String
        liststring = outstr.ToString
        Return liststring
    End Function

End Class
