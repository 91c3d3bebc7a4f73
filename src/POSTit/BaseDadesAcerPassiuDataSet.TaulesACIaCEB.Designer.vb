Partial Public Class BaseDadesAcerPassiuDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ACIDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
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
        Public Function NewACIRow() As ACIRow
            Return CType(Me.NewRow,ACIRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ACIRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ACIRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent ACIRowChanged(Me, New ACIRowChangeEvent(CType(e.Row,ACIRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent ACIRowChanging(Me, New ACIRowChangeEvent(CType(e.Row,ACIRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent ACIRowDeleted(Me, New ACIRowChangeEvent(CType(e.Row,ACIRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent ACIRowDeleting(Me, New ACIRowChangeEvent(CType(e.Row,ACIRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveACIRow(ByVal row As ACIRow)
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
            attribute2.FixedValue = "ACIDataTable"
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
    Public Class BS8110DataTable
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
            Me.TableName = "BS8110"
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As BS8110Row
            Get
                Return CType(Me.Rows(index),BS8110Row)
            End Get
        End Property
        
        Public Event BS8110RowChanging As BS8110RowChangeEventHandler
        
        Public Event BS8110RowChanged As BS8110RowChangeEventHandler
        
        Public Event BS8110RowDeleting As BS8110RowChangeEventHandler
        
        Public Event BS8110RowDeleted As BS8110RowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddBS8110Row(ByVal row As BS8110Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddBS8110Row(ByVal TipusAcerPassiu As String, ByVal MòdulElasticitat As String, ByVal CoeficientPoisson As String, ByVal MòdulTorció As String, ByVal CoeficientTèrmic As String, ByVal Densitat As String, ByVal PesEspecific As String, ByVal TensioCaracterística As String, ByVal TensioCàlcul As String, ByVal TensioTensat As String, ByVal DeformacióCaracterística As String, ByVal CoeficientSeguretat As String) As BS8110Row
            Dim rowBS8110Row As BS8110Row = CType(Me.NewRow,BS8110Row)
            Dim columnValuesArray() As Object = New Object() {TipusAcerPassiu, MòdulElasticitat, CoeficientPoisson, MòdulTorció, CoeficientTèrmic, Densitat, PesEspecific, TensioCaracterística, TensioCàlcul, TensioTensat, DeformacióCaracterística, CoeficientSeguretat}
            rowBS8110Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowBS8110Row)
            Return rowBS8110Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByTipusAcerPassiu(ByVal TipusAcerPassiu As String) As BS8110Row
            Return CType(Me.Rows.Find(New Object() {TipusAcerPassiu}),BS8110Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As BS8110DataTable = CType(MyBase.Clone,BS8110DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New BS8110DataTable()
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
        Public Function NewBS8110Row() As BS8110Row
            Return CType(Me.NewRow,BS8110Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New BS8110Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(BS8110Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent BS8110RowChanged(Me, New BS8110RowChangeEvent(CType(e.Row,BS8110Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent BS8110RowChanging(Me, New BS8110RowChangeEvent(CType(e.Row,BS8110Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent BS8110RowDeleted(Me, New BS8110RowChangeEvent(CType(e.Row,BS8110Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent BS8110RowDeleting(Me, New BS8110RowChangeEvent(CType(e.Row,BS8110Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveBS8110Row(ByVal row As BS8110Row)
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
            attribute2.FixedValue = "BS8110DataTable"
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
    Partial Public Class CEBDataTable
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
        
        Public Event CEBRowChanging As CEBRowChangeEventHandler
        
        Public Event CEBRowChanged As CEBRowChangeEventHandler
        
        Public Event CEBRowDeleting As CEBRowChangeEventHandler
        
        Public Event CEBRowDeleted As CEBRowChangeEventHandler
        
    End Class
    
End Class
