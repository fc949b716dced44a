Imports L4_Bibl2

''' <summary>
''' The start, the account dialog (Form2) and the catalog in Form1.
''' </summary>
Public Class AccountTests

    ''' <summary>
    ''' The Started flag in Start stays set for the whole run, so Form2First holds what the first
    ''' call to Start in the run saw, whichever test made it; calling Start again here changes
    ''' nothing.
    ''' </summary>
    <Fact>
    Public Sub StartOpensTheAccountDialogBeforeTheMainWindow()
        OnUi(Sub()
                 Start()
                 Assert.True(Form2First)
             End Sub)
    End Sub

    <Fact>
    Public Sub OkOnAFolderWithBooksLoadsItsCatalog()
        OnUi(Sub()
                 ' ChooseFolder reopens Form2 from Form1's edition button only when Form2 is
                 ' closed, picks the folder by its index in UserFolderCbox, and presses OK.
                 ChooseFolder("JohnDoe")
                 With Forms.Form1
                     Assert.True(.Visible)
                     Assert.False(Forms.Form2.Visible)
                     ' The sample JohnDoe folder holds ten books, so the count of loaded books and
                     ' the ListView row count below both expect 10.
                     Assert.Equal(10, Module1.logosUser.mCnt)
                     ' Entry 0 of mCatalog carries no Title; CatalogIndex searches the whole array
                     ' by exact title, so it never returns 0 for a real book.
                     Assert.Null(.mCatalog(0).Title)
                     Dim john As Form1.CatalogEntry = .mCatalog(CatalogIndex("The Gospel according to John"))
                     ' The stored tags begin with an empty string and keep the colon; a book
                     ' without tags gives just {""}, and ConvertTags later turns these into
                     ' printable text.
                     Assert.Equal({"", "Gospels:John", "favorite"}, john.Tags)
                     ' The catalog keeps publishers tab-separated, and ConvertPublisher joins them
                     ' with "; " for printing.
                     Assert.Equal("Eerdmans" & vbTab & "Apollos", john.Publisher)
                     Assert.Equal({""}, .mCatalog(CatalogIndex("Genesis 1-15")).Tags)
                     ' The type buttons are "All books" followed by the types in alphabetical
                     ' order.
                     Assert.Equal({"All books", "Bible", "Commentary", "Encyclopedia", "Monograph"},
                                  .FlowLayoutPanel1.Controls.Cast(Of Control).Select(Function(c) c.Text))
                     Assert.Equal(10, .ListView1.Items.Count)
                     Assert.True(.RadioButton2.Checked)
                     ' The edition button's text is its prefix joined by an underscore to the
                     ' chosen folder name.
                     Assert.Equal("Logos_JohnDoe", .RadioButton2.Text)
                 End With
             End Sub)
    End Sub

    <Fact>
    Public Sub EachEditionListsItsOwnUserFolders()
        OnUi(Sub()
                 ChooseFolder("JohnDoe")
                 ' With Form2 closed, clicking the other edition's button reopens Form2 and lists
                 ' only that edition's folders.
                 Forms.Form1.RadioButton3.PerformClick()
                 Assert.Equal({"MaryRoe"}, Forms.Form2.UserFolderCbox.Items.Cast(Of String))
                 Assert.Equal("MaryRoe", Forms.Form2.prgmLabel.Text)
                 ' Checking the first edition's button in Form2 refills the combo with that
                 ' edition's folders.
                 Forms.Form2.LogosRbut1.Checked = True
                 Assert.Equal({"JohnDoe", "NewUser"}, Forms.Form2.UserFolderCbox.Items.Cast(Of String))
                 ' Form2 is still open here, so ChooseFolder switches LogosRbut2 instead of
                 ' clicking Form1.
                 ChooseFolder("MaryRoe", False)
                 Assert.Equal(3, Module1.logosUser.mCnt)
                 Assert.True(Forms.Form1.RadioButton3.Checked)
                 Assert.Equal("Verbum_MaryRoe", Forms.Form1.RadioButton3.Text)
                 ' The sample MaryRoe data has no document database at the path that was set.
                 Assert.False(IO.File.Exists(Forms.Form1.OurDocDBfname))
             End Sub)
    End Sub

    <Fact>
    Public Sub OkOnAFolderWithoutBooksWarnsAndRestoresThePaths()
        OnUi(Sub()
                 ChooseFolder("JohnDoe")
                 Dim user As Module1.LogosUserInfo = Module1.logosUser
                 ' These four path fields are captured so that the failed OK can be checked to
                 ' leave them exactly as they were.
                 Dim before() As String = {user.L4RegPath, user.L4SpecialFolder, user.L4SpecialFolderData, user.L4DocDBfname}
                 Forms.Form1.RadioButton2.PerformClick()
                 ' Answering uses a 50 ms timer to read and close the message box that the modal
                 ' OK raises; NewUser has no books.
                 Dim said As List(Of String) = Answering(Sub() ChooseFolder("NewUser"))
                 Assert.Equal({"Error: this UserFolder does Not contain any books"}, said)
                 Assert.Equal(before, {user.L4RegPath, user.L4SpecialFolder, user.L4SpecialFolderData, user.L4DocDBfname})
                 ' With no selection and a name typed that is not in the list, OK refuses with a
                 ' different message and Form2 stays open.
                 Forms.Form2.UserFolderCbox.SelectedIndex = -1
                 Forms.Form2.UserFolderCbox.Text = "Nobody"
                 Assert.Equal({"Error: choose a UserFolder from the list"}, Answering(Sub() Forms.Form2.okBut.PerformClick()))
                 Assert.Equal(before, {user.L4RegPath, user.L4SpecialFolder, user.L4SpecialFolderData, user.L4DocDBfname})
                 Assert.True(Forms.Form2.Visible)
                 Assert.False(Forms.Form1.Visible)
             End Sub)
    End Sub

    <Fact>
    Public Sub CancelAfterAFolderWithoutBooksReloadsThePreviousFolder()
        OnUi(Sub()
                 ChooseFolder("JohnDoe")
                 Forms.Form1.RadioButton2.PerformClick()
                 Answering(Sub() ChooseFolder("NewUser"))
                 ' The failed OK has already read the empty folder, so the count is 0 until Cancel
                 ' reloads JohnDoe.
                 Assert.Equal(0, Module1.logosUser.mCnt)
                 Forms.Form2.cancelBut.PerformClick()
                 Assert.True(Forms.Form1.Visible)
                 Assert.Equal(10, Module1.logosUser.mCnt)
                 Assert.Equal("JohnDoe", Module1.logosUser.LogosRegUsers(Module1.logosUser.LogosResIdx).Name)
                 Assert.Equal(10, Forms.Form1.ListView1.Items.Count)
             End Sub)
    End Sub

    <Fact>
    Public Sub AMissingCatalogCopyCountsNoBooks()
        OnUi(Sub()
                 ChooseFolder("JohnDoe")
                 ' Deleting the temporary copy of catalog.db makes the next read fail: the count
                 ' drops to 0, mCatalog keeps only entry 0, and the message comes back through
                 ' msgTxt.
                 IO.File.Delete(IO.Path.Combine(IO.Path.GetTempPath(), "L4Bibl2", "catalog.db"))
                 Dim msgTxt As String = ""
                 Forms.Form1.ReadlibraryInfoFromCatalogDB(msgTxt, False)
                 Assert.Equal(0, Module1.logosUser.mCnt)
                 Assert.Single(Forms.Form1.mCatalog)
                 Assert.StartsWith("Could not read the library catalog", msgTxt)
             End Sub)
    End Sub

    <Fact>
    Public Sub ATypeListsItsBooksAndADoubleClickAddsTheTitle()
        OnUi(Sub()
                 ChooseFolder("JohnDoe")
                 With Forms.Form1
                     ' The Commentary type lists its four books sorted by title.
                     .FlowLayoutPanel1.Controls.Cast(Of RadioButton).First(Function(r) r.Text = "Commentary").PerformClick()
                     Assert.Equal({"Acts: An Exegetical Commentary", "Genesis 1-15", "The Epistle to the Romans", "The Gospel according to John"},
                                  .ListView1.Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
                     Assert.All(.ListView1.Items.Cast(Of ListViewItem), Sub(i) Assert.True(.ImageList1.Images.ContainsKey(i.ImageKey)))
                     .TextBox1.Text = ""
                     ' Rows 1 and then 0 add Genesis and then Acts. OnDoubleClick is protected, so
                     ' it is reached by reflection. Each row is deselected again so that only one
                     ' row is selected on each pass. Each title ends with a line break, which
                     ' leaves an empty last line.
                     For Each row As Integer In {1, 0}
                         .ListView1.Items(row).Selected = True
                         GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(.ListView1, {EventArgs.Empty})
                         .ListView1.Items(row).Selected = False
                     Next
                     Assert.Equal({"Genesis 1-15", "Acts: An Exegetical Commentary", ""}, .TextBox1.Lines)
                 End With
             End Sub)
    End Sub

End Class
