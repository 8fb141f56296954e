Imports System.Threading

' The forms' default instances are shared, so the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs test code on one thread, the one that makes the forms, as the program does, and answers
''' the message boxes and dialogs that the program shows.
''' </summary>
Friend Module UI

    Private ReadOnly Work As New Concurrent.BlockingCollection(Of Action)
    Private ReadOnly Worker As Thread = StartWorker()

    Private Function StartWorker() As Thread
        Dim t As New Thread(Sub()
                                For Each a As Action In Work.GetConsumingEnumerable()
                                    a()
                                Next
                            End Sub)
        t.IsBackground = True
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        Return t
    End Function

    ''' <summary>Runs the test on the forms' thread and throws what it threw.</summary>
    Friend Sub Run(ByVal Test As Action)
        Dim Failure As Exception = Nothing
        Using Done As New ManualResetEventSlim
            Work.Add(Sub()
                         Try
                             Test()
                         Catch ex As Exception
                             Failure = ex
                         Finally
                             Done.Set()
                         End Try
                     End Sub)
            Done.Wait()
        End Using
        If Failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(Failure).Throw()
    End Sub

    ''' <summary>Lets the forms handle their messages and timers for the given time.</summary>
    Friend Sub Pump(Optional ByVal Milliseconds As Integer = 50)
        Dim Until As Date = Now.AddMilliseconds(Milliseconds)
        Do
            Application.DoEvents()
            Thread.Sleep(10)
        Loop While Now < Until
    End Sub

    ''' <summary>
    ''' Calls a control's protected On... method, as a real key, click or focus change would, so
    ''' that its events and the handlers behind them run.
    ''' </summary>
    Friend Sub Raise(ByVal Target As Control, ByVal Method As String, ByVal Args As EventArgs)
        Dim m = Target.GetType().GetMethod(Method, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public, Nothing, {Args.GetType()}, Nothing)
        m.Invoke(Target, {Args})
    End Sub

    ''' <summary>Presses and lets go of a key on a form, as the keyboard would.</summary>
    Friend Sub Press(ByVal Target As Form, ByVal Key As Keys)
        Raise(Target, "OnKeyDown", New KeyEventArgs(Key))
        Raise(Target, "OnKeyUp", New KeyEventArgs(Key))
    End Sub

    ''' <summary>
    ''' Types keys into a control as the keyboard does, after giving it the focus (a box with its
    ''' text selected): each key goes through the message loop, the form's key preview and the
    ''' control itself.
    ''' </summary>
    Friend Sub TypeKeys(ByVal Target As Control, ByVal ParamArray Typed() As Keys)
        Dim Forms As Reflection.Assembly = GetType(Form).Assembly
        Dim Msg As Type = Forms.GetType("System.Windows.Forms.Msg")
        Dim Post = Forms.GetType("System.Windows.Forms.XplatUI").GetMethod("PostMessage", Reflection.BindingFlags.Static Or Reflection.BindingFlags.NonPublic, Nothing, {GetType(IntPtr), Msg, GetType(IntPtr), GetType(IntPtr)}, Nothing)
        Target.Focus()
        If TypeOf Target Is TextBox Then DirectCast(Target, TextBox).SelectAll()
        For Each Key As Keys In Typed
            ' WM_KEYDOWN, then WM_KEYUP.
            For Each Message As Integer In {&H100, &H101}
                Post.Invoke(Nothing, {Target.Handle, [Enum].ToObject(Msg, Message), New IntPtr(Key), IntPtr.Zero})
            Next
            Pump()
        Next
    End Sub

    ''' <summary>
    ''' Runs the action on the next modal window (a message box or a dialog) that opens, while
    ''' the code that opened it waits.
    ''' </summary>
    Friend Sub OnDialog(ByVal Act As Action(Of Form))
        Dim Timer As New Windows.Forms.Timer With {.Interval = 50}
        AddHandler Timer.Tick, Sub()
                                   For Each f As Form In Application.OpenForms
                                       If f.Modal AndAlso f.Visible Then
                                           Timer.Stop()
                                           Act(f)
                                           Exit For
                                       End If
                                   Next
                               End Sub
        Timer.Start()
    End Sub

    ''' <summary>
    ''' Clicks the button with the given text on the next message box that opens, and returns a
    ''' function that gives the text that box showed.
    ''' </summary>
    Friend Function Answer(ByVal ButtonText As String) As Func(Of String)
        Dim Shown As String = Nothing
        OnDialog(Sub(f)
                     ' Mono's message box draws its text itself and keeps it in this field.
                     Shown = f.Text & " " & CStr(f.GetType().GetField("msgbox_text", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)?.GetValue(f))
                     FindButton(f, ButtonText).PerformClick()
                 End Sub)
        Return Function() Shown
    End Function

    Private Function FindButton(ByVal Parent As Control, ByVal Text As String) As Button
        For Each c As Control In Parent.Controls
            If TypeOf c Is Button AndAlso c.Text.Replace("&", "") = Text Then Return DirectCast(c, Button)
            Dim Inner As Button = FindButton(c, Text)
            If Inner IsNot Nothing Then Return Inner
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' The running scoreboard as the program has it (its default instance), shown, and the
    ''' control screen opened directly beside it where asked: the licence check lets the program
    ''' itself never open it.
    ''' </summary>
    Friend Function Board(Optional ByVal WithControlScreen As Boolean = False) As frmScoreboard
        Dim b As frmScoreboard = Global.Hockey_Scoreboard_Pro.My.MyProject.Forms.frmScoreboard
        b.Show()
        If WithControlScreen Then Global.Hockey_Scoreboard_Pro.My.MyProject.Forms.frmController.Show()
        ' The scoreboard brings a newly opened control screen up to date on its next tick.
        Pump(300)
        Return b
    End Function

    ''' <summary>The control screen opened by Board(True).</summary>
    Friend Function Controller() As frmController
        Return Global.Hockey_Scoreboard_Pro.My.MyProject.Forms.frmController
    End Function

    ''' <summary>
    ''' Closes both windows without asking, so the next test starts a new game on new windows.
    ''' </summary>
    Friend Sub CloseAll()
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            f.Dispose()
        Next
    End Sub

End Module
