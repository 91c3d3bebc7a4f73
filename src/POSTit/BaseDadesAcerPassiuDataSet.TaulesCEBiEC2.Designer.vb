Option Strict Off
Option Explicit On

Partial Public Class BaseDadesAcerPassiuDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class CEBDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "CEB"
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As CEBRow
            Get
                Return CType(Me.Rows(index),CEBRow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddCEBRow(ByVal row As CEBRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddCEBRow( _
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
                    ByVal CoeficientSeguretat As String) As CEBRow
            Dim rowCEBRow As CEBRow = CType(Me.NewRow,CEBRow)
            Dim columnValuesArray() As Object = New Object() {TipusAcerPassiu, MòdulElasticitat, CoeficientPoisson, MòdulTorció, CoeficientTèrmic, Densitat, PesEspecific, TensioCaracterística, TensioCàlcul, TensioTensat, DeformacióCaracterística, CoeficientSeguretat}
            rowCEBRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowCEBRow)
            Return rowCEBRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByTipusAcerPassiu(ByVal TipusAcerPassiu As String) As CEBRow
            Return CType(Me.Rows.Find(New Object() {TipusAcerPassiu}),CEBRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As CEBDataTable = CType(MyBase.Clone,CEBDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New CEBDataTable()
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
        Public Function NewCEBRow() As CEBRow
            Return CType(Me.NewRow,CEBRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New CEBRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(CEBRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent CEBRowChanged(Me, New CEBRowChangeEvent(CType(e.Row,CEBRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent CEBRowChanging(Me, New CEBRowChangeEvent(CType(e.Row,CEBRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent CEBRowDeleted(Me, New CEBRowChangeEvent(CType(e.Row,CEBRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent CEBRowDeleting(Me, New CEBRowChangeEvent(CType(e.Row,CEBRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveCEBRow(ByVal row As CEBRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As BaseDadesAcerPassiuDataSet = New BaseDadesAcerPassiuDataSet
            xs.Add(ds.GetSchemaSerializable)
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "CEBDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class EC2DataTable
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
            Me.TableName = "EC2"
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As EC2Row
            Get
                Return CType(Me.Rows(index),EC2Row)
            End Get
        End Property
        
        Public Event EC2RowChanging As EC2RowChangeEventHandler
        
        Public Event EC2RowChanged As EC2RowChangeEventHandler
        
        Public Event EC2RowDeleting As EC2RowChangeEventHandler
        
        Public Event EC2RowDeleted As EC2RowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddEC2Row(ByVal row As EC2Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddEC2Row( _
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
                    ByVal CoeficientSeguretat As String) As EC2Row
            Dim rowEC2Row As EC2Row = CType(Me.NewRow,EC2Row)
            Dim columnValuesArray() As Object = New Object() {TipusAcerPassiu, MòdulElasticitat, CoeficientPoisson, MòdulTorció, CoeficientTèrmic, Densitat, PesEspecific, TensioCaracterística, TensioCàlcul, TensioTensat, DeformacióCaracterística, CoeficientSeguretat}
            rowEC2Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowEC2Row)
            Return rowEC2Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByTipusAcerPassiu(ByVal TipusAcerPassiu As String) As EC2Row
            Return CType(Me.Rows.Find(New Object() {TipusAcerPassiu}),EC2Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As EC2DataTable = CType(MyBase.Clone,EC2DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New EC2DataTable()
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
