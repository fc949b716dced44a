' Stand-in for Word's object model (Microsoft.Office.Interop.Word), which cannot run here. It holds
' only the members that L4-Bibl2 calls, under Word's names. It keeps what the code writes and, when
' Visible is set True, prints each open document to standard output as plain text.
Imports System.Runtime.InteropServices

Public Enum WdCollapseDirection
    wdCollapseEnd = 0
    wdCollapseStart = 1
End Enum

Public Enum WdLineStyle
    wdLineStyleNone = 0
    wdLineStyleSingle = 1
End Enum

<ProgId("Word.Application")>
Public Class Application
    Private mVisible As Boolean

    Public ReadOnly Property Documents As New Documents

    ''' <summary>
    ''' Showing Word prints every open document.
    ''' </summary>
    Public Property Visible As Boolean
        Get
            Return mVisible
        End Get
        Set(value As Boolean)
            mVisible = value
            If value Then
                For Each doc As Document In Documents.Items
                    Console.Out.Write(doc.Render())
                Next
                Console.Out.Flush()
            End If
        End Set
    End Property

    Public Sub Activate()
    End Sub

    ''' <summary>
    ''' Closes Word; nothing is ever saved, so the documents are dropped.
    ''' </summary>
    Public Sub Quit(Optional ByRef SaveChanges As Object = Nothing)
        Documents.Items.Clear()
    End Sub

    Public Function InchesToPoints(Inches As Single) As Single
        Return Inches * 72
    End Function
End Class

Public Class Documents
    Friend ReadOnly Items As New List(Of Document)

    Public Function Add() As Document
        Dim doc As New Document
        Items.Add(doc)
        Return doc
    End Function
End Class

''' <summary>
''' Word's default page: Letter with one-inch margins, in points.
''' </summary>
Public Class PageSetup
    Public Property PageWidth As Single = 612
    Public Property LeftMargin As Single = 72
    Public Property RightMargin As Single = 72
End Class

Public Class Document
    Friend ReadOnly Main As New Story

    Public ReadOnly Property PageSetup As New PageSetup
    Public ReadOnly Property Hyperlinks As New Hyperlinks
    Public ReadOnly Property InlineShapes As New InlineShapes
    Public ReadOnly Property Footnotes As New Footnotes
    Public ReadOnly Property Tables As Tables

    Public Sub New()
        Tables = New Tables(Me)
    End Sub

    Public ReadOnly Property Content As Range
        Get
            Return New Range(Main, 0, Main.Text.Length)
        End Get
    End Property

    ''' <summary>
    ''' The document as text: a line per paragraph, then the footnotes in the order of their marks.
    ''' </summary>
    Friend Function Render() As String
        Dim notes As New List(Of Footnote)
        Dim sb As New System.Text.StringBuilder
        For Each line As String In Main.RenderLines(notes)
            sb.AppendLine(line)
        Next
        If notes.Count > 0 Then sb.AppendLine("Footnotes:")
        For i As Integer = 0 To notes.Count - 1
            sb.AppendLine(Story.Indent("[^" & (i + 1) & "] ", notes(i).Story.RenderLines(notes)))
        Next
        Return sb.ToString()
    End Function
End Class
