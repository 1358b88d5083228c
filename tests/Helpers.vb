Imports System.IO
Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The base of the tests: each starts from the shipped iFonz.cfg and leaves the program folder,
''' the registry value and the open windows as it found them.
''' </summary>
Public MustInherit Class ScreenTest
    Implements IDisposable

    Protected ReadOnly CfgPath As String = Path.Combine(DirProgram, "iFonz.cfg")
    Private ReadOnly ShippedCfg As String = File.ReadAllText(CfgPath)
    ''' <summary>An error raised where a modal window is driven, thrown again once it has closed.</summary>
    Private Failure As Exception
    Private ReadOnly Tickers As New List(Of Timer)

    ''' <summary>Opens the Settings screen on iFonz.cfg with the given Name=Value lines changed.</summary>
    Protected Function OpenScreen(ParamArray Changes() As String) As Settings
        Dim Lines As List(Of String) = File.ReadAllLines(CfgPath).ToList()
        For Each Change As String In Changes
            Lines.RemoveAll(Function(l) l.StartsWith(Change.Split("="c)(0) & "="))
            Lines.Add(Change)
        Next
        File.WriteAllLines(CfgPath, Lines)
        Dim Screen As New Settings
        ' In the program the process ends with this window; here its status timer has to stop too.
        Dim Ticker As Timer = GetType(Settings).GetField("_tmrStat", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Screen)
        AddHandler Screen.Disposed, Sub() Ticker.Dispose()
        Screen.Show()
        Pump(300)
        Return Screen
    End Function

    Protected Shared Sub Pump(ByVal Milliseconds As Integer)
        Dim Until As Date = Now.AddMilliseconds(Milliseconds)
        Do While Now < Until
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub

    ''' <summary>Calls a control's protected On... method, as the user's action would.</summary>
    Protected Shared Sub Raise(ByVal Target As Object, ByVal OnEvent As String)
        Target.GetType().GetMethod(OnEvent, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Target, {EventArgs.Empty})
    End Sub

    ''' <summary>Taps the form at a client point: the pointer goes there and the form gets the click.</summary>
    Protected Shared Sub Tap(ByVal Frm As Form, ByVal X As Integer, ByVal Y As Integer)
        Cursor.Position = Frm.PointToScreen(New Point(X, Y))
        Raise(Frm, "OnClick")
    End Sub

    ''' <summary>Taps the drawn Ok (or Save) button, top left of the header.</summary>
    Protected Shared Sub TapOk(ByVal Frm As Form)
        Tap(Frm, 5 * Config.Scala + 10, 27 * Config.Scala + 10)
    End Sub

    ''' <summary>Taps the drawn Cancel button, top right of the header.</summary>
    Protected Shared Sub TapCancel(ByVal Frm As Form)
        Tap(Frm, Frm.ClientSize.Width - 5 * Config.Scala - 10, 27 * Config.Scala + 10)
    End Sub

    ''' <summary>
    ''' Runs Act on the first window whose type name holds Name once it is open: for the modal
    ''' windows that the code under test opens. Act must close it; if Act fails, the window is
    ''' closed and the error thrown again by ThrowFailure.
    ''' </summary>
    Protected Sub WhenOpen(ByVal Name As String, ByVal Act As Action(Of Form))
        Dim Ticker As New Timer With {.Interval = 100}
        Tickers.Add(Ticker)
        AddHandler Ticker.Tick, _
            Sub()
                Dim Frm As Form = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.GetType().Name.Contains(Name) AndAlso f.Visible)
                If Frm Is Nothing Then Exit Sub
                Ticker.Dispose()
                Try
                    Act(Frm)
                Catch ex As Exception
                    Failure = ex
                    Frm.Close()
                End Try
            End Sub
        Ticker.Start()
    End Sub

    Protected Sub ThrowFailure()
        If Not Failure Is Nothing Then Throw New Exception("While a window was open", Failure)
    End Sub

    Protected Shared Function RegValue(ByVal Name As String) As Object
        Return Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\iFonz").GetValue(Name)
    End Function

    Public Overridable Sub Dispose() Implements IDisposable.Dispose
        Tickers.ForEach(Sub(t) t.Dispose())
        For Each Frm As Form In Application.OpenForms.Cast(Of Form).ToList()
            Frm.Dispose()
        Next
        File.WriteAllText(CfgPath, ShippedCfg)
        File.Delete(LangFile)
        File.Delete(Path.Combine(DirProgram, "Debuco"))
        Config.Debug = False
        ThrowFailure()
    End Sub

End Class
