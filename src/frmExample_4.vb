Option Strict Off
Option Explicit On
Partial Public Class frmExample_4
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        MKGrid1.AllowUserResizing = KGrid.AllowResizeConst.flexResizeBoth
    End Sub
#End Region

    Private Sub cmdLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLoad.Click
        Try
            ' The typed SQL is run unchanged, so it can call the FORMAT and CCur functions
            ' registered by AxMKGrid. Bad SQL fails in ExecuteReader, before the grid is cleared,
            ' so the previous result stays visible.
            MKGrid1.LoadGridByQuery(txtFile.Text, txtSQL.Text)
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Cute Grid", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub cmdExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub

End Class
