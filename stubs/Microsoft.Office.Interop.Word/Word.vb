' Stand-in for Microsoft.Office.Interop.Word (Microsoft Word driven through COM), which can't be had
' here. It has only the members the report form calls: a new document, typed text and paragraphs,
' and a save that writes the document's text to the named file as plain text.
Imports System.Runtime.InteropServices
Imports System.Text

<ProgId("Word.Application")>
Public Class Application
    Private m_Documents As New Documents(Me)
    Private m_Selection As New Selection(Me)

    Public ReadOnly Property Documents As Documents
        Get
            Return m_Documents
        End Get
    End Property

    Public ReadOnly Property Selection As Selection
        Get
            Return m_Selection
        End Get
    End Property

    Public Property ActiveDocument As Document

    Public Sub Quit()
        ActiveDocument = Nothing
    End Sub
End Class

Public Class Documents
    Private m_Application As Application

    Friend Sub New(ByVal Aplicacio As Application)
        m_Application = Aplicacio
    End Sub

    Public Function Add() As Document
        m_Application.ActiveDocument = New Document
        Return m_Application.ActiveDocument
    End Function
End Class

Public Class Document
    Friend Text As New StringBuilder

    Public Sub SaveAs(ByVal FileName As Object)
        IO.File.WriteAllText(CStr(FileName), Text.ToString(), Encoding.UTF8)
    End Sub

    Public Sub Close()
    End Sub
End Class

''' <summary>
''' Types at the end of the active document, as Word's insertion point does in a new document.
''' </summary>
Public Class Selection
    Private m_Application As Application

    Friend Sub New(ByVal Aplicacio As Application)
        m_Application = Aplicacio
    End Sub

    Public Sub TypeText(ByVal Text As String)
        m_Application.ActiveDocument.Text.Append(Text)
    End Sub

    Public Sub TypeParagraph()
        m_Application.ActiveDocument.Text.AppendLine()
    End Sub
End Class
