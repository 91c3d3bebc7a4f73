Option Strict Off
Option Explicit On

Partial Public Class BaseDadesFormigóDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class GB50010DataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Public Event GB50010RowDeleted As GB50010RowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddGB50010Row(ByVal row As GB50010Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddGB50010Row( _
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
                    ByVal Factor_seguretat As String) As GB50010Row
            Dim rowGB50010Row As GB50010Row = CType(Me.NewRow,GB50010Row)
            Dim columnValuesArray() As Object = New Object() {Tipus_formigó, Ex, Vxy, Gxy, alfa, Densitat, Pes_específic, fck, fcm, fcd, s, Factor_seguretat}
            rowGB50010Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowGB50010Row)
            Return rowGB50010Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByTipus_formigó(ByVal Tipus_formigó As String) As GB50010Row
            Return CType(Me.Rows.Find(New Object() {Tipus_formigó}),GB50010Row)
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
            Return New GB50010DataTable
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
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class UsuariDataTable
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
        Public Overloads Function AddUsuariRow( _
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
                    ByVal Factor_seguretat As String) As UsuariRow
            Dim rowUsuariRow As UsuariRow = CType(Me.NewRow,UsuariRow)
            Dim columnValuesArray() As Object = New Object() {Tipus_formigó, Ex, Vxy, Gxy, alfa, Densitat, Pes_específic, fck, fcm, fcd, s, Factor_seguretat}
            rowUsuariRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowUsuariRow)
            Return rowUsuariRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByTipus_formigó(ByVal Tipus_formigó As String) As UsuariRow
            Return CType(Me.Rows.Find(New Object() {Tipus_formigó}),UsuariRow)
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
            Return New UsuariDataTable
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
        Public Property Tipus_formigó() As String
            Get
                Return CType(Me(Me.tableACI.Tipus_formigóColumn),String)
            End Get
            Set
                Me(Me.tableACI.Tipus_formigóColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Ex() As String
            Get
                Try 
                    Return CType(Me(Me.tableACI.ExColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Ex' de la tabla 'ACI' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableACI.ExColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Vxy() As String
            Get
                Try 
                    Return CType(Me(Me.tableACI.VxyColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Vxy' de la tabla 'ACI' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableACI.VxyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Gxy() As String
            Get
                Try 
                    Return CType(Me(Me.tableACI.GxyColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Gxy' de la tabla 'ACI' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableACI.GxyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property alfa() As String
            Get
                Try 
                    Return CType(Me(Me.tableACI.alfaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'alfa' de la tabla 'ACI' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableACI.alfaColumn) = value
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
        Public Property Pes_específic() As String
            Get
                Try 
                    Return CType(Me(Me.tableACI.Pes_específicColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Pes específic' de la tabla 'ACI' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableACI.Pes_específicColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fck() As String
            Get
                Try 
                    Return CType(Me(Me.tableACI.fckColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'fck' de la tabla 'ACI' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableACI.fckColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fcm() As String
            Get
                Try 
                    Return CType(Me(Me.tableACI.fcmColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'fcm' de la tabla 'ACI' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableACI.fcmColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fcd() As String
            Get
                Try 
                    Return CType(Me(Me.tableACI.fcdColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'fcd' de la tabla 'ACI' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableACI.fcdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property s() As String
            Get
                Try 
                    Return CType(Me(Me.tableACI.sColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 's' de la tabla 'ACI' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableACI.sColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Factor_seguretat() As String
            Get
                Try 
                    Return CType(Me(Me.tableACI.Factor_seguretatColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Factor seguretat' de la tabla 'ACI' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableACI.Factor_seguretatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsExNull() As Boolean
            Return Me.IsNull(Me.tableACI.ExColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetExNull()
            Me(Me.tableACI.ExColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVxyNull() As Boolean
            Return Me.IsNull(Me.tableACI.VxyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVxyNull()
            Me(Me.tableACI.VxyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsGxyNull() As Boolean
            Return Me.IsNull(Me.tableACI.GxyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetGxyNull()
            Me(Me.tableACI.GxyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsalfaNull() As Boolean
            Return Me.IsNull(Me.tableACI.alfaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetalfaNull()
            Me(Me.tableACI.alfaColumn) = Global.System.Convert.DBNull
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
        Public Function IsPes_específicNull() As Boolean
            Return Me.IsNull(Me.tableACI.Pes_específicColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPes_específicNull()
            Me(Me.tableACI.Pes_específicColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfckNull() As Boolean
            Return Me.IsNull(Me.tableACI.fckColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfckNull()
            Me(Me.tableACI.fckColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfcmNull() As Boolean
            Return Me.IsNull(Me.tableACI.fcmColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfcmNull()
            Me(Me.tableACI.fcmColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfcdNull() As Boolean
            Return Me.IsNull(Me.tableACI.fcdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfcdNull()
            Me(Me.tableACI.fcdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssNull() As Boolean
            Return Me.IsNull(Me.tableACI.sColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsNull()
            Me(Me.tableACI.sColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFactor_seguretatNull() As Boolean
            Return Me.IsNull(Me.tableACI.Factor_seguretatColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFactor_seguretatNull()
            Me(Me.tableACI.Factor_seguretatColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class BS8110Row
        Inherits Global.System.Data.DataRow
        
        Private tableBS8110 As BS8110DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableBS8110 = CType(Me.Table,BS8110DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Tipus_formigó() As String
            Get
                Return CType(Me(Me.tableBS8110.Tipus_formigóColumn),String)
            End Get
            Set
                Me(Me.tableBS8110.Tipus_formigóColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Ex() As String
            Get
                Try 
                    Return CType(Me(Me.tableBS8110.ExColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Ex' de la tabla 'BS8110' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBS8110.ExColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Vxy() As String
            Get
                Try 
                    Return CType(Me(Me.tableBS8110.VxyColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Vxy' de la tabla 'BS8110' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBS8110.VxyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Gxy() As String
            Get
                Try 
                    Return CType(Me(Me.tableBS8110.GxyColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Gxy' de la tabla 'BS8110' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBS8110.GxyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property alfa() As String
            Get
                Try 
                    Return CType(Me(Me.tableBS8110.alfaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'alfa' de la tabla 'BS8110' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBS8110.alfaColumn) = value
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
        Public Property Pes_específic() As String
            Get
                Try 
                    Return CType(Me(Me.tableBS8110.Pes_específicColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Pes específic' de la tabla 'BS8110' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBS8110.Pes_específicColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fck() As String
            Get
                Try 
                    Return CType(Me(Me.tableBS8110.fckColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'fck' de la tabla 'BS8110' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBS8110.fckColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fcm() As String
            Get
                Try 
                    Return CType(Me(Me.tableBS8110.fcmColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'fcm' de la tabla 'BS8110' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBS8110.fcmColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fcd() As String
            Get
                Try 
                    Return CType(Me(Me.tableBS8110.fcdColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'fcd' de la tabla 'BS8110' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBS8110.fcdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property s() As String
            Get
                Try 
                    Return CType(Me(Me.tableBS8110.sColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 's' de la tabla 'BS8110' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBS8110.sColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Factor_seguretat() As String
            Get
                Try 
                    Return CType(Me(Me.tableBS8110.Factor_seguretatColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Factor seguretat' de la tabla 'BS8110' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBS8110.Factor_seguretatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsExNull() As Boolean
            Return Me.IsNull(Me.tableBS8110.ExColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetExNull()
            Me(Me.tableBS8110.ExColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVxyNull() As Boolean
            Return Me.IsNull(Me.tableBS8110.VxyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVxyNull()
            Me(Me.tableBS8110.VxyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsGxyNull() As Boolean
            Return Me.IsNull(Me.tableBS8110.GxyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetGxyNull()
            Me(Me.tableBS8110.GxyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsalfaNull() As Boolean
            Return Me.IsNull(Me.tableBS8110.alfaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetalfaNull()
            Me(Me.tableBS8110.alfaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDensitatNull() As Boolean
            Return Me.IsNull(Me.tableBS8110.DensitatColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDensitatNull()
            Me(Me.tableBS8110.DensitatColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPes_específicNull() As Boolean
            Return Me.IsNull(Me.tableBS8110.Pes_específicColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPes_específicNull()
            Me(Me.tableBS8110.Pes_específicColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfckNull() As Boolean
            Return Me.IsNull(Me.tableBS8110.fckColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfckNull()
            Me(Me.tableBS8110.fckColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfcmNull() As Boolean
            Return Me.IsNull(Me.tableBS8110.fcmColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfcmNull()
            Me(Me.tableBS8110.fcmColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfcdNull() As Boolean
            Return Me.IsNull(Me.tableBS8110.fcdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfcdNull()
            Me(Me.tableBS8110.fcdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssNull() As Boolean
            Return Me.IsNull(Me.tableBS8110.sColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsNull()
            Me(Me.tableBS8110.sColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFactor_seguretatNull() As Boolean
            Return Me.IsNull(Me.tableBS8110.Factor_seguretatColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFactor_seguretatNull()
            Me(Me.tableBS8110.Factor_seguretatColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class CEBRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableCEB = CType(Me.Table,CEBDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Tipus_formigó() As String
            Get
                Return CType(Me(Me.tableCEB.Tipus_formigóColumn),String)
            End Get
            Set
                Me(Me.tableCEB.Tipus_formigóColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Ex() As String
            Get
                Try 
                    Return CType(Me(Me.tableCEB.ExColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Ex' de la tabla 'CEB' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCEB.ExColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Vxy() As String
            Get
                Try 
                    Return CType(Me(Me.tableCEB.VxyColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Vxy' de la tabla 'CEB' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCEB.VxyColumn) = value
            End Set
        End Property
    End Class
    
    Partial Public Class _EHE__HA_Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetExNull()
            Me(Me._tableEHE__HA_.ExColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVxyNull() As Boolean
            Return Me.IsNull(Me._tableEHE__HA_.VxyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVxyNull()
            Me(Me._tableEHE__HA_.VxyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsGxyNull() As Boolean
            Return Me.IsNull(Me._tableEHE__HA_.GxyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetGxyNull()
            Me(Me._tableEHE__HA_.GxyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsalfaNull() As Boolean
            Return Me.IsNull(Me._tableEHE__HA_.alfaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetalfaNull()
            Me(Me._tableEHE__HA_.alfaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDensitatNull() As Boolean
            Return Me.IsNull(Me._tableEHE__HA_.DensitatColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDensitatNull()
            Me(Me._tableEHE__HA_.DensitatColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPes_específicNull() As Boolean
            Return Me.IsNull(Me._tableEHE__HA_.Pes_específicColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPes_específicNull()
            Me(Me._tableEHE__HA_.Pes_específicColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfckNull() As Boolean
            Return Me.IsNull(Me._tableEHE__HA_.fckColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfckNull()
            Me(Me._tableEHE__HA_.fckColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfcmNull() As Boolean
            Return Me.IsNull(Me._tableEHE__HA_.fcmColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfcmNull()
            Me(Me._tableEHE__HA_.fcmColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfcdNull() As Boolean
            Return Me.IsNull(Me._tableEHE__HA_.fcdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfcdNull()
            Me(Me._tableEHE__HA_.fcdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssNull() As Boolean
            Return Me.IsNull(Me._tableEHE__HA_.sColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsNull()
            Me(Me._tableEHE__HA_.sColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFactor_seguretatNull() As Boolean
            Return Me.IsNull(Me._tableEHE__HA_.Factor_seguretatColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFactor_seguretatNull()
            Me(Me._tableEHE__HA_.Factor_seguretatColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class _EHE__HP_Row
        Inherits Global.System.Data.DataRow
        
        Private _tableEHE__HP_ As _EHE__HP_DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me._tableEHE__HP_ = CType(Me.Table,_EHE__HP_DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Tipus_formigó() As String
            Get
                Return CType(Me(Me._tableEHE__HP_.Tipus_formigóColumn),String)
            End Get
            Set
                Me(Me._tableEHE__HP_.Tipus_formigóColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Ex() As String
            Get
                Try 
                    Return CType(Me(Me._tableEHE__HP_.ExColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Ex' de la tabla 'EHE (HP)' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me._tableEHE__HP_.ExColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Vxy() As String
            Get
                Try 
                    Return CType(Me(Me._tableEHE__HP_.VxyColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Vxy' de la tabla 'EHE (HP)' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me._tableEHE__HP_.VxyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Gxy() As String
            Get
                Try 
                    Return CType(Me(Me._tableEHE__HP_.GxyColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Gxy' de la tabla 'EHE (HP)' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me._tableEHE__HP_.GxyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property alfa() As String
            Get
                Try 
                    Return CType(Me(Me._tableEHE__HP_.alfaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'alfa' de la tabla 'EHE (HP)' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me._tableEHE__HP_.alfaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Densitat() As String
            Get
                Try 
                    Return CType(Me(Me._tableEHE__HP_.DensitatColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Densitat' de la tabla 'EHE (HP)' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me._tableEHE__HP_.DensitatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Pes_específic() As String
            Get
                Try 
                    Return CType(Me(Me._tableEHE__HP_.Pes_específicColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Pes específic' de la tabla 'EHE (HP)' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me._tableEHE__HP_.Pes_específicColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fck() As String
            Get
                Try 
                    Return CType(Me(Me._tableEHE__HP_.fckColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'fck' de la tabla 'EHE (HP)' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me._tableEHE__HP_.fckColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fcm() As String
            Get
                Try 
                    Return CType(Me(Me._tableEHE__HP_.fcmColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'fcm' de la tabla 'EHE (HP)' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me._tableEHE__HP_.fcmColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fcd() As String
            Get
                Try 
                    Return CType(Me(Me._tableEHE__HP_.fcdColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'fcd' de la tabla 'EHE (HP)' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me._tableEHE__HP_.fcdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property s() As String
            Get
                Try 
                    Return CType(Me(Me._tableEHE__HP_.sColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 's' de la tabla 'EHE (HP)' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me._tableEHE__HP_.sColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Factor_seguretat() As String
            Get
                Try 
                    Return CType(Me(Me._tableEHE__HP_.Factor_seguretatColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Factor seguretat' de la tabla 'EHE (HP)' es DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me._tableEHE__HP_.Factor_seguretatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsExNull() As Boolean
            Return Me.IsNull(Me._tableEHE__HP_.ExColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetExNull()
            Me(Me._tableEHE__HP_.ExColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVxyNull() As Boolean
            Return Me.IsNull(Me._tableEHE__HP_.VxyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVxyNull()
            Me(Me._tableEHE__HP_.VxyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsGxyNull() As Boolean
            Return Me.IsNull(Me._tableEHE__HP_.GxyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetGxyNull()
            Me(Me._tableEHE__HP_.GxyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsalfaNull() As Boolean
            Return Me.IsNull(Me._tableEHE__HP_.alfaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetalfaNull()
            Me(Me._tableEHE__HP_.alfaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDensitatNull() As Boolean
            Return Me.IsNull(Me._tableEHE__HP_.DensitatColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDensitatNull()
            Me(Me._tableEHE__HP_.DensitatColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPes_específicNull() As Boolean
            Return Me.IsNull(Me._tableEHE__HP_.Pes_específicColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPes_específicNull()
            Me(Me._tableEHE__HP_.Pes_específicColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfckNull() As Boolean
            Return Me.IsNull(Me._tableEHE__HP_.fckColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfckNull()
            Me(Me._tableEHE__HP_.fckColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfcmNull() As Boolean
            Return Me.IsNull(Me._tableEHE__HP_.fcmColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfcmNull()
            Me(Me._tableEHE__HP_.fcmColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfcdNull() As Boolean
            Return Me.IsNull(Me._tableEHE__HP_.fcdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfcdNull()
            Me(Me._tableEHE__HP_.fcdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssNull() As Boolean
            Return Me.IsNull(Me._tableEHE__HP_.sColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsNull()
            Me(Me._tableEHE__HP_.sColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFactor_seguretatNull() As Boolean
            Return Me.IsNull(Me._tableEHE__HP_.Factor_seguretatColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFactor_seguretatNull()
            Me(Me._tableEHE__HP_.Factor_seguretatColumn) = Global.System.Convert.DBNull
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
        Public Property Tipus_formigó() As String
            Get
                Return CType(Me(Me.tableGB50010.Tipus_formigóColumn),String)
            End Get
            Set
                Me(Me.tableGB50010.Tipus_formigóColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Ex() As String
            Get
                Try 
                    Return CType(Me(Me.tableGB50010.ExColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Ex' de la tabla 'GB50010' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableGB50010.ExColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Vxy() As String
            Get
                Try 
                    Return CType(Me(Me.tableGB50010.VxyColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Vxy' de la tabla 'GB50010' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableGB50010.VxyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Gxy() As String
            Get
                Try 
                    Return CType(Me(Me.tableGB50010.GxyColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Gxy' de la tabla 'GB50010' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableGB50010.GxyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property alfa() As String
            Get
                Try 
                    Return CType(Me(Me.tableGB50010.alfaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'alfa' de la tabla 'GB50010' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableGB50010.alfaColumn) = value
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
        Public Property Pes_específic() As String
            Get
                Try 
                    Return CType(Me(Me.tableGB50010.Pes_específicColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Pes específic' de la tabla 'GB50010' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableGB50010.Pes_específicColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fck() As String
            Get
                Try 
                    Return CType(Me(Me.tableGB50010.fckColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'fck' de la tabla 'GB50010' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableGB50010.fckColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fcm() As String
            Get
                Try 
                    Return CType(Me(Me.tableGB50010.fcmColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'fcm' de la tabla 'GB50010' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableGB50010.fcmColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fcd() As String
            Get
                Try 
                    Return CType(Me(Me.tableGB50010.fcdColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'fcd' de la tabla 'GB50010' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableGB50010.fcdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property s() As String
            Get
                Try 
                    Return CType(Me(Me.tableGB50010.sColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 's' de la tabla 'GB50010' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableGB50010.sColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Factor_seguretat() As String
            Get
                Try 
                    Return CType(Me(Me.tableGB50010.Factor_seguretatColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Factor seguretat' de la tabla 'GB50010' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableGB50010.Factor_seguretatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsExNull() As Boolean
            Return Me.IsNull(Me.tableGB50010.ExColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetExNull()
            Me(Me.tableGB50010.ExColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVxyNull() As Boolean
            Return Me.IsNull(Me.tableGB50010.VxyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVxyNull()
            Me(Me.tableGB50010.VxyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsGxyNull() As Boolean
            Return Me.IsNull(Me.tableGB50010.GxyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetGxyNull()
            Me(Me.tableGB50010.GxyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsalfaNull() As Boolean
            Return Me.IsNull(Me.tableGB50010.alfaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetalfaNull()
            Me(Me.tableGB50010.alfaColumn) = Global.System.Convert.DBNull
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
        Public Function IsPes_específicNull() As Boolean
            Return Me.IsNull(Me.tableGB50010.Pes_específicColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPes_específicNull()
            Me(Me.tableGB50010.Pes_específicColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfckNull() As Boolean
            Return Me.IsNull(Me.tableGB50010.fckColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfckNull()
            Me(Me.tableGB50010.fckColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfcmNull() As Boolean
            Return Me.IsNull(Me.tableGB50010.fcmColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfcmNull()
            Me(Me.tableGB50010.fcmColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfcdNull() As Boolean
            Return Me.IsNull(Me.tableGB50010.fcdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfcdNull()
            Me(Me.tableGB50010.fcdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssNull() As Boolean
            Return Me.IsNull(Me.tableGB50010.sColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsNull()
            Me(Me.tableGB50010.sColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFactor_seguretatNull() As Boolean
            Return Me.IsNull(Me.tableGB50010.Factor_seguretatColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFactor_seguretatNull()
            Me(Me.tableGB50010.Factor_seguretatColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class UsuariRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableUsuari = CType(Me.Table,UsuariDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Tipus_formigó() As String
            Get
                Return CType(Me(Me.tableUsuari.Tipus_formigóColumn),String)
            End Get
            Set
                Me(Me.tableUsuari.Tipus_formigóColumn) = value
            End Set
        End Property
    End Class
    
End Class
