' Sets up an employee grid with seven columns, a date column, a check-box column and a city
' drop-down list, then drives it from buttons. Most handlers forward to a single MKGrid1 method.
' The hide and lock handlers instead read a column's current state, flip it, and relabel their
' button to name the next action.
Option Strict Off
Option Explicit On
Public Class frmExample_1

    ''' <summary>
    ''' Only the English layout is applied here. ArabicControls builds the same layout with Arabic
    ''' text.
    ''' </summary>
    Private Sub SetControls()

        EnglishControls()

    End Sub

    Private Sub EnglishControls()
        ' The grid starts with two rows. Column 0 and column 4 get no header text below.
        MKGrid1.Rows = 2
        MKGrid1.Cols = 7
        MKGrid1.AllowUserResizing = KGrid.AllowResizeConst.flexResizeBoth
        MKGrid1.ColHeaderText(1) = "Emp ID"
        MKGrid1.ColHeaderText(2) = "Emp Name"
        MKGrid1.ColHeaderText(3) = "Birth Date"
        MKGrid1.ColHeaderText(5) = "Married"
        MKGrid1.ColHeaderText(6) = "City"
        ' Column 3 (Birth Date) is typed as a date and column 5 (Married) as a check box. The same
        ' indexes are used in ArabicControls.
        MKGrid1.ColumnType(3) = KGrid.grdColumnType.grdColumnDate
        MKGrid1.ColumnType(5) = KGrid.grdColumnType.grdColumnCheckBox
        Dim CitysStr As String
        ' The city names are joined into one slash-separated string. Each line appends further
        ' names, and each ends with a trailing slash.
        CitysStr = "Abu Dhabi/Amman/Ankara/Banghazi/Barcelona/Beirot/Berlin/Buenos Aires/"
        CitysStr = CitysStr & "Cairo/Damascus/Doha/Johannesburg/Kano/Khartoum/Kuwait/Lahore/"
        CitysStr = CitysStr & "London/Los Angeles/Madrid/Marseille/Mecca/Moscow/New Delhi/Ottawa/"
        CitysStr = CitysStr & "Rio de Janeiro/Salalah/Shanghai/Sydney/Tehran/Tokyo/Torino/Tunis/"
        ' The slash-separated list is attached as the combo items for column 6, the City column.
        MKGrid1.ComboItemsList(6, CitysStr)
    End Sub

    ''' <summary>
    ''' Mirrors EnglishControls cell for cell, with Arabic headers and a shorter Arabic city list
    ''' that has no trailing slash.
    ''' </summary>
    Protected Sub ArabicControls()
        MKGrid1.Rows = 2
        MKGrid1.Cols = 7
        MKGrid1.AllowUserResizing = KGrid.AllowResizeConst.flexResizeBoth
        MKGrid1.ColHeaderText(1) = "رقم الموظف"
        MKGrid1.ColHeaderText(2) = "إسم الموظف"
        MKGrid1.ColHeaderText(3) = "تاريخ الميلاد"
        MKGrid1.ColHeaderText(5) = "الزواج"
        MKGrid1.ColHeaderText(6) = "المدينة"
        MKGrid1.ColumnType(3) = KGrid.grdColumnType.grdColumnDate
        MKGrid1.ColumnType(5) = KGrid.grdColumnType.grdColumnCheckBox
        Dim CitysStr As String
        CitysStr = "أبو ظبي/القاهرة/جده/عمان/بنغازى/بيروت/دمشق/الخرطوم/الكويت"
        MKGrid1.ComboItemsList(6, CitysStr)
    End Sub

    Private Sub cmdInsertRow_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdInsertRow.Click
        MKGrid1.InsertRow()

    End Sub

    Private Sub cmdDelRow_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDelRow.Click
        MKGrid1.DeleteRow()
    End Sub

    Private Sub cmdSave_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSave.Click
        MKGrid1.SaveGrid()
    End Sub

    Private Sub cmdResize_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdResize.Click
        MKGrid1.ResizeGridColumns()
    End Sub

    Private Sub cmdHide_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdHide.Click
        ' Column 4 is the column without a header. When hiding, the message is shown before the
        ' column disappears. When showing, the message is shown after it reappears.
        If MKGrid1.ColumnHidden(4) = True Then
            cmdHide.Text = "Hide Col"
            MKGrid1.ColumnHidden(4) = False
            MessageBox.Show("Now Column #4 Visibled.", "Cute Grid", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            MessageBox.Show("Hide Column #4", "Cute Grid", MessageBoxButtons.OK, MessageBoxIcon.Information)
            cmdHide.Text = "Show Col"
            MKGrid1.ColumnHidden(4) = True
        End If

    End Sub

    Private Sub cmdLock_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdLock.Click
        ' Toggles the lock on column 3 (Birth Date). The button text always names the action its
        ' next click will perform.
        If MKGrid1.ColumnLocked(3) = True Then
            cmdLock.Text = "Lock Col"
            MKGrid1.ColumnLocked(3) = False
            MessageBox.Show("Now Column #3 UnLocked.", "Cute Grid", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            MessageBox.Show("Lock Column #3", "Cute Grid", MessageBoxButtons.OK, MessageBoxIcon.Information)
            cmdLock.Text = "Unlock Col"
            MKGrid1.ColumnLocked(3) = True
        End If
    End Sub

    Private Sub cmdClearGrid_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdClearGrid.Click
        MKGrid1.ClearGrid()
    End Sub


    Private Sub cmdExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdExit.Click
        ' Disposes the form rather than calling Close.
        Me.Dispose()
    End Sub

End Class
