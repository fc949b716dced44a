' Stand-in for Word's object model: tables, pictures and footnotes, each held in the text of a
' document, a cell or a footnote as one embedded character.

Public Class Tables
    Private ReadOnly mDoc As Document

    Friend Sub New(doc As Document)
        mDoc = doc
    End Sub

    ''' <summary>
    ''' Puts a table in place of Range, its columns sharing the page's text width equally.
    ''' </summary>
    Public Function Add(Range As Range, NumRows As Integer, NumColumns As Integer) As Table
        With mDoc.PageSetup
            Dim tbl As New Table(NumRows, NumColumns, (.PageWidth - .LeftMargin - .RightMargin) / NumColumns)
            Range.Story.Embed(Range, tbl, True)
            Return tbl
        End With
    End Function
End Class

Public Class Table
    Private ReadOnly mCells(,) As Cell

    Public ReadOnly Property Columns As Columns
    Public ReadOnly Property Borders As New Borders

    Friend Sub New(rows As Integer, cols As Integer, width As Single)
        ReDim mCells(rows - 1, cols - 1)
        For r As Integer = 1 To rows
            For c As Integer = 1 To cols
                mCells(r - 1, c - 1) = New Cell(Me, r, c)
            Next
        Next
        Columns = New Columns(cols, width)
    End Sub

    Public Function Cell(Row As Integer, Column As Integer) As Cell
        Return mCells(Row - 1, Column - 1)
    End Function

    Friend Function Render(notes As List(Of Footnote)) As String
        Dim total As Single = 0
        For c As Integer = 1 To mCells.GetLength(1)
            total += Columns(c).Width
        Next
        Dim sb As New System.Text.StringBuilder
        sb.Append($"[table {mCells.GetLength(0)} rows x {mCells.GetLength(1)} columns, width {total:0.#}pt, " &
                  $"outside border {Borders.Name(Borders.OutsideLineStyle)}, inside border {Borders.Name(Borders.InsideLineStyle)}]")
        For Each cel As Cell In mCells
            If Not cel.Merged Then
                Dim width As Single = 0
                For c As Integer = cel.Column To cel.Column + cel.ColSpan - 1
                    width += Columns(c).Width
                Next
                Dim head As String = $"  row {cel.Row}, cell {cel.Column} ({width:0.#}pt" &
                    If(cel.RowSpan > 1, $", {cel.RowSpan} rows", "") & If(cel.ColSpan > 1, $", {cel.ColSpan} columns", "") & "): "
                sb.Append(vbNewLine & Story.Indent(head, cel.Story.RenderLines(notes)))
            End If
        Next
        Return sb.ToString()
    End Function
End Class

Public Class Cell
    Private ReadOnly mTable As Table
    Friend ReadOnly Story As New Story
    Friend ReadOnly Row As Integer
    Friend ReadOnly Column As Integer
    Friend RowSpan As Integer = 1
    Friend ColSpan As Integer = 1
    Friend Merged As Boolean

    Friend Sub New(table As Table, row As Integer, column As Integer)
        mTable = table
        Me.Row = row
        Me.Column = column
    End Sub

    Public ReadOnly Property Range As Range
        Get
            Return New Range(Story, 0, Story.Text.Length)
        End Get
    End Property

    ''' <summary>
    ''' Makes one cell of the rectangle from this cell to MergeTo.
    ''' </summary>
    Public Sub Merge(MergeTo As Cell)
        For r As Integer = Row To MergeTo.Row
            For c As Integer = Column To MergeTo.Column
                ' Only the covered cells are hidden here, and their text is not moved, so it drops
                ' out of the render; Word instead carries the merged cells' text into the one
                ' merged cell.
                If r <> Row OrElse c <> Column Then mTable.Cell(r, c).Merged = True
            Next
        Next
        RowSpan = MergeTo.Row - Row + 1
        ColSpan = MergeTo.Column - Column + 1
    End Sub
End Class

Public Class Columns
    Private ReadOnly mItems As New List(Of Column)

    Friend Sub New(count As Integer, width As Single)
        For i As Integer = 1 To count
            mItems.Add(New Column With {.Width = width})
        Next
    End Sub

    Default Public ReadOnly Property Item(Index As Integer) As Column
        Get
            Return mItems(Index - 1)
        End Get
    End Property
End Class

Public Class Column
    Public Property Width As Single
End Class

''' <summary>
''' A new table has single borders, as Word's default table style gives it.
''' </summary>
Public Class Borders
    Public Property OutsideLineStyle As WdLineStyle = WdLineStyle.wdLineStyleSingle
    Public Property InsideLineStyle As WdLineStyle = WdLineStyle.wdLineStyleSingle

    ''' <summary>
    ''' True (non-zero) gives every border a single line; False takes them all away.
    ''' </summary>
    Public Property Enable As Integer
        Get
            Return If(OutsideLineStyle <> WdLineStyle.wdLineStyleNone AndAlso InsideLineStyle <> WdLineStyle.wdLineStyleNone, -1, 0)
        End Get
        Set(value As Integer)
            OutsideLineStyle = If(value <> 0, WdLineStyle.wdLineStyleSingle, WdLineStyle.wdLineStyleNone)
            InsideLineStyle = OutsideLineStyle
        End Set
    End Property

    Friend Shared Function Name(style As WdLineStyle) As String
        Return style.ToString().Replace("wdLineStyle", "").ToLower()
    End Function
End Class

Public Class InlineShapes
    ''' <summary>
    ''' Puts the picture in place of Range, at the size its pixels have at 96 dpi.
    ''' </summary>
    Public Function AddPicture(FileName As String, Optional ByRef LinkToFile As Object = Nothing,
                               Optional ByRef SaveWithDocument As Object = Nothing, Optional ByRef Range As Object = Nothing) As InlineShape
        ' LinkToFile and SaveWithDocument are ignored in this stub, unlike Word, where they decide
        ' whether the picture stays linked to its file and is saved with the document.
        Dim shape As New InlineShape With {.FileName = FileName}
        Using img As System.Drawing.Image = System.Drawing.Image.FromFile(FileName)
            shape.Width = img.Width * 72 / 96
            shape.Height = img.Height * 72 / 96
        End Using
        Dim at As Range = Range
        shape.Anchor = at.Story.Embed(at, shape)
        Return shape
    End Function
End Class

Public Class InlineShape
    Friend FileName As String
    Friend Anchor As Range
    Public Property Width As Single
    Public Property Height As Single

    Public ReadOnly Property Range As Range
        Get
            Return New Range(Anchor.Story, Anchor.Start, Anchor.End)
        End Get
    End Property

    Friend Function Render() As String
        Return $"[picture {IO.Path.GetFileName(FileName)} {Width:0.#}x{Height:0.#}pt]"
    End Function
End Class

Public Class Footnotes
    ''' <summary>
    ''' Puts the footnote's mark at the end of Range; the footnote's text is then written through
    ''' its own Range.
    ''' </summary>
    Public Function Add(Range As Range) As Footnote
        Dim note As New Footnote
        ' The mark goes after a range that is not collapsed and leaves its text in place, unlike
        ' Word, where the footnote's reference mark replaces such a range.
        Range.Story.Embed(New Range(Range.Story, Range.End, Range.End), note)
        Return note
    End Function
End Class

Public Class Footnote
    Friend ReadOnly Story As New Story

    Public ReadOnly Property Range As Range
        Get
            Return New Range(Story, 0, Story.Text.Length)
        End Get
    End Property
End Class
