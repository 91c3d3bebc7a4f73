' Hooks the Trams table's column-changing event so that each pending edit is checked against the
' Longitud column.
Partial Class DataSet1
    Partial Class TramsDataTable

        ''' <summary>
        ''' Runs before the proposed value is stored in the row.
        ''' </summary>
        Private Sub TramsDataTable_ColumnChanging(ByVal sender As System.Object, ByVal e As System.Data.DataColumnChangeEventArgs) Handles Me.ColumnChanging
            If (e.Column.ColumnName = Me.LongitudColumn.ColumnName) Then
            End If
        End Sub

    End Class
End Class
