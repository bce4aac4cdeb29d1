Imports System.Reflection
Imports System.Threading

''' <summary>
''' Starts HERON once for the whole test run, as it starts itself (My.Application's Main on its
''' own thread, which then owns every form), and runs the tests' steps on that thread.
''' </summary>
Friend Module Ui
    Private uiThread As Thread

    ''' <summary>The default form instances of HERON's user interface thread.</summary>
    Public ReadOnly Property Forms As Heron.My.MyProject.MyForms
        Get
            Return Heron.My.MyProject.Forms
        End Get
    End Property

    Public Sub StartProgram()
        If uiThread IsNot Nothing Then Return
        uiThread = New Thread(Sub() Heron.My.MyApplication.Main(New String() {}))
        uiThread.SetApartmentState(ApartmentState.STA)
        uiThread.IsBackground = True
        uiThread.Start()
        Dim started = DateTime.Now
        Do Until Application.OpenForms.Count > 0 AndAlso Application.OpenForms(0).IsHandleCreated
            If (DateTime.Now - started).TotalSeconds > 60 Then Throw New TimeoutException("HERON did not start")
            Thread.Sleep(100)
        Loop
        Settle()
    End Sub

    ''' <summary>Runs a step on the user interface thread and returns its result.</summary>
    Public Function Run(Of T)(fStep As Func(Of T)) As T
        Return DirectCast(Application.OpenForms(0).Invoke(fStep), T)
    End Function

    Public Sub Run(sStep As Action)
        Application.OpenForms(0).Invoke(sStep)
        Settle()
    End Sub

    ''' <summary>Lets the window manager's events (Activated among them) reach the forms.</summary>
    Public Sub Settle()
        Thread.Sleep(400)
        Application.OpenForms(0).Invoke(New Action(Sub() Application.DoEvents()))
    End Sub

    ''' <summary>A user's click on a control: its Click handlers run as they do for the mouse.</summary>
    Public Sub ClickOn(ctl As Control)
        Run(Sub() GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(ctl, New Object() {EventArgs.Empty}))
    End Sub
End Module
