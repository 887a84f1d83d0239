Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading

' Module1's values are shared by every screen, so the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs a test's steps on a UI thread of its own and taps the screens' controls.
''' </summary>
Module Ui

    ''' <summary>
    ''' The screens' default instances belong to the thread, so each run starts on new screens; the
    ''' values in Module1 are shared by all.
    ''' </summary>
    Sub Run(ByVal steps As Action)
        Dim failure As ExceptionDispatchInfo = Nothing
        Dim thread As New Thread(Sub()
                                     Try
                                         ' The thread gets its message queue before a screen starts a timer,
                                         ' as the program's own thread has.
                                         Application.DoEvents()
                                         steps()
                                     Catch ex As Exception
                                         failure = ExceptionDispatchInfo.Capture(ex)
                                     End Try
                                 End Sub)
        thread.SetApartmentState(ApartmentState.STA)
        thread.IsBackground = True
        thread.Start()
        If Not thread.Join(60000) Then Throw New TimeoutException("the screens did not finish")
        If failure IsNot Nothing Then failure.Throw()
    End Sub

    ''' <summary>
    ''' Lets the thread's timers and messages run for the given time.
    ''' </summary>
    Sub Pump(ByVal milliseconds As Integer)
        Dim until As DateTime = DateTime.Now.AddMilliseconds(milliseconds)
        While DateTime.Now < until
            Application.DoEvents()
            Thread.Sleep(10)
        End While
    End Sub

    ''' <summary>
    ''' The keypad that Form5, Form37 and Form38 share: the keys for 0 to 9; PictureBox8 is Enter.
    ''' </summary>
    Private ReadOnly keys As String() = {"PictureBox7", "PictureBox9", "PictureBox11", "PictureBox12", "PictureBox13",
                                         "PictureBox14", "PictureBox15", "PictureBox16", "PictureBox17", "PictureBox4"}

    Sub Enter(ByVal form As Form, ByVal code As String)
        For Each digit As Char In code
            Tap(form, keys(Val(digit)))
        Next
        Tap(form, "PictureBox8")
    End Sub

    Sub Tap(ByVal form As Form, ByVal name As String)
        Raise(form.Controls(name), "OnClick", EventArgs.Empty)
    End Sub

    Sub Press(ByVal form As Form, ByVal name As String)
        Raise(form.Controls(name), "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
    End Sub

    ''' <summary>
    ''' Raises an event the way the system does, through the control's own On method.
    ''' </summary>
    Sub Raise(ByVal control As Control, ByVal handler As String, ByVal e As EventArgs)
        control.GetType().GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(control, New Object() {e})
    End Sub
End Module
