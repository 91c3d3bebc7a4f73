''' <summary>
''' Report window, opened from the results window (Informe ▸ Generar informe).
''' </summary>
Public Class FrmInformeFinal

End Class
