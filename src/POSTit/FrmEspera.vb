''' <summary>
''' Shows a waiting form that runs a fixed chain of calculation routines one after another,
''' advancing a progress bar after each, and then closes itself. The Load handler starts a 10 ms
''' timer, and the first tick stops it and calls CalcularTot. The window therefore appears before
''' the long synchronous work takes over the UI thread.
''' </summary>
Public Class FrmEspera

    Public WithEvents FrmResultats As FrmResultats

    ''' <summary>
    ''' The increments add up to 100 (eleven steps of 8 plus two of 6). If the bar keeps the default
    ''' range of 0 to 100, it is full exactly when the last step ends.
    ''' </summary>
    Public Sub CalcularTot()

        CalcularCoeficientPerduesFregament()
        Me.ProgressBar1.Increment(8)
        CalcularForcesRemanentsDespresFregamentIPenetracio()
        Me.ProgressBar1.Increment(8)
        ' After the anchor-slip step, so that the grid holds the joins of the parabolas, where the
        ' slope peaks (as for the other friction results).
        CalcularForcesRemanentsDespresFregament()
        Me.ProgressBar1.Increment(8)
        CalcularForcesFinals()
        Me.ProgressBar1.Increment(8)
        CalcularForcesEquivalents()
        Me.ProgressBar1.Increment(8)
        CalcularMatriuPerduesFregament()
        Me.ProgressBar1.Increment(8)
        CalcularMatriuTanPerUfpk()
        Me.ProgressBar1.Increment(8)
        CalcularMatriuPerduesInstantanies()
        Me.ProgressBar1.Increment(8)
        CalcularMatriuPerduesDiferides()
        Me.ProgressBar1.Increment(8)
        CalcularMatriuPerduesTotals()
        Me.ProgressBar1.Increment(8)
        CalcularMatriuPerduesInstPerduesDiferidesPerduesTotals()
        Me.ProgressBar1.Increment(8)

        CalcularMatriuForcesFinalsAlLlargDelTemps()
        Me.ProgressBar1.Increment(6)
        CalcularMatriuPerduesFinalsAlLlargDelTemps()
        Me.ProgressBar1.Increment(6)

        ' Closing ends the wait only after every step has returned. No exception is caught here,
        ' so a step that throws stops the chain before this line.
        Me.Close()

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' Stopping first makes the calculation run once; otherwise each following tick would start
        ' it again.
        Me.Timer1.Stop()
        Me.CalcularTot()

    End Sub

    Private Sub FrmEspera_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The short delay lets Load finish and the form paint before CalcularTot blocks.
        Me.Timer1.Interval = 10
        Me.Timer1.Start()

    End Sub
End Class
