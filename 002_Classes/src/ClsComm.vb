Imports System.Data
Imports System.Data.SqlClient

Public Class ClsComm



#Region "Control MsgBox Replace : ErrMsg,ErrPro,DataSet"
    ''' <summary>
    ''' Parameters are untyped, so Focus is resolved at run time on whatever object is passed.
    ''' </summary>
    Sub ErrMsgShow(ByVal EMsg, ByVal ControlName)
        MessageBox.Show(EMsg)
        ControlName.Focus()
    End Sub
    Sub ErrProvshow(ByVal ErrPro As ErrorProvider, ByVal EMsg As String, ByVal ControlName As Control)
        ErrPro.SetError(ControlName, EMsg)
    End Sub
    Friend Sub filldataset(ByRef CobBox As ComboBox, ByRef MyDataSet As DataSet, ByVal sql As String)
        Try
            ' Clearing first stops Fill from appending rows to those of an earlier query.
            MyDataSet.Clear()

            Dim da As New SqlDataAdapter(sql, SqlConstring)
            ' Fill opens and closes the adapter's connection itself.
            da.Fill(MyDataSet)
            ' Column 0 becomes the value and column 1 the display text, so the query must return
            ' at least two columns, key first.
            CobBox.DataSource = MyDataSet.Tables(0)
            CobBox.DisplayMember = MyDataSet.Tables(0).Columns(1).ColumnName
            CobBox.ValueMember = MyDataSet.Tables(0).Columns(0).ColumnName

        Catch ex As Exception
            ' Any failure, including too few columns, only shows its message.
            MessageBox.Show(ex.Message)

        End Try
    End Sub

#End Region

End Class
