Partial Public Class BaseDadesFormigóDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class CEBRow
        Inherits Global.System.Data.DataRow
        
        Private tableCEB As CEBDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Gxy() As String
            Get
                Try 
                    Return CType(Me(Me.tableCEB.GxyColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Gxy' de la tabla 'CEB' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCEB.GxyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property alfa() As String
            Get
                Try 
                    Return CType(Me(Me.tableCEB.alfaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'alfa' de la tabla 'CEB' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCEB.alfaColumn) = value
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
        Public Property Pes_específic() As String
            Get
                Try 
                    Return CType(Me(Me.tableCEB.Pes_específicColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Pes específic' de la tabla 'CEB' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCEB.Pes_específicColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fck() As String
            Get
                Try 
                    Return CType(Me(Me.tableCEB.fckColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'fck' de la tabla 'CEB' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCEB.fckColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fcm() As String
            Get
                Try 
                    Return CType(Me(Me.tableCEB.fcmColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'fcm' de la tabla 'CEB' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCEB.fcmColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fcd() As String
            Get
                Try 
                    Return CType(Me(Me.tableCEB.fcdColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'fcd' de la tabla 'CEB' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCEB.fcdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property s() As String
            Get
                Try 
                    Return CType(Me(Me.tableCEB.sColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 's' de la tabla 'CEB' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCEB.sColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Factor_seguretat() As String
            Get
                Try 
                    Return CType(Me(Me.tableCEB.Factor_seguretatColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Factor seguretat' de la tabla 'CEB' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCEB.Factor_seguretatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsExNull() As Boolean
            Return Me.IsNull(Me.tableCEB.ExColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetExNull()
            Me(Me.tableCEB.ExColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVxyNull() As Boolean
            Return Me.IsNull(Me.tableCEB.VxyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVxyNull()
            Me(Me.tableCEB.VxyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsGxyNull() As Boolean
            Return Me.IsNull(Me.tableCEB.GxyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetGxyNull()
            Me(Me.tableCEB.GxyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsalfaNull() As Boolean
            Return Me.IsNull(Me.tableCEB.alfaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetalfaNull()
            Me(Me.tableCEB.alfaColumn) = Global.System.Convert.DBNull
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
        Public Function IsPes_específicNull() As Boolean
            Return Me.IsNull(Me.tableCEB.Pes_específicColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPes_específicNull()
            Me(Me.tableCEB.Pes_específicColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfckNull() As Boolean
            Return Me.IsNull(Me.tableCEB.fckColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfckNull()
            Me(Me.tableCEB.fckColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfcmNull() As Boolean
            Return Me.IsNull(Me.tableCEB.fcmColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfcmNull()
            Me(Me.tableCEB.fcmColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfcdNull() As Boolean
            Return Me.IsNull(Me.tableCEB.fcdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfcdNull()
            Me(Me.tableCEB.fcdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssNull() As Boolean
            Return Me.IsNull(Me.tableCEB.sColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsNull()
            Me(Me.tableCEB.sColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFactor_seguretatNull() As Boolean
            Return Me.IsNull(Me.tableCEB.Factor_seguretatColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFactor_seguretatNull()
            Me(Me.tableCEB.Factor_seguretatColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class EC2Row
        Inherits Global.System.Data.DataRow
        
        Private tableEC2 As EC2DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableEC2 = CType(Me.Table,EC2DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Tipus_formigó() As String
            Get
                Return CType(Me(Me.tableEC2.Tipus_formigóColumn),String)
            End Get
            Set
                Me(Me.tableEC2.Tipus_formigóColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Ex() As String
            Get
                Try 
                    Return CType(Me(Me.tableEC2.ExColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Ex' de la tabla 'EC2' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEC2.ExColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Vxy() As String
            Get
                Try 
                    Return CType(Me(Me.tableEC2.VxyColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Vxy' de la tabla 'EC2' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEC2.VxyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Gxy() As String
            Get
                Try 
                    Return CType(Me(Me.tableEC2.GxyColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Gxy' de la tabla 'EC2' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEC2.GxyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property alfa() As String
            Get
                Try 
                    Return CType(Me(Me.tableEC2.alfaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'alfa' de la tabla 'EC2' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEC2.alfaColumn) = value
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
        Public Property Pes_específic() As String
            Get
                Try 
                    Return CType(Me(Me.tableEC2.Pes_específicColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Pes específic' de la tabla 'EC2' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEC2.Pes_específicColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fck() As String
            Get
                Try 
                    Return CType(Me(Me.tableEC2.fckColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'fck' de la tabla 'EC2' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEC2.fckColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fcm() As String
            Get
                Try 
                    Return CType(Me(Me.tableEC2.fcmColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'fcm' de la tabla 'EC2' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEC2.fcmColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fcd() As String
            Get
                Try 
                    Return CType(Me(Me.tableEC2.fcdColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'fcd' de la tabla 'EC2' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEC2.fcdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property s() As String
            Get
                Try 
                    Return CType(Me(Me.tableEC2.sColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 's' de la tabla 'EC2' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEC2.sColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Factor_seguretat() As String
            Get
                Try 
                    Return CType(Me(Me.tableEC2.Factor_seguretatColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Factor seguretat' de la tabla 'EC2' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEC2.Factor_seguretatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsExNull() As Boolean
            Return Me.IsNull(Me.tableEC2.ExColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetExNull()
            Me(Me.tableEC2.ExColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVxyNull() As Boolean
            Return Me.IsNull(Me.tableEC2.VxyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVxyNull()
            Me(Me.tableEC2.VxyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsGxyNull() As Boolean
            Return Me.IsNull(Me.tableEC2.GxyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetGxyNull()
            Me(Me.tableEC2.GxyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsalfaNull() As Boolean
            Return Me.IsNull(Me.tableEC2.alfaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetalfaNull()
            Me(Me.tableEC2.alfaColumn) = Global.System.Convert.DBNull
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
        Public Function IsPes_específicNull() As Boolean
            Return Me.IsNull(Me.tableEC2.Pes_específicColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPes_específicNull()
            Me(Me.tableEC2.Pes_específicColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfckNull() As Boolean
            Return Me.IsNull(Me.tableEC2.fckColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfckNull()
            Me(Me.tableEC2.fckColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfcmNull() As Boolean
            Return Me.IsNull(Me.tableEC2.fcmColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfcmNull()
            Me(Me.tableEC2.fcmColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfcdNull() As Boolean
            Return Me.IsNull(Me.tableEC2.fcdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfcdNull()
            Me(Me.tableEC2.fcdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssNull() As Boolean
            Return Me.IsNull(Me.tableEC2.sColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsNull()
            Me(Me.tableEC2.sColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFactor_seguretatNull() As Boolean
            Return Me.IsNull(Me.tableEC2.Factor_seguretatColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFactor_seguretatNull()
            Me(Me.tableEC2.Factor_seguretatColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class _EHE__HA_Row
        Inherits Global.System.Data.DataRow
        
        Private _tableEHE__HA_ As _EHE__HA_DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me._tableEHE__HA_ = CType(Me.Table,_EHE__HA_DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Tipus_formigó() As String
            Get
                Return CType(Me(Me._tableEHE__HA_.Tipus_formigóColumn),String)
            End Get
            Set
                Me(Me._tableEHE__HA_.Tipus_formigóColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Ex() As String
            Get
                Try 
                    Return CType(Me(Me._tableEHE__HA_.ExColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Ex' de la tabla 'EHE (HA)' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me._tableEHE__HA_.ExColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Vxy() As String
            Get
                Try 
                    Return CType(Me(Me._tableEHE__HA_.VxyColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Vxy' de la tabla 'EHE (HA)' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me._tableEHE__HA_.VxyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Gxy() As String
            Get
                Try 
                    Return CType(Me(Me._tableEHE__HA_.GxyColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Gxy' de la tabla 'EHE (HA)' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me._tableEHE__HA_.GxyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property alfa() As String
            Get
                Try 
                    Return CType(Me(Me._tableEHE__HA_.alfaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'alfa' de la tabla 'EHE (HA)' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me._tableEHE__HA_.alfaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Densitat() As String
            Get
                Try 
                    Return CType(Me(Me._tableEHE__HA_.DensitatColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Densitat' de la tabla 'EHE (HA)' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me._tableEHE__HA_.DensitatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Pes_específic() As String
            Get
                Try 
                    Return CType(Me(Me._tableEHE__HA_.Pes_específicColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Pes específic' de la tabla 'EHE (HA)' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me._tableEHE__HA_.Pes_específicColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fck() As String
            Get
                Try 
                    Return CType(Me(Me._tableEHE__HA_.fckColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'fck' de la tabla 'EHE (HA)' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me._tableEHE__HA_.fckColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fcm() As String
            Get
                Try 
                    Return CType(Me(Me._tableEHE__HA_.fcmColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'fcm' de la tabla 'EHE (HA)' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me._tableEHE__HA_.fcmColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fcd() As String
            Get
                Try 
                    Return CType(Me(Me._tableEHE__HA_.fcdColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'fcd' de la tabla 'EHE (HA)' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me._tableEHE__HA_.fcdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property s() As String
            Get
                Try 
                    Return CType(Me(Me._tableEHE__HA_.sColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 's' de la tabla 'EHE (HA)' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me._tableEHE__HA_.sColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Factor_seguretat() As String
            Get
                Try 
                    Return CType(Me(Me._tableEHE__HA_.Factor_seguretatColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Factor seguretat' de la tabla 'EHE (HA)' es DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me._tableEHE__HA_.Factor_seguretatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsExNull() As Boolean
            Return Me.IsNull(Me._tableEHE__HA_.ExColumn)
        End Function
        
    End Class
    
End Class
