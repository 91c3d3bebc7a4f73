Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(), _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"), _
 Global.System.ComponentModel.ToolboxItem(True), _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"), _
 Global.System.Xml.Serialization.XmlRootAttribute("BaseDadesFormigóDataSet"), _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet"), _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
Partial Public Class BaseDadesFormigóDataSet
    Inherits Global.System.Data.DataSet

    Private tableACI As ACIDataTable

    Private tableBS8110 As BS8110DataTable

    Private tableCEB As CEBDataTable

    Private tableEC2 As EC2DataTable

    Private _tableEHE__HA_ As _EHE__HA_DataTable

    Private _tableEHE__HP_ As _EHE__HP_DataTable

    Private tableGB50010 As GB50010DataTable

    Private tableUsuari As UsuariDataTable

    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit()
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, False)
        If (Me.IsBinarySerialized(info, context) = True) Then
            Me.InitVars(False)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)), String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("ACI")) Is Nothing) Then
                MyBase.Tables.Add(New ACIDataTable(ds.Tables("ACI")))
            End If
            If (Not (ds.Tables("BS8110")) Is Nothing) Then
                MyBase.Tables.Add(New BS8110DataTable(ds.Tables("BS8110")))
            End If
            If (Not (ds.Tables("CEB")) Is Nothing) Then
                MyBase.Tables.Add(New CEBDataTable(ds.Tables("CEB")))
            End If
            If (Not (ds.Tables("EC2")) Is Nothing) Then
                MyBase.Tables.Add(New EC2DataTable(ds.Tables("EC2")))
            End If
            If (Not (ds.Tables("EHE (HA)")) Is Nothing) Then
                MyBase.Tables.Add(New _EHE__HA_DataTable(ds.Tables("EHE (HA)")))
            End If
            If (Not (ds.Tables("EHE (HP)")) Is Nothing) Then
                MyBase.Tables.Add(New _EHE__HP_DataTable(ds.Tables("EHE (HP)")))
            End If
            If (Not (ds.Tables("GB50010")) Is Nothing) Then
                MyBase.Tables.Add(New GB50010DataTable(ds.Tables("GB50010")))
            End If
            If (Not (ds.Tables("Usuari")) Is Nothing) Then
                MyBase.Tables.Add(New UsuariDataTable(ds.Tables("Usuari")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, False, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars()
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property ACI() As ACIDataTable
        Get
            Return Me.tableACI
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property BS8110() As BS8110DataTable
        Get
            Return Me.tableBS8110
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property CEB() As CEBDataTable
        Get
            Return Me.tableCEB
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property EC2() As EC2DataTable
        Get
            Return Me.tableEC2
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property _EHE__HA_() As _EHE__HA_DataTable
        Get
            Return Me._tableEHE__HA_
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property _EHE__HP_() As _EHE__HP_DataTable
        Get
            Return Me._tableEHE__HP_
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property GB50010() As GB50010DataTable
        Get
            Return Me.tableGB50010
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property Usuari() As UsuariDataTable
        Get
            Return Me.tableUsuari
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.BrowsableAttribute(True), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)> _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set(ByVal value As Global.System.Data.SchemaSerializationMode)
            Me._schemaSerializationMode = value
        End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As BaseDadesFormigóDataSet = CType(MyBase.Clone, BaseDadesFormigóDataSet)
        cln.InitVars()
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset()
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("ACI")) Is Nothing) Then
                MyBase.Tables.Add(New ACIDataTable(ds.Tables("ACI")))
            End If
            If (Not (ds.Tables("BS8110")) Is Nothing) Then
                MyBase.Tables.Add(New BS8110DataTable(ds.Tables("BS8110")))
            End If
            If (Not (ds.Tables("CEB")) Is Nothing) Then
                MyBase.Tables.Add(New CEBDataTable(ds.Tables("CEB")))
            End If
            If (Not (ds.Tables("EC2")) Is Nothing) Then
                MyBase.Tables.Add(New EC2DataTable(ds.Tables("EC2")))
            End If
            If (Not (ds.Tables("EHE (HA)")) Is Nothing) Then
                MyBase.Tables.Add(New _EHE__HA_DataTable(ds.Tables("EHE (HA)")))
            End If
            If (Not (ds.Tables("EHE (HP)")) Is Nothing) Then
                MyBase.Tables.Add(New _EHE__HP_DataTable(ds.Tables("EHE (HP)")))
            End If
            If (Not (ds.Tables("GB50010")) Is Nothing) Then
                MyBase.Tables.Add(New GB50010DataTable(ds.Tables("GB50010")))
            End If
            If (Not (ds.Tables("Usuari")) Is Nothing) Then
                MyBase.Tables.Add(New UsuariDataTable(ds.Tables("Usuari")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, False, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars()
        Else
            Me.ReadXml(reader)
            Me.InitVars()
        End If
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Friend Overloads Sub InitVars()
        Me.InitVars(True)
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableACI = CType(MyBase.Tables("ACI"), ACIDataTable)
        If (initTable = True) Then
            If (Not (Me.tableACI) Is Nothing) Then
                Me.tableACI.InitVars()
            End If
        End If
        Me.tableBS8110 = CType(MyBase.Tables("BS8110"), BS8110DataTable)
        If (initTable = True) Then
            If (Not (Me.tableBS8110) Is Nothing) Then
                Me.tableBS8110.InitVars()
            End If
        End If
        Me.tableCEB = CType(MyBase.Tables("CEB"), CEBDataTable)
        If (initTable = True) Then
            If (Not (Me.tableCEB) Is Nothing) Then
                Me.tableCEB.InitVars()
            End If
        End If
        Me.tableEC2 = CType(MyBase.Tables("EC2"), EC2DataTable)
        If (initTable = True) Then
            If (Not (Me.tableEC2) Is Nothing) Then
                Me.tableEC2.InitVars()
            End If
        End If
        Me._tableEHE__HA_ = CType(MyBase.Tables("EHE (HA)"), _EHE__HA_DataTable)
        If (initTable = True) Then
            If (Not (Me._tableEHE__HA_) Is Nothing) Then
                Me._tableEHE__HA_.InitVars()
            End If
        End If
        Me._tableEHE__HP_ = CType(MyBase.Tables("EHE (HP)"), _EHE__HP_DataTable)
        If (initTable = True) Then
            If (Not (Me._tableEHE__HP_) Is Nothing) Then
                Me._tableEHE__HP_.InitVars()
            End If
        End If
        Me.tableGB50010 = CType(MyBase.Tables("GB50010"), GB50010DataTable)
        If (initTable = True) Then
            If (Not (Me.tableGB50010) Is Nothing) Then
                Me.tableGB50010.InitVars()
            End If
        End If
        Me.tableUsuari = CType(MyBase.Tables("Usuari"), UsuariDataTable)
        If (initTable = True) Then
            If (Not (Me.tableUsuari) Is Nothing) Then
                Me.tableUsuari.InitVars()
            End If
        End If
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub InitClass()
        Me.DataSetName = "BaseDadesFormigóDataSet"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/BaseDadesFormigóDataSet.xsd"
        Me.EnforceConstraints = True
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableACI = New ACIDataTable()
        MyBase.Tables.Add(Me.tableACI)
        Me.tableBS8110 = New BS8110DataTable()
        MyBase.Tables.Add(Me.tableBS8110)
        Me.tableCEB = New CEBDataTable()
        MyBase.Tables.Add(Me.tableCEB)
        Me.tableEC2 = New EC2DataTable()
        MyBase.Tables.Add(Me.tableEC2)
        Me._tableEHE__HA_ = New _EHE__HA_DataTable()
        MyBase.Tables.Add(Me._tableEHE__HA_)
        Me._tableEHE__HP_ = New _EHE__HP_DataTable()
        MyBase.Tables.Add(Me._tableEHE__HP_)
        Me.tableGB50010 = New GB50010DataTable()
        MyBase.Tables.Add(Me.tableGB50010)
        Me.tableUsuari = New UsuariDataTable()
        MyBase.Tables.Add(Me.tableUsuari)
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeACI() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeBS8110() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeCEB() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeEC2() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerialize_EHE__HA_() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerialize_EHE__HP_() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeGB50010() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeUsuari() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars()
        End If
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As BaseDadesFormigóDataSet = New BaseDadesFormigóDataSet()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        xs.Add(ds.GetSchemaSerializable)
        Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any1.Namespace = ds.Namespace
        sequence.Items.Add(any1)
        type.Particle = sequence
        Return type
    End Function

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"), _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")> _
    Partial Public Class ACIDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New()
            MyBase.New()
            Me.TableName = "ACI"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New()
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

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars()
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Tipus_formigóColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTipus_formigó
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property ExColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEx
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property VxyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVxy
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property GxyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGxy
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property alfaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnalfa
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property DensitatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDensitat
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Pes_específicColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPes_específic
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property fckColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfck
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property fcmColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfcm
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property fcdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfcd
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property sColumn() As Global.System.Data.DataColumn
            Get
                Return Me._columns
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Factor_seguretatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFactor_seguretat
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.Browsable(False)> _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Default ReadOnly Property Item(ByVal index As Integer) As ACIRow
            Get
                Return CType(Me.Rows(index), ACIRow)
            End Get
        End Property

        Public Event ACIRowChanging As ACIRowChangeEventHandler

        Public Event ACIRowChanged As ACIRowChangeEventHandler

        Public Event ACIRowDeleting As ACIRowChangeEventHandler

        Public Event ACIRowDeleted As ACIRowChangeEventHandler

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overloads Sub AddACIRow(ByVal row As ACIRow)
            Me.Rows.Add(row)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overloads Function AddACIRow(ByVal Tipus_formigó As String, ByVal Ex As String, ByVal Vxy As String, ByVal Gxy As String, ByVal alfa As String, ByVal Densitat As String, ByVal Pes_específic As String, ByVal fck As String, ByVal fcm As String, ByVal fcd As String, ByVal s As String, ByVal Factor_seguretat As String) As ACIRow
            Dim rowACIRow As ACIRow = CType(Me.NewRow, ACIRow)
            rowACIRow.ItemArray = New Object() {Tipus_formigó, Ex, Vxy, Gxy, alfa, Densitat, Pes_específic, fck, fcm, fcd, s, Factor_seguretat}
            Me.Rows.Add(rowACIRow)
            Return rowACIRow
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function FindByTipus_formigó(ByVal Tipus_formigó As String) As ACIRow
            Return CType(Me.Rows.Find(New Object() {Tipus_formigó}), ACIRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ACIDataTable = CType(MyBase.Clone, ACIDataTable)
            cln.InitVars()
            Return cln
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ACIDataTable()
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub InitVars()
            Me.columnTipus_formigó = MyBase.Columns("Tipus formigó")
            Me.columnEx = MyBase.Columns("Ex")
            Me.columnVxy = MyBase.Columns("Vxy")
            Me.columnGxy = MyBase.Columns("Gxy")
            Me.columnalfa = MyBase.Columns("alfa")
            Me.columnDensitat = MyBase.Columns("Densitat")
            Me.columnPes_específic = MyBase.Columns("Pes específic")
            Me.columnfck = MyBase.Columns("fck")
            Me.columnfcm = MyBase.Columns("fcm")
            Me.columnfcd = MyBase.Columns("fcd")
            Me._columns = MyBase.Columns("s")
            Me.columnFactor_seguretat = MyBase.Columns("Factor seguretat")
        End Sub

    End Class

End Class
