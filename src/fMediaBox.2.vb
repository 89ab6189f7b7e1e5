Imports WMPLib
Imports System.Data.SqlClient


Imports System.Net.Sockets
Imports System.Threading

Partial Public Class fMediaBox
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region

End Class
