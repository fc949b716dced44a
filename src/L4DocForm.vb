' Loads document records from a read-only SQLite database into an array, shows them in a grid, and
' lets the user filter by document type with ten radio buttons that a vertical scroller pages
' through the sorted type list. SetupDBinfo drives the load: CollectInfoFromDB fills OurDocs,
' FillDocTypes builds YourTypeList and labels the buttons, and ShowTypes fills the grid for the
' type at TypesPos. A button click or a scroll changes TypesPos or the scroll offset, then the
' buttons are relabelled and the grid refilled. BuildDocumentDocx writes the same documents into a
' new Word document, grouped by type, with one hyperlink per title. TypesPos, VScrollBar1.Value
' and YourTypeList are the state all these steps share.
Imports System.Text
Imports Microsoft.Office.Interop
Imports System.Data.SQLite
Imports System.IO

Public Class L4DocForm
    ''' <summary>
    ''' One kept row of the DocumentInfo table; dates are kept as the text read from the database,
    ''' and Created or LastAccess stays Nothing when its source columns are null.
    ''' </summary>
    Private Structure LibEntry
        Public Title As String
        Public Type As String
        Public Created As String
        Public LastAccess As String
    End Structure

    ''' <summary>
    ''' Filled by CollectInfoFromDB with slot 0 left empty, so real documents start at index 1 and
    ''' ShowTypes and FillDocTypes loop from 1 to UBound.
    ''' </summary>
    Dim OurDocs() As LibEntry
    Dim Types() As String
    Dim TypesCnt As Integer = 0
    ''' <summary>
    ''' Index into YourTypeList.Types of the selected type; 0 is "All" and shows every document.
    ''' </summary>
    Dim TypesPos As Integer = 0
    Dim GridShowing As Boolean = False

    ''' <summary>
    ''' The ten type buttons in display order; button i shows the type at i plus the scroller value.
    ''' </summary>
    Dim TypeRadioButs() As RadioButton
    Dim CurType As Integer = 0
    'public struct used for type and keywords data
    Public Structure MasterTypeList
        Public Count As Integer
        Public Types() As String
    End Structure
    Dim YourTypeList As MasterTypeList
    '===========
    Dim RadioButPressed As Boolean = False
    Dim CurRes As Integer = 0

    Public Sub SetupDBinfo()
        Dim ourDBfile As String

        ourDBfile = Form1.OurDocDBfname
        '=================
        ' On failure the form hides, and Panel1 stays hidden and disabled.
        If CollectInfoFromDB(ourDBfile) Then
            'get list of doc types
            FillDocTypes(True, True)
            ' ShowTypes reads TypesPos to choose between all documents and one type, so it is
            ' zeroed before the grid fill.
            TypesPos = 0
            TypesCnt = 0
            ShowTypes()
            Panel1.Enabled = True
            '======================
        Else
            Me.Hide()
        End If
    End Sub
    ''' <summary>
    ''' With TypesPos 0 every document is listed and numbered by its array index; otherwise only
    ''' documents whose Type equals the selected type are listed, numbered from 1 in array order.
    ''' E.g. docs 1 to 3 typed Bible, Atlas, Bible with Bible selected give rows numbered 1 and 2
    ''' for docs 1 and 3.
    ''' </summary>
    Private Sub ShowTypes()
        Dim i As Integer
        Dim cntr As Integer
        Dim selType As String
        Dim docType As String
        Dim docTitle As String

        cntr = 1

        DataGridView1.Rows.Clear()
        DataGridView1.RowCount = 1  'added for test only

        ' IIf evaluates both branches, so Types(TypesPos) is read even when TypesPos is 0; slot 0
        ' holds "All", so the read stays in range.
        selType = IIf(TypesPos = 0, "", YourTypeList.Types(TypesPos))
        DataGridView1.AllowUserToAddRows = True
        For i = 1 To UBound(OurDocs)
            docType = OurDocs(i).Type
            docTitle = OurDocs(i).Title
            If TypesPos = 0 Then
                DataGridView1.Rows.Add(i.ToString, docType, docTitle, OurDocs(i).LastAccess, OurDocs(i).Created)
            ElseIf OurDocs(i).Type = selType Then
                DataGridView1.Rows.Add(cntr.ToString, docType, docTitle, OurDocs(i).LastAccess, OurDocs(i).Created)
                cntr = cntr + 1
            End If
        Next i
        DataGridView1.AllowUserToAddRows = False
        ' RowCount = 1 leaves a blank leading row ahead of the added ones; it is hidden rather
        ' than removed when its first cell holds no number.
        If DataGridView1.Rows(0).Cells(0).Value = "" Then
            DataGridView1.Rows(0).Visible = False
        End If
        DataGridView1.Focus()
        GridShowing = True
    End Sub

    ''' <summary>
    ''' Validates the path, opens the file read-only, confirms a DocumentInfo table exists, then
    ''' appends every row not flagged IsDeleted to OurDocs and returns True. Validation failures and
    ''' a missing table return False with the reason in eStr and no message box; runtime errors go
    ''' to ErrHandler, which shows one.
    ''' </summary>
    Private Function CollectInfoFromDB(ByVal dbName As String, Optional ByRef eStr As String = "") As Boolean
        Dim SQLstr As String = ""
        Dim dirInfo As String = ""
        '====
        Dim cmd As SQLite.SQLiteCommand
        Dim conn As New SQLite.SQLiteConnection
        Dim reader As SQLiteDataReader    'faster than dataset
        Dim found As Boolean = False
        '=====
        Dim errDesc As String
        '==============
        Dim ordinal As Int32

        'change UI
        Panel1.Visible = False
        Label4.Text = "Reading DB..."
        Label4.Visible = True
        eStr = ""

        ' Each step sets eStr first so the handler can report which step failed. On any error the
        ' handler shows it, closes reader, disposes cmd, closes conn and returns False.
        On Error GoTo ErrHandler

        'quick test for valid DB
        eStr = "CollectInfoFromDB -- Check for valid DB filename"
        CollectInfoFromDB = False
        If Len(dbName) < 7 Then 'this catches UCase(C:\x.db) which is the shortest found name
            eStr = "Invalid dbName passed."
            Exit Function
        End If

        eStr = "CollectInfoFromDB -- using system to split filename."
        dirInfo = Path.GetFileName(dbName)

        If Len(dirInfo) < 4 Then  'no where near enough length for a valid filename
            eStr = "Missing filename after path."
            Exit Function
        End If
        ' InStr finds ".DB" anywhere in the file name, in any case, so "notes.db" and "notes.dbx"
        ' both pass.
        If InStr(UCase(dirInfo), ".DB") < 1 Then
            eStr = "Invalid file extention."
            Exit Function
        End If

        'look for DB file
        If Dir(dbName, vbNormal) = "" Then
            ' Dir returned an empty string, so no normal file matched the path.
            eStr = "Could not find database file."
            Exit Function
        End If

        ' Access DB file
        eStr = "CollectInfoFromDB -- connecting to DB"
        ' Read Only keeps this load from writing to the document database.
        conn.ConnectionString = "Data Source=" & dbName & ";Read Only=True;"
        eStr = eStr & "  Opening DB"
        conn.Open()

        eStr = "Getting SQLite ver"
        eStr = "creating sql CMD"
        cmd = conn.CreateCommand

        '---  Check for tables
        eStr = "CollectInfoFromDB -- query for table names."
        ' Columns 0 and 1 of sqlite_master are the entry type and name; the scan stops at the
        ' first table named DocumentInfo in any letter case.
        cmd.CommandText = "select * from sqlite_master"
        reader = cmd.ExecuteReader()
        While reader.Read()
            dirInfo = CStr(reader(0))   'gets "type" of entry
            SQLstr = CStr(reader(1))    'gets "name"
            If UCase(dirInfo) = "TABLE" And UCase(SQLstr) = "DOCUMENTINFO" Then
                found = True
                Exit While
            End If
        End While
        ' This exit returns False without a message box, unlike errors routed through ErrHandler.
        If Not found Then
            eStr = "CollectInfoFromDB -- Table: 'DocumentInfo' not found"
            reader.Close()
            cmd.Dispose()
            conn.Close()
            Return False
        End If
        reader.Close()

        '=====
        cmd.CommandText = "select * from DocumentInfo"
        reader = cmd.ExecuteReader()
        eStr = "Prepare to read data from DB"
        ' ReDim OurDocs(0) leaves one empty slot, so the IsNothing branch below is not taken here
        ' and each kept row is appended at UBound + 1, starting at index 1.
        ReDim OurDocs(0)  'reset main docs array
        While reader.Read()
            eStr = "CollectInfoFromDB -- getting data from DB, if column 'IsDeleted'."
            ' CBool on a null IsDeleted value raises a conversion error, which goes to ErrHandler
            ' and fails the whole load.
            If Not CBool(reader("Isdeleted")) Then
                eStr = "CollectInfoFromDB -- check if OurDocs struct is empty."
                If IsNothing(OurDocs) Then
                    eStr = "CollectInfoFromDB -- redim OurDocs(1)."
                    ReDim Preserve OurDocs(1)
                Else
                    eStr = "CollectInfoFromDB -- redim OurDocs(+1)."
                    ReDim Preserve OurDocs(UBound(OurDocs) + 1)
                End If

                dirInfo = CStr(reader("name"))
                eStr = "CollectInfoFromDB -- parse doc type from name."
                ' The type comes from Parse applied to the name column with 2 and the delimiters
                ' space, comma and colon; when Parse returns False the type is "Unknown".
                If Parse(dirInfo, SQLstr, 2, " ,:", False) Then
                    OurDocs(UBound(OurDocs)).Type = SQLstr
                Else
                    OurDocs(UBound(OurDocs)).Type = "Unknown"
                End If
                OurDocs(UBound(OurDocs)).Title = CStr(reader("title"))
                ordinal = reader.GetOrdinal("createddate")
                If Not reader.IsDBNull(ordinal) Then
                    OurDocs(UBound(OurDocs)).Created = CStr(reader("createddate"))
                Else
                    ' A null createddate leaves Created as Nothing and only changes eStr; loading
                    ' continues.
                    eStr = "Error: CreatedDate not found in Documents DB"
                End If
                'last accessed
                ordinal = reader.GetOrdinal("lastaccessed")
                ' LastAccess prefers lastaccessed and falls back to lastmodified; if both are null
                ' it stays Nothing.
                If Not reader.IsDBNull(ordinal) Then
                    OurDocs(UBound(OurDocs)).LastAccess = CStr(reader("lastaccessed"))
                Else
                    ordinal = reader.GetOrdinal("lastmodified")
                    If Not reader.IsDBNull(ordinal) Then
                        OurDocs(UBound(OurDocs)).LastAccess = CStr(reader("lastmodified"))
                    Else
                        eStr = "Error: LastModified not found in Documents DB"
                    End If
                End If
            End If 'not IsDeleted
        End While

        eStr = "CollectInfoFromDB -- Closing DB cmd & conn."
        reader.Close()
        cmd.Dispose()
        conn.Close()
        Return True

ErrHandler:
        eStr = "CollectInfoFromDB: " & eStr

        errDesc = Err.Description
        If Len(errDesc) > 0 Then
            eStr = eStr & vbNewLine & vbNewLine & "Sys Error: " & vbNewLine & errDesc
        End If
        Err.Clear()
        MsgBox(eStr)

        ' reader and cmd are Nothing if the error came before they were created, so each is
        ' checked before closing.
        If Not IsNothing(reader) Then
            reader.Close()
        End If
        If Not IsNothing(cmd) Then
            cmd.Dispose()
        End If
        If Not IsNothing(conn) Then
            conn.Close()
        End If
        Return False
    End Function

    ''' <summary>
    ''' LocTypes rebuilds YourTypeList from OurDocs and InitScroller resizes the scroller to it.
    ''' With both False, as from the scroller handler, it only relabels the ten buttons for the
    ''' current offset and checks the button showing TypesPos.
    ''' </summary>
    Private Sub FillDocTypes(Optional LocTypes As Boolean = False, Optional InitScroller As Boolean = False)
        Dim i As Integer
        Dim h As Integer
        Dim FoundIt As Boolean = False
        Dim foundPos As Integer = 0
        Dim docType As String

        If LocTypes Then  'need to get set of doc types so they can be sorted
            'Zero TypesPos var to be sure it is pointing to "All"  (not processing required here)
            'It will be reset as the doc is saved to HLtags
            TypesPos = 0

            'get list of doc types
            ReDim YourTypeList.Types(0)  'reset
            YourTypeList.Count = 1
            YourTypeList.Types(0) = "All"

            ' Distinct types are gathered in first-seen order by a linear search of the list so
            ' far, then sorted from index 1 for Count - 1 items so "All" stays first. E.g. types
            ' Bible, Atlas, Bible give All, Bible, Atlas, then All, Atlas, Bible.
            For i = 1 To UBound(OurDocs)
                '==== Get *.THM (type) var
                docType = OurDocs(i).Type
                FoundIt = False
                For h = 0 To YourTypeList.Count - 1
                    If YourTypeList.Types(h) = docType Then
                        FoundIt = True
                        Exit For
                    End If
                Next h
                If Not FoundIt Then
                    ReDim Preserve YourTypeList.Types(YourTypeList.Count)
                    YourTypeList.Types(YourTypeList.Count) = docType
                    YourTypeList.Count += 1
                End If
            Next i
            'sort list of doc types, "All" staying in slot 0
            Array.Sort(YourTypeList.Types, 1, YourTypeList.Count - 1)
            FoundIt = False
        End If  'end LocTypes

        ' Built on the first call only.
        If TypeRadioButs Is Nothing Then
            TypeRadioButs = New System.Windows.Forms.RadioButton() {RadioButton1, RadioButton2, _
                RadioButton3, RadioButton4, RadioButton5, _
                RadioButton6, RadioButton7, RadioButton8, RadioButton9, RadioButton10}
        End If

        'now set labels & buttons
        For i = 0 To UBound(TypeRadioButs)
            ' Positions past the end of the list are hidden; with 4 types and offset 0, buttons 0
            ' to 3 show and 4 to 9 are hidden.
            If i + VScrollBar1.Value < YourTypeList.Count Then
                TypeRadioButs(i).Text = YourTypeList.Types(i + VScrollBar1.Value)
                If i + VScrollBar1.Value = TypesPos Then
                    FoundIt = True
                    foundPos = i
                End If
                TypeRadioButs(i).Visible = True
                TypeRadioButs(i).Checked = False
            Else
                TypeRadioButs(i).Visible = False
            End If
        Next
        If FoundIt Then
            TypeRadioButs(foundPos).Checked = True
        End If

        If InitScroller Then
            ' E.g. with 14 types Maximum is 14 - 10 = 4; with SmallChange and LargeChange at 1 the
            ' user can reach 4, where the buttons show types 4 to 13. With 10 or fewer types the
            ' scroller is hidden.
            If YourTypeList.Count <= UBound(TypeRadioButs) + 1 Then
                VScrollBar1.Visible = False
                VScrollBar1.Value = 0
            Else
                VScrollBar1.SmallChange = 1
                VScrollBar1.LargeChange = 1
                VScrollBar1.Maximum = YourTypeList.Count - (UBound(TypeRadioButs) + 1)
                VScrollBar1.Minimum = 0
                ' If this changes Value, ValueChanged runs FillDocTypes(False), which relabels the
                ' buttons for offset 0.
                VScrollBar1.Value = 0
                VScrollBar1.Visible = True
            End If
        End If

        Panel1.Visible = True
        Label4.Visible = False
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Handles all ten buttons. The button index comes from matching the sender's name against
    ''' RadioButton1 to RadioButton10, and an unmatched name leaves index 0. TypesPos becomes index
    ''' plus scroll offset, capped at the last type. E.g. RadioButton3 (index 2) at offset 4 selects
    ''' type 6. The buttons and grid are then refreshed.
    ''' </summary>
    Private Sub RadioButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.Click, RadioButton2.Click, RadioButton8.Click, RadioButton7.Click, RadioButton6.Click, RadioButton5.Click, RadioButton4.Click, RadioButton3.Click, RadioButton10.Click, RadioButton9.Click
        Dim hitPos As Integer = 0
        Dim i As Integer

        RadioButPressed = True
        For i = 0 To UBound(TypeRadioButs)
            If sender.name = "RadioButton" & i + 1 Then
                hitPos = i
                Exit For
            End If
        Next i
        If hitPos >= 0 Then
            '=========   THE BASIS OF NEW POS CALC  ===============
            TypesPos = IIf((hitPos + VScrollBar1.Value) > (YourTypeList.Count - 1), YourTypeList.Count - 1, hitPos + VScrollBar1.Value)
            CurRes = 0
        End If
        UpdateRadioTypes()
        'get list of res based on resource selected
        Call ShowTypes()
    End Sub

    ''' <summary>
    ''' Relabels the ten buttons for the current offset without hiding any; positions past the end
    ''' are clamped to the last type, so surplus buttons repeat its name.
    ''' </summary>
    Private Sub UpdateRadioTypes()
        Dim lastSelType As Integer = 0
        Dim Pos As Integer
        Dim typeStr As String
        Dim i As Integer
        '=========   UPDATES buttons on FORM   ==========
        For i = 0 To UBound(TypeRadioButs)  'do so when ready
            Pos = IIf((i + VScrollBar1.Value) > (YourTypeList.Count - 1), YourTypeList.Count - 1, i + VScrollBar1.Value)
            typeStr = YourTypeList.Types(Pos)
            TypeRadioButs(i).Text = typeStr     'this one
            TypeRadioButs(i).Checked = False
            ' Matches by slot, so the checked button is the one showing the selected type, never a
            ' padded one. If that type is scrolled out of view, lastSelType stays 0 and the first
            ' button is checked.
            If i + VScrollBar1.Value = TypesPos Then
                lastSelType = i
            End If
        Next i
        If lastSelType >= 0 Then
            TypeRadioButs(lastSelType).Checked = True
        End If
    End Sub

    ''' <summary>
    ''' UBound(TypeRadioButs) is 9. When 9 + Value exceeds Count the offset is pulled back to Count
    ''' - 9, which raises this event again; otherwise a non-negative offset relabels the buttons.
    ''' With 14 types, Value 4 gives 13 and is accepted.
    ''' </summary>
    Private Sub VScrollBar1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles VScrollBar1.ValueChanged
        'modifies display of keywords if scroller is selected
        'maked sure we are not going past end or vert scroller for some reason
        If (UBound(TypeRadioButs) + VScrollBar1.Value) > YourTypeList.Count Then
            VScrollBar1.Value = YourTypeList.Count - UBound(TypeRadioButs)
        ElseIf VScrollBar1.Value >= 0 And (UBound(TypeRadioButs) + (VScrollBar1.Value)) <= YourTypeList.Count Then
            FillDocTypes(False)
        End If
    End Sub
    ''' <summary>
    ''' Each wheel event moves the offset one step, whatever the size of Delta; up stops at 0 and
    ''' down at Maximum.
    ''' </summary>
    Private Sub VScrollBar1_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles VScrollBar1.MouseWheel
        'allows user to scroll using mouse balls (if they have one)
        If e.Delta > 0 Then 'time to scroll up
            If VScrollBar1.Value - VScrollBar1.SmallChange >= 0 Then
                VScrollBar1.Value -= VScrollBar1.SmallChange
            Else
                If VScrollBar1.Value - 1 >= 0 Then
                    VScrollBar1.Value -= 1
                End If
            End If
        Else 'time to scroll down
            If VScrollBar1.Value + VScrollBar1.SmallChange <= VScrollBar1.Maximum Then
                VScrollBar1.Value = VScrollBar1.Value + VScrollBar1.SmallChange
            Else
                If VScrollBar1.Value + 1 <= VScrollBar1.Maximum Then
                    VScrollBar1.Value = VScrollBar1.Value + 1
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Builds a Word document for TypesPos 0 covering every type after "All", otherwise only the
    ''' selected type. Each type gets a bold heading and its titles in sorted order, each a
    ''' hyperlink. Word is shown when done, or quit unsaved on cancel. It runs only when OurDocs
    ''' holds documents and the list has at least two types besides "All".
    ''' </summary>
    Private Sub BuildDocumentDocx() Handles Button12.Click
        Dim i As Integer
        Dim h As Integer
        Dim SrcdDoc As String
        Dim hexBytes As String
        Dim Charval As Integer, z As Integer
        Dim j As Integer
        Dim L4Char As String

        Dim hexval As String

        Dim wrdApp As Word.Application
        Dim wrdDoc As Word.Document
        Dim startPos As Integer = 1
        Dim wrdPrgrf As Word.Paragraph
        Dim endPos As Integer = 0

        '=== vars for parsing & UTF-8 codding ===
        Dim tmpStr As String
        Dim myUTF8 As New UTF8Encoding()
        Dim encodedBytes() As Byte
        Dim Location As String = ""


        If IsNothing(OurDocs) Then Exit Sub

        If UBound(OurDocs) < 1 Then Exit Sub

        If YourTypeList.Count < 3 Then Exit Sub

        On Error GoTo ErrHandler

        'init dbAccess to show building docx file
        DialogSplashscreen.Label2.Text = ""
        DialogSplashscreen.InitialSetup(False, True)
        Form1.DoCancel = False
        DialogSplashscreen.Show()
        DialogSplashscreen.Refresh()
        Button12.Visible = False

        Me.Enabled = False
        Location = "Creating Word app"
        ' CreateObject starts a Word instance through COM; it is not visible until made visible at
        ' the end.
        wrdApp = CreateObject("Word.Application")
        wrdDoc = wrdApp.Documents.Add()

        If TypesPos = 0 Then   'All types
            startPos = 1
            ' Types is sized to exactly Count entries, so UBound is the last type.
            endPos = UBound(YourTypeList.Types)
        Else
            startPos = TypesPos
            endPos = TypesPos
        End If

        For i = startPos To endPos
            'find type selected
            Location = "Adding doc type paragraph"
            wrdPrgrf = wrdDoc.Content.Paragraphs.Add
            wrdPrgrf.Range.Text = YourTypeList.Types(i)
            wrdPrgrf.Range.Bold = True
            wrdPrgrf.Range.InsertAfter(vbNewLine & vbNewLine)


            Location = "Sorting docs per Type"
            Dim DocTitles() As String
            ' ReDim to -1 gives an empty array, so UBound stays below 0 when no title matches.
            ReDim DocTitles(-1)
            For h = LBound(OurDocs) To UBound(OurDocs)
                If OurDocs(h).Type = YourTypeList.Types(i) Then
                    ReDim Preserve DocTitles(UBound(DocTitles) + 1)
                    DocTitles(UBound(DocTitles)) = OurDocs(h).Title
                End If
            Next
            'skip this type, no matching docs found
            If UBound(DocTitles) < 0 Then
                Continue For  'exit this doc type (not likely to happen)
            End If

            System.Array.Sort(DocTitles)
            DialogSplashscreen.Label2.Text = "Adding L4 docs for type: " & YourTypeList.Types(i)
            DialogSplashscreen.Refresh()

            ' The delay runs only before the first type; DoEvents then lets the splash screen
            ' handle input so Form1.DoCancel can be checked.
            If i = startPos Then Call msecDelay(150) 'short delay each round
            System.Windows.Forms.Application.DoEvents()  'risky, if used too often

            If Form1.DoCancel Then
                Exit For
            End If


            For h = LBound(DocTitles) To UBound(DocTitles)
                Location = "Adding doc title for Type: " & YourTypeList.Types(i) & " for title #" _
                        & h.ToString & " of " & UBound(DocTitles).ToString

                SrcdDoc = DocTitles(h)
                tmpStr = ""
                ' A trailing carriage return is dropped before trimming, so such a title encodes
                ' the same as without it.
                If Mid(SrcdDoc, Len(SrcdDoc), 1) = vbCr Then 'trap for cr before nl
                    SrcdDoc = Mid(SrcdDoc, 1, (Len(SrcdDoc) - 1))
                End If
                SrcdDoc = Trim(SrcdDoc)

                ' Spaces become "_", digits and "-" stay, characters from "A" to "~" stay, and any
                ' other character becomes "$" plus hex. E.g. "Ben's 2" becomes "Ben$27s_2", and
                ' "é" (233) becomes "$E9".
                For j = 1 To Len(SrcdDoc)
                    L4Char = Mid(SrcdDoc, j, 1)
                    If L4Char = " " Then
                        tmpStr = tmpStr & "_"  'deprecated, use to split items (but for docs?)
                    ElseIf IsNumeric(L4Char) Or L4Char = "-" Then
                        tmpStr = tmpStr & L4Char
                    ElseIf Asc(L4Char) < Asc("A") Or AscW(L4Char) > Asc("~") Then
                        Charval = AscW(L4Char)
                        If Charval > 255 Then
                            ' Code points above 255 are hex-encoded per UTF-8 byte; e.g. Greek
                            ' alpha, U+03B1, gives bytes CE and B1, so "$CE$B1".
                            encodedBytes = myUTF8.GetBytes(L4Char)

                            hexBytes = ""
                            For z = LBound(encodedBytes) To UBound(encodedBytes)
                                hexBytes = hexBytes & "$" & Trim(Hex(encodedBytes(z)))
                            Next z
                            tmpStr = tmpStr & hexBytes
                        Else
                            ' Hex writes no leading zero, so a tab becomes "$9", not "$09".
                            hexval = Hex(AscW(L4Char))
                            tmpStr = tmpStr & "$" & Trim(hexval)
                        End If
                    Else
                        tmpStr = tmpStr & L4Char
                    End If
                Next j

                wrdPrgrf = wrdDoc.Content.Paragraphs.Add
                wrdPrgrf.Range.Bold = False
                ' The visible text is the untrimmed title, while the link address is "logos4:"
                ' plus the type, ";title=" and the encoded title.
                wrdPrgrf.Range.Text = DocTitles(h)
                SrcdDoc = "logos4:" & YourTypeList.Types(i) & _
                          ";title=" & tmpStr
                wrdDoc.Hyperlinks.Add(wrdPrgrf.Range, SrcdDoc)
                wrdPrgrf.Range.InsertAfter(vbNewLine)
            Next
            ' wrdPrgrf still refers to the last title paragraph, so two blank lines follow each
            ' type's list; types skipped by Continue For get none.
            wrdPrgrf.Range.InsertAfter(vbNewLine)
            wrdPrgrf.Range.InsertAfter(vbNewLine)
        Next

        DialogSplashscreen.Hide()
        Me.Show()

        ' A cancel can end the type loop early; Word is then quit without saving instead of shown.
        If Form1.DoCancel Then
            Location = "Quiting Word app"
            wrdApp.Quit(False)
        Else
            Location = "Activating Word app"
            wrdApp.Visible = True
            wrdApp.Activate()
        End If
        Button12.Visible = True
        Me.Enabled = True

        Exit Sub

ErrHandler:
        ' Only this build stops: Word is closed unsaved, as on cancel, and the form is usable again.
        Location = "BuildDocumentDocx: " & Location
        MsgBox(Location)
        If Not IsNothing(wrdApp) Then wrdApp.Quit(False)
        DialogSplashscreen.Hide()
        Button12.Visible = True
        Me.Enabled = True

    End Sub

    ''' <summary>
    ''' E.g. "a", tab, "b" with the default becomes "a  b"; an empty Dest gives "".
    ''' </summary>
    Private Function ReplaceTabs(ByVal Dest As String, Optional ByVal ReplacementChars As String = "  ") As String
        'cycles through text replacing embedded tabs with specified string
        Dim OutStr As String = ""
        Dim i As Integer
        Dim L4Char As String

        For i = 1 To Len(Dest)
            L4Char = Mid(Dest, i, 1)
            If L4Char = vbTab Then
                OutStr = OutStr & ReplacementChars
            Else
                OutStr = OutStr & L4Char
            End If
        Next i

        Return OutStr
    End Function
End Class
