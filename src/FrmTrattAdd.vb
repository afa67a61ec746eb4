Imports System.Windows.Forms
Imports System.Data.SqlClient


Partial Public Class FrmTrattAdd
End Class
