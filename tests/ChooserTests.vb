Imports System.Linq

Public Class ChooserTests
    ' Starts the program as Sub Main does and uses the chooser from within its message loop: each
    ' option opens its example, and Exit closes every window and ends the loop, so Main returns.
    <Fact>
    Public Sub OptionsOpenTheirExamplesAndExitEndsTheProgram()
        ' Assertion failures happen on the UI thread, so they are caught into this variable and
        ' checked from the test thread after the join.
        Dim failure As Exception = Nothing
        Dim chooser As DalmeDex.frmTest = Nothing
        Dim ui As New Threading.Thread(
            Sub()
                ' A WinForms timer ticks on the UI thread only once Main has started its message
                ' loop. Stopping it on the first tick runs the body exactly once.
                Dim timer As New Timer With {.Interval = 50}
                AddHandler timer.Tick,
                    Sub()
                        timer.Stop()
                        chooser = Application.OpenForms.OfType(Of DalmeDex.frmTest)().Single()
                        Try
                            Assert.True(chooser.Option1.Checked)
                            Dim options() As RadioButton = {chooser.Option1, chooser.Option2, chooser.Option3, chooser.Option4, chooser.Option5, chooser.Option6}
                            For i As Integer = 0 To 5
                                options(i).Checked = True
                                chooser.btnOK.PerformClick()
                                ' Each newly opened example is the last entry in OpenForms. For
                                ' example, i = 2 checks Option3 and expects frmExample_3.
                                Assert.Equal("frmExample_" & (i + 1), Application.OpenForms.Cast(Of Form)().Last().GetType().Name)
                            Next
                        Catch ex As Exception
                            failure = ex
                        End Try
                        ' Quit is clicked even after a failure, so the message loop still ends and
                        ' the join can succeed.
                        chooser.btnQuit.PerformClick()
                    End Sub
                timer.Start()
                DalmeDex.frmTest.Main()
            End Sub)
        ui.IsBackground = True
        ' WinForms windows and common dialogs need a single-threaded apartment.
        ui.SetApartmentState(Threading.ApartmentState.STA)
        ui.Start()
        Dim ended As Boolean = ui.Join(10000)
        ' After ten seconds, the loop is asked to end on its own thread, and the assertion below
        ' then reports the hang.
        If Not ended Then chooser.Invoke(New MethodInvoker(AddressOf Application.ExitThread))
        Assert.True(ended)
        Assert.Null(failure)
        Assert.Equal(0, Application.OpenForms.Count)
    End Sub
End Class
