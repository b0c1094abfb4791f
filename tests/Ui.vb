Imports System.Collections.Generic
Imports System.Linq

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Drives the forms as a person would: reads the grid on the screen, types into its cells and
' answers the windows that a click opens.
Module Ui
    Public ReadOnly MarketFile As String = IO.Path.Combine(Application.StartupPath, "DataFiles", "MyMarket.mdb")

    Function GridOf(ByVal f As Form) As DataGridView
        Return CType(f.Controls("MKGrid1").Controls(0), DataGridView)
    End Function

    Function Headers(ByVal f As Form) As String()
        Return GridOf(f).Columns.Cast(Of DataGridViewColumn)().Select(Function(c) c.HeaderText).ToArray()
    End Function

    ' Types the text into the cell; False when the cell refuses it.
    Function TypeIn(ByVal g As DataGridView, ByVal col As Integer, ByVal row As Integer, ByVal text As String) As Boolean
        g.CurrentCell = g(col, row)
        If Not g.BeginEdit(True) Then Return False
        g.EditingControl.Text = text
        If g.EndEdit() Then Return True
        g.CancelEdit()
        Return False
    End Function

    ' Clicks the button and answers each window that it opens: a file dialog with the file, a
    ' message box with OK. Returns the windows' titles.
    Function ClickAnswering(ByVal button As Button, Optional ByVal sFile As String = Nothing) As List(Of String)
        Dim titles As New List(Of String)
        Dim answered As New List(Of Form)
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick,
            Sub()
                Dim modal As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(m) m.Modal AndAlso Not answered.Contains(m))
                If modal Is Nothing Then Exit Sub
                answered.Add(modal)
                titles.Add(modal.Text)
                Dim controls As List(Of Control) = Descendants(modal)
                Dim okButton As Button = controls.OfType(Of Button)().FirstOrDefault(Function(b) b.Text = "Save" OrElse b.Text = "Open")
                If okButton Is Nothing Then
                    modal.DialogResult = DialogResult.OK
                Else
                    controls.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = sFile
                    okButton.PerformClick()
                End If
            End Sub
        timer.Start()
        button.PerformClick()
        timer.Dispose()
        Return titles
    End Function

    Private Function Descendants(ByVal parent As Control) As List(Of Control)
        Dim all As New List(Of Control)
        For Each child As Control In parent.Controls
            all.Add(child)
            all.AddRange(Descendants(child))
        Next
        Return all
    End Function
End Module
