Imports System.IO
Imports System.Threading

' Runs the program's windows on one UI thread with a message loop, as the program itself does,
' and points the stand-in tester at a folder of the tests' own.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Module UI
    Public ReadOnly TesterDir As String = Path.Combine(Path.GetTempPath(), "weldario-tester-" & Process.GetCurrentProcess.Id)
    Private Pump As Control
    Private Started As Boolean
    Private ReadOnly Answers As New Queue(Of String)
    ''' <summary>
    ''' The text of every message box the program showed, in order.
    ''' </summary>
    Public ReadOnly Messages As New List(Of String)

    ''' <summary>
    ''' Starts the UI thread and the main window once, with the stand-in tester plugged in.
    ''' </summary>
    Public Sub Start()
        If Started Then Return
        Started = True
        Directory.CreateDirectory(TesterDir)
        Environment.SetEnvironmentVariable("TESTER_DIR", TesterDir)
        Plug(Defaults)
        Dim Ready As New ManualResetEvent(False)
        Dim Thread As New Thread(Sub()
                                     Dim Control As New Control
                                     Control.CreateControl()
                                     Pump = Control
                                     Dim Timer As New Windows.Forms.Timer With {.Interval = 100}
                                     AddHandler Timer.Tick, AddressOf AnswerDialogs
                                     Timer.Start()
                                     Ready.Set()
                                     Application.Run()
                                 End Sub)
        Thread.IsBackground = True
        Thread.SetApartmentState(ApartmentState.STA)
        Thread.Start()
        Ready.WaitOne()
        Run(Sub() WeldaRio.My.MyProject.Forms.MainForm.Show())
    End Sub

    Public ReadOnly Property Main As WeldaRio.MainForm
        Get
            Return Run(Function() WeldaRio.My.MyProject.Forms.MainForm)
        End Get
    End Property

    Public Function Run(Of T)(ByVal Work As Func(Of T)) As T
        Start()
        Return Pump.Invoke(Work)
    End Function

    Public Sub Run(ByVal Work As Action)
        Start()
        Pump.Invoke(Work)
    End Sub

    ''' <summary>
    ''' Waits up to ten seconds for Condition, checked on the UI thread.
    ''' </summary>
    Public Sub WaitFor(ByVal Condition As Func(Of Boolean), Optional ByVal Seconds As Integer = 10)
        Dim Limit = Now.AddSeconds(Seconds)
        Do Until Run(Condition)
            If Now > Limit Then Throw New TimeoutException("condition not met; messages: " & String.Join(" | ", Messages))
            Thread.Sleep(50)
        Loop
    End Sub

    ''' <summary>
    ''' Writes the stand-in's settings and plugs it in (a replug reads them again).
    ''' </summary>
    Public Sub Plug(ParamArray Settings() As String)
        Start()
        File.WriteAllLines(Path.Combine(TesterDir, "tester.ini"), Settings)
        File.Delete(Path.Combine(TesterDir, "unplugged"))
    End Sub

    ''' <summary>
    ''' The answers a user would give the next input boxes and file dialogs, in order; Nothing
    ''' cancels. A message box is read into Messages and closed with OK.
    ''' </summary>
    Public Sub Answer(ParamArray Texts() As String)
        SyncLock Answers
            For Each Reply In Texts
                Answers.Enqueue(Reply)
            Next
        End SyncLock
    End Sub

    ''' <summary>
    ''' Takes back the answers that no dialog asked for.
    ''' </summary>
    Public Function Unused() As String()
        SyncLock Answers
            Unused = Answers.ToArray
            Answers.Clear()
        End SyncLock
    End Function

    Private Sub AnswerDialogs(sender As Object, e As EventArgs)
        For Each Dialog As Form In Application.OpenForms.Cast(Of Form).ToList
            If Not Dialog.Modal OrElse Not Dialog.Visible Then Continue For
            Dim Field = Dialog.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            If Field IsNot Nothing Then
                Messages.Add(Field.GetValue(Dialog))
                Dialog.AcceptButton.PerformClick()
                Continue For
            End If
            Dim Reply As String = Nothing
            SyncLock Answers
                If Answers.Count > 0 Then Reply = Answers.Dequeue
            End SyncLock
            If Reply Is Nothing Then
                Dialog.Close()
            Else
                Dialog.Controls.Cast(Of Control).First(Function(C) TypeOf C Is TextBox OrElse (TypeOf C Is ComboBox AndAlso CType(C, ComboBox).DropDownStyle <> ComboBoxStyle.DropDownList)).Text = Reply
                Dialog.AcceptButton.PerformClick()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Clicks a control the way a user does, on the UI thread.
    ''' </summary>
    Public Sub Click(ByVal Target As Func(Of Control))
        Run(Sub() GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Target(), {EventArgs.Empty}))
    End Sub

    Public Const Firmware As String = "Firmware=2024.5.7.3"
    ''' <summary>
    ''' An MF001 in APROM with the program's own firmware; tests that change it plug this back in.
    ''' </summary>
    Public ReadOnly Defaults() As String = {"Model=MF001", "Image=APROM", Firmware, "Flash=2024.5.7.1", "Serial=100234", "MfgDate=20240102", "SalesDate=20240315", "HwVersion=3"}

    ''' <summary>
    ''' Pulls the cable, then plugs the tester back in with these settings and waits for it.
    ''' </summary>
    Public Sub Replug(ParamArray Settings() As String)
        Unplug()
        WaitFor(Function() Main.PlugIN_Flag = WeldaRio.ConnectType.CST_NONE)
        ' Long enough for the program's next look for the tester (every 200 ms) to see it gone.
        Thread.Sleep(500)
        Plug(Settings)
        WaitFor(Function() Main.PlugIN_Flag <> WeldaRio.ConnectType.CST_NONE)
    End Sub

    Public Sub Unplug()
        Start()
        File.WriteAllText(Path.Combine(TesterDir, "unplugged"), "")
    End Sub
End Module
