Imports System.Linq

Public Class ChooserTests
    ' Each option opens its example; Exit closes every window. Exit also ends the message loop of
    ' its thread, so the chooser runs on a thread of its own.
    <Fact>
    Public Sub OptionsOpenTheirExamplesAndExitClosesAll()
        Dim failure As Exception = Nothing
        Dim ui As New Threading.Thread(
            Sub()
                Try
                    Dim chooser As New DalmeDex.frmTest()
                    chooser.Show()
                    Assert.True(chooser.Option1.Checked)
                    Dim options() As RadioButton = {chooser.Option1, chooser.Option2, chooser.Option3, chooser.Option4, chooser.Option5, chooser.Option6}
                    For i As Integer = 0 To 5
                        options(i).Checked = True
                        chooser.btnOK.PerformClick()
                        Assert.Equal("frmExample_" & (i + 1), Application.OpenForms.Cast(Of Form)().Last().GetType().Name)
                    Next
                    chooser.btnQuit.PerformClick()
                    Assert.Equal(0, Application.OpenForms.Count)
                Catch ex As Exception
                    failure = ex
                End Try
            End Sub)
        ui.SetApartmentState(Threading.ApartmentState.STA)
        ui.Start()
        ui.Join()
        Assert.Null(failure)
    End Sub
End Class
