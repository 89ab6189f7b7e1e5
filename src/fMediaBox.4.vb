Option Strict Off
Option Explicit On
Imports WMPLib
Partial Public Class fMediaBox
	Inherits System.Windows.Forms.Form
End Class
