Option Strict Off
Option Explicit On
Partial Public Class frmMeterValue103
	Inherits System.Windows.Forms.Form
End Class
