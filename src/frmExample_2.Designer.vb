Option Strict Off
Option Explicit On
Partial Class frmExample_2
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
    Public WithEvents Frame2 As System.Windows.Forms.GroupBox
    Public WithEvents cmdFile As System.Windows.Forms.Button
    Public WithEvents cboTables As System.Windows.Forms.ComboBox
    Public WithEvents cmdLoad As System.Windows.Forms.Button
    Friend WithEvents MKGrid1 As AxKGrid.AxMKGrid
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.Frame4 = New System.Windows.Forms.GroupBox()
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.Frame2 = New System.Windows.Forms.GroupBox()
        Me.cmdFile = New System.Windows.Forms.Button()
        Me.cboTables = New System.Windows.Forms.ComboBox()
        Me.cmdLoad = New System.Windows.Forms.Button()
        Me.MKGrid1 = New AxKGrid.AxMKGrid()
        Me.Frame4.SuspendLayout()
        Me.Frame2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Frame4
        '
        Me.Frame4.Controls.Add(Me.cmdExit)
        Me.Frame4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame4.Location = New System.Drawing.Point(456, 240)
        Me.Frame4.Name = "Frame4"
        Me.Frame4.Size = New System.Drawing.Size(88, 48)
        Me.Frame4.TabIndex = 26
        Me.Frame4.TabStop = False
        '
        'cmdExit
        '
        Me.cmdExit.Location = New System.Drawing.Point(8, 16)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(72, 21)
        Me.cmdExit.TabIndex = 22
        Me.cmdExit.Text = "Exit"
        '
        'Frame2
        '
        Me.Frame2.Controls.Add(Me.cmdFile)
        Me.Frame2.Controls.Add(Me.cboTables)
        Me.Frame2.Controls.Add(Me.cmdLoad)
        Me.Frame2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame2.Location = New System.Drawing.Point(16, 240)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Size = New System.Drawing.Size(424, 48)
        Me.Frame2.TabIndex = 24
        Me.Frame2.TabStop = False
        '
        'cmdFile
        '
        Me.cmdFile.Location = New System.Drawing.Point(8, 16)
        Me.cmdFile.Name = "cmdFile"
        Me.cmdFile.Size = New System.Drawing.Size(80, 21)
        Me.cmdFile.TabIndex = 1
        Me.cmdFile.Text = "Select File"
        '
        'cboTables
        '
        Me.cboTables.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTables.Location = New System.Drawing.Point(96, 16)
        Me.cboTables.Name = "cboTables"
        Me.cboTables.Size = New System.Drawing.Size(232, 21)
        Me.cboTables.TabIndex = 2
        '
        'cmdLoad
        '
        Me.cmdLoad.Enabled = False
        Me.cmdLoad.Location = New System.Drawing.Point(336, 16)
        Me.cmdLoad.Name = "cmdLoad"
        Me.cmdLoad.Size = New System.Drawing.Size(80, 21)
        Me.cmdLoad.TabIndex = 3
        Me.cmdLoad.Text = "Load Data"
        '
        'MKGrid1
        '
        Me.MKGrid1.Location = New System.Drawing.Point(16, 8)
        Me.MKGrid1.Name = "MKGrid1"
        Me.MKGrid1.Size = New System.Drawing.Size(528, 224)
        Me.MKGrid1.TabIndex = 27
        '
        'frmExample_2
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(560, 304)
        Me.Controls.Add(Me.MKGrid1)
        Me.Controls.Add(Me.Frame4)
        Me.Controls.Add(Me.Frame2)
        Me.Name = "frmExample_2"
        Me.Text = "Select file name and table name to load the grid with data..."
        Me.Frame4.ResumeLayout(False)
        Me.Frame2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
