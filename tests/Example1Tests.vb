Imports System.Linq
Imports DalmeDex

Public Class Example1Tests
    <Fact>
    Public Sub SetsUpHeadersAndColumnTypes()
        Using f As New frmExample_1()
            f.Show()
            Dim g As DataGridView = GridOf(f)
            ' The header row is not a DataGridView row, so one data row gives a RowCount of 1.
            Assert.Equal(1, g.RowCount)
            ' SetColumn copies the header text onto each replacement column, so the typed columns
            ' keep their headers. The fourth header is blank.
            Assert.Equal(New String() {"Emp ID", "Emp Name", "Birth Date", "", "Married", "City"}, Headers(f))
            ' Grid_CellValidating cancels any text that is not empty and is not a date, so TypeIn
            ' reports that the cell refused it.
            Assert.False(TypeIn(g, 2, 0, "not a date"))
            Assert.True(TypeIn(g, 2, 0, "2000-01-31"))
            Assert.IsType(Of DataGridViewCheckBoxColumn)(g.Columns(4))
            Dim cities As DataGridViewComboBoxColumn = CType(g.Columns(5), DataGridViewComboBoxColumn)
            ' The city list is split on "/" with empty entries dropped, giving 32 items.
            Assert.Equal(32, cities.Items.Count)
            Assert.Equal("Tunis", cities.Items(31))
        End Using
    End Sub

    <Fact>
    Public Sub InsertsAndDeletesRowsAndExits()
        ' No Using block here, because Exit closes the form and closing a shown modeless form
        ' disposes it, which the last assertion checks.
        Dim f As New frmExample_1()
        f.Show()
        Dim g As DataGridView = GridOf(f)
        TypeIn(g, 1, 0, "Ali")
        ' InsertRow inserts above the current row (row 0), which pushes "Ali" down to row 1.
        f.cmdInsertRow.PerformClick()
        Assert.Equal(2, g.RowCount)
        Assert.Equal("Ali", g(1, 1).Value)
        ' The current row moved with "Ali" to index 1, so deleting it leaves only the empty
        ' inserted row.
        f.cmdDelRow.PerformClick()
        Assert.Equal(1, g.RowCount)
        Assert.Null(g(1, 0).Value)
        f.cmdExit.PerformClick()
        Assert.True(f.IsDisposed)
    End Sub

    <Fact>
    Public Sub HideAndLockToggleTheirColumns()
        Using f As New frmExample_1()
            f.Show()
            Dim g As DataGridView = GridOf(f)
            ' Hide and Lock each show one message box and switch their button's text between the
            ' two states.
            Assert.Equal(New String() {"Cute Grid"}, ClickAnswering(f.cmdHide))
            Assert.False(g.Columns(3).Visible)
            Assert.Equal("Show Col", f.cmdHide.Text)
            ClickAnswering(f.cmdHide)
            Assert.True(g.Columns(3).Visible)
            Assert.Equal("Hide Col", f.cmdHide.Text)
            Assert.Equal(New String() {"Cute Grid"}, ClickAnswering(f.cmdLock))
            Assert.Equal("Unlock Col", f.cmdLock.Text)
            ' Locking makes the column ReadOnly, so BeginEdit fails and TypeIn returns False.
            Assert.False(TypeIn(g, 2, 0, "2000-01-31"))
            ClickAnswering(f.cmdLock)
            Assert.Equal("Lock Col", f.cmdLock.Text)
            Assert.True(TypeIn(g, 2, 0, "2000-01-31"))
        End Using
    End Sub

    <Fact>
    Public Sub ResizesColumnsToContentsAndClearsCells()
        Using f As New frmExample_1()
            f.Show()
            Dim g As DataGridView = GridOf(f)
            TypeIn(g, 1, 0, "A rather long employee name")
            Dim width As Integer = g.Columns(1).Width
            f.cmdResize.PerformClick()
            ' AutoResizeColumns with AllCells widens the column to fit the long name.
            Assert.True(g.Columns(1).Width > width)
            ' ClearGrid empties the cell values only. The headers and column types set up by the
            ' form stay in place.
            f.cmdClearGrid.PerformClick()
            Assert.Null(g(1, 0).Value)
            Assert.Equal("Emp Name", g.Columns(1).HeaderText)
            Assert.IsType(Of DataGridViewCheckBoxColumn)(g.Columns(4))
        End Using
    End Sub

    ' What is saved as x.mdb is table x of that file, which Example 3 loads back.
    <Fact>
    Public Sub SavesAsMdbThatLoadsBack()
        ' A fresh random temp folder keeps runs from finding each other's files.
        Dim sFile As String = IO.Path.Combine(NewFolder(), "staff.mdb")
        Using f As New frmExample_1()
            f.Show()
            Dim g As DataGridView = GridOf(f)
            TypeIn(g, 1, 0, "Ali")
            TypeIn(g, 3, 0, "note")
            ' The .mdb extension sends the save to SaveMdb, which names the table after the file:
            ' "staff".
            ClickAnswering(f.cmdSave, sFile)
        End Using
        Using f As New frmExample_3()
            f.Show()
            f.txtFile.Text = sFile
            f.txtTable.Text = "staff"
            f.cmdLoad.PerformClick()
            ' SaveMdb names a column with a blank header "Col" & (index + 1). The blank header is
            ' at index 3, so it becomes Col4.
            Assert.Equal(New String() {"Emp ID", "Emp Name", "Birth Date", "Col4", "Married", "City"}, Headers(f))
            Assert.Equal("Ali", GridOf(f)(1, 0).Value)
            Assert.Equal("note", GridOf(f)(3, 0).Value)
        End Using
    End Sub

    <Fact>
    Public Sub SavesAsHtmTable()
        Dim sFile As String = IO.Path.Combine(NewFolder(), "staff.htm")
        Using f As New frmExample_1()
            f.Show()
            TypeIn(GridOf(f), 1, 0, "Ali & Co")
            ClickAnswering(f.cmdSave, sFile)
        End Using
        Dim html As String = IO.File.ReadAllText(sFile)
        Assert.Contains("<th>Emp Name</th>", html)
        ' HtmlEncode writes "&" as "&amp;".
        Assert.Contains("<td>Ali &amp; Co</td>", html)
    End Sub

    <Fact>
    Public Sub Example6IsExample1InArabic()
        Using f As New frmExample_6()
            f.Show()
            Assert.Equal(RightToLeft.Yes, f.RightToLeft)
            ' The Arabic headers and the nine cities come from ArabicControls, which runs after
            ' the inherited Example 1 setup.
            Assert.Equal("رقم الموظف", Headers(f)(0))
            Dim cities As DataGridViewComboBoxColumn = CType(GridOf(f).Columns(5), DataGridViewComboBoxColumn)
            Assert.Equal("أبو ظبي", cities.Items(0))
            Assert.Equal(9, cities.Items.Count)
            f.cmdInsertRow.PerformClick()
            Assert.Equal(2, GridOf(f).RowCount)
        End Using
    End Sub

    ''' <summary>
    ''' Returns the full path of a newly created, randomly named folder under the temp path.
    ''' </summary>
    Private Shared Function NewFolder() As String
        Return IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())).FullName
    End Function
End Class
