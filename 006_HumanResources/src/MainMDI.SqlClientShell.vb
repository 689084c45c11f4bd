Imports System.Data.SqlClient

Partial Public Class MainMDI
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

End Class
