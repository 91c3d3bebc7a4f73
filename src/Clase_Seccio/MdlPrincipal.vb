Option Strict On
Option Explicit On 

Module MdlPrincipal

    ' Declaracions de Variables globals
    Dim C1, C2, C3, C4 As New CSeccio ' Declaració de la Secció
    Dim Coleccio As New CColSeccio

    Sub Main()
        Dim valor As Double
        Dim valor1, valor2 As Double

        valor1 = Coleccio(0).InerciaZ()
        valor2 = Coleccio(0).InerciaZ()

        ' Runs before the C2 reads below, so they show whatever this call leaves in C2.
        CarregaDadesDeProva()

        valor = C2.Area                     ' Còmput de l'àrea
        Console.Write("L'àrea de la secció és: ")
        Console.Write(valor)                ' Display the result on the screen.
        Console.Write(" m2")
        ' ReadLine returns only after Enter, pausing after each value; the typed text is
        ' discarded.
        Console.ReadLine()

        valor = C2.CentreDeGravetatZ()       ' Còmput de l'ordenada del CDG
        Console.Write("El valor del CDG, en direcció Y, és: ")
        Console.Write(valor)                ' Display the result on the screen.
        Console.Write(" m")
        Console.ReadLine()

        Console.Write("El valor de Ix és: ")
        valor = C2.InerciaY
        Console.Write(valor)                ' Display the result on the screen.
        Console.Write(" m4")
        Console.ReadLine()

        Console.Write("El valor de Iy és: ")
        valor = C2.InerciaZ
        Console.Write(valor)                ' Display the result on the screen.
        Console.Write(" m4")
        Console.ReadLine()

    End Sub

    Public Sub CarregaDadesDeProva()

    End Sub
End Module
