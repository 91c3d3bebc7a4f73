Option Strict Off
Option Explicit On

Partial Public Class BaseDadesAcerPassiuDataSet
    Inherits Global.System.Data.DataSet

    Partial Public Class EC2DataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Sub InitClass()
            ' Every column is a String, numeric properties included. The position in this sequence
            ' sets the ItemArray order that callers must follow.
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
            ' Passing True makes TipusAcerPassiu the primary key, so Rows.Find works on this table
            ' and a repeated grade name is rejected with a ConstraintException.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnTipusAcerPassiu}, True))
            Me.columnTipusAcerPassiu.AllowDBNull = False
            Me.columnTipusAcerPassiu.Unique = True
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

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function NewEC2Row() As EC2Row
            ' The row is detached until added, and the cast holds because NewRowFromBuilder builds
            ' EC2Row instances.
            Return CType(Me.NewRow, EC2Row)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            ' Every row made by NewRow is built here, which is why the cast in NewEC2Row holds.
            Return New EC2Row(builder)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(EC2Row)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            ' The base handler runs before the typed event. The check only avoids creating the
            ' argument object when nothing is listening.
            If (Not (Me.EC2RowChangedEvent) Is Nothing) Then
                RaiseEvent EC2RowChanged(Me, New EC2RowChangeEvent(CType(e.Row, EC2Row), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.EC2RowChangingEvent) Is Nothing) Then
                RaiseEvent EC2RowChanging(Me, New EC2RowChangeEvent(CType(e.Row, EC2Row), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.EC2RowDeletedEvent) Is Nothing) Then
                RaiseEvent EC2RowDeleted(Me, New EC2RowChangeEvent(CType(e.Row, EC2Row), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.EC2RowDeletingEvent) Is Nothing) Then
                RaiseEvent EC2RowDeleting(Me, New EC2RowChangeEvent(CType(e.Row, EC2Row), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub RemoveEC2Row(ByVal row As EC2Row)
            ' The row is dropped outright and not left in the Deleted state, so no pending
            ' deletion remains for it.
            Me.Rows.Remove(row)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As BaseDadesAcerPassiuDataSet = New BaseDadesAcerPassiuDataSet()
            xs.Add(ds.GetSchemaSerializable)
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            ' Allows any number of XML Schema elements, including none, so an inline schema may
            ' precede the data.
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            ' One diffgram element is required, and Lax processing validates it only where a
            ' schema is available.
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
            ' This fixed value must stay equal to the class name EC2DataTable.
            attribute2.FixedValue = "EC2DataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Return type
        End Function
    End Class

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"), _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")> _
    Partial Public Class EHEDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        ''' <summary>
        ''' Column fields. InitClass creates them in the public constructor, and InitVars rebinds
        ''' them by name after Clone or deserialization.
        ''' </summary>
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

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New()
            MyBase.New()
            ' The DataSet and XML reading and writing match this table by this name, so it must
            ' stay "EHE".
            Me.TableName = "EHE"
            ' BeginInit and EndInit wrap InitClass so that columns and constraints are set up as
            ' one initialization and take effect at EndInit.
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New()
            Me.TableName = table.TableName
            ' This constructor reads table.DataSet, so the source table must belong to a DataSet.
            ' Only settings that differ from the DataSet are copied, so a setting that matched
            ' keeps following the DataSet.
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared by culture name rather than by reference, so two separate
            ' CultureInfo objects for the same culture count as equal.
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            ' No columns are created here. InitVars has to run once the columns exist, or every
            ' typed column property returns Nothing.
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            ' The columns come from the serialized data, so InitVars binds the fields to them by
            ' name instead of InitClass creating new ones.
            Me.InitVars()
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property TipusAcerPassiuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTipusAcerPassiu
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property MòdulElasticitatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMòdulElasticitat
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property CoeficientPoissonColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCoeficientPoisson
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property MòdulTorcióColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMòdulTorció
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property CoeficientTèrmicColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCoeficientTèrmic
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property DensitatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDensitat
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property PesEspecificColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPesEspecific
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property TensioCaracterísticaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTensioCaracterística
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property TensioCàlculColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTensioCàlcul
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property TensioTensatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTensioTensat
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property DeformacióCaracterísticaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDeformacióCaracterística
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property CoeficientSeguretatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCoeficientSeguretat
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.Browsable(False)> _
        Public ReadOnly Property Count() As Integer
            Get
                ' Counts every row in the collection, including rows marked Deleted but not yet
                ' accepted.
                Return Me.Rows.Count
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Default ReadOnly Property Item(ByVal index As Integer) As EHERow
            Get
                ' An index outside 0 to Count - 1 throws an exception instead of returning
                ' Nothing.
                Return CType(Me.Rows(index), EHERow)
            End Get
        End Property

        Public Event EHERowChanging As EHERowChangeEventHandler

        Public Event EHERowChanged As EHERowChangeEventHandler

        Public Event EHERowDeleting As EHERowChangeEventHandler

        Public Event EHERowDeleted As EHERowChangeEventHandler

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overloads Sub AddEHERow(ByVal row As EHERow)
            ' The row must come from NewEHERow on this table. A row created by another table, or
            ' one already added, throws.
            Me.Rows.Add(row)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overloads Function AddEHERow(ByVal TipusAcerPassiu As String, ByVal MòdulElasticitat As String, ByVal CoeficientPoisson As String, ByVal MòdulTorció As String, ByVal CoeficientTèrmic As String, ByVal Densitat As String, ByVal PesEspecific As String, ByVal TensioCaracterística As String, ByVal TensioCàlcul As String, ByVal TensioTensat As String, ByVal DeformacióCaracterística As String, ByVal CoeficientSeguretat As String) As EHERow
            Dim rowEHERow As EHERow = CType(Me.NewRow, EHERow)
            ' This order must match the order of Columns.Add in InitClass, because ItemArray fills
            ' columns by position. Every column is a String, so swapping two arguments, such as
            ' Densitat and PesEspecific, stores each value in the other column with no error.
            Dim columnValuesArray() As Object = New Object() {TipusAcerPassiu, MòdulElasticitat, CoeficientPoisson, MòdulTorció, CoeficientTèrmic, Densitat, PesEspecific, TensioCaracterística, TensioCàlcul, TensioTensat, DeformacióCaracterística, CoeficientSeguretat}
            rowEHERow.ItemArray = columnValuesArray
            ' The not-null, unique and 50-character rules are checked here. A missing or repeated
            ' grade name throws, and the new row stays detached.
            Me.Rows.Add(rowEHERow)
            Return rowEHERow
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function FindByTipusAcerPassiu(ByVal TipusAcerPassiu As String) As EHERow
            ' Returns Nothing when no grade matches. Whether two names that differ only in letter
            ' case match follows the table's CaseSensitive setting.
            Return CType(Me.Rows.Find(New Object() {TipusAcerPassiu}), EHERow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            ' Yields rows typed as Object. Rows marked Deleted are included, and reading their
            ' fields throws.
            Return Me.Rows.GetEnumerator
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As EHEDataTable = CType(MyBase.Clone, EHEDataTable)
            ' The clone has its own column objects. InitVars rebinds the fields so the typed
            ' properties point at the clone's columns and not at this table's.
            cln.InitVars()
            Return cln
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            ' The base Clone and Copy create the new table through this method, so copies keep
            ' this class and its typed row factory.
            Return New EHEDataTable()
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub InitVars()
            ' A lookup by name returns Nothing when the column is absent. Renaming a column in
            ' InitClass without changing it here leaves the matching property returning Nothing.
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

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Sub InitClass()
            ' The column order here defines the positions that AddEHERow relies on. Inserting a
            ' column in the middle shifts every later value.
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
            ' Passing True makes TipusAcerPassiu the primary key, which FindByTipusAcerPassiu
            ' depends on. Adding a second row with the same grade name throws a
            ' ConstraintException and leaves the table unchanged.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnTipusAcerPassiu}, True))
            ' A row without a grade name cannot be added, because the name is the key that Find
            ' uses.
            Me.columnTipusAcerPassiu.AllowDBNull = False
            Me.columnTipusAcerPassiu.Unique = True
            ' MaxLength applies to these text columns, and assigning a string longer than 50
            ' characters throws. Even numeric properties such as the modulus are stored as text.
            ' Callers parse them, and an empty or non-numeric string is accepted here.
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

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function NewEHERow() As EHERow
            ' The row stays detached until it is passed to AddEHERow, so its values can be set
            ' first without triggering the key checks.
            Return CType(Me.NewRow, EHERow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            ' Every row made by NewRow is built here, so the casts in NewEHERow and AddEHERow do
            ' not fail.
            Return New EHERow(builder)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(EHERow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            ' The base handler runs first and then the typed event. The Nothing check only avoids
            ' building the event argument when nothing is listening.
            If (Not (Me.EHERowChangedEvent) Is Nothing) Then
                RaiseEvent EHERowChanged(Me, New EHERowChangeEvent(CType(e.Row, EHERow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.EHERowChangingEvent) Is Nothing) Then
                RaiseEvent EHERowChanging(Me, New EHERowChangeEvent(CType(e.Row, EHERow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.EHERowDeletedEvent) Is Nothing) Then
                RaiseEvent EHERowDeleted(Me, New EHERowChangeEvent(CType(e.Row, EHERow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.EHERowDeletingEvent) Is Nothing) Then
                RaiseEvent EHERowDeleting(Me, New EHERowChangeEvent(CType(e.Row, EHERow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub RemoveEHERow(ByVal row As EHERow)
            ' Rows.Remove drops the row at once instead of marking it Deleted, so GetChanges
            ' afterwards holds no record of the removal.
            Me.Rows.Remove(row)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As BaseDadesAcerPassiuDataSet = New BaseDadesAcerPassiuDataSet()
            ' Adds the whole DataSet schema, built from a fresh instance, to the set, so this
            ' table type is described within its DataSet.
            xs.Add(ds.GetSchemaSerializable)
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            ' Zero or more elements from the XML Schema namespace may come first, which allows an
            ' inline schema ahead of the data.
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            ' Exactly one diffgram element is required, because MaxOccurs keeps its default of 1.
            ' Lax validates content only where a schema for it is known.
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
            ' This fixed value names the table class. Renaming the class without changing this
            ' string makes the schema name a type that no longer exists.
            attribute2.FixedValue = "EHEDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Return type
        End Function
    End Class

    <Global.System.Serializable(), _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Partial Public Class GB50010DataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        ''' <summary>
        ''' Same twelve columns as the other code tables, so a grade's properties are read the same
        ''' way under each design code.
        ''' </summary>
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

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New()
            MyBase.New()
            ' The DataSet and XML reading and writing match this table by this name, so it must
            ' stay "GB50010".
            Me.TableName = "GB50010"
            ' Columns and constraints are set up between BeginInit and EndInit, as for the other
            ' code tables.
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

    End Class

End Class
