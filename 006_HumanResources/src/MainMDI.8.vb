Imports System.Data.SqlClient

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MainMDI
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

End Class
