' Builds a new Word document through Office interop from a list of catalog titles, laid out either
' as one grid table of covers or as a separate table per book. Button1_Click turns the titles in
' Form1's text box into indexes into Form1.mCatalog and passes that index array to BuildMethod3 or
' BuildMethod4, depending on RadioButton7. Both builders call AddCover and AddBookItem, which
' write at a Word range and leave it collapsed after what they wrote, so the calls can be chained.
' AddBookItem relies on ConvertAuthor, ConvertPublisher, ConvertTags and AddDescToWord to turn
' stored catalog fields into display text. Timer1, started through StartStopTimer, keeps the
' description label and preview picture in step with ListBox1's scroll position.
Imports Microsoft.Office.Interop
Imports System.IO

Partial Public Class BuildForm

    Dim DescGridLinkBorder As String = "Compact table of book covers." & vbCrLf & _
    "• Each cell of the table has a small image of the book's cover with a Link right under the image." & vbCrLf & _
    "• Each row of the table has 6 cells plus the needed rows to accomidate the number of covers that you have selected." & vbCrLf & _
    "• The table has border around each cell."
    Dim DescGridLinkNoBorder As String = "Compact table of book covers." & vbCrLf & _
    "• Each cell of the table has a small image of the book's cover with a Link right under the image." & vbCrLf & _
    "• Each row of the table has 6 cells plus the needed rows to accomidate the number of covers that you have selected." & vbCrLf & _
    "• The table has NO borders."
    ''' <summary>
    ''' In a Label with UseMnemonic on, which is the default, the doubled ampersand displays as a
    ''' single &amp;.
    ''' </summary>
    Dim DescTblSmallIcon As String = "Table with small cover image." & vbCrLf & _
    "• In the table you will find: Title, Author, Tags, Links, && My Comments." & vbCrLf & _
    "• In the Word docx you would be able to add your own comments for any of your books."
    Dim DescTblMedIcon As String = "Table with medium sized cover image." & vbCrLf & _
    "• In the table you will find: Title, Author, Tags, Links, && My Comments." & vbCrLf & _
    "• In the Word docx you would be able to add your own comments for any of your books."
    Dim DescTblLargeIcon As String = "Table with large sized cover image." & vbCrLf & _
    "• In the table you will find: Title, Author, Tags, Links, && My Comments." & vbCrLf & _
    "• In the Word docx you would be able to add your own comments for any of your books."
    ''' <summary>
    ''' DescGrid and DescTable are shown by the RadioButton7/8 handlers and the Load handler, not
    ''' through List1Desc.
    ''' </summary>
    Dim DescGrid As String = "Simple table with basically a cover and link in each cell." & vbCrLf & _
    "• You will be able to select what the Link text should be." & vbCrLf & _
    "• Other book info is assigned to a Logos/Verbum Footnote." & vbCrLf & _
    "   So after building the PB you can hover over the footnote to see the book info." & vbCrLf & _
    "• Don't panic when you see the footnotes in Word, when you build the PB they will be hidden."
    Dim DescTable As String = "Each book is build into its own table." & vbCrLf & _
    "• The book cover occupies the left column." & vbCrLf & _
    "• And you decide which book data that you want in the right column." & vbCrLf & _
    "  Each item of book info will occupy an individual row in the right column."
    ''' <summary>
    ''' Position k of List1Desc and position k of ImageList describe the same layout. Timer1_Tick
    ''' indexes both arrays with ListBox1.TopIndex, so they must keep the same order and length as
    ''' ListBox1's items.
    ''' </summary>
    Dim List1Desc() As String = {DescGridLinkBorder, DescGridLinkNoBorder, DescTblSmallIcon, DescTblMedIcon, DescTblLargeIcon}
    Dim ImageList() As Image = {My.Resources.GridLinkOnly, My.Resources.GridLinkOnlyNoBorder, My.Resources.SingleTbl_InfoSmall, My.Resources.SingleTbl_InfoMedium, My.Resources.SingleTbl_InfoLarge}
    ''' <summary>
    ''' Holds the last TopIndex shown by Timer1_Tick. A TopIndex is never -1, so setting this to -1
    ''' forces the next tick to refresh.
    ''' </summary>
    Dim CurLBtop As Integer

    ''' <summary>
    ''' Turns the titles listed in Form1.TextBox1, one per line, into catalog indexes, then hides
    ''' this form and builds. Matching is exact and case sensitive. The first catalog entry with
    ''' that title wins, and a title listed twice is added twice. When none matches, the form
    ''' says so and stays open.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Receives each parsed line of the text box, and is later reused to hold the confirmation
        ' list of matched titles.
        Dim Dummy As String = ""
        Dim found As Boolean
        Dim i As Integer
        Dim lcv As Integer
        Dim idx() As Integer
        Dim b As Boolean
        b = False
        If Form1.TextBox1.Text = "" Then
            Exit Sub
        Else
            ' lcv is the 1-based piece number handed to Parse. The loop keeps asking for the next
            ' line for as long as Parse returns True.
            lcv = 1
            ' ReDim to -1 gives an empty, non-Nothing array with UBound -1. The IsNothing branch
            ' is therefore skipped, and ReDim Preserve grows the array one slot per match.
            ReDim idx(-1)
            Do
                b = Parse(Form1.TextBox1.Text, Dummy, lcv, vbCrLf, False)
                If b Then
                    found = False
                    ' The catalog is scanned from index 1, so entry 0 is never matched.
                    For i = 1 To UBound(Form1.mCatalog)
                        If Form1.mCatalog(i).Title = Dummy Then
                            found = True
                            Exit For
                        End If
                    Next
                    If found Then
                        If IsNothing(idx) Then
                            ReDim idx(0)
                        Else
                            ReDim Preserve idx(UBound(idx) + 1)
                        End If
                        ' Exit For leaves i at the matching index. For example, a title found at
                        ' catalog entry 5 appends 5 to idx.
                        idx(UBound(idx)) = i
                    End If
                End If
                lcv += 1
            Loop While b
            ' A UBound of -1 means the array was never grown, so no line matched a title.
            If UBound(idx) < 0 Then
                MsgBox("No book titles found.")
                Exit Sub
            End If
            Dummy = ""
            ' Joins the matched titles with line breaks for the confirmation dialog; idx {3, 5}
            ' gives the title of entry 3, a line break, then the title of entry 5.
            For j As Integer = LBound(idx) To UBound(idx)
                Dummy = Dummy & IIf(j = LBound(idx), "", vbCrLf) & _
                        Form1.mCatalog(idx(j)).Title
            Next
            DialogGeneral.InitTextButtons(Dummy, "Build", "Cancel")
            ' On Cancel the form stays visible and nothing is built.
            If DialogGeneral.ShowDialog() <> DialogResult.OK Then Exit Sub
            Me.Hide()
            ' The grid build gets UseBorder False, so CheckBox10 alone decides its borders. The
            ' table build gets bSize 0, so its radio buttons choose the cover size.
            If RadioButton7.Checked Then
                BuildMethod3(idx, False)
            Else
                BuildMethod4(idx, 0)
            End If
        End If
    End Sub
    Private Sub BuildMethod1(ByRef OurBooks() As Integer, ByVal UseBorder As Boolean)
    End Sub
    Private Sub BuildMethod2(ByRef OurBooks() As Integer, ByVal bSize As Integer)
    End Sub
    ''' <summary>
    ''' Tight Table layout: one table of covers, 6, 4 or 3 a row (RadioButton1/2/3), each with
    ''' TextBox1's text linked to the book under it and, when any of CheckBox1-9 is checked, a
    ''' footnote holding those items, its mark after "Details" with CheckBox26. The borders show
    ''' with UseBorder or CheckBox10.
    ''' </summary>
    Private Sub BuildMethod3(ByRef OurBooks() As Integer, ByVal UseBorder As Boolean)
        Dim wrdApp As Word.Application
        Dim wrdDoc As Word.Document
        Dim wrdTbl As Word.Table
        Dim oRng As Word.Range
        ' A box's position in this array is the Item index that AddBookItem maps to a field: 0 is
        ' Title and 8 is Description.
        Dim items() As CheckBox = {CheckBox1, CheckBox2, CheckBox3, CheckBox4, CheckBox5, CheckBox6, CheckBox7, CheckBox8, CheckBox9}
        Dim perRow As Integer = IIf(RadioButton1.Checked, 6, IIf(RadioButton2.Checked, 4, 3))
        Dim first As Boolean

        wrdApp = CreateObject("Word.Application")
        wrdDoc = wrdApp.Documents.Add()
        ' The row count rounds up, because UBound is the book count minus one. For example, 7
        ' books at 6 per row give (6 + 6) \ 6 = 2 rows.
        wrdTbl = wrdDoc.Tables.Add(wrdDoc.Content, (UBound(OurBooks) + perRow) \ perRow, perRow)
        wrdTbl.Borders.Enable = UseBorder Or CheckBox10.Checked
        For j As Integer = 0 To UBound(OurBooks)
            ' Book j fills cells left to right and then top to bottom. With 6 per row, j = 7 lands
            ' in row 2, column 2.
            oRng = wrdTbl.Cell(j \ perRow + 1, j Mod perRow + 1).Range
            ' Each cover is as wide as one column's share of the page's text width.
            AddCover(wrdDoc, oRng, OurBooks(j), CoverWidth(wrdDoc, perRow), TextBox1.Text)
            If items.Any(Function(c) c.Checked) Then
                ' Starts a new paragraph in the cell for the footnote mark. With CheckBox26 the
                ' mark follows the word "Details"; otherwise it stands alone on its line.
                oRng.InsertAfter(vbCr & IIf(CheckBox26.Checked, "Details", ""))
                oRng.Collapse(Word.WdCollapseDirection.wdCollapseEnd)
                ' From here oRng is the footnote's own text, so the checked items are written
                ' inside the footnote, not in the cell.
                oRng = wrdDoc.Footnotes.Add(oRng).Range
                first = True
                For i As Integer = 0 To UBound(items)
                    If items(i).Checked Then
                        ' Items are separated by paragraph marks, with none placed before the
                        ' first item.
                        If Not first Then
                            oRng.InsertAfter(vbCr)
                            oRng.Collapse(Word.WdCollapseDirection.wdCollapseEnd)
                        End If
                        AddBookItem(oRng, i, items(i).Text, OurBooks(j), False)
                        first = False
                    End If
                Next
            End If
        Next
        wrdApp.Visible = True
        wrdApp.Activate()
    End Sub
    ''' <summary>
    ''' Individual Tables: a table per book, after an empty paragraph. On the left the cover, sized
    ''' as 6, 4 or 3 covers a row (bSize, or RadioButton6/5/4 when it is 0), and with CheckBox25
    ''' TextBox2's text linked to the book; on the right a row per checked item. CheckBox21 and
    ''' CheckBox24 show the outside and inside borders, CheckBox23 makes the cover column as wide
    ''' as the widest cover, and the width at tWidListbox's TopIndex is the table's, in inches.
    ''' </summary>
    Private Sub BuildMethod4(ByRef OurBooks() As Integer, ByVal bSize As Integer)
        Dim wrdApp As Word.Application
        Dim wrdDoc As Word.Document
        Dim wrdTbl As Word.Table
        Dim tables As New List(Of Word.Table)
        ' The boxes are listed in reverse order so that position again gives AddBookItem's Item
        ' index. CheckBox20, at position 9, is the empty Your Comments line.
        Dim items() As CheckBox = {CheckBox19, CheckBox18, CheckBox17, CheckBox16, CheckBox15, CheckBox14, CheckBox13, CheckBox12, CheckBox11, CheckBox20}
        ' Holds the Item indexes of the checked boxes. For example, if only CheckBox19 and
        ' CheckBox17 are checked, rows is {0, 2}: row 1 shows the Title and row 2 the Publisher.
        Dim rows As List(Of Integer) = Enumerable.Range(0, items.Length).Where(Function(i) items(i).Checked).ToList()
        Dim widest As Single = 0
        Dim tblWidth As Single

        If bSize = 0 Then bSize = IIf(RadioButton6.Checked, 6, IIf(RadioButton5.Checked, 4, 3))
        wrdApp = CreateObject("Word.Application")
        wrdDoc = wrdApp.Documents.Add()
        For j As Integer = 0 To UBound(OurBooks)
            ' Paragraphs.Add appends a paragraph at the document's end, and the table is placed in
            ' it, so each table follows the one before. Each table has at least one row, even when
            ' no item is checked.
            wrdTbl = wrdDoc.Tables.Add(wrdDoc.Content.Paragraphs.Add.Range, Math.Max(rows.Count, 1), 2)
            ' Merging the left column over every row lets the cover span the whole height of the
            ' table.
            If rows.Count > 1 Then wrdTbl.Cell(1, 1).Merge(wrdTbl.Cell(rows.Count, 1))
            ' Every cover gets the same CoverWidth, so widest ends up either that width or 0, when
            ' no book had a cover file.
            widest = Math.Max(widest, AddCover(wrdDoc, wrdTbl.Cell(1, 1).Range, OurBooks(j), CoverWidth(wrdDoc, bSize), IIf(CheckBox25.Checked, TextBox2.Text, "")))
            For r As Integer = 0 To rows.Count - 1
                ' Row r + 1 of the right column gets item rows(r). CheckBox22 makes the headings
                ' bold.
                AddBookItem(wrdTbl.Cell(r + 1, 2).Range, rows(r), items(rows(r)).Text, OurBooks(j), CheckBox22.Checked)
            Next
            wrdTbl.Borders.OutsideLineStyle = IIf(CheckBox21.Checked, Word.WdLineStyle.wdLineStyleSingle, Word.WdLineStyle.wdLineStyleNone)
            wrdTbl.Borders.InsideLineStyle = IIf(CheckBox24.Checked, Word.WdLineStyle.wdLineStyleSingle, Word.WdLineStyle.wdLineStyleNone)
            tables.Add(wrdTbl)
        Next
        ' Widths are set only after every table exists, because widest is known only then. The
        ' item at tWidListbox's TopIndex is read as inches; for example, "6.5" becomes 468 points.
        tblWidth = wrdApp.InchesToPoints(CSng(tWidListbox.Items(tWidListbox.TopIndex)))
        For Each wrdTbl In tables
            ' Without CheckBox23, or when no cover was placed, the two columns split the width
            ' evenly; for example, 468 points gives 234 and 234. Column 2 always takes whatever
            ' column 1 leaves.
            wrdTbl.Columns(1).Width = IIf(CheckBox23.Checked And widest > 0, widest, tblWidth / 2)
            wrdTbl.Columns(2).Width = tblWidth - wrdTbl.Columns(1).Width
        Next
        wrdApp.Visible = True
        wrdApp.Activate()
    End Sub
    ''' <summary>
    ''' The width of a cover when perRow covers fill the page's text width.
    ''' </summary>
    Private Function CoverWidth(ByVal wrdDoc As Word.Document, ByVal perRow As Integer) As Single
        With wrdDoc.PageSetup
            ' For example, a 612-point page with 72-point margins leaves 468 points, or 78 points
            ' per cover at 6 covers a row.
            Return (.PageWidth - .LeftMargin - .RightMargin) / perRow
        End With
    End Function
    ''' <summary>
    ''' Puts the book's cover at oRng, Width wide with its proportions kept, and under it LinkText
    ''' linked to the book (logosres: and its ResourceId) when there is any; oRng is left after
    ''' them. Returns the cover's width, 0 when the book has no cover file.
    ''' </summary>
    Private Function AddCover(ByVal wrdDoc As Word.Document, ByRef oRng As Word.Range, ByVal idx As Integer, ByVal Width As Single, ByVal LinkText As String) As Single
        Dim shp As Word.InlineShape
        AddCover = 0
        ' Collapsing to the start puts the cover ahead of anything already in the cell range.
        oRng.Collapse(Word.WdCollapseDirection.wdCollapseStart)
        If File.Exists(Form1.mCatalog(idx).CoverFile) Then
            ' LinkToFile False with SaveWithDocument True embeds a copy of the picture in the
            ' document.
            shp = wrdDoc.InlineShapes.AddPicture(Form1.mCatalog(idx).CoverFile, False, True, oRng)
            ' The height is scaled before the width changes, so the ratio uses the picture's own
            ' width. For example, a 300 by 450 image sized to 78 wide becomes 117 high.
            shp.Height = shp.Height * Width / shp.Width
            shp.Width = Width
            oRng = shp.Range
            oRng.Collapse(Word.WdCollapseDirection.wdCollapseEnd)
            AddCover = Width
        End If
        ' The link text goes on its own paragraph below the cover. When there is no cover, the
        ' range is still at the start, so the link follows an empty first line.
        If LinkText <> "" Then
            oRng.InsertAfter(vbCr)
            oRng.Collapse(Word.WdCollapseDirection.wdCollapseEnd)
            oRng.InsertAfter(LinkText)
            ' After InsertAfter on a collapsed range, the range spans the inserted text, so the
            ' hyperlink covers exactly LinkText.
            wrdDoc.Hyperlinks.Add(oRng, "logosres:" & Form1.mCatalog(idx).ResourceId)
            oRng.Collapse(Word.WdCollapseDirection.wdCollapseEnd)
        End If
    End Function
    ''' <summary>
    ''' Writes at oRng the Heading, bold with BoldHead, then the book's item that stands at Item in
    ''' the panels' lists: Title, Author(s), Publisher, Publish date, Resource ID, L4 type, Your
    ''' Tag(s), Series info, Description, or Your Comments, whose place stays empty. oRng is left
    ''' after it.
    ''' </summary>
    Private Sub AddBookItem(ByRef oRng As Word.Range, ByVal Item As Integer, ByVal Heading As String, ByVal idx As Integer, ByVal BoldHead As Boolean)
        oRng.Collapse(Word.WdCollapseDirection.wdCollapseStart)
        ' InsertAfter widens the collapsed range to the heading text only, so the Bold setting
        ' below touches just the heading.
        oRng.InsertAfter(Heading & ": ")
        oRng.Font.Bold = BoldHead
        oRng.Collapse(Word.WdCollapseDirection.wdCollapseEnd)
        ' The description is written by AddDescToWord, which sets the formatting of each run
        ' itself.
        If Item = 8 Then
            AddDescToWord(oRng, idx)
        Else
            With Form1.mCatalog(idx)
                ' Choose is 1-based, hence Item + 1. Item 9 yields an empty string, leaving room
                ' after the "Your Comments:" heading; the 9th choice is never reached because Item
                ' 8 takes the other branch.
                oRng.InsertAfter(Choose(Item + 1, .Title, ConvertAuthor(idx), ConvertPublisher(idx), .PubDate, .ResourceId, .Type, ConvertTags(idx), .Series, "", ""))
            End With
            ' Clears bold on the value, so a bold heading's formatting does not carry over into
            ' it.
            oRng.Font.Bold = False
            oRng.Collapse(Word.WdCollapseDirection.wdCollapseEnd)
        End If
    End Sub
    ''' <summary>
    ''' Resetting CurLBtop makes the first tick after a start refresh the label and picture.
    ''' </summary>
    Sub StartStopTimer(ByVal Start As Boolean)
        If Start Then
            CurLBtop = -1
        End If
        Timer1.Enabled = Start
    End Sub
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The timer polls, because scrolling the list does not necessarily change a selection. The
        ' label and picture refresh only when TopIndex has moved and the list is visible.
        If Not ListBox1.TopIndex = CurLBtop And ListBox1.Visible = True Then
            CurLBtop = ListBox1.TopIndex
            Label1.Text = List1Desc(CurLBtop)
            PictureBox1.Image = ImageList(CurLBtop)
        End If
    End Sub
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Hiding rather than closing keeps this form instance and its settings for the next time
        ' it is shown.
        Me.Hide()
    End Sub
    ''' <summary>
    ''' Joins tags 1 through UBound with ", ", replacing each ':' or ';' with a space; entry 0 is
    ''' skipped. For example, tags "a:b" and "c" give "a b, c".
    ''' </summary>
    Function ConvertTags(ByVal idx As Integer) As String
        Dim rtn As String = ""
        Dim tmp2 As String
        Dim tmp1 As String
        For j As Integer = 1 To UBound(Form1.mCatalog(idx).Tags)
            tmp2 = ""
            For i As Integer = 1 To Len(Form1.mCatalog(idx).Tags(j))
                tmp1 = Mid(Form1.mCatalog(idx).Tags(j), i, 1)
                If tmp1 = ":" Or tmp1 = ";" Then
                    tmp2 = tmp2 & " "
                Else
                    tmp2 = tmp2 & tmp1
                End If
            Next
            rtn = rtn & tmp2 & IIf(j < UBound(Form1.mCatalog(idx).Tags), ", ", "")
        Next
        Return rtn
    End Function
    ''' <summary>
    ''' Replaces each tab in the publisher field with "; ", so "X" tab "Y" becomes "X; Y".
    ''' </summary>
    Function ConvertPublisher(ByVal idx As Integer) As String
        Dim rtn As String = ""
        Dim tmp1 As String
        With Form1.mCatalog(idx)
            For i As Integer = 1 To Len(.Publisher)
                tmp1 = Mid(.Publisher, i, 1)
                If tmp1 = vbTab Then
                    rtn = rtn & "; "
                Else
                    rtn = rtn & tmp1
                End If
            Next
        End With
        Return rtn
    End Function
    ''' <summary>
    ''' Uses the same tab-to-"; " replacement as ConvertPublisher, applied to the authors field.
    ''' </summary>
    Function ConvertAuthor(ByVal idx As Integer) As String
        Dim rtn As String = ""
        Dim tmp1 As String
        With Form1.mCatalog(idx)
            For i As Integer = 1 To Len(.Authors)
                tmp1 = Mid(.Authors, i, 1)
                If tmp1 = vbTab Then
                    rtn = rtn & "; "
                Else
                    rtn = rtn & tmp1
                End If
            Next
        End With
        Return rtn
    End Function
    ''' <summary>
    ''' Walks the description markup piece by piece, as Parse splits it on &lt; and &gt;, and acts
    ''' only on pieces whose first word is Paragraph, /Paragraph, Span, /Span or Run. Each text run
    ''' is written at oRng2 with the current italic state, and oRng2 is left after it.
    ''' </summary>
    Private Sub AddDescToWord(ByRef oRng2 As Microsoft.Office.Interop.Word.Range, ByVal idx As Integer)
        Dim Dummy As String = ""
        Dim Tag As String = ""
        Dim b As Boolean
        Dim i As Integer
        Dim j As Integer
        Dim myVal As String
        Dim isItal As Boolean = False
        Dim isBold As Boolean = False
        Dim LFtoAdd As Boolean = False
        Dim mInfo As String
        With Form1.mCatalog(idx)
            mInfo = .Desc
            j = 1
            Do
                b = Parse(mInfo, Dummy, j, "<>", False)
                If b Then
                    ' The tag name is the first word of the piece, ended by a space or a comma.
                    If Parse(Dummy, Tag, 1, " ,", False) Then
                        If Tag = "Paragraph" Then
                        ElseIf Tag = "/Paragraph" Then
                            ' Writes a line break at the end of a paragraph and also sets LFtoAdd,
                            ' so the next run starts with a further break.
                            oRng2.Collapse(Microsoft.Office.Interop.Word.WdCollapseDirection.wdCollapseStart)
                            oRng2.InsertAfter(vbCrLf)
                            oRng2.Collapse(Microsoft.Office.Interop.Word.WdCollapseDirection.wdCollapseEnd)
                            LFtoAdd = True
                        ElseIf Tag = "Span" Then
                            ' The second token, split on space or '=', names the Span's attribute.
                            ' FontItalic turns italic on for the runs until /Span.
                            If Parse(Dummy, Tag, 2, " =", False) Then
                                If UCase(Tag) = UCase("FontItalic") Then
                                    isItal = True 'need to undo later 2nd else below
                                End If
                            End If

                        ElseIf Tag = "/Span" Then
                            isItal = False 'reverse 1st if above
                        ElseIf Tag = "Run" Then
                            If Parse(Dummy, Tag, 1, "=", False) Then
                                ' Only a Run whose text before its first '=' is exactly "Run Text"
                                ' is written.
                                If Tag = "Run Text" Then
                                    ' The second piece, split on quote or slash characters, is the
                                    ' attribute's value. For example, Run Text="A&#x9;B" yields
                                    ' A&#x9;B, which becomes AB below.
                                    Parse(Dummy, Tag, 2, """/", False)
                                    myVal = ""
                                    ' Tab entities are removed entirely, while &quot; below
                                    ' becomes a real quote mark.
                                    Do While InStr(Tag, "&#x9;") > 0
                                        i = InStr(Tag, "&#x9;")
                                        myVal = Mid(Tag, 1, i - 1) & Mid(Tag, i + Len("&#x9;"))
                                        Tag = myVal

                                    Loop
                                    myVal = ""
                                    Do While InStr(Tag, "&quot;") > 0
                                        i = InStr(Tag, "&quot;")
                                        myVal = Mid(Tag, 1, i - 1) & """" & Mid(Tag, i + Len("&quot;"))
                                        Tag = myVal

                                    Loop
                                    oRng2.Collapse(Microsoft.Office.Interop.Word.WdCollapseDirection.wdCollapseStart)
                                    ' Puts any break left pending by /Paragraph in front of the
                                    ' run text.
                                    oRng2.InsertAfter(IIf(LFtoAdd, vbCrLf, "") & Tag)
                                    ' The range now spans just the inserted run, so this
                                    ' formatting applies to that run alone.
                                    oRng2.Font.Italic = isItal
                                    oRng2.Font.Bold = isBold
                                    oRng2.Collapse(Microsoft.Office.Interop.Word.WdCollapseDirection.wdCollapseEnd)
                                    LFtoAdd = False
                                End If
                            End If
                        End If
                    End If
                End If
                j += 1
            Loop While b
        End With
    End Sub

    ''' <summary>
    ''' A single handler serves both buttons, and only the button that became checked acts, so the
    ''' event from the button being unchecked changes nothing. Bringing a panel to the front shows
    ''' that layout's options over the other's.
    ''' </summary>
    Private Sub RadioButton7_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton7.CheckedChanged, RadioButton8.CheckedChanged
        If sender.name = RadioButton7.Name Then
            If RadioButton7.Checked Then
                Label1.Text = DescGrid
                PictureBox1.Image = ImageList(0)
                Panel1.BringToFront()
            End If
        Else
            If RadioButton8.Checked Then
                Label1.Text = DescTable
                PictureBox1.Image = ImageList(2)
                Panel2.BringToFront()
            End If
        End If
    End Sub

    Private Sub BuildForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' At load, the label, picture and panel are set to match the grid layout when RadioButton7
        ' starts out checked.
        If RadioButton7.Checked Then
            If RadioButton7.Checked Then
                Label1.Text = DescGrid
                PictureBox1.Image = ImageList(0)
                Panel1.BringToFront()
            Else
                Label1.Text = DescTable
                PictureBox1.Image = ImageList(2)
                Panel2.BringToFront()
            End If
        End If
        ' TopIndex 2 makes the third width in the list the default table width that BuildMethod4
        ' reads.
        tWidListbox.TopIndex = 2
    End Sub

    ''' <summary>
    ''' CheckBox26 adds the "Details" text that leads to the footnote, and the footnote exists only
    ''' when at least one item box is checked. With none checked, CheckBox26 is both disabled and
    ''' unchecked.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged, CheckBox2.CheckedChanged, CheckBox4.CheckedChanged, CheckBox5.CheckedChanged, CheckBox8.CheckedChanged, CheckBox9.CheckedChanged, CheckBox7.CheckedChanged, CheckBox6.CheckedChanged, CheckBox3.CheckedChanged
        Dim cval As Integer = 0
        Dim a() As System.Windows.Forms.CheckBox = {CheckBox1, CheckBox2, CheckBox3, CheckBox4, CheckBox5, CheckBox6, CheckBox7, CheckBox8, CheckBox9}
        For i As Integer = LBound(a) To UBound(a)
            If a(i).Checked Then
                cval = 1
                Exit For
            End If
        Next
        If cval > 0 Then
            CheckBox26.Enabled = True
        Else
            CheckBox26.Enabled = False
            CheckBox26.Checked = False
        End If
    End Sub
End Class
