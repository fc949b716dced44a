' Stand-in for Word's object model: the text of a document, a table cell or a footnote, and the
' ranges, paragraphs, fonts and links over it.
Imports System.Text

''' <summary>
''' One run of text, as Word keeps it: every paragraph ends with a vbCr, the last one included, and
''' that final mark cannot be removed. Pictures, footnote marks and tables stand in the text as one
''' ObjChar each. Ranges over the text move with what is inserted or deleted before them.
''' </summary>
Friend Class Story
    Friend Const ObjChar As Char = ChrW(&HFFFC)
    Friend Const BoldFlag As Integer = 1
    Friend Const ItalicFlag As Integer = 2

    Friend Text As String = vbCr
    Friend ReadOnly Fmt As New List(Of Integer) From {0}
    Friend ReadOnly Ranges As New List(Of Range)
    Friend ReadOnly Links As New List(Of Hyperlink)
    Friend ReadOnly Objects As New Dictionary(Of Range, Object)

    ''' <summary>
    ''' A position past the final paragraph mark is taken to be just before it.
    ''' </summary>
    Friend Function Guard(pos As Integer) As Integer
        Return Math.Min(pos, Text.Length - 1)
    End Function

    ''' <summary>
    ''' Inserts s at p with the flags f, a CR LF pair or a lone LF becoming a paragraph mark, and
    ''' returns its length. Other ranges that start at p or later move behind it.
    ''' </summary>
    Friend Function Insert(p As Integer, s As String, f As Integer, acting As Range) As Integer
        s = s.Replace(vbCrLf, vbCr).Replace(vbLf, vbCr)
        Text = Text.Insert(p, s)
        Fmt.InsertRange(p, Enumerable.Repeat(f, s.Length))
        For Each r As Range In Ranges
            If r IsNot acting Then
                If r.End > p OrElse r.Start = p Then r.End += s.Length
                If r.Start >= p Then r.Start += s.Length
            End If
        Next
        Return s.Length
    End Function

    Friend Sub Delete(p As Integer, n As Integer)
        If n <= 0 Then Return
        Text = Text.Remove(p, n)
        Fmt.RemoveRange(p, n)
        For Each r As Range In Ranges
            r.Start = If(r.Start >= p + n, r.Start - n, Math.Min(r.Start, p))
            r.End = If(r.End >= p + n, r.End - n, Math.Min(r.End, p))
        Next
        Links.RemoveAll(Function(h) h.Range.Start = h.Range.End)
        For Each gone As Range In Objects.Keys.Where(Function(r) r.Start = r.End).ToList()
            Objects.Remove(gone)
        Next
    End Sub

    ''' <summary>
    ''' Puts obj in place of the text of at, a table in a paragraph of its own, and returns the
    ''' range that obj takes.
    ''' </summary>
    Friend Function Embed(at As Range, obj As Object, Optional ownParagraph As Boolean = False) As Range
        Dim p As Integer = Guard(at.Start)
        Delete(p, Guard(at.End) - p)
        Insert(p, ObjChar & If(ownParagraph, vbCr, ""), Fmt(p), Nothing)
        Embed = New Range(Me, p, p + 1)
        Objects.Add(Embed, obj)
    End Function

    Friend Sub SetFlag(s As Integer, e As Integer, flag As Integer, value As Boolean)
        For i As Integer = s To Math.Min(e, Text.Length) - 1
            Fmt(i) = If(value, Fmt(i) Or flag, Fmt(i) And Not flag)
        Next
    End Sub

    ''' <summary>
    ''' A line per paragraph: **bold**, _italic_, [link text](address), and each embedded object as
    ''' its own text. Footnotes met are added to notes, which numbers them.
    ''' </summary>
    Friend Function RenderLines(notes As List(Of Footnote)) As List(Of String)
        Dim lines As New List(Of String)
        Dim sb As New StringBuilder
        Dim link As Hyperlink = Nothing
        Dim bold As Boolean = False
        Dim ital As Boolean = False
        For pos As Integer = 0 To Text.Length - 1
            Dim i As Integer = pos
            Dim c As Char = Text(i)
            Dim isText As Boolean = c <> vbCr
            Dim wantLink As Hyperlink = If(isText, Links.FirstOrDefault(Function(h) h.Range.Start <= i AndAlso i < h.Range.End), Nothing)
            Dim wantBold As Boolean = isText AndAlso (Fmt(i) And BoldFlag) <> 0
            Dim wantItal As Boolean = isText AndAlso (Fmt(i) And ItalicFlag) <> 0
            If wantLink IsNot link OrElse wantBold <> bold Then
                If ital Then sb.Append("_") : ital = False
                If bold Then sb.Append("**") : bold = False
                If wantLink IsNot link Then
                    If link IsNot Nothing Then sb.Append("](" & link.Address & ")")
                    If wantLink IsNot Nothing Then sb.Append("[")
                    link = wantLink
                End If
                If wantBold Then sb.Append("**") : bold = True
            End If
            If wantItal <> ital Then sb.Append("_") : ital = wantItal
            If Not isText Then
                lines.Add(sb.ToString())
                sb.Clear()
            ElseIf c = ObjChar Then
                Dim obj As Object = Objects.First(Function(kv) kv.Key.Start = i).Value
                If TypeOf obj Is Footnote Then
                    notes.Add(obj)
                    sb.Append("[^" & notes.Count & "]")
                ElseIf TypeOf obj Is Table Then
                    sb.Append(CType(obj, Table).Render(notes))
                Else
                    sb.Append(CType(obj, InlineShape).Render())
                End If
            Else
                sb.Append(c)
            End If
        Next
        Return lines
    End Function

    ''' <summary>
    ''' The first line after head, the others under it.
    ''' </summary>
    Friend Shared Function Indent(head As String, lines As List(Of String)) As String
        Return head & String.Join(vbNewLine & New String(" "c, head.Length), lines)
    End Function
End Class

Public Class Range
    Friend ReadOnly Story As Story
    Friend Start As Integer
    Friend [End] As Integer

    Friend Sub New(story As Story, start As Integer, [end] As Integer)
        Me.Story = story
        Me.Start = start
        Me.End = [end]
        story.Ranges.Add(Me)
    End Sub

    ''' <summary>
    ''' Setting the text replaces the range's text (never the final paragraph mark), in the format
    ''' of its first character, and the range then covers the new text.
    ''' </summary>
    Public Property Text As String
        Get
            Return Story.Text.Substring(Start, [End] - Start)
        End Get
        Set(value As String)
            Dim p As Integer = Story.Guard(Start)
            Dim f As Integer = Story.Fmt(p)
            Story.Delete(p, Story.Guard([End]) - p)
            Me.End = p + Story.Insert(p, value, f, Me)
            Start = p
        End Set
    End Property

    ''' <summary>
    ''' Adds text at the end of the range, in the format of the character before it, and extends the
    ''' range over it.
    ''' </summary>
    Public Sub InsertAfter(Text As String)
        Dim p As Integer = Story.Guard([End])
        Dim n As Integer = Story.Insert(p, Text, Story.Fmt(Math.Max(p - 1, 0)), Me)
        Start = Math.Min(Start, p)
        Me.End = p + n
    End Sub

    Public Sub Collapse(Optional Direction As WdCollapseDirection = WdCollapseDirection.wdCollapseStart)
        If Direction = WdCollapseDirection.wdCollapseStart Then
            Me.End = Start
        Else
            Start = [End]
        End If
    End Sub

    Public ReadOnly Property Font As Font
        Get
            Return New Font(Me)
        End Get
    End Property

    Public Property Bold As Integer
        Get
            Return Font.Bold
        End Get
        Set(value As Integer)
            Font.Bold = value
        End Set
    End Property

    Public ReadOnly Property Paragraphs As Paragraphs
        Get
            Return New Paragraphs(Me)
        End Get
    End Property
End Class

Public Class Font
    Private ReadOnly mRange As Range

    Friend Sub New(range As Range)
        mRange = range
    End Sub

    Private Property Flag(which As Integer) As Integer
        Get
            Return If((mRange.Story.Fmt(mRange.Story.Guard(mRange.Start)) And which) <> 0, -1, 0)
        End Get
        Set(value As Integer)
            mRange.Story.SetFlag(mRange.Start, mRange.End, which, value <> 0)
        End Set
    End Property

    Public Property Bold As Integer
        Get
            Return Flag(Story.BoldFlag)
        End Get
        Set(value As Integer)
            Flag(Story.BoldFlag) = value
        End Set
    End Property

    Public Property Italic As Integer
        Get
            Return Flag(Story.ItalicFlag)
        End Get
        Set(value As Integer)
            Flag(Story.ItalicFlag) = value
        End Set
    End Property
End Class

Public Class Paragraphs
    Private ReadOnly mRange As Range

    Friend Sub New(range As Range)
        mRange = range
    End Sub

    ''' <summary>
    ''' Adds a new, empty paragraph at the end of the range and returns it.
    ''' </summary>
    Public Function Add() As Paragraph
        Dim p As Integer = mRange.Story.Guard(mRange.End)
        mRange.Story.Insert(p, vbCr, mRange.Story.Fmt(p), Nothing)
        Return New Paragraph(New Range(mRange.Story, p + 1, p + 2))
    End Function
End Class

''' <summary>
''' A paragraph is known by its mark, which moves with the text; its range runs from the mark before
''' it to its own mark, included.
''' </summary>
Public Class Paragraph
    Private ReadOnly mMark As Range

    Friend Sub New(mark As Range)
        mMark = mark
    End Sub

    Public ReadOnly Property Range As Range
        Get
            Dim m As Integer = mMark.Start
            Dim s As Integer = If(m = 0, 0, mMark.Story.Text.LastIndexOf(Chr(13), m - 1) + 1)
            Return New Range(mMark.Story, s, m + 1)
        End Get
    End Property
End Class

Public Class Hyperlink
    Friend ReadOnly Range As Range
    Public ReadOnly Property Address As String

    Friend Sub New(range As Range, address As String)
        Me.Range = range
        Me.Address = address
    End Sub
End Class

Public Class Hyperlinks
    ''' <summary>
    ''' Links the anchor's text, less a closing paragraph mark, to Address.
    ''' </summary>
    Public Function Add(Anchor As Object, Optional ByRef Address As Object = Nothing) As Hyperlink
        Dim r As Range = Anchor
        Dim e As Integer = r.End
        If e > r.Start AndAlso r.Story.Text(e - 1) = vbCr Then e -= 1
        Dim link As New Hyperlink(New Range(r.Story, r.Start, e), CStr(Address))
        r.Story.Links.Add(link)
        Return link
    End Function
End Class
