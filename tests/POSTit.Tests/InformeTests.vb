Imports Xunit
Imports POSTit

''' <summary>
''' The user manual and the report, as the results window opens them.
''' </summary>
Public Class InformeTests

    ''' <summary>
    ''' On Linux ObrirPDF hands the manual to the desktop's opener: a stand-in xdg-open first on the
    ''' PATH records the path it is given: the manual in Resources beside the running program, which
    ''' the build ships beside POSTit.exe.
    ''' </summary>
    <Fact>
    Public Sub ElManualSObreAmbElFitxerDeCostatDelPrograma()
        Dim Carpeta As String = IO.Path.Combine(IO.Path.GetTempPath(), "obrirpdf" & Guid.NewGuid().ToString("N"))
        Dim Rebut As String = IO.Path.Combine(Carpeta, "rebut.txt")
        Dim CamiAnterior As String = Environment.GetEnvironmentVariable("PATH")
        IO.Directory.CreateDirectory(Carpeta)
        IO.File.WriteAllText(IO.Path.Combine(Carpeta, "xdg-open"), "#!/bin/sh" & vbLf & "printf '%s' ""$1"" > '" & Rebut & "'" & vbLf)
        Process.Start("chmod", "+x """ & IO.Path.Combine(Carpeta, "xdg-open") & """").WaitForExit()
        Environment.SetEnvironmentVariable("PATH", Carpeta & ":" & CamiAnterior)
        Try
            ObrirPDF()
            Dim Limit As Date = Now.AddSeconds(10)
            Do Until IO.File.Exists(Rebut) OrElse Now > Limit
                Threading.Thread.Sleep(20)
            Loop
            Threading.Thread.Sleep(100)
            Assert.Equal(IO.Path.Combine(My.Application.Info.DirectoryPath, "Resources", "ManualUsuari.pdf"), IO.File.ReadAllText(Rebut))
            Assert.StartsWith("%PDF", IO.File.ReadAllText(IO.Path.Combine(IO.Path.GetDirectoryName(GetType(FrmInformeFinal).Assembly.Location), "Resources", "ManualUsuari.pdf")))
        Finally
            Environment.SetEnvironmentVariable("PATH", CamiAnterior)
            IO.Directory.Delete(Carpeta, True)
        End Try
    End Sub

    ''' <summary>
    ''' The report of the computed two-span project of CalculTests, written through Word (the stand-in),
    ''' holds the project's name, its data and the final forces that the module computed.
    ''' </summary>
    <Fact>
    Public Sub LInformeRecullElNomLesDadesIElsResultats()
        Dim Calcul As New CalculTests
        Dim Fitxer As String = IO.Path.GetTempFileName()
        Try
            m_NomDelProjecteFinal = "Pont de prova"
            Using Informe As New FrmInformeFinal
                Informe.GenerarInforme(Fitxer)
            End Using
            Dim Text As String = IO.File.ReadAllText(Fitxer)
            Assert.Contains("Pont de prova", Text)
            Assert.Contains("HA-30", Text)
            Assert.Contains("2" & vbTab & "12" & vbTab & "HA-30" & vbTab & "R", Text)
            Assert.Contains(Format(MatriuDeForcesFinals(5, 0), "0.###") & vbTab & Format(MatriuDeForcesFinals(5, 1) / 1000, "0.##") & vbLf, Text.Replace(vbCr, ""))
        Finally
            IO.File.Delete(Fitxer)
        End Try
    End Sub
End Class
