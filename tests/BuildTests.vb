Imports L4_Bibl2

''' <summary>
''' BuildForm: its two builds, started from Button1 with titles in Form1.TextBox1, and its own
''' behaviour.
''' </summary>
Public Class BuildTests

    ''' <summary>
    ''' Loads JohnDoe, puts the titles one per line in Form1.TextBox1, and opens BuildForm through
    ''' Form1's Button1.
    ''' </summary>
    Private Shared Sub OpenBuildForm(ParamArray titles() As String)
        ChooseFolder("JohnDoe")
        Forms.Form1.TextBox1.Text = String.Join(vbCrLf, titles)
        Forms.Form1.Button1.PerformClick()
    End Sub

    <Fact>
    Public Sub TightTableLayoutPutsTheCoversInOneTableWithFootnotes()
        OnUi(Sub()
                 ' Five books in four columns give 2 rows: row 1 is full, and row 2 holds one
                 ' cover and then empty cells. 468pt is 4 × 117pt, and each cover is 117 ×
                 ' 175.5pt, a 2:3 ratio.
                 OpenBuildForm("The Gospel according to John", "Genesis 1-15", "Knowing God", "English Standard Version", "Systematic Theology")
                 Dim said As List(Of String) = Nothing
                 Dim doc As String
                 With Forms.BuildForm
                     ' These option buttons and checkboxes produce the four-column tight table
                     ' with footnotes that is asserted below; TextBox1 supplies the link text
                     ' "Open".
                     .RadioButton7.Checked = True
                     .RadioButton2.Checked = True
                     .TextBox1.Text = "Open"
                     SetChecked(False, .CheckBox2, .CheckBox3, .CheckBox4, .CheckBox5, .CheckBox6, .CheckBox8, .CheckBox9, .CheckBox10)
                     SetChecked(True, .CheckBox1, .CheckBox7, .CheckBox26)
                     ' Printed captures what the build writes to the console, while Answering
                     ' collects the one dialog, which lists the requested titles. After the build
                     ' the form is hidden.
                     doc = Printed(Sub() said = Answering(Sub() .Button1.PerformClick()))
                     Assert.False(.Visible)
                 End With
                 Assert.Equal({"The Gospel according to John" & vbCrLf & "Genesis 1-15" & vbCrLf & "Knowing God" & vbCrLf & "English Standard Version" & vbCrLf & "Systematic Theology"}, said)
                 Assert.StartsWith("[table 2 rows x 4 columns, width 468pt, outside border none, inside border none]" & vbLf &
                                   "  row 1, cell 1 (117pt): [picture 1.png 117x175.5pt]" & vbLf &
                                   "                         [Open](logosres:LLS:SAMPLE.JOHN)" & vbLf &
                                   "                         Details[^1]" & vbLf, doc)
                 Assert.Contains("  row 2, cell 1 (117pt): [picture 7.png 117x175.5pt]", doc)
                 Assert.Contains("  row 2, cell 2 (117pt): " & vbLf, doc)
                 ' In the footnote the tag's colon becomes a space and the empty first tag is
                 ' dropped, so "Gospels:John" and "favorite" print as "Gospels John, favorite".
                 Assert.Contains("[^1] Title: The Gospel according to John" & vbLf & "     Your Tag(s): Gospels John, favorite" & vbLf, doc)
                 Assert.Contains("[^3] Title: Knowing God" & vbLf & "     Your Tag(s): devotional classic" & vbLf, doc)
                 ' Each book gets a footnote numbered in the order its title was given, so Knowing
                 ' God, the third title, is [^3].
                 Assert.Contains("[^4] Title: English Standard Version", doc)
             End Sub)
    End Sub

    <Fact>
    Public Sub IndividualTablesPutEachBookInItsOwnTable()
        OnUi(Sub()
                 OpenBuildForm("The Gospel according to John", "Genesis 1-15")
                 Dim doc As String
                 With Forms.BuildForm
                     ' The individual-tables method gives each book a 5-row, 2-column table: the
                     ' cover cell spans all 5 rows, and 576pt is 156 + 420pt, with covers at 156 ×
                     ' 234pt, again 2:3.
                     .RadioButton8.Checked = True
                     .RadioButton4.Checked = True
                     .TextBox2.Text = "Link"
                     .tWidListbox.TopIndex = 3
                     SetChecked(False, .CheckBox12, .CheckBox13, .CheckBox14, .CheckBox15, .CheckBox16, .CheckBox24)
                     SetChecked(True, .CheckBox11, .CheckBox17, .CheckBox18, .CheckBox19, .CheckBox20, .CheckBox21, .CheckBox22, .CheckBox23, .CheckBox25)
                     doc = Printed(Sub() Answering(Sub() .Button1.PerformClick()))
                 End With
                 ' The expected text ends with the start of the next table, so StartsWith also
                 ' checks that John's table comes first and is followed directly by Genesis.
                 Dim john As String = vbLf &
                     "[table 5 rows x 2 columns, width 576pt, outside border single, inside border none]" & vbLf &
                     "  row 1, cell 1 (156pt, 5 rows): [picture 1.png 156x234pt]" & vbLf &
                     "                                 [Link](logosres:LLS:SAMPLE.JOHN)" & vbLf &
                     "  row 1, cell 2 (420pt): **Title: **The Gospel according to John" & vbLf &
                     "  row 2, cell 2 (420pt): **Author(s): **Carson, D. A." & vbLf &
                     "  row 3, cell 2 (420pt): **Publisher: **Eerdmans; Apollos" & vbLf &
                     "  row 4, cell 2 (420pt): **Description: **A commentary on _The Gospel according to John_ for pastors and students." & vbLf &
                     "                         " & vbLf &
                     "                         It reads the text with ""care""and clarity." & vbLf &
                     "                         " & vbLf &
                     "  row 5, cell 2 (420pt): **Your Comments: **" & vbLf &
                     vbLf & "[table 5 rows x 2 columns"
                 Assert.StartsWith(john, doc)
                 Assert.Contains("  row 1, cell 1 (156pt, 5 rows): [picture 3.png 156x234pt]", doc)
                 Assert.Contains("**Description: **The first chapters of _Genesis_ in detail.", doc)
             End Sub)
    End Sub

    <Fact>
    Public Sub TheFormSwitchesMethodsAndGuardsItsChoices()
        OnUi(Sub()
                 ' A title that is not in the catalog makes the build print nothing and report "No
                 ' book titles found.", leaving the form open.
                 OpenBuildForm("No such book")
                 With Forms.BuildForm
                     .RadioButton8.Checked = True
                     Assert.StartsWith("Each book is build into its own table.", .Label1.Text)
                     ' Switching the method changes Label1's description and brings the method's
                     ' panel in front, which gives it the lower child index.
                     Assert.True(.Controls.GetChildIndex(.Panel2) < .Controls.GetChildIndex(.Panel1))
                     .RadioButton7.Checked = True
                     Assert.StartsWith("Simple table with basically a cover", .Label1.Text)
                     Assert.True(.Controls.GetChildIndex(.Panel1) < .Controls.GetChildIndex(.Panel2))
                     ' CheckBox26 is enabled only while CheckBox3 is checked, and unchecking
                     ' CheckBox3 also clears CheckBox26.
                     SetChecked(False, .CheckBox1, .CheckBox2, .CheckBox3, .CheckBox4, .CheckBox5, .CheckBox6, .CheckBox7, .CheckBox8, .CheckBox9)
                     Assert.False(.CheckBox26.Enabled)
                     .CheckBox3.Checked = True
                     Assert.True(.CheckBox26.Enabled)
                     .CheckBox26.Checked = True
                     .CheckBox3.Checked = False
                     Assert.False(.CheckBox26.Enabled)
                     Assert.False(.CheckBox26.Checked)
                     Dim said As List(Of String) = Nothing
                     Assert.Equal("", Printed(Sub() said = Answering(Sub() .Button1.PerformClick())))
                     Assert.Equal({"No book titles found."}, said)
                     Assert.True(.Visible)
                     ' Button3 hides the form without building.
                     .Button3.PerformClick()
                     Assert.False(.Visible)
                 End With
             End Sub)
    End Sub

End Class
