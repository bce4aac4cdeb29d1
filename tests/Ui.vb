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
        Thread.Sleep(250)
        Application.OpenForms(0).Invoke(New Action(Sub() Application.DoEvents()))
    End Sub

    ''' <summary>A user's click on a control: its Click handlers run as they do for the mouse.</summary>
    Public Sub ClickOn(ctl As Control)
        Raise(ctl, "OnClick", EventArgs.Empty)
    End Sub

    ''' <summary>A right-click on a form's background.</summary>
    Public Sub RightClick(frm As Form)
        Raise(frm, "OnMouseClick", New MouseEventArgs(MouseButtons.Right, 1, 5, 5, 0))
    End Sub

    ''' <summary>The user leaves a box (tabs or clicks elsewhere).</summary>
    Public Sub LeaveBox(ctl As Control)
        Raise(ctl, "OnLostFocus", EventArgs.Empty)
    End Sub

    Private Sub Raise(ctl As Control, pszEvent As String, e As EventArgs)
        Run(Sub() GetType(Control).GetMethod(pszEvent, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(ctl, New Object() {e}))
    End Sub

    Public Sub TypeInto(ctl As Control, pszText As String)
        Application.OpenForms(0).Invoke(New Action(Sub() ctl.Text = pszText))
    End Sub

    ''' <summary>Picks the first item of a ListBox that contains the text, or the first ListView row with a column that is the text.</summary>
    Public Sub Pick(lst As Control, pszText As String)
        Run(Sub()
                If TypeOf lst Is ListView Then
                    Dim rowPicked = DirectCast(lst, ListView).Items.Cast(Of ListViewItem).First(Function(row) row.SubItems.Cast(Of ListViewItem.ListViewSubItem).Any(Function(cell) cell.Text.Trim() = pszText))
                    For Each rowOther As ListViewItem In DirectCast(lst, ListView).SelectedItems
                        If rowOther IsNot rowPicked Then rowOther.Selected = False
                    Next
                    rowPicked.Selected = True
                Else
                    Dim lstBox = DirectCast(lst, ListBox)
                    lstBox.SelectedIndex = lstBox.Items.Cast(Of Object).ToList().FindIndex(Function(item) item.ToString().Contains(pszText))
                End If
            End Sub)
    End Sub

    ''' <summary>The lines of a list as the user sees them (a ListView row's columns joined by "|").</summary>
    Public Function Lines(lst As Control) As List(Of String)
        Return Run(Function()
                       If TypeOf lst Is ListView Then Return DirectCast(lst, ListView).Items.Cast(Of ListViewItem).Select(Function(row) String.Join("|", row.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(cell) cell.Text))).ToList()
                       Return DirectCast(lst, ListBox).Items.Cast(Of Object).Select(Function(item) item.ToString()).ToList()
                   End Function)
    End Function

    ''' <summary>A control that its form does not expose, found by its name.</summary>
    Public Function Find(frm As Form, pszName As String) As Control
        Return Run(Function() frm.Controls.Find(pszName, True)(0))
    End Function

    Public Function TextOf(ctl As Control) As String
        Return Run(Function() ctl.Text)
    End Function

    ''' <summary>Hides every screen and shows the main menu, as the program stands after it starts.</summary>
    Public Sub ResetToMenu()
        Run(Sub()
                For Each frmOpen In Application.OpenForms.Cast(Of Form).ToList()
                    If frmOpen IsNot Forms.frmIMSH000 Then frmOpen.Hide()
                Next
                Forms.frmIMSH000.Show()
            End Sub)
    End Sub

    ''' <summary>The screens the user sees.</summary>
    Public Function VisibleScreens() As List(Of String)
        Return Run(Function() Application.OpenForms.Cast(Of Form).Where(Function(frmOpen) frmOpen.Visible).Select(Function(frmOpen) frmOpen.Name).ToList())
    End Function
End Module

''' <summary>Each test starts from the main menu of the one running program.</summary>
Public MustInherit Class ScreenTests
    Protected Sub New()
        StartProgram()
        ResetToMenu()
    End Sub

    ''' <summary>The first column of each row a query gives, read from the program's database file.</summary>
    Protected Shared Function Rows(pszSql As String, ParamArray arrValues As Object()) As List(Of String)
        Dim lstRows As New List(Of String)
        Using cnTest As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & Path.Combine(Heron.modCommon.pszFilePath, "Erodios.mdb"))
            cnTest.Open()
            Using cmdTest As New Mono.Data.Sqlite.SqliteCommand(pszSql, cnTest)
                For Each objValue In arrValues
                    cmdTest.Parameters.Add(New Mono.Data.Sqlite.SqliteParameter() With {.Value = objValue})
                Next
                Using rdrTest = cmdTest.ExecuteReader()
                    While rdrTest.Read()
                        Dim objValue = rdrTest.GetValue(0)
                        lstRows.Add(If(TypeOf objValue Is DateTime, CDate(objValue).ToString("yyyy-MM-dd HH:mm:ss"), Convert.ToString(objValue)))
                    End While
                End Using
            End Using
        End Using
        Return lstRows
    End Function
End Class
