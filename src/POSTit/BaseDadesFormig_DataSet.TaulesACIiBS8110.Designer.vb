Option Strict Off
Option Explicit On

Partial Public Class BaseDadesFormigóDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ACIDataTable
        Inherits Global.System.Data.DataTable
        
        Private columnTipus_formigó As Global.System.Data.DataColumn
        
        Private columnEx As Global.System.Data.DataColumn
        
        Private columnVxy As Global.System.Data.DataColumn
        
        Private columnGxy As Global.System.Data.DataColumn
        
        Private columnalfa As Global.System.Data.DataColumn
        
        Private columnDensitat As Global.System.Data.DataColumn
        
        Private columnPes_específic As Global.System.Data.DataColumn
        
        Private columnfck As Global.System.Data.DataColumn
        
        Private columnfcm As Global.System.Data.DataColumn
        
        Private columnfcd As Global.System.Data.DataColumn
        
        Private _columns As Global.System.Data.DataColumn
        
        Private columnFactor_seguretat As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnTipus_formigó = New Global.System.Data.DataColumn("Tipus formigó", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.columnTipus_formigó.ExtendedProperties.Add("Generator_ColumnPropNameInRow", "Tipus_formigó")
            Me.columnTipus_formigó.ExtendedProperties.Add("Generator_ColumnPropNameInTable", "Tipus_formigóColumn")
            Me.columnTipus_formigó.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "columnTipus_formigó")
            Me.columnTipus_formigó.ExtendedProperties.Add("Generator_UserColumnName", "Tipus formigó")
            Me.Columns.Add(Me.columnTipus_formigó)
            Me.columnEx = New Global.System.Data.DataColumn("Ex", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnEx)
            Me.columnVxy = New Global.System.Data.DataColumn("Vxy", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnVxy)
            Me.columnGxy = New Global.System.Data.DataColumn("Gxy", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnGxy)
            Me.columnalfa = New Global.System.Data.DataColumn("alfa", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnalfa)
            Me.columnDensitat = New Global.System.Data.DataColumn("Densitat", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnDensitat)
            Me.columnPes_específic = New Global.System.Data.DataColumn("Pes específic", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.columnPes_específic.ExtendedProperties.Add("Generator_ColumnPropNameInRow", "Pes_específic")
            Me.columnPes_específic.ExtendedProperties.Add("Generator_ColumnPropNameInTable", "Pes_específicColumn")
            Me.columnPes_específic.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "columnPes_específic")
            Me.columnPes_específic.ExtendedProperties.Add("Generator_UserColumnName", "Pes específic")
            Me.Columns.Add(Me.columnPes_específic)
            Me.columnfck = New Global.System.Data.DataColumn("fck", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnfck)
            Me.columnfcm = New Global.System.Data.DataColumn("fcm", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnfcm)
            Me.columnfcd = New Global.System.Data.DataColumn("fcd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnfcd)
            Me._columns = New Global.System.Data.DataColumn("s", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me._columns.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_columns")
            Me._columns.ExtendedProperties.Add("Generator_UserColumnName", "s")
            Me.Columns.Add(Me._columns)
            Me.columnFactor_seguretat = New Global.System.Data.DataColumn("Factor seguretat", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.columnFactor_seguretat.ExtendedProperties.Add("Generator_ColumnPropNameInRow", "Factor_seguretat")
            Me.columnFactor_seguretat.ExtendedProperties.Add("Generator_ColumnPropNameInTable", "Factor_seguretatColumn")
            Me.columnFactor_seguretat.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "columnFactor_seguretat")
            Me.columnFactor_seguretat.ExtendedProperties.Add("Generator_UserColumnName", "Factor seguretat")
            Me.Columns.Add(Me.columnFactor_seguretat)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnTipus_formigó}, true))
            Me.columnTipus_formigó.AllowDBNull = false
            Me.columnTipus_formigó.Unique = true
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
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As BaseDadesFormigóDataSet = New BaseDadesFormigóDataSet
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
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class BS8110DataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnTipus_formigó As Global.System.Data.DataColumn
        
        Private columnEx As Global.System.Data.DataColumn
        
        Private columnVxy As Global.System.Data.DataColumn
        
        Private columnGxy As Global.System.Data.DataColumn
        
        Private columnalfa As Global.System.Data.DataColumn
        
        Private columnDensitat As Global.System.Data.DataColumn
        
        Private columnPes_específic As Global.System.Data.DataColumn
        
        Private columnfck As Global.System.Data.DataColumn
        
        Private columnfcm As Global.System.Data.DataColumn
        
        Private columnfcd As Global.System.Data.DataColumn
        
        Private _columns As Global.System.Data.DataColumn
        
        Private columnFactor_seguretat As Global.System.Data.DataColumn
        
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
        Public ReadOnly Property Tipus_formigóColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTipus_formigó
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ExColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEx
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property VxyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVxy
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property GxyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGxy
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property alfaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnalfa
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DensitatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDensitat
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Pes_específicColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPes_específic
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fckColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfck
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fcmColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfcm
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fcdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfcd
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sColumn() As Global.System.Data.DataColumn
            Get
                Return Me._columns
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Factor_seguretatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFactor_seguretat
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
        Public Overloads Function AddBS8110Row( _
                    ByVal Tipus_formigó As String,  _
                    ByVal Ex As String,  _
                    ByVal Vxy As String,  _
                    ByVal Gxy As String,  _
                    ByVal alfa As String,  _
                    ByVal Densitat As String,  _
                    ByVal Pes_específic As String,  _
                    ByVal fck As String,  _
                    ByVal fcm As String,  _
                    ByVal fcd As String,  _
                    ByVal s As String,  _
                    ByVal Factor_seguretat As String) As BS8110Row
            Dim rowBS8110Row As BS8110Row = CType(Me.NewRow,BS8110Row)
            Dim columnValuesArray() As Object = New Object() {Tipus_formigó, Ex, Vxy, Gxy, alfa, Densitat, Pes_específic, fck, fcm, fcd, s, Factor_seguretat}
            rowBS8110Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowBS8110Row)
            Return rowBS8110Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByTipus_formigó(ByVal Tipus_formigó As String) As BS8110Row
            Return CType(Me.Rows.Find(New Object() {Tipus_formigó}),BS8110Row)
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
            Return New BS8110DataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnTipus_formigó = New Global.System.Data.DataColumn("Tipus formigó", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.columnTipus_formigó.ExtendedProperties.Add("Generator_ColumnPropNameInRow", "Tipus_formigó")
            Me.columnTipus_formigó.ExtendedProperties.Add("Generator_ColumnPropNameInTable", "Tipus_formigóColumn")
            Me.columnTipus_formigó.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "columnTipus_formigó")
            Me.columnTipus_formigó.ExtendedProperties.Add("Generator_UserColumnName", "Tipus formigó")
            MyBase.Columns.Add(Me.columnTipus_formigó)
            Me.columnEx = New Global.System.Data.DataColumn("Ex", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEx)
            Me.columnVxy = New Global.System.Data.DataColumn("Vxy", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVxy)
            Me.columnGxy = New Global.System.Data.DataColumn("Gxy", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGxy)
            Me.columnalfa = New Global.System.Data.DataColumn("alfa", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnalfa)
            Me.columnDensitat = New Global.System.Data.DataColumn("Densitat", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDensitat)
            Me.columnPes_específic = New Global.System.Data.DataColumn("Pes específic", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.columnPes_específic.ExtendedProperties.Add("Generator_ColumnPropNameInRow", "Pes_específic")
            Me.columnPes_específic.ExtendedProperties.Add("Generator_ColumnPropNameInTable", "Pes_específicColumn")
            Me.columnPes_específic.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "columnPes_específic")
            Me.columnPes_específic.ExtendedProperties.Add("Generator_UserColumnName", "Pes específic")
            MyBase.Columns.Add(Me.columnPes_específic)
            Me.columnfck = New Global.System.Data.DataColumn("fck", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfck)
            Me.columnfcm = New Global.System.Data.DataColumn("fcm", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfcm)
            Me.columnfcd = New Global.System.Data.DataColumn("fcd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfcd)
            Me._columns = New Global.System.Data.DataColumn("s", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me._columns.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_columns")
            Me._columns.ExtendedProperties.Add("Generator_UserColumnName", "s")
            MyBase.Columns.Add(Me._columns)
            Me.columnFactor_seguretat = New Global.System.Data.DataColumn("Factor seguretat", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.columnFactor_seguretat.ExtendedProperties.Add("Generator_ColumnPropNameInRow", "Factor_seguretat")
            Me.columnFactor_seguretat.ExtendedProperties.Add("Generator_ColumnPropNameInTable", "Factor_seguretatColumn")
            Me.columnFactor_seguretat.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "columnFactor_seguretat")
            Me.columnFactor_seguretat.ExtendedProperties.Add("Generator_UserColumnName", "Factor seguretat")
            MyBase.Columns.Add(Me.columnFactor_seguretat)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnTipus_formigó}, true))
            Me.columnTipus_formigó.AllowDBNull = false
            Me.columnTipus_formigó.Unique = true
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
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As BaseDadesFormigóDataSet = New BaseDadesFormigóDataSet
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
            attribute2.FixedValue = "BS8110DataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Return type
        End Function
    End Class
    
End Class
