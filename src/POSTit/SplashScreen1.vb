''' <summary>
''' Shows this form for 3.5 seconds, then opens FrmPrincipal: Load starts the timer, the first Tick
''' stops it and closes the form, and FormClosed opens the main form.
''' </summary>
Public NotInheritable Class SplashScreen1

    Private Sub SplashScreen1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        If My.Application.Info.Title <> "" Then
        Else
        End If

        'Inicialitzem Timer1 tal com diu MSDN
        Timer1.Interval = 3500
        Timer1.Start()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        'Deshabilitem el Timer
        Timer1.Stop()

        'Tanquem el Splash Screen
        Me.Close()
    End Sub

    Private Sub SplashScreen1_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' ShowDialog is modal, so this handler only returns once FrmPrincipal is closed.
        FrmPrincipal.ShowDialog()
    End Sub
End Class
