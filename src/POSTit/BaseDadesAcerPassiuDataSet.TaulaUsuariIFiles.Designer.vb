Option Strict Off
Option Explicit On

Partial Public Class BaseDadesAcerPassiuDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class GB50010DataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As GB50010Row
            Get
                Return CType(Me.Rows(index),GB50010Row)
            End Get
        End Property
        
        Public Event GB50010RowChanging As GB50010RowChangeEventHandler
        
        Public Event GB50010RowChanged As GB50010RowChangeEventHandler
        
        Public Event GB50010RowDeleting As GB50010RowChangeEventHandler
        
        Public Event GB50010RowDeleted As GB50010RowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddGB50010Row(ByVal row As GB50010Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddGB50010Row(ByVal TipusAcerPassiu As String, ByVal MòdulElasticitat As String, ByVal CoeficientPoisson As String, ByVal MòdulTorció As String, ByVal CoeficientTèrmic As String, ByVal Densitat As String, ByVal PesEspecific As String, ByVal TensioCaracterística As String, ByVal TensioCàlcul As String, ByVal TensioTensat As String, ByVal DeformacióCaracterística As String, ByVal CoeficientSeguretat As String) As GB50010Row
            Dim rowGB50010Row As GB50010Row = CType(Me.NewRow,GB50010Row)
            Dim columnValuesArray() As Object = New Object() {TipusAcerPassiu, MòdulElasticitat, CoeficientPoisson, MòdulTorció, CoeficientTèrmic, Densitat, PesEspecific, TensioCaracterística, TensioCàlcul, TensioTensat, DeformacióCaracterística, CoeficientSeguretat}
            rowGB50010Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowGB50010Row)
            Return rowGB50010Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByTipusAcerPassiu(ByVal TipusAcerPassiu As String) As GB50010Row
            Return CType(Me.Rows.Find(New Object() {TipusAcerPassiu}),GB50010Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As GB50010DataTable = CType(MyBase.Clone,GB50010DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New GB50010DataTable()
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnTipusAcerPassiu = New Global.System.Data.DataColumn("TipusAcerPassiu", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTipusAcerPassiu)
            Me.columnMòdulElasticitat = New Global.System.Data.DataColumn("MòdulElasticitat", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMòdulElasticitat)
            Me.columnCoeficientPoisson = New Global.System.Data.DataColumn("CoeficientPoisson", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCoeficientPoisson)
            Me.columnMòdulTorció = New Global.System.Data.DataColumn("MòdulTorció", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMòdulTorció)
            Me.columnCoeficientTèrmic = New Global.System.Data.DataColumn("CoeficientTèrmic", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCoeficientTèrmic)
            Me.columnDensitat = New Global.System.Data.DataColumn("Densitat", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDensitat)
            Me.columnPesEspecific = New Global.System.Data.DataColumn("PesEspecific", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPesEspecific)
            Me.columnTensioCaracterística = New Global.System.Data.DataColumn("TensioCaracterística", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTensioCaracterística)
            Me.columnTensioCàlcul = New Global.System.Data.DataColumn("TensioCàlcul", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTensioCàlcul)
            Me.columnTensioTensat = New Global.System.Data.DataColumn("TensioTensat", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTensioTensat)
            Me.columnDeformacióCaracterística = New Global.System.Data.DataColumn("DeformacióCaracterística", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDeformacióCaracterística)
            Me.columnCoeficientSeguretat = New Global.System.Data.DataColumn("CoeficientSeguretat", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCoeficientSeguretat)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnTipusAcerPassiu}, true))
            Me.columnTipusAcerPassiu.AllowDBNull = false
            Me.columnTipusAcerPassiu.Unique = true
            Me.columnTipusAcerPassiu.MaxLength = 50
            Me.columnMòdulElasticitat.MaxLength = 50
            Me.columnCoeficientPoisson.MaxLength = 50
            Me.columnMòdulTorció.MaxLength = 50
            Me.columnCoeficientTèrmic.MaxLength = 50
            Me.columnDensitat.MaxLength = 50
            Me.columnPesEspecific.MaxLength = 50
            Me.columnTensioCaracterística.MaxLength = 50
            Me.columnTensioCàlcul.MaxLength = 50
            Me.columnTensioTensat.MaxLength = 50
            Me.columnDeformacióCaracterística.MaxLength = 50
            Me.columnCoeficientSeguretat.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewGB50010Row() As GB50010Row
            Return CType(Me.NewRow,GB50010Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New GB50010Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(GB50010Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent GB50010RowChanged(Me, New GB50010RowChangeEvent(CType(e.Row,GB50010Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent GB50010RowChanging(Me, New GB50010RowChangeEvent(CType(e.Row,GB50010Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent GB50010RowDeleted(Me, New GB50010RowChangeEvent(CType(e.Row,GB50010Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent GB50010RowDeleting(Me, New GB50010RowChangeEvent(CType(e.Row,GB50010Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveGB50010Row(ByVal row As GB50010Row)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As BaseDadesAcerPassiuDataSet = New BaseDadesAcerPassiuDataSet()
            xs.Add(ds.GetSchemaSerializable)
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "GB50010DataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class UsuariDataTable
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
            Me.TableName = "Usuari"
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As UsuariRow
            Get
                Return CType(Me.Rows(index),UsuariRow)
            End Get
        End Property
        
        Public Event UsuariRowChanging As UsuariRowChangeEventHandler
        
        Public Event UsuariRowChanged As UsuariRowChangeEventHandler
        
        Public Event UsuariRowDeleting As UsuariRowChangeEventHandler
        
        Public Event UsuariRowDeleted As UsuariRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddUsuariRow(ByVal row As UsuariRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddUsuariRow(ByVal TipusAcerPassiu As String, ByVal MòdulElasticitat As String, ByVal CoeficientPoisson As String, ByVal MòdulTorció As String, ByVal CoeficientTèrmic As String, ByVal Densitat As String, ByVal PesEspecific As String, ByVal TensioCaracterística As String, ByVal TensioCàlcul As String, ByVal TensioTensat As String, ByVal DeformacióCaracterística As String, ByVal CoeficientSeguretat As String) As UsuariRow
            Dim rowUsuariRow As UsuariRow = CType(Me.NewRow,UsuariRow)
            Dim columnValuesArray() As Object = New Object() {TipusAcerPassiu, MòdulElasticitat, CoeficientPoisson, MòdulTorció, CoeficientTèrmic, Densitat, PesEspecific, TensioCaracterística, TensioCàlcul, TensioTensat, DeformacióCaracterística, CoeficientSeguretat}
            rowUsuariRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowUsuariRow)
            Return rowUsuariRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByTipusAcerPassiu(ByVal TipusAcerPassiu As String) As UsuariRow
            Return CType(Me.Rows.Find(New Object() {TipusAcerPassiu}),UsuariRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As UsuariDataTable = CType(MyBase.Clone,UsuariDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New UsuariDataTable()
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnTipusAcerPassiu = New Global.System.Data.DataColumn("TipusAcerPassiu", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTipusAcerPassiu)
            Me.columnMòdulElasticitat = New Global.System.Data.DataColumn("MòdulElasticitat", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMòdulElasticitat)
            Me.columnCoeficientPoisson = New Global.System.Data.DataColumn("CoeficientPoisson", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCoeficientPoisson)
            Me.columnMòdulTorció = New Global.System.Data.DataColumn("MòdulTorció", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMòdulTorció)
            Me.columnCoeficientTèrmic = New Global.System.Data.DataColumn("CoeficientTèrmic", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCoeficientTèrmic)
            Me.columnDensitat = New Global.System.Data.DataColumn("Densitat", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDensitat)
            Me.columnPesEspecific = New Global.System.Data.DataColumn("PesEspecific", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPesEspecific)
            Me.columnTensioCaracterística = New Global.System.Data.DataColumn("TensioCaracterística", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTensioCaracterística)
            Me.columnTensioCàlcul = New Global.System.Data.DataColumn("TensioCàlcul", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTensioCàlcul)
            Me.columnTensioTensat = New Global.System.Data.DataColumn("TensioTensat", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTensioTensat)
            Me.columnDeformacióCaracterística = New Global.System.Data.DataColumn("DeformacióCaracterística", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDeformacióCaracterística)
            Me.columnCoeficientSeguretat = New Global.System.Data.DataColumn("CoeficientSeguretat", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCoeficientSeguretat)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnTipusAcerPassiu}, true))
            Me.columnTipusAcerPassiu.AllowDBNull = false
            Me.columnTipusAcerPassiu.Unique = true
            Me.columnTipusAcerPassiu.MaxLength = 50
            Me.columnMòdulElasticitat.MaxLength = 50
            Me.columnCoeficientPoisson.MaxLength = 50
            Me.columnMòdulTorció.MaxLength = 50
            Me.columnCoeficientTèrmic.MaxLength = 50
            Me.columnDensitat.MaxLength = 50
            Me.columnPesEspecific.MaxLength = 50
            Me.columnTensioCaracterística.MaxLength = 50
            Me.columnTensioCàlcul.MaxLength = 50
            Me.columnTensioTensat.MaxLength = 50
            Me.columnDeformacióCaracterística.MaxLength = 50
            Me.columnCoeficientSeguretat.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewUsuariRow() As UsuariRow
            Return CType(Me.NewRow,UsuariRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New UsuariRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(UsuariRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent UsuariRowChanged(Me, New UsuariRowChangeEvent(CType(e.Row,UsuariRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent UsuariRowChanging(Me, New UsuariRowChangeEvent(CType(e.Row,UsuariRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent UsuariRowDeleted(Me, New UsuariRowChangeEvent(CType(e.Row,UsuariRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent UsuariRowDeleting(Me, New UsuariRowChangeEvent(CType(e.Row,UsuariRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveUsuariRow(ByVal row As UsuariRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As BaseDadesAcerPassiuDataSet = New BaseDadesAcerPassiuDataSet()
            xs.Add(ds.GetSchemaSerializable)
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "UsuariDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ACIRow
        Inherits Global.System.Data.DataRow
        
        Private tableACI As ACIDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableACI = CType(Me.Table,ACIDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TipusAcerPassiu() As String
            Get
                Return CType(Me(Me.tableACI.TipusAcerPassiuColumn),String)
            End Get
            Set
                Me(Me.tableACI.TipusAcerPassiuColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MòdulElasticitat() As String
            Get
                Try 
                    Return CType(Me(Me.tableACI.MòdulElasticitatColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'MòdulElasticitat' de la tabla 'ACI' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableACI.MòdulElasticitatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CoeficientPoisson() As String
            Get
                Try 
                    Return CType(Me(Me.tableACI.CoeficientPoissonColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'CoeficientPoisson' de la tabla 'ACI' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableACI.CoeficientPoissonColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MòdulTorció() As String
            Get
                Try 
                    Return CType(Me(Me.tableACI.MòdulTorcióColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'MòdulTorció' de la tabla 'ACI' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableACI.MòdulTorcióColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CoeficientTèrmic() As String
            Get
                Try 
                    Return CType(Me(Me.tableACI.CoeficientTèrmicColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'CoeficientTèrmic' de la tabla 'ACI' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableACI.CoeficientTèrmicColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Densitat() As String
            Get
                Try 
                    Return CType(Me(Me.tableACI.DensitatColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Densitat' de la tabla 'ACI' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableACI.DensitatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PesEspecific() As String
            Get
                Try 
                    Return CType(Me(Me.tableACI.PesEspecificColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'PesEspecific' de la tabla 'ACI' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableACI.PesEspecificColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TensioCaracterística() As String
            Get
                Try 
                    Return CType(Me(Me.tableACI.TensioCaracterísticaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'TensioCaracterística' de la tabla 'ACI' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableACI.TensioCaracterísticaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TensioCàlcul() As String
            Get
                Try 
                    Return CType(Me(Me.tableACI.TensioCàlculColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'TensioCàlcul' de la tabla 'ACI' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableACI.TensioCàlculColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TensioTensat() As String
            Get
                Try 
                    Return CType(Me(Me.tableACI.TensioTensatColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'TensioTensat' de la tabla 'ACI' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableACI.TensioTensatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DeformacióCaracterística() As String
            Get
                Try 
                    Return CType(Me(Me.tableACI.DeformacióCaracterísticaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'DeformacióCaracterística' de la tabla 'ACI' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableACI.DeformacióCaracterísticaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CoeficientSeguretat() As String
            Get
                Try 
                    Return CType(Me(Me.tableACI.CoeficientSeguretatColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'CoeficientSeguretat' de la tabla 'ACI' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableACI.CoeficientSeguretatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMòdulElasticitatNull() As Boolean
            Return Me.IsNull(Me.tableACI.MòdulElasticitatColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMòdulElasticitatNull()
            Me(Me.tableACI.MòdulElasticitatColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCoeficientPoissonNull() As Boolean
            Return Me.IsNull(Me.tableACI.CoeficientPoissonColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCoeficientPoissonNull()
            Me(Me.tableACI.CoeficientPoissonColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMòdulTorcióNull() As Boolean
            Return Me.IsNull(Me.tableACI.MòdulTorcióColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMòdulTorcióNull()
            Me(Me.tableACI.MòdulTorcióColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCoeficientTèrmicNull() As Boolean
            Return Me.IsNull(Me.tableACI.CoeficientTèrmicColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCoeficientTèrmicNull()
            Me(Me.tableACI.CoeficientTèrmicColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDensitatNull() As Boolean
            Return Me.IsNull(Me.tableACI.DensitatColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDensitatNull()
            Me(Me.tableACI.DensitatColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPesEspecificNull() As Boolean
            Return Me.IsNull(Me.tableACI.PesEspecificColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPesEspecificNull()
            Me(Me.tableACI.PesEspecificColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTensioCaracterísticaNull() As Boolean
            Return Me.IsNull(Me.tableACI.TensioCaracterísticaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTensioCaracterísticaNull()
            Me(Me.tableACI.TensioCaracterísticaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTensioCàlculNull() As Boolean
            Return Me.IsNull(Me.tableACI.TensioCàlculColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTensioCàlculNull()
            Me(Me.tableACI.TensioCàlculColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTensioTensatNull() As Boolean
            Return Me.IsNull(Me.tableACI.TensioTensatColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTensioTensatNull()
            Me(Me.tableACI.TensioTensatColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDeformacióCaracterísticaNull() As Boolean
            Return Me.IsNull(Me.tableACI.DeformacióCaracterísticaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDeformacióCaracterísticaNull()
            Me(Me.tableACI.DeformacióCaracterísticaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCoeficientSeguretatNull() As Boolean
            Return Me.IsNull(Me.tableACI.CoeficientSeguretatColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCoeficientSeguretatNull()
            Me(Me.tableACI.CoeficientSeguretatColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class BS8110Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableBS8110 = CType(Me.Table,BS8110DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TipusAcerPassiu() As String
            Get
                Return CType(Me(Me.tableBS8110.TipusAcerPassiuColumn),String)
            End Get
            Set
                Me(Me.tableBS8110.TipusAcerPassiuColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MòdulElasticitat() As String
            Get
                Try 
                    Return CType(Me(Me.tableBS8110.MòdulElasticitatColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'MòdulElasticitat' de la tabla 'BS8110' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBS8110.MòdulElasticitatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CoeficientPoisson() As String
            Get
                Try 
                    Return CType(Me(Me.tableBS8110.CoeficientPoissonColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'CoeficientPoisson' de la tabla 'BS8110' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBS8110.CoeficientPoissonColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MòdulTorció() As String
            Get
                Try 
                    Return CType(Me(Me.tableBS8110.MòdulTorcióColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'MòdulTorció' de la tabla 'BS8110' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBS8110.MòdulTorcióColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CoeficientTèrmic() As String
            Get
                Try 
                    Return CType(Me(Me.tableBS8110.CoeficientTèrmicColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'CoeficientTèrmic' de la tabla 'BS8110' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBS8110.CoeficientTèrmicColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Densitat() As String
            Get
                Try 
                    Return CType(Me(Me.tableBS8110.DensitatColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Densitat' de la tabla 'BS8110' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBS8110.DensitatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PesEspecific() As String
            Get
                Try 
                    Return CType(Me(Me.tableBS8110.PesEspecificColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'PesEspecific' de la tabla 'BS8110' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBS8110.PesEspecificColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TensioCaracterística() As String
            Get
                Try 
                    Return CType(Me(Me.tableBS8110.TensioCaracterísticaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'TensioCaracterística' de la tabla 'BS8110' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBS8110.TensioCaracterísticaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TensioCàlcul() As String
            Get
                Try 
                    Return CType(Me(Me.tableBS8110.TensioCàlculColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'TensioCàlcul' de la tabla 'BS8110' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBS8110.TensioCàlculColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TensioTensat() As String
            Get
                Try 
                    Return CType(Me(Me.tableBS8110.TensioTensatColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'TensioTensat' de la tabla 'BS8110' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBS8110.TensioTensatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DeformacióCaracterística() As String
            Get
                Try 
                    Return CType(Me(Me.tableBS8110.DeformacióCaracterísticaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'DeformacióCaracterística' de la tabla 'BS8110' es DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableBS8110.DeformacióCaracterísticaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CoeficientSeguretat() As String
            Get
                Try 
                    Return CType(Me(Me.tableBS8110.CoeficientSeguretatColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'CoeficientSeguretat' de la tabla 'BS8110' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBS8110.CoeficientSeguretatColumn) = value
            End Set
        End Property
    End Class
    
    Partial Public Class EC2Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDeformacióCaracterísticaNull()
            Me(Me.tableEC2.DeformacióCaracterísticaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCoeficientSeguretatNull() As Boolean
            Return Me.IsNull(Me.tableEC2.CoeficientSeguretatColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCoeficientSeguretatNull()
            Me(Me.tableEC2.CoeficientSeguretatColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class EHERow
        Inherits Global.System.Data.DataRow
        
        Private tableEHE As EHEDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableEHE = CType(Me.Table,EHEDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TipusAcerPassiu() As String
            Get
                Return CType(Me(Me.tableEHE.TipusAcerPassiuColumn),String)
            End Get
            Set
                Me(Me.tableEHE.TipusAcerPassiuColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MòdulElasticitat() As String
            Get
                Try 
                    Return CType(Me(Me.tableEHE.MòdulElasticitatColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'MòdulElasticitat' de la tabla 'EHE' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEHE.MòdulElasticitatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CoeficientPoisson() As String
            Get
                Try 
                    Return CType(Me(Me.tableEHE.CoeficientPoissonColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'CoeficientPoisson' de la tabla 'EHE' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEHE.CoeficientPoissonColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MòdulTorció() As String
            Get
                Try 
                    Return CType(Me(Me.tableEHE.MòdulTorcióColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'MòdulTorció' de la tabla 'EHE' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEHE.MòdulTorcióColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CoeficientTèrmic() As String
            Get
                Try 
                    Return CType(Me(Me.tableEHE.CoeficientTèrmicColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'CoeficientTèrmic' de la tabla 'EHE' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEHE.CoeficientTèrmicColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Densitat() As String
            Get
                Try 
                    Return CType(Me(Me.tableEHE.DensitatColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Densitat' de la tabla 'EHE' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEHE.DensitatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PesEspecific() As String
            Get
                Try 
                    Return CType(Me(Me.tableEHE.PesEspecificColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'PesEspecific' de la tabla 'EHE' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEHE.PesEspecificColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TensioCaracterística() As String
            Get
                Try 
                    Return CType(Me(Me.tableEHE.TensioCaracterísticaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'TensioCaracterística' de la tabla 'EHE' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEHE.TensioCaracterísticaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TensioCàlcul() As String
            Get
                Try 
                    Return CType(Me(Me.tableEHE.TensioCàlculColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'TensioCàlcul' de la tabla 'EHE' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEHE.TensioCàlculColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TensioTensat() As String
            Get
                Try 
                    Return CType(Me(Me.tableEHE.TensioTensatColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'TensioTensat' de la tabla 'EHE' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEHE.TensioTensatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DeformacióCaracterística() As String
            Get
                Try 
                    Return CType(Me(Me.tableEHE.DeformacióCaracterísticaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'DeformacióCaracterística' de la tabla 'EHE' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEHE.DeformacióCaracterísticaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CoeficientSeguretat() As String
            Get
                Try 
                    Return CType(Me(Me.tableEHE.CoeficientSeguretatColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'CoeficientSeguretat' de la tabla 'EHE' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEHE.CoeficientSeguretatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMòdulElasticitatNull() As Boolean
            Return Me.IsNull(Me.tableEHE.MòdulElasticitatColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMòdulElasticitatNull()
            Me(Me.tableEHE.MòdulElasticitatColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCoeficientPoissonNull() As Boolean
            Return Me.IsNull(Me.tableEHE.CoeficientPoissonColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCoeficientPoissonNull()
            Me(Me.tableEHE.CoeficientPoissonColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMòdulTorcióNull() As Boolean
            Return Me.IsNull(Me.tableEHE.MòdulTorcióColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMòdulTorcióNull()
            Me(Me.tableEHE.MòdulTorcióColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCoeficientTèrmicNull() As Boolean
            Return Me.IsNull(Me.tableEHE.CoeficientTèrmicColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCoeficientTèrmicNull()
            Me(Me.tableEHE.CoeficientTèrmicColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDensitatNull() As Boolean
            Return Me.IsNull(Me.tableEHE.DensitatColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDensitatNull()
            Me(Me.tableEHE.DensitatColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPesEspecificNull() As Boolean
            Return Me.IsNull(Me.tableEHE.PesEspecificColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPesEspecificNull()
            Me(Me.tableEHE.PesEspecificColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTensioCaracterísticaNull() As Boolean
            Return Me.IsNull(Me.tableEHE.TensioCaracterísticaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTensioCaracterísticaNull()
            Me(Me.tableEHE.TensioCaracterísticaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTensioCàlculNull() As Boolean
            Return Me.IsNull(Me.tableEHE.TensioCàlculColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTensioCàlculNull()
            Me(Me.tableEHE.TensioCàlculColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTensioTensatNull() As Boolean
            Return Me.IsNull(Me.tableEHE.TensioTensatColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTensioTensatNull()
            Me(Me.tableEHE.TensioTensatColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDeformacióCaracterísticaNull() As Boolean
            Return Me.IsNull(Me.tableEHE.DeformacióCaracterísticaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDeformacióCaracterísticaNull()
            Me(Me.tableEHE.DeformacióCaracterísticaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCoeficientSeguretatNull() As Boolean
            Return Me.IsNull(Me.tableEHE.CoeficientSeguretatColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCoeficientSeguretatNull()
            Me(Me.tableEHE.CoeficientSeguretatColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class GB50010Row
        Inherits Global.System.Data.DataRow
        
        Private tableGB50010 As GB50010DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableGB50010 = CType(Me.Table,GB50010DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TipusAcerPassiu() As String
            Get
                Return CType(Me(Me.tableGB50010.TipusAcerPassiuColumn),String)
            End Get
            Set
                Me(Me.tableGB50010.TipusAcerPassiuColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MòdulElasticitat() As String
            Get
                Try 
                    Return CType(Me(Me.tableGB50010.MòdulElasticitatColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'MòdulElasticitat' de la tabla 'GB50010' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableGB50010.MòdulElasticitatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CoeficientPoisson() As String
            Get
                Try 
                    Return CType(Me(Me.tableGB50010.CoeficientPoissonColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'CoeficientPoisson' de la tabla 'GB50010' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableGB50010.CoeficientPoissonColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MòdulTorció() As String
            Get
                Try 
                    Return CType(Me(Me.tableGB50010.MòdulTorcióColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'MòdulTorció' de la tabla 'GB50010' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableGB50010.MòdulTorcióColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CoeficientTèrmic() As String
            Get
                Try 
                    Return CType(Me(Me.tableGB50010.CoeficientTèrmicColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'CoeficientTèrmic' de la tabla 'GB50010' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableGB50010.CoeficientTèrmicColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Densitat() As String
            Get
                Try 
                    Return CType(Me(Me.tableGB50010.DensitatColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Densitat' de la tabla 'GB50010' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableGB50010.DensitatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PesEspecific() As String
            Get
                Try 
                    Return CType(Me(Me.tableGB50010.PesEspecificColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'PesEspecific' de la tabla 'GB50010' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableGB50010.PesEspecificColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TensioCaracterística() As String
            Get
                Try 
                    Return CType(Me(Me.tableGB50010.TensioCaracterísticaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'TensioCaracterística' de la tabla 'GB50010' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableGB50010.TensioCaracterísticaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TensioCàlcul() As String
            Get
                Try 
                    Return CType(Me(Me.tableGB50010.TensioCàlculColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'TensioCàlcul' de la tabla 'GB50010' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableGB50010.TensioCàlculColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TensioTensat() As String
            Get
                Try 
                    Return CType(Me(Me.tableGB50010.TensioTensatColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'TensioTensat' de la tabla 'GB50010' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableGB50010.TensioTensatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DeformacióCaracterística() As String
            Get
                Try 
                    Return CType(Me(Me.tableGB50010.DeformacióCaracterísticaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'DeformacióCaracterística' de la tabla 'GB50010' es DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableGB50010.DeformacióCaracterísticaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CoeficientSeguretat() As String
            Get
                Try 
                    Return CType(Me(Me.tableGB50010.CoeficientSeguretatColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'CoeficientSeguretat' de la tabla 'GB50010' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableGB50010.CoeficientSeguretatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMòdulElasticitatNull() As Boolean
            Return Me.IsNull(Me.tableGB50010.MòdulElasticitatColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMòdulElasticitatNull()
            Me(Me.tableGB50010.MòdulElasticitatColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCoeficientPoissonNull() As Boolean
            Return Me.IsNull(Me.tableGB50010.CoeficientPoissonColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCoeficientPoissonNull()
            Me(Me.tableGB50010.CoeficientPoissonColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMòdulTorcióNull() As Boolean
            Return Me.IsNull(Me.tableGB50010.MòdulTorcióColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMòdulTorcióNull()
            Me(Me.tableGB50010.MòdulTorcióColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCoeficientTèrmicNull() As Boolean
            Return Me.IsNull(Me.tableGB50010.CoeficientTèrmicColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCoeficientTèrmicNull()
            Me(Me.tableGB50010.CoeficientTèrmicColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDensitatNull() As Boolean
            Return Me.IsNull(Me.tableGB50010.DensitatColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDensitatNull()
            Me(Me.tableGB50010.DensitatColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPesEspecificNull() As Boolean
            Return Me.IsNull(Me.tableGB50010.PesEspecificColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPesEspecificNull()
            Me(Me.tableGB50010.PesEspecificColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTensioCaracterísticaNull() As Boolean
            Return Me.IsNull(Me.tableGB50010.TensioCaracterísticaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTensioCaracterísticaNull()
            Me(Me.tableGB50010.TensioCaracterísticaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTensioCàlculNull() As Boolean
            Return Me.IsNull(Me.tableGB50010.TensioCàlculColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTensioCàlculNull()
            Me(Me.tableGB50010.TensioCàlculColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTensioTensatNull() As Boolean
            Return Me.IsNull(Me.tableGB50010.TensioTensatColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTensioTensatNull()
            Me(Me.tableGB50010.TensioTensatColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDeformacióCaracterísticaNull() As Boolean
            Return Me.IsNull(Me.tableGB50010.DeformacióCaracterísticaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDeformacióCaracterísticaNull()
            Me(Me.tableGB50010.DeformacióCaracterísticaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCoeficientSeguretatNull() As Boolean
            Return Me.IsNull(Me.tableGB50010.CoeficientSeguretatColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCoeficientSeguretatNull()
            Me(Me.tableGB50010.CoeficientSeguretatColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class UsuariRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableUsuari = CType(Me.Table,UsuariDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TipusAcerPassiu() As String
            Get
                Return CType(Me(Me.tableUsuari.TipusAcerPassiuColumn),String)
            End Get
            Set
                Me(Me.tableUsuari.TipusAcerPassiuColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MòdulElasticitat() As String
            Get
                Try 
                    Return CType(Me(Me.tableUsuari.MòdulElasticitatColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'MòdulElasticitat' de la tabla 'Usuari' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUsuari.MòdulElasticitatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CoeficientPoisson() As String
            Get
                Try 
                    Return CType(Me(Me.tableUsuari.CoeficientPoissonColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'CoeficientPoisson' de la tabla 'Usuari' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUsuari.CoeficientPoissonColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MòdulTorció() As String
            Get
                Try 
                    Return CType(Me(Me.tableUsuari.MòdulTorcióColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'MòdulTorció' de la tabla 'Usuari' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUsuari.MòdulTorcióColumn) = value
            End Set
        End Property
    End Class
    
End Class
