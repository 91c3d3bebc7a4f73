' Exposes one public module-level Graphics object that drawing code can share.
Imports System.Math
Imports System.Drawing
Imports System.Drawing.Image
Imports System.Drawing.Bitmap
Imports System.Drawing.Drawing2D
Imports System.Drawing.Color
Imports System.Drawing.Pen

Partial Module MdlGrafics

    ''' <summary>
    ''' Starts as Nothing, so it must be assigned before any use.
    ''' </summary>
    Public Grafic1 As Graphics

End Module
