' Shows the chart of accounts as a tree and lets the user pick one account, leaving its number in
' the module-wide AccNoR for whoever opened the form. On load, ClsClasses fills the tree under a
' single root node. Typing in the text box fills the list box with prefix matches by number or by
' name, and choosing an entry there finds and highlights the matching tree node. Selecting a node
' sets AccNoR from the node's name. Double-click, Enter, F7 or the Show button then run
' ShowAccount, which checks the choice against the mode in Frmv (set through getAcc) and closes
' the form.
Imports System.Data.SqlClient
Imports System.Windows.Forms

Public Class FrmTreeAccount
    Dim Clsmain As New Classes.ClsClasses
    Dim Tb As New DataTable
    Dim Ad As SqlDataAdapter
    Dim cmd As SqlCommandBuilder
    ''' <summary>
    ''' Name of the last selected tree node, read by ShowAccount; it stays empty until a node is
    ''' selected.
    ''' </summary>
    Dim nod As String = ""


    Private Sub FrmTreeAccount_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Index 0 makes TxtAccName search by account number; any other index searches by name.
        CmbSearch.SelectedIndex = 0
        ShowTree()
    End Sub
    ''' <summary>
    ''' Returns the highest LevelAccount in TreeAccount as text, or 0 when no row is read or any
    ''' exception is caught.
    ''' </summary>
    Public Function GETMAXLEVEL()
        Try
            GETMAXLEVEL = 0
            Using Cnn As New SqlConnection
            Dim CMS As New SqlCommand
            Dim DRS As SqlDataReader
            Cnn.ConnectionString = SqlConstring
            CMS.Connection = Cnn
            Cnn.Open()
            CMS.CommandText = "Select Max(LevelAccount) as LevelAccount from TreeAccount"

            DRS = CMS.ExecuteReader
            If DRS.Read Then
                GETMAXLEVEL = DRS("LevelAccount").ToString
            End If
            DRS.Close()
            Cnn.Close()
            End Using
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Adds nodes level by level, running the same query once per level so every parent node exists
    ''' before its children are looked up with Nodes.Find. If a parent is missing, GetValue(0)
    ''' throws and the Catch ends the whole load.
    ''' </summary>
    Private Sub FillGridSearch()
        Try
            Dim Cnn As New SqlConnection
            Dim CMS As New SqlClient.SqlCommand
            Dim DRS As SqlDataReader
            Cnn.ConnectionString = SqlConstring
            Cnn.Open()
            CMS = Cnn.CreateCommand
            CMS.CommandType = CommandType.Text
            CMS.CommandText = "Select * from TreeAccount where AccID <>'0'"
            Dim LevelNo As Integer = GETMAXLEVEL()
            For Lv = 1 To LevelNo
                DRS = CMS.ExecuteReader
                While DRS.Read
                    If (DRS("LevelAccount") = Lv) Then
                        Dim MainNo As String = DRS("MainAccountNo")
                        Dim AccNode As String = DRS("AccID")
                        Dim Treenod As TreeNode
                        If MainNo = "0" Then
                            ' The node key is the AccID, so later Find calls by MainAccountNo
                            ' locate it. The text gets a leading space, which GetNode trims away.
                            TreeViewAccount.Nodes.Add(AccNode, " " & DRS("AccID") & " || " & DRS("AccName"), 0, 3).Tag = DRS("AccID")
                            Treenod = TreeViewAccount.Nodes.Find(AccNode, True).GetValue(0)
                        Else
                            Treenod = TreeViewAccount.Nodes.Find(MainNo, True).GetValue(0)
                            Treenod.Nodes.Add(AccNode, " " & DRS("AccID") & " || " & DRS("AccName"), 0, 3).Tag = DRS("AccID")
                        End If
                    End If
                End While
                DRS.Close()
            Next
        Catch ex As Exception
        End Try
    End Sub

    Public Sub ShowTree()
        TreeViewAccount.CheckBoxes = False
        TreeViewAccount.Nodes.Clear()
        BuildTheTree(TreeViewAccount)
        TreeViewAccount.CollapseAll()
        ' Nodes(0) is the root added by BuildTheTree; expanding only it leaves the first level of
        ' accounts visible.
        TreeViewAccount.Nodes(0).Expand()

    End Sub

    Public Sub BuildTheTree(ByRef TrVw As TreeView)
        Dim trNode As New TreeNode
        trNode.Name = "Node0"
        trNode.Text = Clsmain.GetMsg("ChartAccountsN")
        trNode.Checked = False
        trNode.ForeColor = Color.Maroon
        TrVw.Nodes.Add(trNode)
        Clsmain.BuildNodes(trNode)
    End Sub

    ''' <summary>
    ''' Column names are joined into the SQL as given, while the value is a parameter matched as a
    ''' prefix. For example, ValueIn "12" with FiledValueIn "AccID" lists every account whose AccID
    ''' starts with 12. The list shows Filed1 and carries AccID as its value.
    ''' </summary>
    Public Function SearchTabNo(ByVal Filed1 As String, ByVal FiledValueIn As String, ByVal ValueIn As String, ByVal COMBO As Object) As Object
        Try
            Dim Ds As New DataSet
            Using Cnn As New SqlConnection
            Cnn.ConnectionString = SqlConstring
            Ds.EnforceConstraints = False
            Cnn.Open()
            Dim SqlC As String = ""
            SqlC = "Select " + Filed1 + " ,AccID from TreeAccount where " + FiledValueIn + "  like @ValueIn + N'%' "
            Dim Ad As New SqlClient.SqlDataAdapter(SqlC, Cnn)
            Ad.SelectCommand.Parameters.AddWithValue("@ValueIn", ValueIn)
            Ds.Clear()
            Ad.Fill(Ds, "Tab")
            COMBO.DataSource = Ds.Tables(0)
            COMBO.DisplayMember = Filed1
            COMBO.ValueMember = "AccID"
            Ds.EnforceConstraints = True
            Ad.Dispose()
            Cnn.Close()
            End Using
        Catch ex As Exception
        End Try
    End Function

    Private Sub TxtAccName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtAccName.TextChanged
        ' Both branches show AccName; only the column being matched changes.
        If CmbSearch.SelectedIndex = 0 Then
            SearchTabNo("AccName", "AccID", TxtAccName.Text, ListBoxSeach)
        Else
            SearchTabNo("AccName", "AccName", TxtAccName.Text, ListBoxSeach)
        End If
    End Sub

    Private Sub TreeViewAccount_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeViewAccount.AfterSelect
        Try
            nod = TreeViewAccount.SelectedNode.Name.ToString
            ' Mid from position 5 drops the four-character "Node" prefix, so a node named Node1203
            ' gives AccNoR "1203", and the root Node0 gives "0".
            AccNoR = Mid(nod, 5)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TreeViewAccount_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TreeViewAccount.MouseDoubleClick
        Call ShowAccount()
    End Sub

    Public Sub ShowAccount()
        Try
            ' The root node is not an account, so it is refused and AccNoR cleared.
            If nod = "Node0" Then
                MessageBox.Show(Clsmain.GetMsg("NotInsertAccN"), Clsmain.GetMsg("HeaderRepN"))
                AccNoR = 0
                Exit Sub
            End If
            If Frmv = "1" Then
                'ctrl on item existing in tree
                If Clsmain.GetEnter4("TreeAccount", "MainOrSub", "AccID", AccNoR) = "0" Then
                    MessageBox.Show(Clsmain.GetMsg("NotInsertMainN"), Clsmain.GetMsg("HeaderRepN"))
                    AccNoR = 0
                    Exit Sub
                End If
                Me.Close()
            ElseIf Frmv = "2" Then
                'ctrl on item existing in tree
                If Clsmain.GetEnter4("TreeAccount", "MainOrSub", "AccID", AccNoR) = "0" Then
                    MessageBox.Show(Clsmain.GetMsg("NotInsertMainN"), Clsmain.GetMsg("HeaderRepN"))
                    AccNoR = 0
                    Exit Sub
                End If
                Me.Close()
            Else
                Me.Close()
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Sets the mode that decides which checks ShowAccount applies.
    ''' </summary>
    Public Sub getAcc(ByVal FrmR As String)
        Frmv = FrmR
    End Sub
    ''' <summary>
    ''' The account chosen in the tree (ModAccounting.AccNoR), for callers in other parts.
    ''' </summary>
    Public Property AccountNo As String
        Get
            Return AccNoR
        End Get
        Set(ByVal value As String)
            AccNoR = value
        End Set
    End Property
    Private Sub ListBoxSeach_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBoxSeach.SelectedIndexChanged
        Try
            ' SelectedValue is the AccID bound by SearchTabNo and Text is the displayed AccName.
            ACCOUNTSEARCH(ListBoxSeach.SelectedValue(), ListBoxSeach.Text)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Depth-first search that returns the first node whose trimmed text equals the trimmed target.
    ''' A matching node is not searched further, and only non-matching nodes with children are
    ''' descended into.
    ''' </summary>
    Private Function GetNode(ByVal text As String, ByVal parentCollection As TreeNodeCollection) As TreeNode
        Dim res As TreeNode = Nothing
        For Each n As TreeNode In parentCollection
            If n.Text.Trim = text.Trim Then res = n Else If n.GetNodeCount(False) > 0 Then res = GetNode(text, n.Nodes)
            If res IsNot Nothing Then Exit For
        Next
        Return res
    End Function

    Public Function ACCOUNTSEARCH(ByVal AccNoR As String, ByVal Name As String)
        Try
            ' Rebuilds the node text format, for example AccID 1203 and name Cash give "1203 ||
            ' Cash". If no node matches, SelectedNode becomes Nothing and the colour lines throw
            ' into the Catch. Nodes highlighted by earlier searches keep their colours.
            AccNoR = AccNoR & " || " & Name
            TreeViewAccount.SelectedNode = GetNode(AccNoR, TreeViewAccount.Nodes)
            TreeViewAccount.SelectedNode.BackColor = Color.PaleTurquoise
            TreeViewAccount.SelectedNode.ForeColor = Color.Black
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Escape closes the form and stops here; every other key then goes on to the base.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        ' Enter first moves focus with a Tab and then runs ShowAccount. Enter and F7 both still
        ' pass on to the base handler afterwards.
        If keyData = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If
        If keyData = Keys.Enter Then
            ShowAccount()
        End If
        If keyData = Keys.F7 Then
            ShowAccount()
        End If
        If keyData = Keys.Escape Then
            Me.Close()
            Return True
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub

    Private Sub BtnShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnShow.Click
        Call ShowAccount()
    End Sub

    Private Sub FrmTreeAccount_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        TxtAccName.Focus()
    End Sub
End Class
