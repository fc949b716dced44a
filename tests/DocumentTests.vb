Imports System.Data.SQLite
Imports System.IO
Imports L4_Bibl2

''' <summary>
''' The documents list (L4DocForm) and its Build Docx.
''' </summary>
Public Class DocumentTests

    ''' <summary>
    ''' Points Form1 at a copy of the sample DocumentInfo.db with one more document.
    ''' </summary>
    Private Shared Sub UseCopyWith(name As String, title As String)
        ' Copies the sample database over extra.db and inserts one listed document, with IsDeleted
        ' 0 and the name and title passed as parameters; then it points Form1 at the copy.
        Dim copy As String = Path.Combine(Path.GetTempPath(), "L4Bibl2", "extra.db")
        File.Copy(Path.Combine(Path.GetTempPath(), "L4Bibl2", "DocumentInfo.db"), copy, True)
        Using conn As New SQLiteConnection("Data Source=" & copy)
            conn.Open()
            Using cmd As New SQLiteCommand("insert into DocumentInfo (Name, Title, CreatedDate, IsDeleted) values (@name, @title, '2024-05-01T10:00:00Z', 0)", conn)
                cmd.Parameters.AddWithValue("@name", name)
                cmd.Parameters.AddWithValue("@title", title)
                cmd.ExecuteNonQuery()
            End Using
        End Using
        Forms.Form1.OurDocDBfname = copy
    End Sub

    Private Shared Function VisibleTitles() As List(Of String)
        ' The grid keeps the title in column 2; type filtering hides rows rather than removing
        ' them, so only the visible ones are read.
        Return Forms.L4DocForm.DataGridView1.Rows.Cast(Of DataGridViewRow).Where(Function(r) r.Visible).Select(Function(r) CStr(r.Cells(2).Value)).ToList()
    End Function

    <Fact>
    Public Sub TheListIsReadFromTheCopyAndATypeFiltersIt()
        OnUi(Sub()
                 ChooseFolder("JohnDoe")
                 ' Choosing JohnDoe points the document database path at the temporary copy.
                 Assert.Equal(Path.Combine(Path.GetTempPath(), "L4Bibl2", "DocumentInfo.db"), Forms.Form1.OurDocDBfname)
                 Forms.Form1.Button2.PerformClick()
                 With Forms.L4DocForm
                     Assert.True(.Visible)
                     ' The sample holds 13 listed documents, and "Old draft notes" is not among
                     ' them.
                     Assert.Equal(13, VisibleTitles().Count)
                     Assert.DoesNotContain("Old draft notes", VisibleTitles())
                     Dim prayers As DataGridViewRow = .DataGridView1.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells(2).Value) = "Family prayers")
                     Assert.Equal("2024-02-20T20:15:00Z", prayers.Cells(3).Value)
                     ' There are twelve types and nine slots after "All", so the scroll maximum is
                     ' 12 − 9 = 3. At Value 3, RadioButton8 shows the type three places further
                     ' on, "Unknown".
                     Assert.True(.VScrollBar1.Visible)
                     Assert.Equal(3, .VScrollBar1.Maximum)
                     Assert.Equal({"All", "Canvas", "Clippings", "Handout", "Notes", "PassageList", "PrayerList", "ReadingPlan", "SentenceDiagram", "SermonDocument"},
                                  { .RadioButton1, .RadioButton2, .RadioButton3, .RadioButton4, .RadioButton5, .RadioButton6, .RadioButton7, .RadioButton8, .RadioButton9, .RadioButton10}.Select(Function(r) r.Text))
                     ' RadioButton5 is "Notes", which leaves its two documents visible in grid
                     ' order.
                     .RadioButton5.PerformClick()
                     Assert.Equal({"Sermon notes on John 3", "Acts 2:1 study"}, VisibleTitles())
                     .VScrollBar1.Value = 3
                     Assert.Equal("Unknown", .RadioButton8.Text)
                     ' Button1 closes the documents list.
                     .Button1.PerformClick()
                 End With
             End Sub)
    End Sub

    <Fact>
    Public Sub AMissingOrUnreadableDatabaseHidesTheForm()
        OnUi(Sub()
                 ChooseFolder("JohnDoe")
                 ' A missing file hides the form without any message, while an unreadable file
                 ' gives one message prefixed "CollectInfoFromDB: ".
                 Forms.Form1.OurDocDBfname = Path.Combine(Path.GetTempPath(), "L4Bibl2", "missing.db")
                 Assert.Empty(Answering(Sub() Forms.Form1.Button2.PerformClick()))
                 Assert.False(Forms.L4DocForm.Visible)
                 Dim broken As String = Path.Combine(Path.GetTempPath(), "L4Bibl2", "broken.db")
                 File.WriteAllText(broken, "not a database, only text that is long enough to be read")
                 Forms.Form1.OurDocDBfname = broken
                 Dim said As List(Of String) = Answering(Sub() Forms.Form1.Button2.PerformClick())
                 Assert.StartsWith("CollectInfoFromDB: ", Assert.Single(said))
                 Assert.False(Forms.L4DocForm.Visible)
             End Sub)
    End Sub

    <Fact>
    Public Sub BuildDocxWritesABoldHeadingPerTypeAndASortedLinkPerTitle()
        OnUi(Sub()
                 ChooseFolder("JohnDoe")
                 Forms.Form1.Button2.PerformClick()
                 ' Button12 builds the document, which is captured from the console: one bold
                 ' heading for each of the 12 types and one link for each of the 13 documents.
                 Dim lines() As String = Printed(Sub() Forms.L4DocForm.Button12.PerformClick()).Split(vbLf)
                 Assert.Equal(12, lines.Count(Function(l) l.StartsWith("**")))
                 Assert.Equal(13, lines.Count(Function(l) l.StartsWith("[")))
                 Dim notes As Integer = Array.IndexOf(lines, "**Notes**")
                 ' Within a type the titles are sorted, so Acts comes before Sermon; in the link,
                 ' spaces become underscores and the colon is written "$3A".
                 Assert.Equal({"[Acts 2:1 study](logos4:Notes;title=Acts_2$3A1_study)", "[Sermon notes on John 3](logos4:Notes;title=Sermon_notes_on_John_3)"},
                              lines.Skip(notes).Where(Function(l) l.StartsWith("[")).Take(2))
                 Assert.Contains("[Untitled document](logos4:Unknown;title=Untitled_document)", lines)
                 ' After a build the splash screen is hidden and the list form is enabled again.
                 Assert.False(Forms.DialogSplashscreen.Visible)
                 Assert.True(Forms.L4DocForm.Enabled)
                 Forms.L4DocForm.Button1.PerformClick()
             End Sub)
    End Sub

    <Fact>
    Public Sub ATypeBeforeAllIsBuiltAndABuildErrorStopsOnlyTheBuild()
        OnUi(Sub()
                 ChooseFolder("JohnDoe")
                 ' The type is the second colon-separated piece of Name; "Addendum" sorts before
                 ' "Canvas", so it takes the first slot after "All" and gets its own heading.
                 UseCopyWith("Document:Addendum:0015", "Appendix to the study")
                 Forms.Form1.Button2.PerformClick()
                 With Forms.L4DocForm
                     Assert.Equal({"All", "Addendum", "Canvas"}, { .RadioButton1.Text, .RadioButton2.Text, .RadioButton3.Text})
                     Assert.Contains("**Addendum**", Printed(Sub() .Button12.PerformClick()).Split(vbLf))
                     .Button1.PerformClick()
                 End With
                 ' A Notes document with an empty title makes the build fail: it prints nothing
                 ' and gives one message, the splash closes, and the form and Button12 come back.
                 UseCopyWith("Document:Notes:0016", "")
                 Forms.Form1.Button2.PerformClick()
                 Dim said As List(Of String) = Nothing
                 Assert.Equal("", Printed(Sub() said = Answering(Sub() Forms.L4DocForm.Button12.PerformClick())))
                 Assert.StartsWith("BuildDocumentDocx: Adding doc title for Type: Notes", Assert.Single(said))
                 Assert.False(Forms.DialogSplashscreen.Visible)
                 Assert.True(Forms.L4DocForm.Enabled)
                 Assert.True(Forms.L4DocForm.Button12.Visible)
                 Forms.L4DocForm.Button1.PerformClick()
             End Sub)
    End Sub

    <Fact>
    Public Sub CancelStopsTheBuildAndClosesWordUnsaved()
        OnUi(Sub()
                 ChooseFolder("JohnDoe")
                 Forms.Form1.Button2.PerformClick()
                 ' onTick presses the splash's Cancel while it is shown; DoCancel then stays set
                 ' and nothing is printed.
                 Dim doc As String = Printed(Sub() Answering(Sub() Forms.L4DocForm.Button12.PerformClick(),
                                                             Sub()
                                                                 If Forms.DialogSplashscreen.Visible Then Forms.DialogSplashscreen.Cancel_Button.PerformClick()
                                                             End Sub))
                 Assert.True(Forms.Form1.DoCancel)
                 Assert.Equal("", doc)
                 Assert.True(Forms.L4DocForm.Button12.Visible)
                 Forms.L4DocForm.Button1.PerformClick()
             End Sub)
    End Sub

End Class
