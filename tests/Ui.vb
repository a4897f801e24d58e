Imports System.Collections.Concurrent
Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the program's forms on one UI thread, each test from the main window on a new database, and
''' acts on the modal dialogs they open, in the order a test queues its steps. A dialog that no step
''' expects is closed and fails the test, so no test waits on a box that nobody answers.
''' </summary>
Friend Module Ui
    Private ReadOnly Work As New BlockingCollection(Of Action)
    Private ReadOnly Steps As New Queue(Of KeyValuePair(Of Func(Of Form, Boolean), Action(Of Form)))
    Private ReadOnly Failures As New List(Of Exception)
    Private WithEvents Clock As System.Windows.Forms.Timer
    Private Busy As Boolean
    Private Waited As Integer

    ''' <summary>
    ''' The texts of the message boxes answered in this test.
    ''' </summary>
    Public ReadOnly Messages As New List(Of String)

    Sub New()
        Dim UiThread As New Thread(Sub()
                                       Clock = New System.Windows.Forms.Timer With {.Interval = 50, .Enabled = True}
                                       For Each Job In Work.GetConsumingEnumerable()
                                           Job()
                                       Next
                                   End Sub) With {.IsBackground = True}
        UiThread.SetApartmentState(ApartmentState.STA)
        UiThread.Start()
        ' Forms left to the finalizer fail under Mono, so the program is closed before the end.
        AddHandler AppDomain.CurrentDomain.DomainUnload, Sub() Start(Sub() Return)
    End Sub

    ReadOnly Property Forms As PaymentTracker.My.MyProject.MyForms
        Get
            Return PaymentTracker.My.MyProject.Forms
        End Get
    End Property

    ReadOnly Property Main As frmPTMain
        Get
            Return Forms.frmPTMain
        End Get
    End Property

    ''' <summary>
    ''' Runs Test on the UI thread with a new main window on a new database, not yet shown.
    ''' </summary>
    Sub Start(Test As Action)
        Dim Done As New ManualResetEventSlim
        Work.Add(Sub()
                     Try
                         Messages.Clear()
                         ' Each test starts as a new run of the program, with new forms
                         For Each Field In GetType(PaymentTracker.My.MyProject.MyForms).GetFields().Where(Function(f) GetType(Form).IsAssignableFrom(f.FieldType))
                             CType(Field.GetValue(Forms), Form)?.Dispose()
                         Next
                         Main.DatabasePath = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString() & ".sdf")
                         Test()
                         If Steps.Count > 0 Then Throw New Exception(Steps.Count & " expected dialog(s) never shown")
                     Catch ex As Exception
                         Failures.Add(ex)
                     Finally
                         Steps.Clear()
                         Done.Set()
                     End Try
                 End Sub)
        If Not Done.Wait(TimeSpan.FromMinutes(2)) Then Throw New TimeoutException("The UI thread did not finish the test")
        If Failures.Count > 0 Then
            Dim First = Failures(0)
            Failures.Clear()
            ExceptionDispatchInfo.Capture(First).Throw()
        End If
    End Sub

    ''' <summary>
    ''' As Start, with the main window shown.
    ''' </summary>
    Sub Run(Test As Action)
        Start(Sub()
                  Main.Show()
                  Test()
              End Sub)
    End Sub

    ''' <summary>
    ''' Acts on the next dialog once it is shown on top, when it is a T.
    ''' </summary>
    Sub [When](Of T As Form)(Act As Action(Of T))
        Steps.Enqueue(New KeyValuePair(Of Func(Of Form, Boolean), Action(Of Form))(Function(f) TypeOf f Is T, Sub(f) Act(CType(f, T))))
    End Sub

    ''' <summary>
    ''' Presses Button on the next message box and keeps its text in Messages.
    ''' </summary>
    Sub Answer(Button As String)
        Steps.Enqueue(New KeyValuePair(Of Func(Of Form, Boolean), Action(Of Form))(
                      Function(f) f.GetType().Name = "MessageBoxForm",
                      Sub(f)
                          Messages.Add(MessageText(f))
                          Press(f, Button)
                      End Sub))
    End Sub

    ''' <summary>
    ''' Types Text in the next input box, or the file name box of the next file dialog, and presses
    ''' Button on it.
    ''' </summary>
    Sub Type(Text As String, Button As String)
        Steps.Enqueue(New KeyValuePair(Of Func(Of Form, Boolean), Action(Of Form))(
                      Function(f) Not f.GetType().Assembly.Equals(GetType(frmPTMain).Assembly) AndAlso f.GetType().Name <> "MessageBoxForm",
                      Sub(f)
                          All(Of Control)(f).First(Function(c) TypeOf c Is TextBox OrElse TypeOf c Is ComboBox AndAlso CType(c, ComboBox).DropDownStyle = ComboBoxStyle.DropDown).Text = Text
                          Press(f, Button)
                      End Sub))
    End Sub

    Private Function MessageText(Box As Form) As String
        Return CStr(Box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)?.GetValue(Box))
    End Function

    Private Sub Press(Dialog As Form, Button As String)
        All(Of Button)(Dialog).First(Function(b) b.Text.Replace("&", "") = Button).PerformClick()
    End Sub

    ''' <summary>
    ''' The controls of type T on Parent, at any depth.
    ''' </summary>
    Function All(Of T As Control)(Parent As Control) As IEnumerable(Of T)
        Return Parent.Controls.Cast(Of Control)().SelectMany(Function(c) All(Of T)(c).Concat(If(TypeOf c Is T, {CType(c, T)}, {})))
    End Function

    ''' <summary>
    ''' Raises a control's event the way WinForms does, through its protected On method (for
    ''' example "OnLeave" or "OnKeyUp").
    ''' </summary>
    Sub Raise(Target As Control, OnMethod As String, e As EventArgs)
        GetType(Control).GetMethod(OnMethod, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Target, {e})
    End Sub

    ''' <summary>
    ''' Opens the sales items from the main window, with the one company there is, and exits them
    ''' after Act.
    ''' </summary>
    Sub OpenSales(Act As Action(Of frmReceivablesSummary))
        Ui.When(Of frmReceivablesSummary)(Sub(s)
                                              Act(s)
                                              s.btnExit.PerformClick()
                                          End Sub)
        Main.btnSales.PerformClick()
    End Sub

    ''' <summary>
    ''' Highlights the listed item, as a click on it does.
    ''' </summary>
    Sub Highlight(s As frmReceivablesSummary, SalesItem As String)
        s.dgvData1.CurrentCell = s.dgvData1.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells(1).Value) = SalesItem).Cells(1)
    End Sub

    ''' <summary>
    ''' The values of column Column in the grid's visible rows, in the order shown.
    ''' </summary>
    Function Shown(Grid As DataGridView, Column As Integer) As String()
        Return Grid.Rows.Cast(Of DataGridViewRow)().Where(Function(r) r.Visible And Not r.IsNewRow).Select(Function(r) CStr(r.Cells(Column).Value)).ToArray()
    End Function

    ''' <summary>
    ''' Runs a query on the test's database through the program's SQLControl.
    ''' </summary>
    Function Query(Sql As String) As DataTable
        Dim SQL1 As New SQLControl
        SQL1.ExecQuery(Sql, Main.PaymentConnectionString)
        Return SQL1.SQLDS.Tables(0)
    End Function

    Private Sub Clock_Tick(sender As Object, e As EventArgs) Handles Clock.Tick
        Dim Top = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Visible AndAlso f.Modal)
        If Top Is Nothing OrElse Busy Then Return
        If Failures.Count = 0 AndAlso Steps.Count > 0 AndAlso Steps.Peek().Key(Top) Then
            Dim Act = Steps.Dequeue().Value
            Busy = True
            Waited = 0
            Top.BeginInvoke(Sub()
                                Busy = False
                                Try
                                    Act(Top)
                                Catch ex As Exception
                                    Failures.Add(ex)
                                End Try
                            End Sub)
        Else
            Waited += 1
            If Failures.Count > 0 OrElse Waited > 100 Then
                If Failures.Count = 0 Then Failures.Add(New Exception("Unexpected dialog: " & Top.Text & " " & MessageText(Top)))
                Waited = 0
                Top.DialogResult = DialogResult.Cancel
            End If
        End If
    End Sub
End Module
