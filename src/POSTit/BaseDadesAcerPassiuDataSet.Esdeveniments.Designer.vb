Option Strict Off
Option Explicit On

Partial Public Class BaseDadesAcerPassiuDataSet
    Inherits Global.System.Data.DataSet
    
    Public Delegate Sub ACIRowChangeEventHandler(ByVal sender As Object, ByVal e As ACIRowChangeEvent)
    
    Public Delegate Sub BS8110RowChangeEventHandler(ByVal sender As Object, ByVal e As BS8110RowChangeEvent)
    
    Public Delegate Sub CEBRowChangeEventHandler(ByVal sender As Object, ByVal e As CEBRowChangeEvent)
    
    Public Delegate Sub EC2RowChangeEventHandler(ByVal sender As Object, ByVal e As EC2RowChangeEvent)
    
    Public Delegate Sub EHERowChangeEventHandler(ByVal sender As Object, ByVal e As EHERowChangeEvent)
    
    Public Delegate Sub GB50010RowChangeEventHandler(ByVal sender As Object, ByVal e As GB50010RowChangeEvent)
    
    Public Delegate Sub UsuariRowChangeEventHandler(ByVal sender As Object, ByVal e As UsuariRowChangeEvent)
    
    Partial Public Class UsuariRow
        Inherits Global.System.Data.DataRow
        
        Private tableUsuari As UsuariDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CoeficientTèrmic() As String
            Get
                Try 
                    Return CType(Me(Me.tableUsuari.CoeficientTèrmicColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'CoeficientTèrmic' de la tabla 'Usuari' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUsuari.CoeficientTèrmicColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Densitat() As String
            Get
                Try 
                    Return CType(Me(Me.tableUsuari.DensitatColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Densitat' de la tabla 'Usuari' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUsuari.DensitatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PesEspecific() As String
            Get
                Try 
                    Return CType(Me(Me.tableUsuari.PesEspecificColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'PesEspecific' de la tabla 'Usuari' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUsuari.PesEspecificColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TensioCaracterística() As String
            Get
                Try 
                    Return CType(Me(Me.tableUsuari.TensioCaracterísticaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'TensioCaracterística' de la tabla 'Usuari' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUsuari.TensioCaracterísticaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TensioCàlcul() As String
            Get
                Try 
                    Return CType(Me(Me.tableUsuari.TensioCàlculColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'TensioCàlcul' de la tabla 'Usuari' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUsuari.TensioCàlculColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TensioTensat() As String
            Get
                Try 
                    Return CType(Me(Me.tableUsuari.TensioTensatColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'TensioTensat' de la tabla 'Usuari' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUsuari.TensioTensatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DeformacióCaracterística() As String
            Get
                Try 
                    Return CType(Me(Me.tableUsuari.DeformacióCaracterísticaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'DeformacióCaracterística' de la tabla 'Usuari' es DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableUsuari.DeformacióCaracterísticaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CoeficientSeguretat() As String
            Get
                Try 
                    Return CType(Me(Me.tableUsuari.CoeficientSeguretatColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'CoeficientSeguretat' de la tabla 'Usuari' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUsuari.CoeficientSeguretatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMòdulElasticitatNull() As Boolean
            Return Me.IsNull(Me.tableUsuari.MòdulElasticitatColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMòdulElasticitatNull()
            Me(Me.tableUsuari.MòdulElasticitatColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCoeficientPoissonNull() As Boolean
            Return Me.IsNull(Me.tableUsuari.CoeficientPoissonColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCoeficientPoissonNull()
            Me(Me.tableUsuari.CoeficientPoissonColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMòdulTorcióNull() As Boolean
            Return Me.IsNull(Me.tableUsuari.MòdulTorcióColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMòdulTorcióNull()
            Me(Me.tableUsuari.MòdulTorcióColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCoeficientTèrmicNull() As Boolean
            Return Me.IsNull(Me.tableUsuari.CoeficientTèrmicColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCoeficientTèrmicNull()
            Me(Me.tableUsuari.CoeficientTèrmicColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDensitatNull() As Boolean
            Return Me.IsNull(Me.tableUsuari.DensitatColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDensitatNull()
            Me(Me.tableUsuari.DensitatColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPesEspecificNull() As Boolean
            Return Me.IsNull(Me.tableUsuari.PesEspecificColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPesEspecificNull()
            Me(Me.tableUsuari.PesEspecificColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTensioCaracterísticaNull() As Boolean
            Return Me.IsNull(Me.tableUsuari.TensioCaracterísticaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTensioCaracterísticaNull()
            Me(Me.tableUsuari.TensioCaracterísticaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTensioCàlculNull() As Boolean
            Return Me.IsNull(Me.tableUsuari.TensioCàlculColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTensioCàlculNull()
            Me(Me.tableUsuari.TensioCàlculColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTensioTensatNull() As Boolean
            Return Me.IsNull(Me.tableUsuari.TensioTensatColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTensioTensatNull()
            Me(Me.tableUsuari.TensioTensatColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDeformacióCaracterísticaNull() As Boolean
            Return Me.IsNull(Me.tableUsuari.DeformacióCaracterísticaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDeformacióCaracterísticaNull()
            Me(Me.tableUsuari.DeformacióCaracterísticaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCoeficientSeguretatNull() As Boolean
            Return Me.IsNull(Me.tableUsuari.CoeficientSeguretatColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCoeficientSeguretatNull()
            Me(Me.tableUsuari.CoeficientSeguretatColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ACIRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As ACIRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As ACIRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As ACIRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class BS8110RowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As BS8110Row
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As BS8110Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As BS8110Row
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class CEBRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As CEBRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As CEBRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As CEBRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class EC2RowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As EC2Row
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As EC2Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As EC2Row
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class EHERowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As EHERow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As EHERow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As EHERow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class GB50010RowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As GB50010Row
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As GB50010Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As GB50010Row
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class UsuariRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As UsuariRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As UsuariRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As UsuariRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
End Class
