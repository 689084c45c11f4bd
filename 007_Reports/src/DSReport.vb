' Defines a typed, in-memory table for the "ViewGaidEntry" result set inside the DSReport data
' set, with seventeen typed columns keyed on MoveID. Construction builds the columns once in
' InitClass, and the private column fields cache them so the typed properties and row code never
' look up columns by name. Whenever the columns may have been rebuilt, as after deserialization or
' Clone, InitVars re-reads those fields by name from the live column collection. Row creation,
' lookup and change notification pass through overrides that keep every row of the typed row
' class, so the casts in this class hold. GetTypedTableSchema supplies the XML schema used when
' the table is serialized on its own.
Imports System
Imports System.Data
Imports System.Runtime.Serialization
Imports System.Xml

Partial Public Class DSReport
    Inherits DataSet
    
    ''' <summary>
    ''' The schema-provider attribute makes XML serialization call the shared GetTypedTableSchema
    ''' method for this table's schema instead of reflecting over its members.
    ''' </summary>
    <System.Serializable(),  _
     System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class ViewGaidEntryDataTable
        Inherits TypedTableBase(Of ViewGaidEntryRow)
        
        ''' <summary>
        ''' Each column field holds the DataColumn instance currently in this table's Columns
        ''' collection. InitClass sets it when the columns are built, and InitVars sets it again
        ''' when they are rebuilt.
        ''' </summary>
        Private columnMGID As DataColumn
        
        ''' <summary>
        ''' MoveID is the primary key (see InitClass), so FindByMoveID depends on this column.
        ''' </summary>
        Private columnMoveID As DataColumn
        
        Private columnMoveCode As DataColumn
        
        Private columnBranchID As DataColumn
        
        Private columnTimeGa As DataColumn
        
        Private columnDateGr As DataColumn
        
        Private columnMoveGaidType As DataColumn
        
        Private columnDone As DataColumn
        
        Private columnUserID As DataColumn
        
        ''' <summary>
        ''' DebitGaid and CreditGaid are the only Decimal columns. The other numeric columns are
        ''' Integer.
        ''' </summary>
        Private columnDebitGaid As DataColumn
        
        Private columnCreditGaid As DataColumn
        
        Private columnFinancialID As DataColumn
        
        Private columnDateHi As DataColumn
        
        Private columnMDDName As DataColumn
        
        Private columnMDDFrmValue As DataColumn
        
        Private columnBWBrWaName As DataColumn
        
        Private columnUserName As DataColumn
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New()
            ' The table name is set before any column exists, so the name is already in place when
            ' InitClass adds columns and constraints.
            MyBase.New
            Me.TableName = "ViewGaidEntry"
            ' BeginInit and EndInit bracket column and constraint creation, so the columns, the
            ' primary-key constraint and the column limits are all in place when initialization
            ' completes.
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub New(ByVal table As DataTable)
            MyBase.New
            ' This copies settings from an existing table without creating any columns. Each
            ' setting is copied only where it differs from the owning DataSet, so settings
            ' inherited from the data set stay inherited.
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared by their string form, so two distinct culture objects with the
            ' same name count as equal and are not copied.
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            ' The base constructor restores columns and rows from the serialized data without
            ' running InitClass. InitVars must therefore rebind the column fields, or every column
            ' property would return Nothing.
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property MGIDColumn() As DataColumn
            Get
                ' Each column property returns the cached field directly. It stays valid only as
                ' long as InitVars is rerun whenever the columns are recreated.
                Return Me.columnMGID
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property MoveIDColumn() As DataColumn
            Get
                Return Me.columnMoveID
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property MoveCodeColumn() As DataColumn
            Get
                Return Me.columnMoveCode
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property BranchIDColumn() As DataColumn
            Get
                Return Me.columnBranchID
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property TimeGaColumn() As DataColumn
            Get
                Return Me.columnTimeGa
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property DateGrColumn() As DataColumn
            Get
                Return Me.columnDateGr
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property MoveGaidTypeColumn() As DataColumn
            Get
                Return Me.columnMoveGaidType
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property DoneColumn() As DataColumn
            Get
                Return Me.columnDone
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property UserIDColumn() As DataColumn
            Get
                Return Me.columnUserID
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property DebitGaidColumn() As DataColumn
            Get
                Return Me.columnDebitGaid
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property CreditGaidColumn() As DataColumn
            Get
                Return Me.columnCreditGaid
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property FinancialIDColumn() As DataColumn
            Get
                Return Me.columnFinancialID
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property DateHiColumn() As DataColumn
            Get
                Return Me.columnDateHi
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property MDDNameColumn() As DataColumn
            Get
                Return Me.columnMDDName
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property MDDFrmValueColumn() As DataColumn
            Get
                Return Me.columnMDDFrmValue
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property BWBrWaNameColumn() As DataColumn
            Get
                Return Me.columnBWBrWaName
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property UserNameColumn() As DataColumn
            Get
                Return Me.columnUserName
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
         System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                ' Count includes rows in every row state, including rows marked deleted that are
                ' still in the collection.
                Return Me.Rows.Count
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As ViewGaidEntryRow
            Get
                ' The cast succeeds because NewRowFromBuilder makes every row of this table a
                ' ViewGaidEntryRow. An index outside 0 to Count-1 raises the collection's
                ' out-of-range exception.
                Return CType(Me.Rows(index),ViewGaidEntryRow)
            End Get
        End Property
        
        ''' <summary>
        ''' Four typed events mirror the base row events. They are raised from the On... overrides
        ''' below, after the base event, and carry the row already cast to ViewGaidEntryRow.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event ViewGaidEntryRowChanging As ViewGaidEntryRowChangeEventHandler
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event ViewGaidEntryRowChanged As ViewGaidEntryRowChangeEventHandler
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event ViewGaidEntryRowDeleting As ViewGaidEntryRowChangeEventHandler
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event ViewGaidEntryRowDeleted As ViewGaidEntryRowChangeEventHandler
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Sub AddViewGaidEntryRow(ByVal row As ViewGaidEntryRow)
            ' The row must come from this table's NewRow or NewViewGaidEntryRow. Adding it
            ' enforces the MoveID primary key, so a duplicate or missing MoveID raises a
            ' constraint exception and the row is not added.
            Me.Rows.Add(row)
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Function AddViewGaidEntryRow(ByVal MGID As Integer, ByVal MoveID As Integer, ByVal MoveCode As Integer, ByVal BranchID As Integer, ByVal TimeGa As String, ByVal DateGr As String, ByVal MoveGaidType As Integer, ByVal Done As Boolean, ByVal UserID As Integer, ByVal DebitGaid As Decimal, ByVal CreditGaid As Decimal, ByVal FinancialID As Integer, ByVal DateHi As String, ByVal MDDName As String, ByVal MDDFrmValue As Integer, ByVal BWBrWaName As String, ByVal UserName As String) As ViewGaidEntryRow
            ' The row is created detached from the table, filled, and only then added, so the
            ' constraints are checked once against the complete set of values.
            Dim rowViewGaidEntryRow As ViewGaidEntryRow = CType(Me.NewRow,ViewGaidEntryRow)
            ' Positions in this array must match the column order in InitClass. For example,
            ' element 9 (DebitGaid) lands in the tenth column, DebitGaid, and element 7 must be a
            ' Boolean for Done. Reordering the columns without reordering this array would put
            ' values into the wrong columns or raise type conversion errors.
            Dim columnValuesArray() As Object = New Object() {MGID, MoveID, MoveCode, BranchID, TimeGa, DateGr, MoveGaidType, Done, UserID, DebitGaid, CreditGaid, FinancialID, DateHi, MDDName, MDDFrmValue, BWBrWaName, UserName}
            rowViewGaidEntryRow.ItemArray = columnValuesArray
            ' Adding the row can fail with a constraint exception when MoveID repeats an existing
            ' row, and in that case the row is not returned.
            Me.Rows.Add(rowViewGaidEntryRow)
            Return rowViewGaidEntryRow
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function FindByMoveID(ByVal MoveID As Integer) As ViewGaidEntryRow
            ' Rows.Find searches by primary key, which is MoveID only, so the key array has a
            ' single element. It returns Nothing when no row matches.
            Return CType(Me.Rows.Find(New Object() {MoveID}),ViewGaidEntryRow)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overrides Function Clone() As DataTable
            ' The base Clone copies the structure into an instance made by CreateInstance, so the
            ' result is of this type. InitVars then points the clone's fields at the clone's own
            ' columns rather than leaving them on the columns InitClass built for it.
            Dim cln As ViewGaidEntryDataTable = CType(MyBase.Clone,ViewGaidEntryDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function CreateInstance() As DataTable
            ' Overriding CreateInstance lets Clone, Copy and similar base operations produce this
            ' typed table instead of a plain DataTable.
            Return New ViewGaidEntryDataTable()
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub InitVars()
            ' The lookup is by column name, so a missing or renamed column leaves its field as
            ' Nothing rather than raising an error here.
            Me.columnMGID = MyBase.Columns("MGID")
            Me.columnMoveID = MyBase.Columns("MoveID")
            Me.columnMoveCode = MyBase.Columns("MoveCode")
            Me.columnBranchID = MyBase.Columns("BranchID")
            Me.columnTimeGa = MyBase.Columns("TimeGa")
            Me.columnDateGr = MyBase.Columns("DateGr")
            Me.columnMoveGaidType = MyBase.Columns("MoveGaidType")
            Me.columnDone = MyBase.Columns("Done")
            Me.columnUserID = MyBase.Columns("UserID")
            Me.columnDebitGaid = MyBase.Columns("DebitGaid")
            Me.columnCreditGaid = MyBase.Columns("CreditGaid")
            Me.columnFinancialID = MyBase.Columns("FinancialID")
            Me.columnDateHi = MyBase.Columns("DateHi")
            Me.columnMDDName = MyBase.Columns("MDDName")
            Me.columnMDDFrmValue = MyBase.Columns("MDDFrmValue")
            Me.columnBWBrWaName = MyBase.Columns("BWBrWaName")
            Me.columnUserName = MyBase.Columns("UserName")
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitClass()
            ' The order in which columns are added fixes their ordinal positions.
            ' AddViewGaidEntryRow's value array depends on this order, from MGID at index 0 to
            ' UserName at index 16.
            Me.columnMGID = New DataColumn("MGID", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMGID)
            Me.columnMoveID = New DataColumn("MoveID", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMoveID)
            Me.columnMoveCode = New DataColumn("MoveCode", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMoveCode)
            Me.columnBranchID = New DataColumn("BranchID", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBranchID)
            Me.columnTimeGa = New DataColumn("TimeGa", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTimeGa)
            Me.columnDateGr = New DataColumn("DateGr", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDateGr)
            Me.columnMoveGaidType = New DataColumn("MoveGaidType", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMoveGaidType)
            Me.columnDone = New DataColumn("Done", GetType(Boolean), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDone)
            Me.columnUserID = New DataColumn("UserID", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUserID)
            Me.columnDebitGaid = New DataColumn("DebitGaid", GetType(Decimal), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDebitGaid)
            Me.columnCreditGaid = New DataColumn("CreditGaid", GetType(Decimal), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCreditGaid)
            Me.columnFinancialID = New DataColumn("FinancialID", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFinancialID)
            Me.columnDateHi = New DataColumn("DateHi", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDateHi)
            Me.columnMDDName = New DataColumn("MDDName", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMDDName)
            Me.columnMDDFrmValue = New DataColumn("MDDFrmValue", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMDDFrmValue)
            Me.columnBWBrWaName = New DataColumn("BWBrWaName", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBWBrWaName)
            Me.columnUserName = New DataColumn("UserName", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUserName)
            ' The final argument True makes this constraint the table's primary key on MoveID.
            ' That is what lets Rows.Find in FindByMoveID work, and it rejects duplicate MoveID
            ' values.
            Me.Constraints.Add(New UniqueConstraint("Constraint1", New DataColumn() {Me.columnMoveID}, true))
            ' Only MGID, MoveID and MoveCode reject DBNull. All other columns accept missing
            ' values.
            Me.columnMGID.AllowDBNull = false
            Me.columnMoveID.AllowDBNull = false
            Me.columnMoveID.Unique = true
            Me.columnMoveCode.AllowDBNull = false
            ' Assigning a string longer than its column's MaxLength raises an ArgumentException.
            ' The time and date text columns and MDDName are capped at 50 characters, while
            ' BWBrWaName and UserName are capped at 100.
            Me.columnTimeGa.MaxLength = 50
            Me.columnDateGr.MaxLength = 50
            Me.columnDateHi.MaxLength = 50
            Me.columnMDDName.MaxLength = 50
            Me.columnBWBrWaName.MaxLength = 100
            Me.columnUserName.MaxLength = 100
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function NewViewGaidEntryRow() As ViewGaidEntryRow
            ' The returned row is detached. It shows up in the table only after it is passed to
            ' AddViewGaidEntryRow or Rows.Add.
            Return CType(Me.NewRow,ViewGaidEntryRow)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            ' Every NewRow call comes through here, which is why the CType casts to
            ' ViewGaidEntryRow throughout this class succeed.
            Return New ViewGaidEntryRow(builder)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function GetRowType() As System.Type
            ' GetRowType tells the base table which row class it holds, matching the row class
            ' that NewRowFromBuilder creates.
            Return GetType(ViewGaidEntryRow)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
            ' The base handler runs first so that ordinary RowChanged subscribers are notified
            ' before the typed event. The ...Event field is the event's backing delegate, and it
            ' is Nothing when there are no subscribers, so no event argument object is built in
            ' that case.
            MyBase.OnRowChanged(e)
            If (Not (Me.ViewGaidEntryRowChangedEvent) Is Nothing) Then
                RaiseEvent ViewGaidEntryRowChanged(Me, New ViewGaidEntryRowChangeEvent(CType(e.Row,ViewGaidEntryRow), e.Action))
            End If
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
            ' The same pattern is used for changes that are about to happen: base notification
            ' first, then the typed Changing event only when it has handlers.
            MyBase.OnRowChanging(e)
            If (Not (Me.ViewGaidEntryRowChangingEvent) Is Nothing) Then
                RaiseEvent ViewGaidEntryRowChanging(Me, New ViewGaidEntryRowChangeEvent(CType(e.Row,ViewGaidEntryRow), e.Action))
            End If
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
            ' Deleted fires after a row has been marked deleted. The typed event receives the same
            ' row and action as the base event.
            MyBase.OnRowDeleted(e)
            If (Not (Me.ViewGaidEntryRowDeletedEvent) Is Nothing) Then
                RaiseEvent ViewGaidEntryRowDeleted(Me, New ViewGaidEntryRowChangeEvent(CType(e.Row,ViewGaidEntryRow), e.Action))
            End If
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
            ' Deleting fires before the deletion, so typed handlers still see the row in its
            ' previous state.
            MyBase.OnRowDeleting(e)
            If (Not (Me.ViewGaidEntryRowDeletingEvent) Is Nothing) Then
                RaiseEvent ViewGaidEntryRowDeleting(Me, New ViewGaidEntryRowChangeEvent(CType(e.Row,ViewGaidEntryRow), e.Action))
            End If
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub RemoveViewGaidEntryRow(ByVal row As ViewGaidEntryRow)
            ' Rows.Remove deletes the row and accepts the change at once, so the row leaves the
            ' collection entirely instead of remaining as a pending deletion.
            Me.Rows.Remove(row)
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Xml.Schema.XmlSchemaSet) As Xml.Schema.XmlSchemaComplexType
            ' This builds a complex type that describes the table as open content followed by
            ' diffgram content. It also makes sure the whole DSReport schema is present exactly
            ' once in the caller's schema set.
            Dim type As Xml.Schema.XmlSchemaComplexType = New Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Xml.Schema.XmlSchemaSequence = New Xml.Schema.XmlSchemaSequence()
            Dim ds As DSReport = New DSReport()
            ' The first wildcard accepts any number of elements, including none, from the XML
            ' Schema namespace. It uses lax processing, so unknown content is validated only when
            ' a schema for it is known.
            Dim any1 As Xml.Schema.XmlSchemaAny = New Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            ' The second wildcard requires at least one element from the DataSet diffgram
            ' namespace, again with lax processing.
            Dim any2 As Xml.Schema.XmlSchemaAny = New Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            ' The fixed attributes record the DSReport namespace and the typed table's class name,
            ' tying the schema back to this table type.
            Dim attribute1 As Xml.Schema.XmlSchemaAttribute = New Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Xml.Schema.XmlSchemaAttribute = New Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "ViewGaidEntryDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            ' The schema is added only if the set does not already hold an identical one. Two
            ' schemas with the same target namespace count as identical only when their serialized
            ' bytes match exactly.
            Dim dsSchema As Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As System.IO.MemoryStream = New System.IO.MemoryStream()
                Dim s2 As System.IO.MemoryStream = New System.IO.MemoryStream()
                Try 
                    Dim schema As Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Xml.Schema.XmlSchema)
                        ' s2 is emptied before each candidate is written, so the comparison never
                        ' sees bytes left over from the previous schema.
                        s2.SetLength(0)
                        schema.Write(s2)
                        ' A difference in serialized length rules out a match immediately, without
                        ' comparing any bytes.
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            ' The loop advances while bytes match and stops at the first mismatch
                            ' or at the end of s1. For example, two 10-byte streams that differ at
                            ' byte 4 leave s1.Position at 4, not 10.
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            ' Reaching the end of s1 means every byte matched. The existing schema
                            ' is reused and nothing is added to the set.
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    ' The Finally block closes both streams on every exit path, including the
                    ' early Return inside the loop.
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            ' The DSReport schema is added when the set has no schema for its target namespace or
            ' none of the existing ones matched byte for byte.
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
End Class
