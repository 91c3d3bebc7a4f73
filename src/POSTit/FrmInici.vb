''' <summary>
''' Start dialog shown from FrmPrincipal_Load. FrmPrincipal reads m_VolemSortir while it closes:
''' True closes the program, False goes on to the materials dialog.
''' </summary>
Public Class FrmInici

    Public m_VolemSortir As Boolean = False

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        m_VolemSortir = False
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        m_VolemSortir = True
        Me.Close()
    End Sub
End Class
