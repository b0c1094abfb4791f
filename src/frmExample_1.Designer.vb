Option Strict Off
Option Explicit On
Partial Public Class frmExample_1
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	Public Sub New()
		MyBase.New()
		
		'This call is required by the Windows Form Designer.
		InitializeComponent()
        SetControls()
	End Sub
	
	'Form overrides dispose to clean up the component list.
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
    Public WithEvents Frame4 As System.Windows.Forms.GroupBox
    Public WithEvents cmdExit As System.Windows.Forms.Button
    Public WithEvents Frame3 As System.Windows.Forms.GroupBox
    Public WithEvents cmdLock As System.Windows.Forms.Button
    Public WithEvents cmdHide As System.Windows.Forms.Button
    Public WithEvents cmdClearGrid As System.Windows.Forms.Button
    Public WithEvents cmdResize As System.Windows.Forms.Button
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents cmdSave As System.Windows.Forms.Button
    Public WithEvents cmdInsertRow As System.Windows.Forms.Button
    Public WithEvents cmdDelRow As System.Windows.Forms.Button
    Friend WithEvents MKGrid1 As AxKGrid.AxMKGrid
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmExample_1))
        Me.Frame4 = New System.Windows.Forms.GroupBox
        Me.cmdExit = New System.Windows.Forms.Button
        Me.Frame3 = New System.Windows.Forms.GroupBox
        Me.cmdLock = New System.Windows.Forms.Button
        Me.cmdHide = New System.Windows.Forms.Button
        Me.cmdClearGrid = New System.Windows.Forms.Button
        Me.cmdResize = New System.Windows.Forms.Button
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.cmdSave = New System.Windows.Forms.Button
        Me.cmdInsertRow = New System.Windows.Forms.Button
        Me.cmdDelRow = New System.Windows.Forms.Button
        Me.MKGrid1 = New AxKGrid.AxMKGrid
        Me.Frame4.SuspendLayout()
        Me.Frame3.SuspendLayout()
        Me.Frame1.SuspendLayout()
        CType(Me.MKGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Frame4
        '
        Me.Frame4.BackColor = System.Drawing.SystemColors.Control
        Me.Frame4.Controls.Add(Me.cmdExit)
        Me.Frame4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame4.Location = New System.Drawing.Point(448, 240)
        Me.Frame4.Name = "Frame4"
        Me.Frame4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame4.Size = New System.Drawing.Size(96, 48)
        Me.Frame4.TabIndex = 26
        Me.Frame4.TabStop = False
        '
        'cmdExit
        '
        Me.cmdExit.BackColor = System.Drawing.SystemColors.Control
        Me.cmdExit.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdExit.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdExit.Location = New System.Drawing.Point(8, 16)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdExit.Size = New System.Drawing.Size(80, 21)
        Me.cmdExit.TabIndex = 22
        Me.cmdExit.Text = "Exit"
        '
        'Frame3
        '
        Me.Frame3.BackColor = System.Drawing.SystemColors.Control
        Me.Frame3.Controls.Add(Me.cmdLock)
        Me.Frame3.Controls.Add(Me.cmdHide)
        Me.Frame3.Controls.Add(Me.cmdClearGrid)
        Me.Frame3.Controls.Add(Me.cmdResize)
        Me.Frame3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame3.Location = New System.Drawing.Point(16, 184)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame3.Size = New System.Drawing.Size(329, 48)
        Me.Frame3.TabIndex = 25
        Me.Frame3.TabStop = False
        '
        'cmdLock
        '
        Me.cmdLock.BackColor = System.Drawing.SystemColors.Control
        Me.cmdLock.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdLock.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLock.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdLock.Location = New System.Drawing.Point(168, 16)
        Me.cmdLock.Name = "cmdLock"
        Me.cmdLock.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdLock.Size = New System.Drawing.Size(73, 21)
        Me.cmdLock.TabIndex = 20
        Me.cmdLock.Text = "Lock Col"
        '
        'cmdHide
        '
        Me.cmdHide.BackColor = System.Drawing.SystemColors.Control
        Me.cmdHide.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdHide.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdHide.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdHide.Location = New System.Drawing.Point(88, 16)
        Me.cmdHide.Name = "cmdHide"
        Me.cmdHide.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdHide.Size = New System.Drawing.Size(73, 21)
        Me.cmdHide.TabIndex = 19
        Me.cmdHide.Text = "Hide Col"
        '
        'cmdClearGrid
        '
        Me.cmdClearGrid.BackColor = System.Drawing.SystemColors.Control
        Me.cmdClearGrid.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdClearGrid.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdClearGrid.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdClearGrid.Location = New System.Drawing.Point(248, 16)
        Me.cmdClearGrid.Name = "cmdClearGrid"
        Me.cmdClearGrid.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdClearGrid.Size = New System.Drawing.Size(73, 21)
        Me.cmdClearGrid.TabIndex = 18
        Me.cmdClearGrid.Text = "Clear Grid"
        '
        'cmdResize
        '
        Me.cmdResize.BackColor = System.Drawing.SystemColors.Control
        Me.cmdResize.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdResize.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdResize.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdResize.Location = New System.Drawing.Point(8, 16)
        Me.cmdResize.Name = "cmdResize"
        Me.cmdResize.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdResize.Size = New System.Drawing.Size(73, 21)
        Me.cmdResize.TabIndex = 17
        Me.cmdResize.Text = "Resize Cols"
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.cmdSave)
        Me.Frame1.Controls.Add(Me.cmdInsertRow)
        Me.Frame1.Controls.Add(Me.cmdDelRow)
        Me.Frame1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(16, 240)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(264, 48)
        Me.Frame1.TabIndex = 24
        Me.Frame1.TabStop = False
        '
        'cmdSave
        '
        Me.cmdSave.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSave.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSave.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSave.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSave.Location = New System.Drawing.Point(176, 16)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSave.Size = New System.Drawing.Size(80, 21)
        Me.cmdSave.TabIndex = 15
        Me.cmdSave.Text = "Save Grid"
        '
        'cmdInsertRow
        '
        Me.cmdInsertRow.BackColor = System.Drawing.SystemColors.Control
        Me.cmdInsertRow.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdInsertRow.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdInsertRow.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdInsertRow.Location = New System.Drawing.Point(8, 16)
        Me.cmdInsertRow.Name = "cmdInsertRow"
        Me.cmdInsertRow.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdInsertRow.Size = New System.Drawing.Size(80, 21)
        Me.cmdInsertRow.TabIndex = 14
        Me.cmdInsertRow.Text = "Insert Row"
        '
        'cmdDelRow
        '
        Me.cmdDelRow.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDelRow.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdDelRow.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDelRow.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDelRow.Location = New System.Drawing.Point(96, 16)
        Me.cmdDelRow.Name = "cmdDelRow"
        Me.cmdDelRow.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdDelRow.Size = New System.Drawing.Size(80, 21)
        Me.cmdDelRow.TabIndex = 13
        Me.cmdDelRow.Text = "Delete Row"
        '
        'MKGrid1
        '
        Me.MKGrid1.Enabled = True
        Me.MKGrid1.Location = New System.Drawing.Point(16, 8)
        Me.MKGrid1.Name = "MKGrid1"
        Me.MKGrid1.OcxState = CType(resources.GetObject("MKGrid1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.MKGrid1.Size = New System.Drawing.Size(528, 168)
        Me.MKGrid1.TabIndex = 27
        '
        'frmExample_1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(560, 304)
        Me.Controls.Add(Me.MKGrid1)
        Me.Controls.Add(Me.Frame4)
        Me.Controls.Add(Me.Frame3)
        Me.Controls.Add(Me.Frame1)
        Me.Name = "frmExample_1"
        Me.Text = "Edit the grid and save data as MDB file or HTM file... "
        Me.Frame4.ResumeLayout(False)
        Me.Frame3.ResumeLayout(False)
        Me.Frame1.ResumeLayout(False)
        CType(Me.MKGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
#End Region 
End Class
