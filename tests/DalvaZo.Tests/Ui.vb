Imports System.Reflection
Imports System.Threading

' All tests touch the program's forms from one thread, as the program does: VB's default form
' instances (My.Forms) are per thread. That thread runs a message loop, so the forms' timers,
' events and BeginInvoke calls work as they do in the program.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Friend Module Ui
    Private invoker As Control

    Public ReadOnly Property Forms As DalvaZo.My.MyProject.MyForms
        Get
            Return DalvaZo.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>Runs the action on the UI thread and returns its result; fails after 60 s.</summary>
    Public Function Run(Of T)(action As Func(Of T)) As T
        Start()
        Dim result As T
        Dim err As Exception = Nothing
        Dim done As New ManualResetEvent(False)
        invoker.BeginInvoke(New MethodInvoker(Sub()
                                                  Try
                                                      result = action()
                                                  Catch ex As Exception
                                                      err = ex
                                                  End Try
                                                  done.Set()
                                              End Sub))
        If Not done.WaitOne(60000) Then Throw New TimeoutException("UI thread blocked (a dialog box?)")
        If err IsNot Nothing Then Throw New Exception("On the UI thread: " & err.Message, err)
        Return result
    End Function

    Public Sub Run(action As Action)
        Run(Function()
                action()
                Return True
            End Function)
    End Sub

    ''' <summary>Lets the UI thread handle its messages for the given time.</summary>
    Public Sub Pump(milliseconds As Integer)
        Thread.Sleep(milliseconds)
        Run(Sub() Application.DoEvents())
    End Sub

    ''' <summary>Runs the action on the UI thread, answering each dialog box it shows with the
    ''' named button (or, without one, closing the box); returns the captions of the boxes answered.</summary>
    Public Function Answer(action As Action, Optional button As String = Nothing) As String()
        Return Run(Function()
                       Dim seen As New List(Of String)
                       Dim t As New Windows.Forms.Timer With {.Interval = 100}
                       AddHandler t.Tick, Sub()
                                              For Each box In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal).ToArray()
                                                  Dim b = If(button Is Nothing, Nothing, FindButton(box, button))
                                                  If b IsNot Nothing Or button Is Nothing Then seen.Add(box.Text)
                                                  If b IsNot Nothing Then b.PerformClick() Else box.Close()
                                              Next
                                          End Sub
                       t.Start()
                       action()
                       t.Dispose()
                       Return seen.ToArray()
                   End Function)
    End Function

    Private Function FindButton(parent As Control, text As String) As Button
        For Each c As Control In parent.Controls
            Dim b = If(TypeOf c Is Button AndAlso c.Text = text, CType(c, Button), FindButton(c, text))
            If b IsNot Nothing Then Return b
        Next
        Return Nothing
    End Function

    ''' <summary>Makes and shows Form1 as My.Application does, once for the whole run. A test
    ''' starts with the timers and requests that tests before it left running stopped (all but the
    ''' clock), so that none of them fires into it; the timers are stopped again once the requests
    ''' are done, since a request's end can start a retry.</summary>
    Public Function MainForm() As DalvaZo.Form1
        Dim stopTimers = Function()
                             Dim f = Forms.Form1
                             If Not f.Visible Then f.Show()
                             For Each form In Application.OpenForms.Cast(Of Form)().ToArray()
                                 For Each member In form.GetType().GetFields(BindingFlags.Instance Or BindingFlags.NonPublic)
                                     Dim t = TryCast(member.GetValue(form), Windows.Forms.Timer)
                                     If t IsNot Nothing AndAlso member.Name <> "_Timer_Clock" Then t.Enabled = False
                                 Next
                             Next
                             Return f
                         End Function
        Dim main = Run(stopTimers)
        For i = 1 To 100
            If Not Run(Function() main.BackgroundWorker1.IsBusy Or Forms.Form5.BackgroundWorker1.IsBusy) Then Exit For
            Pump(100)
        Next
        Run(stopTimers)
        Return main
    End Function

    Private Sub Start()
        If invoker IsNot Nothing Then Return
        Dim ready As New ManualResetEvent(False)
        Dim t As New Thread(Sub()
                                invoker = New Control()
                                invoker.CreateControl()
                                Dim h = invoker.Handle
                                ready.Set()
                                Application.Run()
                            End Sub)
        t.IsBackground = True
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        ready.WaitOne()
    End Sub
End Module
