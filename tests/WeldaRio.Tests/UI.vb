Imports System.IO
Imports System.Threading

' Runs the program's windows on one UI thread with a message loop, as the program itself does,
' and points the stand-in tester at a folder of the tests' own.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Module UI
    Public ReadOnly TesterDir As String = Path.Combine(Path.GetTempPath(), "weldario-tester-" & Process.GetCurrentProcess.Id)
    Private Pump As Control
    Private Started As Boolean

    ''' <summary>
    ''' Starts the UI thread and the main window once, with the stand-in tester plugged in.
    ''' </summary>
    Private Sub Start()
        If Started Then Return
        Started = True
        Directory.CreateDirectory(TesterDir)
        Environment.SetEnvironmentVariable("TESTER_DIR", TesterDir)
        Plug("Model=MF001", "Image=APROM", "Firmware=2024.1.2.1", "Flash=2024.5.7.1", "Serial=100234", "MfgDate=20240102", "SalesDate=20240315", "HwVersion=3")
        Dim Ready As New ManualResetEvent(False)
        Dim Thread As New Thread(Sub()
                                     Dim Control As New Control
                                     Control.CreateControl()
                                     Pump = Control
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
    Public Sub WaitFor(ByVal Condition As Func(Of Boolean))
        Dim Limit = Now.AddSeconds(10)
        Do Until Run(Condition)
            If Now > Limit Then Throw New TimeoutException("condition not met")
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

    Public Sub Unplug()
        Start()
        File.WriteAllText(Path.Combine(TesterDir, "unplugged"), "")
    End Sub
End Module
