' Launcher form: Main starts the message loop with it, and OK opens a new, modeless instance of
' the example form matching the checked option, so repeated clicks open more windows.
Partial Public Class frmTest
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Preselecting the first option means OK opens the first example on startup instead of
        ' falling through every branch.
        Option1.Checked = True
    End Sub

    <System.STAThread()> _
    Public Shared Sub Main()
        System.Windows.Forms.Application.Run(New frmTest)
    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim Frm As System.Windows.Forms.Form
        If Option1.Checked = True Then

                Frm = New frmExample_1()
                Frm.Show()

        ElseIf Option2.Checked = True Then

                Frm = New frmExample_2()
                Frm.Show()

        ElseIf Option3.Checked = True Then

                Frm = New frmExample_3()
                Frm.Show()

        ElseIf Option4.Checked = True Then

                Frm = New frmExample_4()
                Frm.Show()

        ElseIf Option5.Checked = True Then

                Frm = New frmExample_5()
                Frm.Show()

        ElseIf Option6.Checked = True Then

                Frm = New frmExample_6()
                Frm.Show()
        End If
    End Sub

    ''' <summary>
    ''' Exit closes all open forms, including example windows launched from here, not just this one.
    ''' </summary>
    Private Sub btnQuit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnQuit.Click
        System.Windows.Forms.Application.Exit()
    End Sub
End Class
