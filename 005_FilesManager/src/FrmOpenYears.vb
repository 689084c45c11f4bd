Imports System.Data.SqlClient

''' <summary>
''' Financial years (FinancialYear): the login lists them, takes the first current one (Status) as
''' its default and makes the screens read-only in an archived one (Archive). Changes take effect at
''' the next login.
''' </summary>
Public Class FrmOpenYears
    Private Clsmain As New Classes.ClsClasses
    ''' <summary>False: the next save inserts a new year; True: it updates the loaded one.</summary>
    Private X As Boolean = True

    Private Sub FrmOpenYears_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Searching starts by year number.
        CmbSearch.SelectedIndex = 0
        FillCom()
        ' The form opens in browse mode, with the fields locked and the list and search enabled.
        BTNENABLEDTRUE()
    End Sub

    ''' <summary>Shows the first entry of the list (Mono selects none when the list is bound).</summary>
    Private Sub FrmOpenYears_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        If LisBSearch.SelectedIndex < 0 AndAlso LisBSearch.Items.Count > 0 Then LisBSearch.SelectedIndex = 0
        ' The handler is called directly so the fields are filled even when setting the index
        ' raised no change event.
        LisBSearch_SelectedIndexChanged(sender, e)
    End Sub

    Public Sub FillCom()
        ' Rebinds the list to FinancialYear, showing FinancialName with FinancialID as each item's
        ' value.
        Clsmain.FILLCOMBOBOX4("FinancialYear", "FinancialName", "FinancialID", LisBSearch)
    End Sub

    Private Sub BTNENABLEDTRUE()
        BtnUndo.Enabled = False
        BtnSave.Enabled = False
        BtnNew.Enabled = True
        BtnEdit.Enabled = True
        BtnExit.Enabled = True
        BtnDelete.Enabled = True
        LisBSearch.Enabled = True
        EnableTextBox(False)
    End Sub

    Private Sub BtnEnableFalse()
        ' Edit mode reverses each button and locks the list, so the user can leave only through
        ' Save or Undo. The keyboard shortcuts check these Enabled flags too.
        BtnSave.Enabled = True
        BtnUndo.Enabled = True
        BtnNew.Enabled = False
        BtnEdit.Enabled = False
        BtnExit.Enabled = False
        BtnDelete.Enabled = False
        LisBSearch.Enabled = False
        EnableTextBox(True)
    End Sub

    Private Sub EnableTextBox(ByVal Edit As Boolean)
        For Each C As Control In {TxtYearName, DTFrom, DTTo, ChkStatus, ChkArchive}
            C.Enabled = Edit
        Next
        ' Search is locked while editing, because a new search rebinds the list and would load
        ' another year into the fields.
        TxtSearch.Enabled = Not Edit
        CmbSearch.Enabled = Not Edit
    End Sub

    Public Sub BTNADDRECORD()
        X = False
        TxtYearName.Text = ""
        DTFrom.Text = ""
        DTTo.Text = ""
        ChkStatus.Checked = False
        ChkArchive.Checked = False
        ' The new year's number comes from MaxRecord2 over FinancialID, and it is the number the
        ' insert stores.
        TxtYearNo.Text = Clsmain.MaxRecord2("FinancialYear", "FinancialID")
        BtnEnableFalse()
        TxtYearName.Focus()
    End Sub

    Public Sub BTNUPDATERECORD()
        ' TxtYearNo is empty only when no year has been loaded, as with an empty list.
        If TxtYearNo.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("SelectEditN"), Clsmain.GetMsg("HeaderRepN"))
            Exit Sub
        End If
        X = True
        BtnEnableFalse()
        TxtYearName.Focus()
    End Sub

    Public Sub BTNUNDORECORD()
        BTNENABLEDTRUE()
        ' Undo discards the edits by reloading the year selected in the list, which after New is
        ' the year shown before.
        ShowYear(LisBSearch.SelectedValue)
    End Sub

    Public Function Validations() As Boolean
        If TxtYearName.Text.Trim = "" Then
            MessageBox.Show(Clsmain.GetMsg("SelectNameN"), Clsmain.GetMsg("HeaderRepN"))
            TxtYearName.Focus()
            Return False
        End If
        ' The pickers always hold a date ('yyyy/MM/dd' text, today when cleared), so they compare as text.
        If DTFrom.Text > DTTo.Text Then
            MessageBox.Show(Clsmain.GetMsg("DataMin"), Clsmain.GetMsg("HeaderRepN"))
            DTFrom.Focus()
            Return False
        End If
        ' Counts other years with the same name, so an update that keeps its own name passes. On
        ' insert, the new number matches no row yet.
        If Clsmain.GetCountNot5("FinancialYear", "FinancialName", TxtYearName.Text.Trim, "FinancialID", TxtYearNo.Text) <> 0 Then
            MessageBox.Show(Clsmain.GetMsg("NameFoundN"), Clsmain.GetMsg("HeaderRepN"))
            TxtYearName.Focus()
            Return False
        End If
        Return True
    End Function

    ''' <summary>A year saved as current makes every other year not current.</summary>
    Private Sub BTNSAVEANDUPDATERECORD()
        If Validations() = False Then Exit Sub
        Using Conn As New SqlConnection(SqlConstring)
            Conn.Open()
            Dim Command As New SqlCommand("", Conn)
            With Command
                If X = False Then
                    ' X, set by New or Edit, chooses insert or update, and both statements take
                    ' the same six parameters.
                    .CommandText = "Insert into FinancialYear (FinancialID,FinancialName,BeginingFYGr,EndingFYGr,Status,Archive) values (@FinancialID,@FinancialName,@BeginingFYGr,@EndingFYGr,@Status,@Archive)"
                Else
                    .CommandText = "Update FinancialYear set FinancialName=@FinancialName,BeginingFYGr=@BeginingFYGr,EndingFYGr=@EndingFYGr,Status=@Status,Archive=@Archive where FinancialID=@FinancialID"
                End If
                .Parameters.Add("@FinancialID", SqlDbType.Int).Value = CInt(TxtYearNo.Text)
                .Parameters.Add("@FinancialName", SqlDbType.NVarChar, 100).Value = TxtYearName.Text.Trim
                ' Dates are stored as the pickers' text, in the format that the comparison in
                ' Validations relies on.
                .Parameters.Add("@BeginingFYGr", SqlDbType.NVarChar, 50).Value = DTFrom.Text
                .Parameters.Add("@EndingFYGr", SqlDbType.NVarChar, 50).Value = DTTo.Text
                .Parameters.Add("@Status", SqlDbType.Bit).Value = ChkStatus.Checked
                .Parameters.Add("@Archive", SqlDbType.Bit).Value = ChkArchive.Checked
                .ExecuteNonQuery()
                ' The second statement reuses @FinancialID to clear Status on every other year,
                ' leaving one current year. Saving a year as not current leaves the others as they
                ' are, so no year may be current.
                If ChkStatus.Checked Then
                    .CommandText = "Update FinancialYear set Status=0 where FinancialID<>@FinancialID"
                    .ExecuteNonQuery()
                End If
            End With
        End Using
        ' This save has no Try, so a database error leaves the form in edit mode. On success the
        ' form returns to browse mode, rebinds the list and selects the saved year, whose change
        ' event reloads the fields from the table.
        BTNENABLEDTRUE()
        FillCom()
        LisBSearch.SelectedValue = CInt(TxtYearNo.Text)
        Beep()
    End Sub

    ''' <summary>
    ''' The year of this login, or one the ledger keys on (MoveGaid, AccountBalance), is in use and
    ''' can't be deleted.
    ''' </summary>
    Public Sub DELETEDRECORD()
        If TxtYearNo.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("SelectDeleteN"), Clsmain.GetMsg("HeaderRepN"))
            Exit Sub
        End If
        ' Or evaluates all three checks, even when the first one already refuses.
        If TxtYearNo.Text = FinancialID Or Clsmain.GetCount3("MoveGaid", "FinancialID", TxtYearNo.Text) <> 0 Or Clsmain.GetCount3("AccountBalance", "FinancialID", TxtYearNo.Text) <> 0 Then
            MessageBox.Show(Clsmain.GetMsg("NotDeleteN"), Clsmain.GetMsg("HeaderRepN"))
            Exit Sub
        End If
        If MessageBox.Show(Clsmain.GetMsg("DeleteN"), Clsmain.GetMsg("HeaderRepN"), MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then Exit Sub
        Using Conn As New SqlConnection(SqlConstring)
            Conn.Open()
            Dim Command As New SqlCommand("Delete from FinancialYear where FinancialID=@FinancialID", Conn)
            Command.Parameters.Add("@FinancialID", SqlDbType.Int).Value = CInt(TxtYearNo.Text)
            Command.ExecuteNonQuery()
        End Using
        FillCom()
        ' Shows whichever year the rebuilt list now selects; the handler's Catch covers an empty
        ' list.
        LisBSearch_SelectedIndexChanged(Nothing, Nothing)
    End Sub

    Private Sub ShowYear(ByVal ValueID As String)
        Using Con As New SqlConnection(SqlConstring)
            Con.Open()
            Dim Cmd As New SqlCommand("select * from FinancialYear where FinancialID=@FinancialID", Con)
            ' Val turns an empty or non-numeric value into 0, which matches no year, so the fields
            ' keep their previous contents.
            Cmd.Parameters.Add("@FinancialID", SqlDbType.Int).Value = Val(ValueID)
            Dim dr As SqlDataReader = Cmd.ExecuteReader()
            If dr.Read() Then
                TxtYearNo.Text = dr("FinancialID").ToString
                TxtYearName.Text = dr("FinancialName").ToString
                DTFrom.Text = dr("BeginingFYGr").ToString
                DTTo.Text = dr("EndingFYGr").ToString
                ' A null Status or Archive makes CBool throw. Through the list handler the error
                ' is swallowed; through Undo it reaches the caller.
                ChkStatus.Checked = CBool(dr("Status"))
                ChkArchive.Checked = CBool(dr("Archive"))
            End If
            dr.Close()
        End Using
    End Sub

    Private Sub LisBSearch_SelectedIndexChanged(sender As Object, e As EventArgs) Handles LisBSearch.SelectedIndexChanged
        Try
            ' Any error while loading, such as no selection, is ignored and the fields stay as
            ' they were.
            ShowYear(LisBSearch.SelectedValue)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TxtSearch_TextChanged(sender As Object, e As EventArgs) Handles TxtSearch.TextChanged
        ' Index 0 searches by year number and any other index by name; SearchTabNo6 rebuilds the
        ' list with the matches.
        If CmbSearch.SelectedIndex = 0 Then
            Clsmain.SearchTabNo6("FinancialYear", "FinancialName", "FinancialID", "FinancialID", TxtSearch.Text, LisBSearch)
        Else
            Clsmain.SearchTabNo6("FinancialYear", "FinancialName", "FinancialID", "FinancialName", TxtSearch.Text, LisBSearch)
        End If
    End Sub

    Private Sub BtnNew_Click(sender As Object, e As EventArgs) Handles BtnNew.Click
        BTNADDRECORD()
    End Sub
    Private Sub BtnEdit_Click(sender As Object, e As EventArgs) Handles BtnEdit.Click
        BTNUPDATERECORD()
    End Sub
    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        BTNSAVEANDUPDATERECORD()
    End Sub
    Private Sub BtnUndo_Click(sender As Object, e As EventArgs) Handles BtnUndo.Click
        BTNUNDORECORD()
    End Sub
    Private Sub BtnDelete_Click(sender As Object, e As EventArgs) Handles BtnDelete.Click
        DELETEDRECORD()
    End Sub
    Private Sub BtnExit_Click(sender As Object, e As EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As Keys) As Boolean
        ' Each key acts only when its button is enabled, so the keyboard follows the same browse
        ' and edit modes. Escape is returned as handled.
        If keyData = Keys.F2 AndAlso BtnNew.Enabled Then BTNADDRECORD()
        If keyData = Keys.F3 AndAlso BtnEdit.Enabled Then BTNUPDATERECORD()
        If keyData = Keys.F5 AndAlso BtnSave.Enabled Then BTNSAVEANDUPDATERECORD()
        If keyData = Keys.F6 AndAlso BtnUndo.Enabled Then BTNUNDORECORD()
        If keyData = Keys.F8 AndAlso BtnDelete.Enabled Then DELETEDRECORD()
        If keyData = Keys.Escape AndAlso BtnExit.Enabled Then Me.Close() : Return True
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
End Class
