Option Strict Off
Option Explicit On

Imports System.Math
Imports System.Data.OleDb
Imports System
Imports System.Data


Partial Public Class BaseDadesFormigóDataSet
    Inherits DataSet

    Partial Public Class _EHE__HA_DataTable
        Inherits DataTable
        Implements System.Collections.IEnumerable

        ''' <summary>
        ''' Builds the XML schema type used when this table is serialized on its own. The full
        ''' DataSet schema is added to xs so that the elements of the type can be resolved.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Shared Function GetTypedTableSchema(ByVal xs As System.Xml.Schema.XmlSchemaSet) As System.Xml.Schema.XmlSchemaComplexType
            Dim type As System.Xml.Schema.XmlSchemaComplexType = New System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As System.Xml.Schema.XmlSchemaSequence = New System.Xml.Schema.XmlSchemaSequence()
            Dim ds As BaseDadesFormigóDataSet = New BaseDadesFormigóDataSet()
            xs.Add(ds.GetSchemaSerializable)
            Dim any1 As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As System.Xml.Schema.XmlSchemaAttribute = New System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As System.Xml.Schema.XmlSchemaAttribute = New System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            ' Fixed to this class name, just as "_EHE__HP_DataTable" is for the EHE (HP)
            ' table.
            attribute2.FixedValue = "_EHE__HA_DataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Return type
        End Function
    End Class

    ''' <summary>
    ''' XmlSchemaProviderAttribute names the method that supplies this type's XML schema.
    ''' Renaming GetTypedTableSchema without updating the attribute breaks XML serialization of
    ''' the table.
    ''' </summary>
    <System.Serializable(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"), _
     System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")> _
    Public Class _EHE__HP_DataTable
        Inherits DataTable
        Implements System.Collections.IEnumerable

        Private columnTipus_formigó As DataColumn
        Private columnEx As DataColumn
        Private columnVxy As DataColumn
        Private columnGxy As DataColumn
        Private columnalfa As DataColumn
        Private columnDensitat As DataColumn
        Private columnPes_específic As DataColumn
        Private columnfck As DataColumn
        Private columnfcm As DataColumn
        Private columnfcd As DataColumn
        Private _columns As DataColumn
        Private columnFactor_seguretat As DataColumn

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New()
            MyBase.New()
            ' InitClass stores this same name as Generator_UserTableName, and the two should
            ' be kept in step.
            Me.TableName = "EHE (HP)"
            ' InitClass runs between BeginInit and EndInit, so initialization finishes only
            ' after all columns and the key constraint exist.
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal table As DataTable)
            MyBase.New()
            Me.TableName = table.TableName
            ' Only settings that differ from the owning DataSet are copied, so settings that
            ' match keep following the DataSet. table.DataSet must not be Nothing, or this
            ' line throws.
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared by their culture names rather than by reference.
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        ''' <summary>
        ''' The base constructor rebuilds the columns from the serialized data. The typed fields
        ''' start empty and are filled afterwards by InitVars.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars()
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Tipus_formigóColumn() As DataColumn
            Get
                Return Me.columnTipus_formigó
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property ExColumn() As DataColumn
            Get
                Return Me.columnEx
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property VxyColumn() As DataColumn
            Get
                Return Me.columnVxy
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property GxyColumn() As DataColumn
            Get
                Return Me.columnGxy
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property alfaColumn() As DataColumn
            Get
                Return Me.columnalfa
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property DensitatColumn() As DataColumn
            Get
                Return Me.columnDensitat
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Pes_específicColumn() As DataColumn
            Get
                Return Me.columnPes_específic
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property fckColumn() As DataColumn
            Get
                Return Me.columnfck
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property fcmColumn() As DataColumn
            Get
                Return Me.columnfcm
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property fcdColumn() As DataColumn
            Get
                Return Me.columnfcd
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property sColumn() As DataColumn
            Get
                Return Me._columns
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Factor_seguretatColumn() As DataColumn
            Get
                Return Me.columnFactor_seguretat
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.ComponentModel.Browsable(False)> _
        Public ReadOnly Property Count() As Integer
            Get
                ' This count includes rows marked Deleted until AcceptChanges runs. Reading
                ' fields from such a row through Item throws.
                Return Me.Rows.Count
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Default ReadOnly Property Item(ByVal index As Integer) As _EHE__HP_Row
            Get
                ' An index outside 0 to Count - 1 throws.
                Return CType(Me.Rows(index), _EHE__HP_Row)
            End Get
        End Property

        Public Event _EHE__HP_RowChanging As _EHE__HP_RowChangeEventHandler

        Public Event _EHE__HP_RowChanged As _EHE__HP_RowChangeEventHandler

        Public Event _EHE__HP_RowDeleting As _EHE__HP_RowChangeEventHandler

        Public Event _EHE__HP_RowDeleted As _EHE__HP_RowChangeEventHandler

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overloads Sub Add_EHE__HP_Row(ByVal row As _EHE__HP_Row)
            ' The row must come from this table's NewRow. A row that already belongs to a
            ' table is rejected.
            Me.Rows.Add(row)
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overloads Function Add_EHE__HP_Row(ByVal Tipus_formigó As String, ByVal Ex As String, ByVal Vxy As String, ByVal Gxy As String, ByVal alfa As String, ByVal Densitat As String, ByVal Pes_específic As String, ByVal fck As String, ByVal fcm As String, ByVal fcd As String, ByVal s As String, ByVal Factor_seguretat As String) As _EHE__HP_Row
            Dim row_EHE__HP_Row As _EHE__HP_Row = CType(Me.NewRow, _EHE__HP_Row)
            ' Values are assigned by position, so this order must match the column order built
            ' in InitClass. Reordering either side silently puts the values in the wrong
            ' columns.
            Dim columnValuesArray() As Object = New Object() {Tipus_formigó, Ex, Vxy, Gxy, alfa, Densitat, Pes_específic, fck, fcm, fcd, s, Factor_seguretat}
            ' Every column holds text limited to 50 characters, and a longer value is rejected
            ' here. Numeric properties such as fck or Densitat come back as strings, and the
            ' caller has to parse them.
            row_EHE__HP_Row.ItemArray = columnValuesArray
            Me.Rows.Add(row_EHE__HP_Row)
            Return row_EHE__HP_Row
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function FindByTipus_formigó(ByVal Tipus_formigó As String) As _EHE__HP_Row
            ' Returns Nothing when no row has this grade. Whether "HP-50" and "hp-50" count as
            ' the same key depends on the table's CaseSensitive setting.
            Return CType(Me.Rows.Find(New Object() {Tipus_formigó}), _EHE__HP_Row)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overridable Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            ' Enumerates the raw row collection, so deleted rows that haven't been accepted
            ' yet are included.
            Return Me.Rows.GetEnumerator
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overrides Function Clone() As DataTable
            ' The base Clone copies the schema into the instance from CreateInstance, but not
            ' the typed fields. InitVars binds them to the cloned columns.
            Dim cln As _EHE__HP_DataTable = CType(MyBase.Clone, _EHE__HP_DataTable)
            cln.InitVars()
            Return cln
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function CreateInstance() As DataTable
            ' Clone casts the result of this method, so it has to return this exact type.
            Return New _EHE__HP_DataTable()
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub InitVars()
            ' These names must match the ones used in InitClass exactly, including spaces and
            ' accents. A name that doesn't match leaves its field as Nothing, and the column
            ' property then returns Nothing.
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

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Sub InitClass()
            Me.columnTipus_formigó = New DataColumn("Tipus formigó", GetType(String), Nothing, System.Data.MappingType.Element)
            ' The column name contains a space and an accent, so these entries record the
            ' identifiers used for its row property, table property and field.
            Me.columnTipus_formigó.ExtendedProperties.Add("Generator_ColumnPropNameInRow", "Tipus_formigó")
            Me.columnTipus_formigó.ExtendedProperties.Add("Generator_ColumnPropNameInTable", "Tipus_formigóColumn")
            Me.columnTipus_formigó.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "columnTipus_formigó")
            Me.columnTipus_formigó.ExtendedProperties.Add("Generator_UserColumnName", "Tipus formigó")
            MyBase.Columns.Add(Me.columnTipus_formigó)
            Me.columnEx = New DataColumn("Ex", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEx)
            Me.columnVxy = New DataColumn("Vxy", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVxy)
            Me.columnGxy = New DataColumn("Gxy", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGxy)
            Me.columnalfa = New DataColumn("alfa", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnalfa)
            Me.columnDensitat = New DataColumn("Densitat", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDensitat)
            Me.columnPes_específic = New DataColumn("Pes específic", GetType(String), Nothing, System.Data.MappingType.Element)
            Me.columnPes_específic.ExtendedProperties.Add("Generator_ColumnPropNameInRow", "Pes_específic")
            Me.columnPes_específic.ExtendedProperties.Add("Generator_ColumnPropNameInTable", "Pes_específicColumn")
            Me.columnPes_específic.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "columnPes_específic")
            Me.columnPes_específic.ExtendedProperties.Add("Generator_UserColumnName", "Pes específic")
            MyBase.Columns.Add(Me.columnPes_específic)
            Me.columnfck = New DataColumn("fck", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfck)
            Me.columnfcm = New DataColumn("fcm", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfcm)
            Me.columnfcd = New DataColumn("fcd", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfcd)
            Me._columns = New DataColumn("s", GetType(String), Nothing, System.Data.MappingType.Element)
            ' The field for column "s" is named _columns, and sColumn returns it.
            Me._columns.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_columns")
            Me._columns.ExtendedProperties.Add("Generator_UserColumnName", "s")
            MyBase.Columns.Add(Me._columns)
            Me.columnFactor_seguretat = New DataColumn("Factor seguretat", GetType(String), Nothing, System.Data.MappingType.Element)
            Me.columnFactor_seguretat.ExtendedProperties.Add("Generator_ColumnPropNameInRow", "Factor_seguretat")
            Me.columnFactor_seguretat.ExtendedProperties.Add("Generator_ColumnPropNameInTable", "Factor_seguretatColumn")
            Me.columnFactor_seguretat.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "columnFactor_seguretat")
            Me.columnFactor_seguretat.ExtendedProperties.Add("Generator_UserColumnName", "Factor seguretat")
            MyBase.Columns.Add(Me.columnFactor_seguretat)
            ' Making this constraint the primary key is what lets Rows.Find work in
            ' FindByTipus_formigó. Adding a second row with the same grade throws
            ' ConstraintException.
            Me.Constraints.Add(New UniqueConstraint("Constraint1", New DataColumn() {Me.columnTipus_formigó}, True))
            ' A row whose grade is null or DBNull is rejected when it is added, so every
            ' stored row can be looked up by grade.
            Me.columnTipus_formigó.AllowDBNull = False
            Me.columnTipus_formigó.Unique = True
            Me.columnTipus_formigó.MaxLength = 50
            Me.columnEx.MaxLength = 50
            Me.columnVxy.MaxLength = 50
            Me.columnGxy.MaxLength = 50
            Me.columnalfa.MaxLength = 50
            Me.columnDensitat.MaxLength = 50
            Me.columnPes_específic.MaxLength = 50
            Me.columnfck.MaxLength = 50
            Me.columnfcm.MaxLength = 50
            Me.columnfcd.MaxLength = 50
            Me._columns.MaxLength = 50
            Me.columnFactor_seguretat.MaxLength = 50
            Me.ExtendedProperties.Add("Generator_RowClassName", "_EHE__HP_Row")
            Me.ExtendedProperties.Add("Generator_RowEvArgName", "_EHE__HP_RowChangeEvent")
            Me.ExtendedProperties.Add("Generator_RowEvHandlerName", "_EHE__HP_RowChangeEventHandler")
            Me.ExtendedProperties.Add("Generator_TableClassName", "_EHE__HP_DataTable")
            Me.ExtendedProperties.Add("Generator_TablePropName", "_EHE__HP_")
            Me.ExtendedProperties.Add("Generator_TableVarName", "_tableEHE__HP_")
            Me.ExtendedProperties.Add("Generator_UserTableName", "EHE (HP)")
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function New_EHE__HP_Row() As _EHE__HP_Row
            ' The returned row is detached and is not searchable until it is passed to
            ' Add_EHE__HP_Row.
            Return CType(Me.NewRow, _EHE__HP_Row)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            ' Because every row is built here, the casts to _EHE__HP_Row in Item and in the
            ' event handlers always succeed for rows of this table.
            Return New _EHE__HP_Row(builder)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function GetRowType() As System.Type
            Return GetType(_EHE__HP_Row)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
            ' The base call comes first, so handlers on the untyped RowChanged event run
            ' before handlers on the typed event.
            MyBase.OnRowChanged(e)
            RaiseEvent _EHE__HP_RowChanged(Me, New _EHE__HP_RowChangeEvent(CType(e.Row, _EHE__HP_Row), e.Action))
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
            ' An exception from a handler of the untyped RowChanging event stops the typed
            ' event from being raised.
            MyBase.OnRowChanging(e)
            RaiseEvent _EHE__HP_RowChanging(Me, New _EHE__HP_RowChangeEvent(CType(e.Row, _EHE__HP_Row), e.Action))
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent _EHE__HP_RowDeleted(Me, New _EHE__HP_RowChangeEvent(CType(e.Row, _EHE__HP_Row), e.Action))
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent _EHE__HP_RowDeleting(Me, New _EHE__HP_RowChangeEvent(CType(e.Row, _EHE__HP_Row), e.Action))
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub Remove_EHE__HP_Row(ByVal row As _EHE__HP_Row)
            ' Removes the row outright rather than marking it Deleted, so no pending deletion
            ' is left for AcceptChanges or RejectChanges.
            Me.Rows.Remove(row)
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Shared Function GetTypedTableSchema(ByVal xs As System.Xml.Schema.XmlSchemaSet) As System.Xml.Schema.XmlSchemaComplexType
            ' The type has a sequence of any number of XML Schema elements followed by one
            ' required diffgram element, plus two fixed attributes that identify the DataSet
            ' namespace and this table's type.
            Dim type As System.Xml.Schema.XmlSchemaComplexType = New System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As System.Xml.Schema.XmlSchemaSequence = New System.Xml.Schema.XmlSchemaSequence()
            ' A new DataSet is built on every call only to read its schema and namespace.
            ' Nothing is kept from it.
            Dim ds As BaseDadesFormigóDataSet = New BaseDadesFormigóDataSet()
            xs.Add(ds.GetSchemaSerializable)
            Dim any1 As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            ' MinOccurs 0 with an unbounded MaxOccurs lets the embedded schema appear any
            ' number of times, including not at all.
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            ' MaxOccurs keeps its default of 1, so exactly one diffgram element must follow.
            any2.MinOccurs = New Decimal(1)
            ' Lax processing validates the content only where a matching schema is available
            ' and otherwise accepts it unchecked.
            any2.ProcessContents = System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As System.Xml.Schema.XmlSchemaAttribute = New System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As System.Xml.Schema.XmlSchemaAttribute = New System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            ' This value must name this class. If it is left as another table's name,
            ' deserialization maps the data to the wrong table type.
            attribute2.FixedValue = "_EHE__HP_DataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Return type
        End Function
    End Class

    <System.Serializable(), _
     System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Partial Public Class GB50010DataTable
        Inherits DataTable
        Implements System.Collections.IEnumerable

        ''' <summary>
        ''' Holds the same twelve columns as the EHE (HP) table, using the same field names.
        ''' </summary>
        Private columnTipus_formigó As DataColumn
        Private columnEx As DataColumn
        Private columnVxy As DataColumn
        Private columnGxy As DataColumn
        Private columnalfa As DataColumn
        Private columnDensitat As DataColumn
        Private columnPes_específic As DataColumn
        Private columnfck As DataColumn
        Private columnfcm As DataColumn
        Private columnfcd As DataColumn
        Private _columns As DataColumn
        Private columnFactor_seguretat As DataColumn

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New()
            MyBase.New()
            ' Under this table name the grades are kept apart from the EHE (HP) rows, even
            ' though the column layout is the same.
            Me.TableName = "GB50010"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal table As DataTable)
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

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars()
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Tipus_formigóColumn() As DataColumn
            Get
                Return Me.columnTipus_formigó
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property ExColumn() As DataColumn
            Get
                Return Me.columnEx
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property VxyColumn() As DataColumn
            Get
                Return Me.columnVxy
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property GxyColumn() As DataColumn
            Get
                Return Me.columnGxy
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property alfaColumn() As DataColumn
            Get
                Return Me.columnalfa
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property DensitatColumn() As DataColumn
            Get
                Return Me.columnDensitat
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Pes_específicColumn() As DataColumn
            Get
                Return Me.columnPes_específic
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property fckColumn() As DataColumn
            Get
                Return Me.columnfck
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property fcmColumn() As DataColumn
            Get
                Return Me.columnfcm
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property fcdColumn() As DataColumn
            Get
                Return Me.columnfcd
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property sColumn() As DataColumn
            Get
                Return Me._columns
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Factor_seguretatColumn() As DataColumn
            Get
                Return Me.columnFactor_seguretat
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.ComponentModel.Browsable(False)> _
        Public ReadOnly Property Count() As Integer
            Get
                ' Like the EHE (HP) count, this includes deleted rows that haven't been
                ' accepted yet.
                Return Me.Rows.Count
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Default ReadOnly Property Item(ByVal index As Integer) As GB50010Row
            Get
                ' The cast depends on every row of this table being a GB50010Row. An index
                ' outside 0 to Count - 1 throws.
                Return CType(Me.Rows(index), GB50010Row)
            End Get
        End Property

        Public Event GB50010RowChanging As GB50010RowChangeEventHandler

        Public Event GB50010RowChanged As GB50010RowChangeEventHandler

        Public Event GB50010RowDeleting As GB50010RowChangeEventHandler

    End Class

End Class
