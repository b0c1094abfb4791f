Imports System.Linq
Imports DalmeDex

Public Class DataTests
    <Fact>
    Public Sub Example5LoadsTheQueryAndMovesThroughRecords()
        Using f As New frmExample_5()
            f.Show()
            ' The buttons are combined with Or, so the assertion fails if any navigation button is
            ' enabled before anything is loaded.
            Assert.False(f.cmdFirst.Enabled Or f.cmdPrev.Enabled Or f.cmdNext.Enabled Or f.cmdLast.Enabled Or f.cmdResize.Enabled Or f.cmdHide.Enabled)
            f.cmdLoad.PerformClick()
            Assert.True(f.cmdFirst.Enabled And f.cmdPrev.Enabled And f.cmdNext.Enabled And f.cmdLast.Enabled And f.cmdResize.Enabled And f.cmdHide.Enabled)
            Dim g As DataGridView = GridOf(f)
            ' Column indexes here are DataGridView indexes, which run one below the grid's own
            ' numbering, where column 0 is the fixed header column.
            Assert.Equal(5, g.RowCount)
            Assert.Equal("CustomerID", g.Columns(1).HeaderText)
            Assert.Equal("OrderDate", g.Columns(4).HeaderText)
            Assert.Equal("04/07/2026", g(4, 0).Value)
            Assert.Equal("5%", g(10, 1).Value)
            Assert.Equal(130.2, Convert.ToDouble(g(11, 2).Value))
            Assert.Equal(True, g(12, 1).Value)
            f.cmdLast.PerformClick()
            Assert.Equal(4, g.CurrentCell.RowIndex)
            f.cmdNext.PerformClick()
            ' MoveTo clamps to RowCount - 1, so Next on the last row (4) stays at 4.
            Assert.Equal(4, g.CurrentCell.RowIndex)
            f.cmdPrev.PerformClick()
            Assert.Equal(3, g.CurrentCell.RowIndex)
            f.cmdFirst.PerformClick()
            f.cmdPrev.PerformClick()
            ' Prev on row 0 asks for row -1, which MoveTo clamps back to 0.
            Assert.Equal(0, g.CurrentCell.RowIndex)
            ClickAnswering(f.cmdHide)
            Assert.False(g.Columns(3).Visible)
        End Using
    End Sub

    <Fact>
    Public Sub Example5ShowsAMissingFileAndKeepsButtonsDisabled()
        ' Moving the data file aside makes OpenMdb fail, because it opens with FailIfMissing. The
        ' Finally block restores the file for the other tests.
        IO.File.Move(MarketFile, MarketFile & ".away")
        Try
            Using f As New frmExample_5()
                f.Show()
                Assert.Equal(New String() {"Cute Grid"}, ClickAnswering(f.cmdLoad))
                Assert.False(f.cmdNext.Enabled)
            End Using
        Finally
            IO.File.Move(MarketFile & ".away", MarketFile)
        End Try
    End Sub

    <Fact>
    Public Sub Example2ListsTheChosenFilesTablesAndLoadsOne()
        Using f As New frmExample_2()
            f.Show()
            Assert.False(f.cmdLoad.Enabled)
            ' The test assembly is not an SQLite file, so two windows open: the file dialog and
            ' then the error box. Skip(1) drops the dialog's title.
            Assert.Equal(New String() {"Cute Grid"}, ClickAnswering(f.cmdFile, Reflection.Assembly.GetExecutingAssembly().Location).Skip(1))
            Assert.False(f.cmdLoad.Enabled)
            ClickAnswering(f.cmdFile, MarketFile)
            ' The table names come back in the ORDER BY name order of GetTableNames.
            Assert.Equal(New String() {"Customers", "Employees", "Order Details", "Orders", "Products"}, f.cboTables.Items.Cast(Of String)())
            f.cboTables.SelectedItem = "Order Details"
            f.cmdLoad.PerformClick()
            Assert.Equal(New String() {"OrderID", "ProductID", "UnitPrice", "Quantity", "Discount"}, Headers(f))
            Assert.Equal(5, GridOf(f).RowCount)
        End Using
    End Sub

    <Fact>
    Public Sub Example3LoadsATypedTableAfterAWrongOne()
        Using f As New frmExample_3()
            f.Show()
            f.txtFile.Text = MarketFile
            f.txtTable.Text = "Customer"
            ' "Customer" names no table, so the error box is the only window that opens. The
            ' correct name then loads normally.
            Assert.Equal(New String() {"Cute Grid"}, ClickAnswering(f.cmdLoad))
            f.txtTable.Text = "Customers"
            f.cmdLoad.PerformClick()
            Assert.Equal(New String() {"CustomerID", "CompanyName", "City"}, Headers(f))
            Assert.Equal(2, GridOf(f).RowCount)
        End Using
    End Sub

    <Fact>
    Public Sub Example4RunsATypedSelectAndShowsBadSql()
        Using f As New frmExample_4()
            f.Show()
            f.txtFile.Text = MarketFile
            f.txtSQL.Text = "SELECT CompanyName FROM Customers WHERE City = 'Madrid'"
            f.cmdLoad.PerformClick()
            Assert.Equal("Bolido Comidas", GridOf(f)(0, 0).Value)
            Assert.Equal(1, GridOf(f).RowCount)
            f.txtSQL.Text = "SELECT FROM Customers"
            Assert.Equal(New String() {"Cute Grid"}, ClickAnswering(f.cmdLoad))
            ' The bad SQL raised before the grid was cleared, so the previous result is still
            ' shown.
            Assert.Equal("Bolido Comidas", GridOf(f)(0, 0).Value)
        End Using
    End Sub
End Class
