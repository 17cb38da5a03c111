Imports System.Data.SqlServerCe
Imports System.Drawing.Printing
Imports bbpdaapi.BBPrintCE

Partial Public Class FrmInput
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region

End Class
