' Loads a joined orders query from an Access database file into the grid control MKGrid1, then
' lets the user move between records, resize columns and toggle one column's visibility. The
' constructor gives the grid a small empty layout and disables the navigation, resize and hide
' buttons. Only a successful load in cmdLoad_Click enables them.
Option Strict Off
Option Explicit On
Partial Public Class frmExample_5
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
	Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
        SetButtons(True)
        SetControls()

	End Sub
#End Region 

    ''' <summary>
    ''' The flag is inverted: True disables all six buttons and False enables them. cmdLoad and
    ''' cmdExit are not touched here.
    ''' </summary>
    Private Sub SetButtons(ByVal bDisable As Boolean)
        Me.cmdResize.Enabled = Not bDisable
        Me.cmdHide.Enabled = Not bDisable
        Me.cmdFirst.Enabled = Not bDisable
        Me.cmdPrev.Enabled = Not bDisable
        Me.cmdNext.Enabled = Not bDisable
        Me.cmdLast.Enabled = Not bDisable
    End Sub

    Private Sub SetControls()
        ' Two rows by three columns is the empty placeholder layout shown until a query is loaded.
        MKGrid1.Rows = 2
        MKGrid1.Cols = 3
        MKGrid1.AllowUserResizing = KGrid.AllowResizeConst.flexResizeBoth
    End Sub


    Private Sub cmdLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLoad.Click
        Dim sDSN, sSQL As String

        ' The path is built from the executable's folder, so the DataFiles folder must sit beside
        ' the program.
        sDSN = Application.StartupPath & "\DataFiles\MyMarket.mdb"
        ' Each result row is one order line, joining Orders with Customers, Employees, Order
        ' Details and Products. The date and discount arrive already formatted as text. Amount is
        ' unit price times quantity before discount, e.g. 14 × 12 = 168.
        sSQL = "SELECT Orders.OrderID, Orders.CustomerID, Customers.CompanyName, Customers.City, " & _
            "FORMAT(Orders.OrderDate, 'dd/MM/yyyy') AS OrderDate, Employees.LastName AS SalesName, " & _
            "[Order Details].ProductID, Products.ProductName, [Order Details].UnitPrice, " & _
            "[Order Details].Quantity, FORMAT([Order Details].Discount, '##,##0%') AS Discount, " & _
            "CCur([Order Details].UnitPrice*[Quantity]) AS Amount, Products.Discontinued " & _
            "FROM Products INNER JOIN ((Employees " & _
            "INNER JOIN (Customers INNER JOIN Orders ON Customers.CustomerID=Orders.CustomerID) " & _
                "ON Employees.EmployeeID=Orders.EmployeeID) " & _
                "INNER JOIN [Order Details] ON Orders.OrderID=[Order Details].OrderID) " & _
                    "ON Products.ProductID=[Order Details].ProductID"

        Try
            MKGrid1.LoadGridByQuery(sDSN, sSQL)
        Catch ex As Exception
            ' On failure the full exception text is shown and the early exit keeps the buttons
            ' disabled.
            MessageBox.Show(ex.ToString, "Cute Grid", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End Try

        Me.SetButtons(False)
    End Sub

    ''' <summary>
    ''' The navigation handlers pass straight to the grid's record methods and can only fire after a
    ''' load.
    ''' </summary>
    Private Sub cmdFirst_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdFirst.Click
        MKGrid1.FirstRecord()
    End Sub

    Private Sub cmdPrev_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdPrev.Click
        MKGrid1.PreviousRecord()
    End Sub

    Private Sub cmdNext_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdNext.Click
        MKGrid1.NextRecord()
    End Sub

    Private Sub cmdLast_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdLast.Click
        MKGrid1.LastRecord()
    End Sub

    Private Sub cmdResize_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdResize.Click
        MKGrid1.ResizeGridColumns()
    End Sub

    Private Sub cmdHide_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdHide.Click
        ' The caption follows the column's state: it reads "Show Col" while column 4 is hidden,
        ' and each click flips both the caption and the column.
        If MKGrid1.ColumnHidden(4) Then
            Me.cmdHide.Text = "Hide Col"
            MKGrid1.ColumnHidden(4) = False
            MessageBox.Show("Now Column #4 Visibled.", "Cute Grid", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            MessageBox.Show("Hide Column #4", "Cute Grid", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.cmdHide.Text = "Show Col"
            MKGrid1.ColumnHidden(4) = True
        End If
    End Sub

    Private Sub cmdExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub

End Class
