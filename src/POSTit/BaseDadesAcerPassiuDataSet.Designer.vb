'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
 Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("BaseDadesAcerPassiuDataSet"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class BaseDadesAcerPassiuDataSet
    Inherits Global.System.Data.DataSet
    
    Private tableACI As ACIDataTable
    
    Private tableBS8110 As BS8110DataTable
    
    Private tableCEB As CEBDataTable
    
    Private tableEC2 As EC2DataTable
    
    Private tableEHE As EHEDataTable
    
    Private tableGB50010 As GB50010DataTable
    
    Private tableUsuari As UsuariDataTable
    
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
            If (Not (ds.Tables("EHE")) Is Nothing) Then
                MyBase.Tables.Add(New EHEDataTable(ds.Tables("EHE")))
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
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content),  _
     Global.System.ComponentModel.Browsable(false)>  _
    Public ReadOnly Property ACI() As ACIDataTable
        Get
            Return Me.tableACI
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content),  _
     Global.System.ComponentModel.Browsable(false)>  _
    Public ReadOnly Property BS8110() As BS8110DataTable
        Get
            Return Me.tableBS8110
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content),  _
     Global.System.ComponentModel.Browsable(false)>  _
    Public ReadOnly Property CEB() As CEBDataTable
        Get
            Return Me.tableCEB
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content),  _
     Global.System.ComponentModel.Browsable(false)>  _
    Public ReadOnly Property EC2() As EC2DataTable
        Get
            Return Me.tableEC2
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content),  _
     Global.System.ComponentModel.Browsable(false)>  _
    Public ReadOnly Property EHE() As EHEDataTable
        Get
            Return Me.tableEHE
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content),  _
     Global.System.ComponentModel.Browsable(false)>  _
    Public ReadOnly Property GB50010() As GB50010DataTable
        Get
            Return Me.tableGB50010
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content),  _
     Global.System.ComponentModel.Browsable(false)>  _
    Public ReadOnly Property Usuari() As UsuariDataTable
        Get
            Return Me.tableUsuari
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
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As BaseDadesAcerPassiuDataSet = CType(MyBase.Clone,BaseDadesAcerPassiuDataSet)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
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
            If (Not (ds.Tables("EHE")) Is Nothing) Then
                MyBase.Tables.Add(New EHEDataTable(ds.Tables("EHE")))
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
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableACI = CType(MyBase.Tables("ACI"),ACIDataTable)
        If (initTable = true) Then
            If (Not (Me.tableACI) Is Nothing) Then
                Me.tableACI.InitVars
            End If
        End If
        Me.tableBS8110 = CType(MyBase.Tables("BS8110"),BS8110DataTable)
        If (initTable = true) Then
            If (Not (Me.tableBS8110) Is Nothing) Then
                Me.tableBS8110.InitVars
            End If
        End If
        Me.tableCEB = CType(MyBase.Tables("CEB"),CEBDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCEB) Is Nothing) Then
                Me.tableCEB.InitVars
            End If
        End If
        Me.tableEC2 = CType(MyBase.Tables("EC2"),EC2DataTable)
        If (initTable = true) Then
            If (Not (Me.tableEC2) Is Nothing) Then
                Me.tableEC2.InitVars
            End If
        End If
        Me.tableEHE = CType(MyBase.Tables("EHE"),EHEDataTable)
        If (initTable = true) Then
            If (Not (Me.tableEHE) Is Nothing) Then
                Me.tableEHE.InitVars
            End If
        End If
        Me.tableGB50010 = CType(MyBase.Tables("GB50010"),GB50010DataTable)
        If (initTable = true) Then
            If (Not (Me.tableGB50010) Is Nothing) Then
                Me.tableGB50010.InitVars
            End If
        End If
        Me.tableUsuari = CType(MyBase.Tables("Usuari"),UsuariDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUsuari) Is Nothing) Then
                Me.tableUsuari.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "BaseDadesAcerPassiuDataSet"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/BaseDadesAcerPassiuDataSet.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableACI = New ACIDataTable()
        MyBase.Tables.Add(Me.tableACI)
        Me.tableBS8110 = New BS8110DataTable()
        MyBase.Tables.Add(Me.tableBS8110)
        Me.tableCEB = New CEBDataTable()
        MyBase.Tables.Add(Me.tableCEB)
        Me.tableEC2 = New EC2DataTable()
        MyBase.Tables.Add(Me.tableEC2)
        Me.tableEHE = New EHEDataTable()
        MyBase.Tables.Add(Me.tableEHE)
        Me.tableGB50010 = New GB50010DataTable()
        MyBase.Tables.Add(Me.tableGB50010)
        Me.tableUsuari = New UsuariDataTable()
        MyBase.Tables.Add(Me.tableUsuari)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeACI() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeBS8110() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeCEB() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeEC2() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeEHE() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeGB50010() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeUsuari() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As BaseDadesAcerPassiuDataSet = New BaseDadesAcerPassiuDataSet()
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
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class ACIDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnTipusAcerPassiu As Global.System.Data.DataColumn
        
        Private columnMòdulElasticitat As Global.System.Data.DataColumn
        
        Private columnCoeficientPoisson As Global.System.Data.DataColumn
        
        Private columnMòdulTorció As Global.System.Data.DataColumn
        
        Private columnCoeficientTèrmic As Global.System.Data.DataColumn
        
        Private columnDensitat As Global.System.Data.DataColumn
        
        Private columnPesEspecific As Global.System.Data.DataColumn
        
        Private columnTensioCaracterística As Global.System.Data.DataColumn
        
        Private columnTensioCàlcul As Global.System.Data.DataColumn
        
        Private columnTensioTensat As Global.System.Data.DataColumn
        
        Private columnDeformacióCaracterística As Global.System.Data.DataColumn
        
        Private columnCoeficientSeguretat As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "ACI"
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
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TipusAcerPassiuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTipusAcerPassiu
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MòdulElasticitatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMòdulElasticitat
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CoeficientPoissonColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCoeficientPoisson
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MòdulTorcióColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMòdulTorció
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CoeficientTèrmicColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCoeficientTèrmic
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DensitatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDensitat
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PesEspecificColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPesEspecific
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TensioCaracterísticaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTensioCaracterística
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TensioCàlculColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTensioCàlcul
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TensioTensatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTensioTensat
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DeformacióCaracterísticaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDeformacióCaracterística
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CoeficientSeguretatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCoeficientSeguretat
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As ACIRow
            Get
                Return CType(Me.Rows(index),ACIRow)
            End Get
        End Property
        
        Public Event ACIRowChanging As ACIRowChangeEventHandler
        
        Public Event ACIRowChanged As ACIRowChangeEventHandler
        
        Public Event ACIRowDeleting As ACIRowChangeEventHandler
        
        Public Event ACIRowDeleted As ACIRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddACIRow(ByVal row As ACIRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddACIRow( _
                    ByVal TipusAcerPassiu As String,  _
                    ByVal MòdulElasticitat As String,  _
                    ByVal CoeficientPoisson As String,  _
                    ByVal MòdulTorció As String,  _
                    ByVal CoeficientTèrmic As String,  _
                    ByVal Densitat As String,  _
                    ByVal PesEspecific As String,  _
                    ByVal TensioCaracterística As String,  _
                    ByVal TensioCàlcul As String,  _
                    ByVal TensioTensat As String,  _
                    ByVal DeformacióCaracterística As String,  _
                    ByVal CoeficientSeguretat As String) As ACIRow
            Dim rowACIRow As ACIRow = CType(Me.NewRow,ACIRow)
            rowACIRow.ItemArray = New Object() {TipusAcerPassiu, MòdulElasticitat, CoeficientPoisson, MòdulTorció, CoeficientTèrmic, Densitat, PesEspecific, TensioCaracterística, TensioCàlcul, TensioTensat, DeformacióCaracterística, CoeficientSeguretat}
            Me.Rows.Add(rowACIRow)
            Return rowACIRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByTipusAcerPassiu(ByVal TipusAcerPassiu As String) As ACIRow
            Return CType(Me.Rows.Find(New Object() {TipusAcerPassiu}),ACIRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ACIDataTable = CType(MyBase.Clone,ACIDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ACIDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnTipusAcerPassiu = MyBase.Columns("TipusAcerPassiu")
            Me.columnMòdulElasticitat = MyBase.Columns("MòdulElasticitat")
            Me.columnCoeficientPoisson = MyBase.Columns("CoeficientPoisson")
            Me.columnMòdulTorció = MyBase.Columns("MòdulTorció")
            Me.columnCoeficientTèrmic = MyBase.Columns("CoeficientTèrmic")
            Me.columnDensitat = MyBase.Columns("Densitat")
            Me.columnPesEspecific = MyBase.Columns("PesEspecific")
            Me.columnTensioCaracterística = MyBase.Columns("TensioCaracterística")
            Me.columnTensioCàlcul = MyBase.Columns("TensioCàlcul")
            Me.columnTensioTensat = MyBase.Columns("TensioTensat")
            Me.columnDeformacióCaracterística = MyBase.Columns("DeformacióCaracterística")
            Me.columnCoeficientSeguretat = MyBase.Columns("CoeficientSeguretat")
        End Sub
        
    End Class
    
End Class
