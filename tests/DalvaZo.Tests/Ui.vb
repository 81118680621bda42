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

    ''' <summary>Makes and shows Form1 as My.Application does, once for the whole run.</summary>
    Public Function MainForm() As DalvaZo.Form1
        Return Run(Function()
                       Dim f = Forms.Form1
                       If Not f.Visible Then f.Show()
                       Return f
                   End Function)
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
