Partial Public Class BaseDadesAcerPassiuDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class BS8110Row
        Inherits Global.System.Data.DataRow
        
        Private tableBS8110 As BS8110DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMòdulElasticitatNull() As Boolean
            Return Me.IsNull(Me.tableBS8110.MòdulElasticitatColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMòdulElasticitatNull()
            Me(Me.tableBS8110.MòdulElasticitatColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCoeficientPoissonNull() As Boolean
            Return Me.IsNull(Me.tableBS8110.CoeficientPoissonColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCoeficientPoissonNull()
            Me(Me.tableBS8110.CoeficientPoissonColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMòdulTorcióNull() As Boolean
            Return Me.IsNull(Me.tableBS8110.MòdulTorcióColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMòdulTorcióNull()
            Me(Me.tableBS8110.MòdulTorcióColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCoeficientTèrmicNull() As Boolean
            Return Me.IsNull(Me.tableBS8110.CoeficientTèrmicColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCoeficientTèrmicNull()
            Me(Me.tableBS8110.CoeficientTèrmicColumn) = Global.System.Convert.DBNull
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
        Public Function IsPesEspecificNull() As Boolean
            Return Me.IsNull(Me.tableBS8110.PesEspecificColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPesEspecificNull()
            Me(Me.tableBS8110.PesEspecificColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTensioCaracterísticaNull() As Boolean
            Return Me.IsNull(Me.tableBS8110.TensioCaracterísticaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTensioCaracterísticaNull()
            Me(Me.tableBS8110.TensioCaracterísticaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTensioCàlculNull() As Boolean
            Return Me.IsNull(Me.tableBS8110.TensioCàlculColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTensioCàlculNull()
            Me(Me.tableBS8110.TensioCàlculColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTensioTensatNull() As Boolean
            Return Me.IsNull(Me.tableBS8110.TensioTensatColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTensioTensatNull()
            Me(Me.tableBS8110.TensioTensatColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDeformacióCaracterísticaNull() As Boolean
            Return Me.IsNull(Me.tableBS8110.DeformacióCaracterísticaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDeformacióCaracterísticaNull()
            Me(Me.tableBS8110.DeformacióCaracterísticaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCoeficientSeguretatNull() As Boolean
            Return Me.IsNull(Me.tableBS8110.CoeficientSeguretatColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCoeficientSeguretatNull()
            Me(Me.tableBS8110.CoeficientSeguretatColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class CEBRow
        Inherits Global.System.Data.DataRow
        
        Private tableCEB As CEBDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableCEB = CType(Me.Table,CEBDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TipusAcerPassiu() As String
            Get
                Return CType(Me(Me.tableCEB.TipusAcerPassiuColumn),String)
            End Get
            Set
                Me(Me.tableCEB.TipusAcerPassiuColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MòdulElasticitat() As String
            Get
                Try 
                    Return CType(Me(Me.tableCEB.MòdulElasticitatColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'MòdulElasticitat' de la tabla 'CEB' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCEB.MòdulElasticitatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CoeficientPoisson() As String
            Get
                Try 
                    Return CType(Me(Me.tableCEB.CoeficientPoissonColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'CoeficientPoisson' de la tabla 'CEB' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCEB.CoeficientPoissonColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MòdulTorció() As String
            Get
                Try 
                    Return CType(Me(Me.tableCEB.MòdulTorcióColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'MòdulTorció' de la tabla 'CEB' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCEB.MòdulTorcióColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CoeficientTèrmic() As String
            Get
                Try 
                    Return CType(Me(Me.tableCEB.CoeficientTèrmicColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'CoeficientTèrmic' de la tabla 'CEB' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCEB.CoeficientTèrmicColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Densitat() As String
            Get
                Try 
                    Return CType(Me(Me.tableCEB.DensitatColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Densitat' de la tabla 'CEB' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCEB.DensitatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PesEspecific() As String
            Get
                Try 
                    Return CType(Me(Me.tableCEB.PesEspecificColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'PesEspecific' de la tabla 'CEB' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCEB.PesEspecificColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TensioCaracterística() As String
            Get
                Try 
                    Return CType(Me(Me.tableCEB.TensioCaracterísticaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'TensioCaracterística' de la tabla 'CEB' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCEB.TensioCaracterísticaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TensioCàlcul() As String
            Get
                Try 
                    Return CType(Me(Me.tableCEB.TensioCàlculColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'TensioCàlcul' de la tabla 'CEB' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCEB.TensioCàlculColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TensioTensat() As String
            Get
                Try 
                    Return CType(Me(Me.tableCEB.TensioTensatColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'TensioTensat' de la tabla 'CEB' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCEB.TensioTensatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DeformacióCaracterística() As String
            Get
                Try 
                    Return CType(Me(Me.tableCEB.DeformacióCaracterísticaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'DeformacióCaracterística' de la tabla 'CEB' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCEB.DeformacióCaracterísticaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CoeficientSeguretat() As String
            Get
                Try 
                    Return CType(Me(Me.tableCEB.CoeficientSeguretatColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'CoeficientSeguretat' de la tabla 'CEB' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCEB.CoeficientSeguretatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMòdulElasticitatNull() As Boolean
            Return Me.IsNull(Me.tableCEB.MòdulElasticitatColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMòdulElasticitatNull()
            Me(Me.tableCEB.MòdulElasticitatColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCoeficientPoissonNull() As Boolean
            Return Me.IsNull(Me.tableCEB.CoeficientPoissonColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCoeficientPoissonNull()
            Me(Me.tableCEB.CoeficientPoissonColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMòdulTorcióNull() As Boolean
            Return Me.IsNull(Me.tableCEB.MòdulTorcióColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMòdulTorcióNull()
            Me(Me.tableCEB.MòdulTorcióColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCoeficientTèrmicNull() As Boolean
            Return Me.IsNull(Me.tableCEB.CoeficientTèrmicColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCoeficientTèrmicNull()
            Me(Me.tableCEB.CoeficientTèrmicColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDensitatNull() As Boolean
            Return Me.IsNull(Me.tableCEB.DensitatColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDensitatNull()
            Me(Me.tableCEB.DensitatColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPesEspecificNull() As Boolean
            Return Me.IsNull(Me.tableCEB.PesEspecificColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPesEspecificNull()
            Me(Me.tableCEB.PesEspecificColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTensioCaracterísticaNull() As Boolean
            Return Me.IsNull(Me.tableCEB.TensioCaracterísticaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTensioCaracterísticaNull()
            Me(Me.tableCEB.TensioCaracterísticaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTensioCàlculNull() As Boolean
            Return Me.IsNull(Me.tableCEB.TensioCàlculColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTensioCàlculNull()
            Me(Me.tableCEB.TensioCàlculColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTensioTensatNull() As Boolean
            Return Me.IsNull(Me.tableCEB.TensioTensatColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTensioTensatNull()
            Me(Me.tableCEB.TensioTensatColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDeformacióCaracterísticaNull() As Boolean
            Return Me.IsNull(Me.tableCEB.DeformacióCaracterísticaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDeformacióCaracterísticaNull()
            Me(Me.tableCEB.DeformacióCaracterísticaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCoeficientSeguretatNull() As Boolean
            Return Me.IsNull(Me.tableCEB.CoeficientSeguretatColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCoeficientSeguretatNull()
            Me(Me.tableCEB.CoeficientSeguretatColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class EC2Row
        Inherits Global.System.Data.DataRow
        
        Private tableEC2 As EC2DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableEC2 = CType(Me.Table,EC2DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TipusAcerPassiu() As String
            Get
                Return CType(Me(Me.tableEC2.TipusAcerPassiuColumn),String)
            End Get
            Set
                Me(Me.tableEC2.TipusAcerPassiuColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MòdulElasticitat() As String
            Get
                Try 
                    Return CType(Me(Me.tableEC2.MòdulElasticitatColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'MòdulElasticitat' de la tabla 'EC2' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEC2.MòdulElasticitatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CoeficientPoisson() As String
            Get
                Try 
                    Return CType(Me(Me.tableEC2.CoeficientPoissonColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'CoeficientPoisson' de la tabla 'EC2' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEC2.CoeficientPoissonColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MòdulTorció() As String
            Get
                Try 
                    Return CType(Me(Me.tableEC2.MòdulTorcióColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'MòdulTorció' de la tabla 'EC2' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEC2.MòdulTorcióColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CoeficientTèrmic() As String
            Get
                Try 
                    Return CType(Me(Me.tableEC2.CoeficientTèrmicColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'CoeficientTèrmic' de la tabla 'EC2' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEC2.CoeficientTèrmicColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Densitat() As String
            Get
                Try 
                    Return CType(Me(Me.tableEC2.DensitatColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Densitat' de la tabla 'EC2' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEC2.DensitatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PesEspecific() As String
            Get
                Try 
                    Return CType(Me(Me.tableEC2.PesEspecificColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'PesEspecific' de la tabla 'EC2' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEC2.PesEspecificColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TensioCaracterística() As String
            Get
                Try 
                    Return CType(Me(Me.tableEC2.TensioCaracterísticaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'TensioCaracterística' de la tabla 'EC2' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEC2.TensioCaracterísticaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TensioCàlcul() As String
            Get
                Try 
                    Return CType(Me(Me.tableEC2.TensioCàlculColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'TensioCàlcul' de la tabla 'EC2' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEC2.TensioCàlculColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TensioTensat() As String
            Get
                Try 
                    Return CType(Me(Me.tableEC2.TensioTensatColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'TensioTensat' de la tabla 'EC2' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEC2.TensioTensatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DeformacióCaracterística() As String
            Get
                Try 
                    Return CType(Me(Me.tableEC2.DeformacióCaracterísticaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'DeformacióCaracterística' de la tabla 'EC2' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEC2.DeformacióCaracterísticaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CoeficientSeguretat() As String
            Get
                Try 
                    Return CType(Me(Me.tableEC2.CoeficientSeguretatColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'CoeficientSeguretat' de la tabla 'EC2' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEC2.CoeficientSeguretatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMòdulElasticitatNull() As Boolean
            Return Me.IsNull(Me.tableEC2.MòdulElasticitatColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMòdulElasticitatNull()
            Me(Me.tableEC2.MòdulElasticitatColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCoeficientPoissonNull() As Boolean
            Return Me.IsNull(Me.tableEC2.CoeficientPoissonColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCoeficientPoissonNull()
            Me(Me.tableEC2.CoeficientPoissonColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMòdulTorcióNull() As Boolean
            Return Me.IsNull(Me.tableEC2.MòdulTorcióColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMòdulTorcióNull()
            Me(Me.tableEC2.MòdulTorcióColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCoeficientTèrmicNull() As Boolean
            Return Me.IsNull(Me.tableEC2.CoeficientTèrmicColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCoeficientTèrmicNull()
            Me(Me.tableEC2.CoeficientTèrmicColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDensitatNull() As Boolean
            Return Me.IsNull(Me.tableEC2.DensitatColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDensitatNull()
            Me(Me.tableEC2.DensitatColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPesEspecificNull() As Boolean
            Return Me.IsNull(Me.tableEC2.PesEspecificColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPesEspecificNull()
            Me(Me.tableEC2.PesEspecificColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTensioCaracterísticaNull() As Boolean
            Return Me.IsNull(Me.tableEC2.TensioCaracterísticaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTensioCaracterísticaNull()
            Me(Me.tableEC2.TensioCaracterísticaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTensioCàlculNull() As Boolean
            Return Me.IsNull(Me.tableEC2.TensioCàlculColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTensioCàlculNull()
            Me(Me.tableEC2.TensioCàlculColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTensioTensatNull() As Boolean
            Return Me.IsNull(Me.tableEC2.TensioTensatColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTensioTensatNull()
            Me(Me.tableEC2.TensioTensatColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDeformacióCaracterísticaNull() As Boolean
            Return Me.IsNull(Me.tableEC2.DeformacióCaracterísticaColumn)
        End Function
    End Class
    
End Class
