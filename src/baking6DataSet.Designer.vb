Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("baking6DataSet"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet"),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
Partial Public Class baking6DataSet
    Inherits Global.System.Data.DataSet
    
    Private tableT_SYS_MENU As T_SYS_MENUDataTable
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("T_SYS_MENU")) Is Nothing) Then
                MyBase.Tables.Add(New T_SYS_MENUDataTable(ds.Tables("T_SYS_MENU")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property T_SYS_MENU() As T_SYS_MENUDataTable
        Get
            Return Me.tableT_SYS_MENU
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableT_SYS_MENU = CType(MyBase.Tables("T_SYS_MENU"),T_SYS_MENUDataTable)
        If (initTable = true) Then
            If (Not (Me.tableT_SYS_MENU) Is Nothing) Then
                Me.tableT_SYS_MENU.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "baking6DataSet"
        Me.tableT_SYS_MENU = New T_SYS_MENUDataTable
        MyBase.Tables.Add(Me.tableT_SYS_MENU)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeT_SYS_MENU() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    Public Delegate Sub T_SYS_MENURowChangeEventHandler(ByVal sender As Object, ByVal e As T_SYS_MENURowChangeEvent)
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class T_SYS_MENURowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As T_SYS_MENURow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As T_SYS_MENURow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As T_SYS_MENURow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class T_SYS_MENUDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnMENUID As Global.System.Data.DataColumn
        
        Private columnOrderNumber As Global.System.Data.DataColumn
        
        Private columnMENUNAME As Global.System.Data.DataColumn
        
        Private columnMenuPara As Global.System.Data.DataColumn
        
        Private columnPARENTID As Global.System.Data.DataColumn
        
        Private columnMenu_ClassName As Global.System.Data.DataColumn
        
        Private columnToolTipText As Global.System.Data.DataColumn
        
        Private columnImage_Name As Global.System.Data.DataColumn
        
        Private columnShortcutKeys As Global.System.Data.DataColumn
        
        Private columnMenu_WindowsState As Global.System.Data.DataColumn
        
        Private columnStart_Mode As Global.System.Data.DataColumn
        
        Private columnMEMO As Global.System.Data.DataColumn
        
        Private columnSys_Flag As Global.System.Data.DataColumn
        
        Private columnOPERATOR As Global.System.Data.DataColumn
        
        Private columnIsSeparator As Global.System.Data.DataColumn
        
        Private columnUsed_Flag As Global.System.Data.DataColumn
        
        Private columnUpdate_Date As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "T_SYS_MENU"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnMENUID = MyBase.Columns("MENUID")
            Me.columnOrderNumber = MyBase.Columns("OrderNumber")
            Me.columnMENUNAME = MyBase.Columns("MENUNAME")
            Me.columnMenuPara = MyBase.Columns("MenuPara")
            Me.columnPARENTID = MyBase.Columns("PARENTID")
            Me.columnMenu_ClassName = MyBase.Columns("Menu_ClassName")
            Me.columnToolTipText = MyBase.Columns("ToolTipText")
            Me.columnImage_Name = MyBase.Columns("Image_Name")
            Me.columnShortcutKeys = MyBase.Columns("ShortcutKeys")
            Me.columnMenu_WindowsState = MyBase.Columns("Menu_WindowsState")
            Me.columnStart_Mode = MyBase.Columns("Start_Mode")
            Me.columnMEMO = MyBase.Columns("MEMO")
            Me.columnSys_Flag = MyBase.Columns("Sys_Flag")
            Me.columnOPERATOR = MyBase.Columns("OPERATOR")
            Me.columnIsSeparator = MyBase.Columns("IsSeparator")
            Me.columnUsed_Flag = MyBase.Columns("Used_Flag")
            Me.columnUpdate_Date = MyBase.Columns("Update_Date")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnMENUID = MyBase.Columns.Add("MENUID", GetType(String))
            Me.columnOrderNumber = MyBase.Columns.Add("OrderNumber", GetType(Integer))
            Me.columnMENUNAME = MyBase.Columns.Add("MENUNAME", GetType(String))
            Me.columnMenuPara = MyBase.Columns.Add("MenuPara", GetType(String))
            Me.columnPARENTID = MyBase.Columns.Add("PARENTID", GetType(String))
            Me.columnMenu_ClassName = MyBase.Columns.Add("Menu_ClassName", GetType(String))
            Me.columnToolTipText = MyBase.Columns.Add("ToolTipText", GetType(String))
            Me.columnImage_Name = MyBase.Columns.Add("Image_Name", GetType(String))
            Me.columnShortcutKeys = MyBase.Columns.Add("ShortcutKeys", GetType(String))
            Me.columnMenu_WindowsState = MyBase.Columns.Add("Menu_WindowsState", GetType(String))
            Me.columnStart_Mode = MyBase.Columns.Add("Start_Mode", GetType(String))
            Me.columnMEMO = MyBase.Columns.Add("MEMO", GetType(String))
            Me.columnSys_Flag = MyBase.Columns.Add("Sys_Flag", GetType(String))
            Me.columnOPERATOR = MyBase.Columns.Add("OPERATOR", GetType(String))
            Me.columnIsSeparator = MyBase.Columns.Add("IsSeparator", GetType(String))
            Me.columnUsed_Flag = MyBase.Columns.Add("Used_Flag", GetType(String))
            Me.columnUpdate_Date = MyBase.Columns.Add("Update_Date", GetType(Date))
            Me.PrimaryKey = New Global.System.Data.DataColumn() {Me.columnMENUID}
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MENUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMENUID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property OrderNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrderNumber
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MENUNAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMENUNAME
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MenuParaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMenuPara
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PARENTIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPARENTID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Menu_ClassNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMenu_ClassName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ToolTipTextColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnToolTipText
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Image_NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnImage_Name
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ShortcutKeysColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShortcutKeys
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Menu_WindowsStateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMenu_WindowsState
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Start_ModeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStart_Mode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MEMOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMEMO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Sys_FlagColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSys_Flag
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property OPERATORColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOPERATOR
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IsSeparatorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIsSeparator
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Used_FlagColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUsed_Flag
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Update_DateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUpdate_Date
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As T_SYS_MENURow
            Get
                Return CType(Me.Rows(index),T_SYS_MENURow)
            End Get
        End Property
        
        Public Event T_SYS_MENURowChanging As T_SYS_MENURowChangeEventHandler
        
        Public Event T_SYS_MENURowChanged As T_SYS_MENURowChangeEventHandler
        
        Public Event T_SYS_MENURowDeleting As T_SYS_MENURowChangeEventHandler
        
        Public Event T_SYS_MENURowDeleted As T_SYS_MENURowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddT_SYS_MENURow(ByVal row As T_SYS_MENURow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New T_SYS_MENUDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New T_SYS_MENURow(builder)
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class T_SYS_MENURow
        Inherits Global.System.Data.DataRow
        
        Private tableT_SYS_MENU As T_SYS_MENUDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableT_SYS_MENU = CType(Me.Table,T_SYS_MENUDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MENUID() As String
            Get
                Return CType(Me(Me.tableT_SYS_MENU.MENUIDColumn),String)
            End Get
            Set
                Me(Me.tableT_SYS_MENU.MENUIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property OrderNumber() As Integer
            Get
                Return CType(Me(Me.tableT_SYS_MENU.OrderNumberColumn),Integer)
            End Get
            Set
                Me(Me.tableT_SYS_MENU.OrderNumberColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MENUNAME() As String
            Get
                Return CType(Me(Me.tableT_SYS_MENU.MENUNAMEColumn),String)
            End Get
            Set
                Me(Me.tableT_SYS_MENU.MENUNAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MenuPara() As String
            Get
                Return CType(Me(Me.tableT_SYS_MENU.MenuParaColumn),String)
            End Get
            Set
                Me(Me.tableT_SYS_MENU.MenuParaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PARENTID() As String
            Get
                Return CType(Me(Me.tableT_SYS_MENU.PARENTIDColumn),String)
            End Get
            Set
                Me(Me.tableT_SYS_MENU.PARENTIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Menu_ClassName() As String
            Get
                Return CType(Me(Me.tableT_SYS_MENU.Menu_ClassNameColumn),String)
            End Get
            Set
                Me(Me.tableT_SYS_MENU.Menu_ClassNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ToolTipText() As String
            Get
                Return CType(Me(Me.tableT_SYS_MENU.ToolTipTextColumn),String)
            End Get
            Set
                Me(Me.tableT_SYS_MENU.ToolTipTextColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Image_Name() As String
            Get
                Return CType(Me(Me.tableT_SYS_MENU.Image_NameColumn),String)
            End Get
            Set
                Me(Me.tableT_SYS_MENU.Image_NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ShortcutKeys() As String
            Get
                Return CType(Me(Me.tableT_SYS_MENU.ShortcutKeysColumn),String)
            End Get
            Set
                Me(Me.tableT_SYS_MENU.ShortcutKeysColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Menu_WindowsState() As String
            Get
                Return CType(Me(Me.tableT_SYS_MENU.Menu_WindowsStateColumn),String)
            End Get
            Set
                Me(Me.tableT_SYS_MENU.Menu_WindowsStateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Start_Mode() As String
            Get
                Return CType(Me(Me.tableT_SYS_MENU.Start_ModeColumn),String)
            End Get
            Set
                Me(Me.tableT_SYS_MENU.Start_ModeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MEMO() As String
            Get
                Return CType(Me(Me.tableT_SYS_MENU.MEMOColumn),String)
            End Get
            Set
                Me(Me.tableT_SYS_MENU.MEMOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Sys_Flag() As String
            Get
                Return CType(Me(Me.tableT_SYS_MENU.Sys_FlagColumn),String)
            End Get
            Set
                Me(Me.tableT_SYS_MENU.Sys_FlagColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property _OPERATOR() As String
            Get
                Return CType(Me(Me.tableT_SYS_MENU.OPERATORColumn),String)
            End Get
            Set
                Me(Me.tableT_SYS_MENU.OPERATORColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IsSeparator() As String
            Get
                Return CType(Me(Me.tableT_SYS_MENU.IsSeparatorColumn),String)
            End Get
            Set
                Me(Me.tableT_SYS_MENU.IsSeparatorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Used_Flag() As String
            Get
                Return CType(Me(Me.tableT_SYS_MENU.Used_FlagColumn),String)
            End Get
            Set
                Me(Me.tableT_SYS_MENU.Used_FlagColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Update_Date() As Date
            Get
                Return CType(Me(Me.tableT_SYS_MENU.Update_DateColumn),Date)
            End Get
            Set
                Me(Me.tableT_SYS_MENU.Update_DateColumn) = value
            End Set
        End Property
    End Class
    
End Class

Namespace baking6DataSetTableAdapters
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=8.0.0.0, Culture=neutral, PublicKey"& _ 
        "Token=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class T_SYS_MENUTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As Global.System.Data.SqlClient.SqlDataAdapter
        
        Private _connection As Global.System.Data.SqlClient.SqlConnection
        
        Private _commandCollection() As Global.System.Data.SqlClient.SqlCommand
        
        Private _clearBeforeFill As Boolean
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private ReadOnly Property Adapter() As Global.System.Data.SqlClient.SqlDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Property Connection() As Global.System.Data.SqlClient.SqlConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
                If (Not (Me.Adapter.DeleteCommand) Is Nothing) Then
                    Me.Adapter.DeleteCommand.Connection = value
                End If
                If (Not (Me.Adapter.UpdateCommand) Is Nothing) Then
                    Me.Adapter.UpdateCommand.Connection = value
                End If
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),Global.System.Data.SqlClient.SqlCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected ReadOnly Property CommandCollection() As Global.System.Data.SqlClient.SqlCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public WriteOnly Property ClearBeforeFill() As Boolean
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter
            Me._adapter.DeleteCommand = New Global.System.Data.SqlClient.SqlCommand("DELETE FROM [T_SYS_MENU] WHERE ([MENUID] = @Original_MENUID)", Me.Connection)
            Me._adapter.InsertCommand = New Global.System.Data.SqlClient.SqlCommand("INSERT INTO [T_SYS_MENU] ([MENUID], [OrderNumber], [MENUNAME], [MenuPara], [PARENTID], [Menu_ClassName], [ToolTipText], [Image_Name], [ShortcutKeys], [Menu_WindowsState], [Start_Mode], [MEMO], [Sys_Flag], [OPERATOR], [IsSeparator], [Used_Flag], [Update_Date]) VALUES (@MENUID, @OrderNumber, @MENUNAME, @MenuPara, @PARENTID, @Menu_ClassName, @ToolTipText, @Image_Name, @ShortcutKeys, @Menu_WindowsState, @Start_Mode, @MEMO, @Sys_Flag, @OPERATOR, @IsSeparator, @Used_Flag, @Update_Date)", Me.Connection)
            Me._adapter.UpdateCommand = New Global.System.Data.SqlClient.SqlCommand("UPDATE [T_SYS_MENU] SET [MENUID] = @MENUID, [OrderNumber] = @OrderNumber, [MENUNAME] = @MENUNAME, [MenuPara] = @MenuPara, [PARENTID] = @PARENTID, [Menu_ClassName] = @Menu_ClassName, [ToolTipText] = @ToolTipText, [Image_Name] = @Image_Name, [ShortcutKeys] = @ShortcutKeys, [Menu_WindowsState] = @Menu_WindowsState, [Start_Mode] = @Start_Mode, [MEMO] = @MEMO, [Sys_Flag] = @Sys_Flag, [OPERATOR] = @OPERATOR, [IsSeparator] = @IsSeparator, [Used_Flag] = @Used_Flag, [Update_Date] = @Update_Date WHERE ([MENUID] = @Original_MENUID)", Me.Connection)
            For Each column As Global.System.Data.DataColumn In New Global.XsMenu.baking6DataSet.T_SYS_MENUDataTable().Columns
                Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter With {.ParameterName = "@" & column.ColumnName, .SourceColumn = column.ColumnName})
                Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter With {.ParameterName = "@" & column.ColumnName, .SourceColumn = column.ColumnName})
            Next
            For Each command As Global.System.Data.SqlClient.SqlCommand In New Global.System.Data.SqlClient.SqlCommand() {Me._adapter.DeleteCommand, Me._adapter.UpdateCommand}
                command.Parameters.Add("@Original_MENUID", Global.System.Data.SqlDbType.NVarChar, 0, "MENUID").SourceVersion = Global.System.Data.DataRowVersion.Original
            Next
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.SqlClient.SqlConnection
            Me._connection.ConnectionString = Global.XsMenu.My.MySettings.Default.baking6ConnectionString
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand() {New Global.System.Data.SqlClient.SqlCommand("SELECT MENUID, OrderNumber, MENUNAME, MenuPara, PARENTID, Menu_ClassName, ToolTipText, Image_Name, ShortcutKeys, Menu_WindowsState, Start_Mode, MEMO, Sys_Flag, OPERATOR, IsSeparator, Used_Flag, Update_Date FROM T_SYS_MENU", Me.Connection)}
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As Global.XsMenu.baking6DataSet.T_SYS_MENUDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Me._clearBeforeFill = true) Then
                dataTable.Clear
            End If
            Return Me.Adapter.Fill(dataTable)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Overridable Function Update(ByVal dataTable As Global.XsMenu.baking6DataSet.T_SYS_MENUDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
        
    End Class
    
End Namespace
