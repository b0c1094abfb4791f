Option Strict Off
Option Explicit On
' Example 1 in Arabic: the same grid and buttons, set up by ArabicControls, laid out right to left.
Public Class frmExample_6
    Inherits frmExample_1

    Public Sub New()
        MyBase.New()
        ArabicControls()
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.RightToLeftLayout = True
        Me.Text = "مثال باللغة العربية"
    End Sub
End Class
