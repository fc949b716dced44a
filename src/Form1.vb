Imports System.Data.SQLite
Imports System.IO

''' <summary>
''' The main window: finds the host's user folders, reads the chosen folder's catalog, lists its
''' books, collects the titles to build in TextBox1 and opens the other forms.
''' </summary>
Public Class Form1

    ''' <summary>
    ''' One book of the catalog. Several authors or publishers are tab-separated; Tags runs from 1,
    ''' slot 0 empty.
    ''' </summary>
    Public Structure CatalogEntry
        Public ResourceId As String
        Public Title As String
        Public Authors As String
        Public Publisher As String
        Public PubDate As String
        Public Type As String
        Public Series As String
        Public Desc As String
        Public Tags() As String
        Public CoverFile As String
    End Structure

    ''' <summary>
    ''' The books from index 1; slot 0 stays empty.
    ''' </summary>
    Public mCatalog() As CatalogEntry = New CatalogEntry(0) {}
    ''' <summary>
    ''' The copy of the user's DocumentInfo.db that L4DocForm opens.
    ''' </summary>
    Public OurDocDBfname As String = ""
    ''' <summary>
    ''' Set by the progress dialog's Cancel to stop a build.
    ''' </summary>
    Public DoCancel As Boolean = False

    ''' <summary>
    ''' The program's working folder, where the databases are copied to be read.
    ''' </summary>
    Private ReadOnly WorkDir As String = Path.Combine(Path.GetTempPath(), "L4Bibl2")

    Private Function CopyName(ByVal Catalog As Boolean) As String
        Return Path.Combine(WorkDir, If(Catalog, "catalog.db", "DocumentInfo.db"))
    End Function

    ''' <summary>
    ''' The current user folder's LibraryCatalog folder, which holds catalog.db and Covers.
    ''' </summary>
    Private Function CatalogFolder() As String
        Return Path.Combine(logosUser.L4RegPath, "Data", logosUser.L4SpecialFolderData, "LibraryCatalog")
    End Function

    ''' <summary>
    ''' Every folder under an edition's Data folder is one of its user folders.
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim users As New List(Of LogosRegUser)
        For Each edition As String In {"Logos4", "Verbum"}
            Dim installPath As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), edition) & Path.DirectorySeparatorChar
            If Directory.Exists(installPath & "Data") Then
                For Each folder As String In Directory.GetDirectories(installPath & "Data").OrderBy(Function(f) f)
                    users.Add(New LogosRegUser With {.Name = Path.GetFileName(folder), .InstallPath = installPath, .IsLogos = edition = "Logos4"})
                Next
            End If
        Next
        logosUser.LogosRegUsers = users.ToArray()
    End Sub

    Private Sub Form1_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        OpenForm2(True)
    End Sub

    ''' <summary>
    ''' Opens the account dialog on an edition; the current folder is kept for its Cancel.
    ''' </summary>
    Private Sub OpenForm2(ByVal logos As Boolean)
        logosUser.PrevLresIdx = logosUser.LogosResIdx
        logosUser.LresChanged = False
        If logos Then Form2.LogosRbut1.Checked = True Else Form2.LogosRbut2.Checked = True
        Form2.InitStuff()
        Form2.Show()
    End Sub

    Private Sub RadioButton2_Click(sender As Object, e As EventArgs) Handles RadioButton2.Click, RadioButton3.Click
        OpenForm2(sender Is RadioButton2)
    End Sub

    ''' <summary>
    ''' Checks the edition of the current user folder and shows the folder's name beside it.
    ''' </summary>
    Public Sub UpdateLogosRbuts()
        RadioButton2.Text = "Logos"
        RadioButton3.Text = "Verbum"
        If logosUser.LogosResIdx > UBound(logosUser.LogosRegUsers) Then Exit Sub
        With logosUser.LogosRegUsers(logosUser.LogosResIdx)
            Dim rb As RadioButton = If(.IsLogos, RadioButton2, RadioButton3)
            rb.Text &= "_" & .Name
            rb.Checked = True
        End With
    End Sub

    ''' <summary>
    ''' Copies the user's catalog (True) or document list (False) to the working folder, so that
    ''' only copies are read; False also points OurDocDBfname at its copy. A missing file leaves no
    ''' copy behind and is told in msgTxt.
    ''' </summary>
    Public Sub GetCopyOfDB(ByVal Catalog As Boolean, ByRef msgTxt As String)
        Dim source As String = If(Catalog, Path.Combine(CatalogFolder(), "catalog.db"), logosUser.L4DocDBfname)
        Dim copy As String = CopyName(Catalog)
        Directory.CreateDirectory(WorkDir)
        File.Delete(copy)
        If File.Exists(source) Then
            File.Copy(source, copy)
        Else
            msgTxt = "Could not find " & source
        End If
        If Not Catalog Then OurDocDBfname = copy
    End Sub

    ''' <summary>
    ''' Reads the copied catalog into mCatalog and the number of its books into logosUser.mCnt, 0
    ''' when it cannot be read, as msgTxt then tells; ShowErrors also shows that in a message.
    ''' </summary>
    Public Sub ReadlibraryInfoFromCatalogDB(ByRef msgTxt As String, ByVal ShowErrors As Boolean)
        Dim books As New List(Of CatalogEntry) From {New CatalogEntry}
        Dim covers As String = Path.Combine(CatalogFolder(), "Covers")
        Try
            Using conn As New SQLiteConnection("Data Source=" & CopyName(True) & ";Read Only=True;")
                conn.Open()
                Using cmd As SQLiteCommand = conn.CreateCommand()
                    cmd.CommandText = "SELECT RecordId, IFNULL(ResourceId, ''), IFNULL(Title, ''), IFNULL(Authors, ''), IFNULL(Publishers, ''), " &
                        "IFNULL(PublicationDate, ''), IFNULL(Type, ''), IFNULL(Series, ''), IFNULL(Description, ''), IFNULL(Tags, '') FROM Records ORDER BY Title"
                    Using reader As SQLiteDataReader = cmd.ExecuteReader()
                        While reader.Read()
                            Dim tags As String = CStr(reader(9))
                            books.Add(New CatalogEntry With {.ResourceId = CStr(reader(1)), .Title = CStr(reader(2)),
                                .Authors = CStr(reader(3)), .Publisher = CStr(reader(4)), .PubDate = CStr(reader(5)),
                                .Type = CStr(reader(6)), .Series = CStr(reader(7)), .Desc = CStr(reader(8)),
                                .Tags = If(tags = "", "", vbTab & tags).Split(ControlChars.Tab),
                                .CoverFile = Path.Combine(covers, CStr(reader(0)) & ".png")})
                        End While
                    End Using
                End Using
            End Using
        Catch ex As Exception
            books.RemoveRange(1, books.Count - 1)
            msgTxt = "Could not read the library catalog: " & ex.Message
            If ShowErrors Then MsgBox(msgTxt)
        End Try
        mCatalog = books.ToArray()
        logosUser.mCnt = books.Count - 1
    End Sub

    ''' <summary>
    ''' Puts a button for each of the catalog's types, sorted, after RadioButton1, and checks
    ''' RadioButton1.
    ''' </summary>
    Public Sub FindCatalogTypes(ByRef msgTxt As String)
        Do While FlowLayoutPanel1.Controls.Count > 1
            FlowLayoutPanel1.Controls(1).Dispose()
        Loop
        For Each typeName As String In mCatalog.Skip(1).Select(Function(b) b.Type).Distinct().OrderBy(Function(t) t)
            Dim rb As New RadioButton With {.Text = typeName, .AutoSize = True}
            AddHandler rb.CheckedChanged, AddressOf RadioButton1_CheckedChanged
            AddHandler rb.Click, AddressOf RadioButton1_Click
            FlowLayoutPanel1.Controls.Add(rb)
        Next
        RadioButton1.Checked = True
    End Sub

    ''' <summary>
    ''' The checked type button puts the catalog indexes of its books into logosUser.CurPicArray:
    ''' every book for RadioButton1, else the books of that type.
    ''' </summary>
    Public Sub RadioButton1_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton1.CheckedChanged
        Dim rb As RadioButton = sender
        If Not rb.Checked Then Exit Sub
        logosUser.CurPicArray = Enumerable.Range(1, UBound(mCatalog)).Where(Function(i) rb Is RadioButton1 OrElse mCatalog(i).Type = rb.Text).ToArray()
    End Sub

    Private Sub RadioButton1_Click(sender As Object, e As EventArgs) Handles RadioButton1.Click
        FillInBookInfo("")
    End Sub

    ''' <summary>
    ''' Lists the books of logosUser.CurPicArray with their covers, titles, authors and types.
    ''' </summary>
    Public Sub FillInBookInfo(ByRef msgTxt As String)
        ListView1.BeginUpdate()
        ListView1.Items.Clear()
        ImageList1.Images.Clear()
        For Each idx As Integer In logosUser.CurPicArray
            With mCatalog(idx)
                If File.Exists(.CoverFile) Then ImageList1.Images.Add(idx.ToString(), Image.FromFile(.CoverFile))
                Dim item As ListViewItem = ListView1.Items.Add(.Title, idx.ToString())
                item.SubItems.Add(.Authors.Replace(vbTab, "; "))
                item.SubItems.Add(.Type)
                item.Tag = idx
            End With
        Next
        ListView1.EndUpdate()
    End Sub

    ''' <summary>
    ''' A double-clicked book's title goes into TextBox1 as a line of its own.
    ''' </summary>
    Private Sub ListView1_DoubleClick(sender As Object, e As EventArgs) Handles ListView1.DoubleClick
        If ListView1.SelectedItems.Count = 0 Then Exit Sub
        If TextBox1.Text <> "" AndAlso Not TextBox1.Text.EndsWith(vbLf) Then TextBox1.AppendText(vbCrLf)
        TextBox1.AppendText(mCatalog(ListView1.SelectedItems(0).Tag).Title & vbCrLf)
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        BuildForm.StartStopTimer(True)
        BuildForm.Show()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        L4DocForm.Show()
        L4DocForm.SetupDBinfo()
    End Sub

End Class
