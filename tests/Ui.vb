Imports System.Collections.Concurrent
Imports System.ComponentModel
Imports System.Globalization
Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading

' The program keeps its dialogs and variants in shared fields, so the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the tests' window work on one thread, as the program does, and drives modal dialogs and
''' message boxes while they are open.
''' </summary>
Friend NotInheritable Class Ui

    Private Shared ReadOnly work As New BlockingCollection(Of Action)
    Private Shared threadError As Exception

    Shared Sub New()
        Dim worker As New Thread(Sub()
                                     Thread.CurrentThread.CurrentCulture = New CultureInfo("de-DE")
                                     AddHandler Application.ThreadException, Sub(sender, e) threadError = e.Exception
                                     For Each item As Action In work.GetConsumingEnumerable()
                                         item()
                                     Next
                                 End Sub)
        worker.IsBackground = True
        worker.SetApartmentState(ApartmentState.STA)
        worker.Start()
    End Sub

    ''' <summary>
    ''' Runs the action on the window thread; an exception there, or in a handler it set off, fails
    ''' the test.
    ''' </summary>
    Shared Sub Run(ByVal action As Action)
        Dim failure As Exception = Nothing
        Using done As New ManualResetEventSlim()
            work.Add(Sub()
                         threadError = Nothing
                         Try
                             action()
                         Catch ex As Exception
                             failure = ex
                         End Try
                         If failure Is Nothing Then failure = threadError
                         done.Set()
                     End Sub)
            If Not done.Wait(TimeSpan.FromMinutes(2)) Then Throw New TimeoutException("The window thread did not finish.")
        End Using
        If failure IsNot Nothing Then ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    ''' <summary>
    ''' A main window, shown as the program shows it.
    ''' </summary>
    Shared Function ShowMain() As Global.LorraLia.LorraLia
        Dim main As New Global.LorraLia.LorraLia()
        main.Show()
        Return main
    End Function

    ''' <summary>
    ''' Calls opener, which opens modal windows, and performs each step in turn once the step finds
    ''' its window ready. Returns how many steps were performed. Windows still open after 20 seconds
    ''' are cancelled, so a missed step fails the test instead of hanging it.
    ''' </summary>
    Shared Function Drive(ByVal opener As Action, ByVal ParamArray steps() As Func(Of Action)) As Integer
        Dim performed As Integer = 0
        Dim timers As New List(Of System.Windows.Forms.Timer)
        For i As Integer = 0 To steps.Length - 1
            Dim index As Integer = i
            Dim timer As New System.Windows.Forms.Timer With {.Interval = 20}
            ' Each step has its own timer: a step that opens a modal window blocks its own tick,
            ' while the next step's timer goes on inside that window's loop.
            AddHandler timer.Tick, Sub()
                                       If performed <> index Then Return
                                       Dim act As Action = steps(index)()
                                       If act Is Nothing Then Return
                                       timer.Stop()
                                       performed += 1
                                       act()
                                   End Sub
            timers.Add(timer)
        Next
        Dim watchdog As New System.Windows.Forms.Timer With {.Interval = 20000}
        AddHandler watchdog.Tick, Sub()
                                      For Each form As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                          If form.Modal Then form.DialogResult = System.Windows.Forms.DialogResult.Cancel
                                      Next
                                  End Sub
        timers.Add(watchdog)
        timers.ForEach(Sub(t) t.Start())
        Try
            opener()
        Finally
            timers.ForEach(Sub(t) t.Dispose())
        End Try
        Return performed
    End Function

    ''' <summary>
    ''' A step that clicks the button once it is shown and enabled. The button is looked up when the
    ''' step runs, since Neu replaces the variant dialog.
    ''' </summary>
    Shared Function Click(ByVal button As Func(Of Button)) As Func(Of Action)
        Return Function() If(button().Visible AndAlso button().Enabled, New Action(AddressOf button().PerformClick), Nothing)
    End Function

    ''' <summary>
    ''' A step that runs act once the form is shown and enabled.
    ''' </summary>
    Shared Function Once(ByVal form As Func(Of Form), ByVal act As Action) As Func(Of Action)
        Return Function() If(form().Visible AndAlso form().Enabled, act, Nothing)
    End Function

    ''' <summary>
    ''' A step that notes the text of the open message box and closes it.
    ''' </summary>
    Shared Function Answer(ByVal said As List(Of String)) As Func(Of Action)
        Return Function()
                   Dim box As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.GetType().Name = "MessageBoxForm" AndAlso f.Visible)
                   If box Is Nothing Then Return Nothing
                   Return Sub()
                              said.Add(CStr(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box)))
                              box.DialogResult = System.Windows.Forms.DialogResult.OK
                          End Sub
               End Function
    End Function

    ''' <summary>
    ''' Types text into the box and leaves it, as the user does: its Validating handler runs, and the
    ''' message box it shows is noted in said and closed. Returns whether the handler kept the focus.
    ''' </summary>
    Shared Function Enter(ByVal box As TextBox, ByVal text As String, ByVal said As List(Of String)) As Boolean
        box.Text = text
        Dim e As New CancelEventArgs()
        Drive(Sub() Raise(box, "OnValidating", e), Answer(said))
        Return e.Cancel
    End Function

    ''' <summary>
    ''' Raises one of the control's events through its protected On... method.
    ''' </summary>
    Shared Sub Raise(ByVal target As Control, ByVal method As String, ByVal e As EventArgs)
        target.GetType().GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {e.GetType()}, Nothing).Invoke(target, {e})
    End Sub

    ''' <summary>
    ''' Types a variant's name into its box in the variant dialog and leaves it, as the user does.
    ''' </summary>
    Shared Sub NameVariant(ByVal box As TextBox, ByVal name As String)
        box.Text = name
        Raise(box, "OnLeave", EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Creates a rating with the dialogs' values as they stand: Neu, Weiter, then Fertig once
    ''' setup has filled the variant dialog.
    ''' </summary>
    Shared Sub NewRating(ByVal main As Global.LorraLia.LorraLia, Optional ByVal setup As Action = Nothing)
        Dim performed As Integer = Drive(AddressOf main.Neu.PerformClick,
                                         Click(Function() myFormAllgemeine_Daten.Btn_Weiter),
                                         Once(Function() myForm_SpezDaten, Sub() If setup IsNot Nothing Then setup()),
                                         Click(Function() myForm_SpezDaten.Btn_Fertig))
        Assert.Equal(3, performed)
    End Sub

    ''' <summary>
    ''' The chart's value text at one cell, rows and columns counted from 1.
    ''' </summary>
    Shared Function Cell(ByVal chart As AxMSChart20Lib.AxMSChart, ByVal row As Integer, ByVal column As Integer) As String
        chart.Row = CShort(row)
        chart.Column = CShort(column)
        Return chart.Data
    End Function

End Class
