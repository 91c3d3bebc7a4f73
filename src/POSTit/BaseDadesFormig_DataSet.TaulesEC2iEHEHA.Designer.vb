Partial Public Class BaseDadesFormigóDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class EC2DataTable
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
        Public Function NewEC2Row() As EC2Row
            Return CType(Me.NewRow,EC2Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New EC2Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(EC2Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.EC2RowChangedEvent) Is Nothing) Then
                RaiseEvent EC2RowChanged(Me, New EC2RowChangeEvent(CType(e.Row,EC2Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.EC2RowChangingEvent) Is Nothing) Then
                RaiseEvent EC2RowChanging(Me, New EC2RowChangeEvent(CType(e.Row,EC2Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.EC2RowDeletedEvent) Is Nothing) Then
                RaiseEvent EC2RowDeleted(Me, New EC2RowChangeEvent(CType(e.Row,EC2Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.EC2RowDeletingEvent) Is Nothing) Then
                RaiseEvent EC2RowDeleting(Me, New EC2RowChangeEvent(CType(e.Row,EC2Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveEC2Row(ByVal row As EC2Row)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As BaseDadesFormigóDataSet = New BaseDadesFormigóDataSet()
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
            attribute2.FixedValue = "EC2DataTable"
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
    Partial Public Class _EHE__HA_DataTable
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
            Me.TableName = "EHE (HA)"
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As _EHE__HA_Row
            Get
                Return CType(Me.Rows(index),_EHE__HA_Row)
            End Get
        End Property
        
        Public Event _EHE__HA_RowChanging As _EHE__HA_RowChangeEventHandler
        
        Public Event _EHE__HA_RowChanged As _EHE__HA_RowChangeEventHandler
        
        Public Event _EHE__HA_RowDeleting As _EHE__HA_RowChangeEventHandler
        
        Public Event _EHE__HA_RowDeleted As _EHE__HA_RowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub Add_EHE__HA_Row(ByVal row As _EHE__HA_Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function Add_EHE__HA_Row(ByVal Tipus_formigó As String, ByVal Ex As String, ByVal Vxy As String, ByVal Gxy As String, ByVal alfa As String, ByVal Densitat As String, ByVal Pes_específic As String, ByVal fck As String, ByVal fcm As String, ByVal fcd As String, ByVal s As String, ByVal Factor_seguretat As String) As _EHE__HA_Row
            Dim row_EHE__HA_Row As _EHE__HA_Row = CType(Me.NewRow,_EHE__HA_Row)
            Dim columnValuesArray() As Object = New Object() {Tipus_formigó, Ex, Vxy, Gxy, alfa, Densitat, Pes_específic, fck, fcm, fcd, s, Factor_seguretat}
            row_EHE__HA_Row.ItemArray = columnValuesArray
            Me.Rows.Add(row_EHE__HA_Row)
            Return row_EHE__HA_Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByTipus_formigó(ByVal Tipus_formigó As String) As _EHE__HA_Row
            Return CType(Me.Rows.Find(New Object() {Tipus_formigó}),_EHE__HA_Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As _EHE__HA_DataTable = CType(MyBase.Clone,_EHE__HA_DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New _EHE__HA_DataTable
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
            Me.ExtendedProperties.Add("Generator_RowClassName", "_EHE__HA_Row")
            Me.ExtendedProperties.Add("Generator_RowEvArgName", "_EHE__HA_RowChangeEvent")
            Me.ExtendedProperties.Add("Generator_RowEvHandlerName", "_EHE__HA_RowChangeEventHandler")
            Me.ExtendedProperties.Add("Generator_TableClassName", "_EHE__HA_DataTable")
            Me.ExtendedProperties.Add("Generator_TablePropName", "_EHE__HA_")
            Me.ExtendedProperties.Add("Generator_TableVarName", "_tableEHE__HA_")
            Me.ExtendedProperties.Add("Generator_UserTableName", "EHE (HA)")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function New_EHE__HA_Row() As _EHE__HA_Row
            Return CType(Me.NewRow,_EHE__HA_Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New _EHE__HA_Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(_EHE__HA_Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me._EHE__HA_RowChangedEvent) Is Nothing) Then
                RaiseEvent _EHE__HA_RowChanged(Me, New _EHE__HA_RowChangeEvent(CType(e.Row,_EHE__HA_Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me._EHE__HA_RowChangingEvent) Is Nothing) Then
                RaiseEvent _EHE__HA_RowChanging(Me, New _EHE__HA_RowChangeEvent(CType(e.Row,_EHE__HA_Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me._EHE__HA_RowDeletedEvent) Is Nothing) Then
                RaiseEvent _EHE__HA_RowDeleted(Me, New _EHE__HA_RowChangeEvent(CType(e.Row,_EHE__HA_Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me._EHE__HA_RowDeletingEvent) Is Nothing) Then
                RaiseEvent _EHE__HA_RowDeleting(Me, New _EHE__HA_RowChangeEvent(CType(e.Row,_EHE__HA_Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Remove_EHE__HA_Row(ByVal row As _EHE__HA_Row)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
End Class
