Option Strict Off
Option Explicit On
Partial Public Class frmExample_2
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Runs after InitializeComponent, the first point at which MKGrid1 exists, and overrides
        ' the control's own default of flexResizeNone so that users can resize both columns and
        ' rows.
        MKGrid1.AllowUserResizing = KGrid.AllowResizeConst.flexResizeBoth
    End Sub
#End Region

    ' The file whose tables the list holds. Load Data stays disabled until a file's tables are listed.
    Private sFile As String

    ''' <summary>
    ''' Lists the tables of a chosen .mdb file. GetTableNames reads them from sqlite_master, sorted
    ''' by name. A cancelled dialog or an unreadable file leaves sFile, the list and the Load button
    ''' as they were, because both exits come before anything is changed.
    ''' </summary>
    Private Sub cmdFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFile.Click
        Dim sTables() As String
        Using dlg As New OpenFileDialog()
            dlg.Filter = "MDB file (*.mdb)|*.mdb"
            If dlg.ShowDialog() <> DialogResult.OK Then Exit Sub
            Try
                sTables = MKGrid1.GetTableNames(dlg.FileName)
            Catch ex As Exception
                MessageBox.Show(ex.ToString, "Cute Grid", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End Try
            ' Set only after the tables were read, so Load never runs against a file whose tables
            ' were not listed.
            sFile = dlg.FileName
        End Using
        cboTables.Items.Clear()
        cboTables.Items.AddRange(sTables)
        If sTables.Length > 0 Then cboTables.SelectedIndex = 0
        ' A file with no tables leaves the list empty, with nothing selected and Load disabled.
        cmdLoad.Enabled = sTables.Length > 0
    End Sub

    Private Sub cmdLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLoad.Click
        Try
            ' The brackets let table names that contain spaces, such as "Order Details", be used
            ' as they stand.
            MKGrid1.LoadGridByQuery(sFile, "SELECT * FROM [" & cboTables.Text & "]")
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Cute Grid", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub cmdExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub

End Class
