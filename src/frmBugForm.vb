' A form with no behaviour of its own beyond initializing its components.
Option Strict Off
Option Explicit On
Friend Class frmBugForm
	Inherits System.Windows.Forms.Form

	Public Sub New()
		InitializeComponent()
	End Sub
End Class
