' Runs the program as its users start it: Sub Main on a thread of its own. Once the dialog's timer
' has run Init, the test's steps act on the dialog from a timer tick; then the dialog is closed.
Friend Module Harness

    Private Const Patience As Integer = 20000

    Sub RunDialog(ByVal steps As Action(Of frmSectionLabelManager))
        Dim failure As Exception = Nothing
        Dim ui As New Threading.Thread(
            Sub()
                Dim started As Date = Date.Now
                Dim caught As Threading.ThreadExceptionEventHandler = Sub(s, e) failure = If(failure, e.Exception)
                Dim poll As New Timer With {.Interval = 50}
                AddHandler poll.Tick,
                    Sub()
                        Dim dialog As frmSectionLabelManager = Application.OpenForms.OfType(Of frmSectionLabelManager)().FirstOrDefault()
                        If dialog Is Nothing Then Return
                        If Main.firstOnTimer AndAlso failure Is Nothing AndAlso (Date.Now - started).TotalMilliseconds < Patience Then Return
                        poll.Stop()
                        Try
                            If Main.firstOnTimer Then Throw New TimeoutException("the dialog's Init did not run")
                            If failure Is Nothing Then steps(dialog)
                        Catch ex As Exception
                            failure = ex
                        End Try
                        If Not dialog.IsDisposed Then dialog.Close()
                    End Sub
                AddHandler Application.ThreadException, caught
                poll.Start()
                Main.Main()
                poll.Dispose()
                RemoveHandler Application.ThreadException, caught
            End Sub)
        ui.SetApartmentState(Threading.ApartmentState.STA)
        ui.Start()
        If Not ui.Join(2 * Patience) Then Throw New TimeoutException("the dialog did not close")
        If failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    ' Runs ask, answering each question box it shows with answer; gives the number of questions.
    Function Answering(ByVal answer As DialogResult, ByVal ask As Action) As Integer
        Dim asked As Integer = 0
        Dim reply As New Timer With {.Interval = 100}
        AddHandler reply.Tick,
            Sub()
                For Each box As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal).ToList()
                    asked += 1
                    box.DialogResult = answer
                Next
            End Sub
        reply.Start()
        ask()
        reply.Dispose()
        Return asked
    End Function

    ' What the program writes to standard output while act runs.
    Function Output(ByVal act As Action) As String
        Dim written As New IO.StringWriter
        Dim standard As IO.TextWriter = Console.Out
        Console.SetOut(written)
        Try
            act()
        Finally
            Console.SetOut(standard)
        End Try
        Return written.ToString()
    End Function

    ' The bar-section labels of the host's model, in its order.
    Function ModelLabels() As String()
        Dim names As RobotNamesArray = Main.TheRobot.GetRobotApplication().Project.Structure.Labels.GetAvailableNames(IRobotLabelType.I_LT_BAR_SECTION)
        Return Enumerable.Range(1, names.Count).Select(Function(i) names.Get(i)).ToArray()
    End Function

    Function Items(ByVal list As ListBox) As String()
        Return list.Items.Cast(Of Object)().Select(Function(o) o.ToString()).ToArray()
    End Function

End Module
