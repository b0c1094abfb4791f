' Stand-in for the KGrid ActiveX grid control (MKGrid), which can't be had here: there is no COM.
' A plain WinForms control holding a DataGridView, with just the members that the example forms call.
' As in the grid it replaces, row 0 and column 0 are the fixed header row and column, so grid
' column i is the DataGridView's column i - 1.
' Stand-in for the Access database engine: the .mdb files that it reads and writes are SQLite files,
' opened through Mono.Data.Sqlite; the Access functions that the examples' SQL calls are in
' AccessFunctions.vb.
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Windows.Forms
Imports Mono.Data.Sqlite

Namespace AxKGrid

    Public Class AxMKGrid
        Inherits UserControl
        Implements ISupportInitialize

        Private ReadOnly Grid As New DataGridView()
        Private mRows As Integer = 1

        Shared Sub New()
            SqliteFunction.RegisterFunction(GetType(AccessFormat))
            SqliteFunction.RegisterFunction(GetType(AccessCCur))
        End Sub

        Public Sub New()
            Grid.Dock = DockStyle.Fill
            Grid.AllowUserToAddRows = False
            AddHandler Grid.CellValidating, AddressOf Grid_CellValidating
            AllowUserResizing = KGrid.AllowResizeConst.flexResizeNone
            Controls.Add(Grid)
        End Sub

        ' The designers set it from a resource that holds no saved state here, and bracket their
        ' settings with BeginInit and EndInit, which have nothing to defer.
        Public Property OcxState As AxHost.State

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        ' Rows count the header row too. The DataGridView holds rows only once it has columns,
        ' so a count set before Cols is applied by Cols.
        Public WriteOnly Property Rows As Integer
            Set(ByVal value As Integer)
                mRows = value
                If Grid.ColumnCount > 0 Then Grid.RowCount = value - 1
            End Set
        End Property

        Public WriteOnly Property Cols As Integer
            Set(ByVal value As Integer)
                Grid.ColumnCount = value - 1
                Rows = mRows
            End Set
        End Property

        Public WriteOnly Property AllowUserResizing As KGrid.AllowResizeConst
            Set(ByVal value As KGrid.AllowResizeConst)
                Grid.AllowUserToResizeColumns = (value = KGrid.AllowResizeConst.flexResizeBoth)
                Grid.AllowUserToResizeRows = (value = KGrid.AllowResizeConst.flexResizeBoth)
            End Set
        End Property

        Public WriteOnly Property ColHeaderText(ByVal col As Integer) As String
            Set(ByVal value As String)
                Grid.Columns(col - 1).HeaderText = value
            End Set
        End Property

        Public WriteOnly Property ColumnType(ByVal col As Integer) As KGrid.grdColumnType
            Set(ByVal value As KGrid.grdColumnType)
                If value = KGrid.grdColumnType.grdColumnCheckBox Then
                    SetColumn(col, New DataGridViewCheckBoxColumn())
                Else
                    Dim dateCol As New DataGridViewTextBoxColumn()
                    dateCol.ValueType = GetType(Date)
                    dateCol.DefaultCellStyle.Format = "d"
                    SetColumn(col, dateCol)
                End If
            End Set
        End Property

        Public Property ColumnHidden(ByVal col As Integer) As Boolean
            Get
                Return Not Grid.Columns(col - 1).Visible
            End Get
            Set(ByVal value As Boolean)
                Grid.Columns(col - 1).Visible = Not value
            End Set
        End Property

        Public Property ColumnLocked(ByVal col As Integer) As Boolean
            Get
                Return Grid.Columns(col - 1).ReadOnly
            End Get
            Set(ByVal value As Boolean)
                Grid.Columns(col - 1).ReadOnly = value
            End Set
        End Property

        ' Gives the column a drop-down of the "/"-separated items.
        Public Sub ComboItemsList(ByVal col As Integer, ByVal list As String)
            Dim combo As New DataGridViewComboBoxColumn()
            combo.Items.AddRange(list.Split(New Char() {"/"c}, StringSplitOptions.RemoveEmptyEntries))
            SetColumn(col, combo)
        End Sub

        Private Sub SetColumn(ByVal col As Integer, ByVal newCol As DataGridViewColumn)
            newCol.HeaderText = Grid.Columns(col - 1).HeaderText
            Grid.Columns.RemoveAt(col - 1)
            Grid.Columns.Insert(col - 1, newCol)
        End Sub

        ' A date column takes dates only: other text typed in is refused.
        Private Sub Grid_CellValidating(ByVal sender As Object, ByVal e As DataGridViewCellValidatingEventArgs)
            Dim sText As String = Convert.ToString(e.FormattedValue)
            If Grid.Columns(e.ColumnIndex).ValueType Is GetType(Date) AndAlso sText <> "" AndAlso Not IsDate(sText) Then e.Cancel = True
        End Sub

        Public Sub InsertRow()
            If Grid.CurrentRow Is Nothing Then
                Grid.Rows.Add()
            Else
                Grid.Rows.Insert(Grid.CurrentRow.Index, 1)
            End If
        End Sub

        Public Sub DeleteRow()
            If Grid.CurrentRow IsNot Nothing Then Grid.Rows.Remove(Grid.CurrentRow)
        End Sub

        Public Sub ClearGrid()
            For Each row As DataGridViewRow In Grid.Rows
                For Each cell As DataGridViewCell In row.Cells
                    cell.Value = Nothing
                Next
            Next
        End Sub

        Public Sub ResizeGridColumns()
            Grid.AutoResizeColumns(DataGridViewAutoSizeColumnsMode.AllCells)
        End Sub

        Public Sub FirstRecord()
            MoveTo(0)
        End Sub

        Public Sub PreviousRecord()
            If Grid.CurrentRow IsNot Nothing Then MoveTo(Grid.CurrentRow.Index - 1)
        End Sub

        Public Sub NextRecord()
            If Grid.CurrentRow IsNot Nothing Then MoveTo(Grid.CurrentRow.Index + 1)
        End Sub

        Public Sub LastRecord()
            MoveTo(Grid.RowCount - 1)
        End Sub

        ' Makes the row current, kept in range, in the current column or else the first one shown.
        Private Sub MoveTo(ByVal row As Integer)
            If Grid.RowCount = 0 Then Exit Sub
            row = Math.Max(0, Math.Min(row, Grid.RowCount - 1))
            If Grid.CurrentCell Is Nothing Then
                Grid.CurrentCell = Grid(Grid.Columns.GetFirstColumn(DataGridViewElementStates.Visible).Index, row)
            Else
                Grid.CurrentCell = Grid(Grid.CurrentCell.ColumnIndex, row)
            End If
        End Sub

        ' Fills the grid with the query's fields and records; any error goes to the caller.
        Public Sub LoadGridByQuery(ByVal sDSN As String, ByVal sSQL As String)
            Using conn As SqliteConnection = OpenMdb(sDSN, True), cmd As New SqliteCommand(sSQL, conn), reader As SqliteDataReader = cmd.ExecuteReader()
                Grid.Rows.Clear()
                Grid.Columns.Clear()
                ' SQLite names a field that a bracketed join repeats "Name:N"; the header is its name.
                For i As Integer = 0 To reader.FieldCount - 1
                    Dim sName As String = System.Text.RegularExpressions.Regex.Replace(reader.GetName(i), ":\d+$", "")
                    Grid.Columns.Add(sName, sName)
                Next
                Dim values(reader.FieldCount - 1) As Object
                While reader.Read()
                    reader.GetValues(values)
                    Grid.Rows.Add(values)
                End While
            End Using
        End Sub

        Public Function GetTableNames(ByVal sFile As String) As String()
            Dim names As New List(Of String)
            Using conn As SqliteConnection = OpenMdb(sFile, True), cmd As New SqliteCommand("SELECT name FROM sqlite_master WHERE type = 'table' ORDER BY name", conn), reader As SqliteDataReader = cmd.ExecuteReader()
                While reader.Read()
                    names.Add(reader.GetString(0))
                End While
            End Using
            Return names.ToArray()
        End Function

        ' Asks for a file name and writes the grid as an .mdb table or an .htm page.
        Public Sub SaveGrid()
            Grid.EndEdit()
            Using dlg As New SaveFileDialog()
                dlg.Filter = "MDB file (*.mdb)|*.mdb|HTM file (*.htm)|*.htm"
                If dlg.ShowDialog() <> DialogResult.OK Then Exit Sub
                If IO.Path.GetExtension(dlg.FileName).ToLower() = ".htm" Then
                    SaveHtm(dlg.FileName)
                Else
                    SaveMdb(dlg.FileName)
                End If
            End Using
        End Sub

        ' The file holds one table, named after the file, with a column per grid column.
        Private Sub SaveMdb(ByVal sFile As String)
            Dim sTable As String = "[" & IO.Path.GetFileNameWithoutExtension(sFile) & "]"
            Dim names As New List(Of String)
            Dim params As New List(Of String)
            For Each col As DataGridViewColumn In Grid.Columns
                names.Add("[" & If(col.HeaderText = "", "Col" & (col.Index + 1), col.HeaderText) & "]")
                params.Add("@p" & col.Index)
            Next
            IO.File.Delete(sFile)
            Using conn As SqliteConnection = OpenMdb(sFile, False), cmd As SqliteCommand = conn.CreateCommand()
                cmd.CommandText = "CREATE TABLE " & sTable & " (" & String.Join(", ", names.ToArray()) & ")"
                cmd.ExecuteNonQuery()
                cmd.CommandText = "INSERT INTO " & sTable & " VALUES (" & String.Join(", ", params.ToArray()) & ")"
                For Each row As DataGridViewRow In Grid.Rows
                    cmd.Parameters.Clear()
                    For Each cell As DataGridViewCell In row.Cells
                        cmd.Parameters.AddWithValue("@p" & cell.ColumnIndex, If(cell.Value, DBNull.Value))
                    Next
                    cmd.ExecuteNonQuery()
                Next
            End Using
        End Sub

        Private Sub SaveHtm(ByVal sFile As String)
            Dim html As New Text.StringBuilder("<html><head><meta charset=""utf-8""></head><body><table border=""1"">" & vbCrLf & "<tr>")
            For Each col As DataGridViewColumn In Grid.Columns
                html.Append("<th>" & Net.WebUtility.HtmlEncode(col.HeaderText) & "</th>")
            Next
            html.Append("</tr>" & vbCrLf)
            For Each row As DataGridViewRow In Grid.Rows
                html.Append("<tr>")
                For Each cell As DataGridViewCell In row.Cells
                    html.Append("<td>" & Net.WebUtility.HtmlEncode(Convert.ToString(cell.Value)) & "</td>")
                Next
                html.Append("</tr>" & vbCrLf)
            Next
            html.Append("</table></body></html>" & vbCrLf)
            IO.File.WriteAllText(sFile, html.ToString())
        End Sub

        ' SQLite opens the path as given, so "\" becomes this platform's separator first.
        Private Shared Function OpenMdb(ByVal sFile As String, ByVal bMustExist As Boolean) As SqliteConnection
            Dim cs As New SqliteConnectionStringBuilder()
            cs.DataSource = sFile.Replace("\"c, IO.Path.DirectorySeparatorChar)
            cs.FailIfMissing = bMustExist
            Dim conn As New SqliteConnection(cs.ConnectionString)
            conn.Open()
            Return conn
        End Function

    End Class

End Namespace

Namespace KGrid

    Public Enum AllowResizeConst
        flexResizeNone
        flexResizeBoth
    End Enum

    Public Enum grdColumnType
        grdColumnDate
        grdColumnCheckBox
    End Enum

End Namespace
