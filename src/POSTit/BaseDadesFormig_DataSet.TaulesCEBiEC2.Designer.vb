Option Strict Off
Option Explicit On

Partial Public Class BaseDadesFormigóDataSet
    Inherits Global.System.Data.DataSet
    
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class CEBDataTable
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As CEBRow
            Get
                Return CType(Me.Rows(index),CEBRow)
            End Get
        End Property
        
        Public Event CEBRowChanging As CEBRowChangeEventHandler
        
        Public Event CEBRowChanged As CEBRowChangeEventHandler
        
        Public Event CEBRowDeleting As CEBRowChangeEventHandler
        
        Public Event CEBRowDeleted As CEBRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddCEBRow(ByVal row As CEBRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddCEBRow(ByVal Tipus_formigó As String, ByVal Ex As String, ByVal Vxy As String, ByVal Gxy As String, ByVal alfa As String, ByVal Densitat As String, ByVal Pes_específic As String, ByVal fck As String, ByVal fcm As String, ByVal fcd As String, ByVal s As String, ByVal Factor_seguretat As String) As CEBRow
            Dim rowCEBRow As CEBRow = CType(Me.NewRow,CEBRow)
            Dim columnValuesArray() As Object = New Object() {Tipus_formigó, Ex, Vxy, Gxy, alfa, Densitat, Pes_específic, fck, fcm, fcd, s, Factor_seguretat}
            rowCEBRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowCEBRow)
            Return rowCEBRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByTipus_formigó(ByVal Tipus_formigó As String) As CEBRow
            Return CType(Me.Rows.Find(New Object() {Tipus_formigó}),CEBRow)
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
            Return New CEBDataTable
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
            attribute2.FixedValue = "CEBDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class EC2DataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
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
        Public Overloads Function AddEC2Row(ByVal Tipus_formigó As String, ByVal Ex As String, ByVal Vxy As String, ByVal Gxy As String, ByVal alfa As String, ByVal Densitat As String, ByVal Pes_específic As String, ByVal fck As String, ByVal fcm As String, ByVal fcd As String, ByVal s As String, ByVal Factor_seguretat As String) As EC2Row
            Dim rowEC2Row As EC2Row = CType(Me.NewRow,EC2Row)
            Dim columnValuesArray() As Object = New Object() {Tipus_formigó, Ex, Vxy, Gxy, alfa, Densitat, Pes_específic, fck, fcm, fcd, s, Factor_seguretat}
            rowEC2Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowEC2Row)
            Return rowEC2Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByTipus_formigó(ByVal Tipus_formigó As String) As EC2Row
            Return CType(Me.Rows.Find(New Object() {Tipus_formigó}),EC2Row)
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
            Return New EC2DataTable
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
        
    End Class
    
End Class
