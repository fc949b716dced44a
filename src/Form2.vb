Imports System
Imports System.Data.SQLite
Imports System.IO
Imports System.Type
Imports System.Runtime.InteropServices.Marshal
Imports System.Globalization.CultureInfo
Imports System.Globalization.DateTimeFormatInfo
''' <summary>
''' Dialog for choosing the edition and user folder. OK commits a folder only if it has books, and
''' Cancel reloads the folder at PrevLresIdx.
''' </summary>
Public Class Form2

    Public Sub InitStuff()

        ClearComboBox(UserFolderCbox)
        ' Form1 stays hidden until OK or Cancel shows it again.
        Form1.Visible = False ' Do not show 'Form1' until user has made initial selections!

        ' Only entries matching the checked edition are listed; LogosRbut1 lists IsLogos entries,
        ' LogosRbut2 the rest.
        For lidx = LBound(logosUser.LogosRegUsers) To UBound(logosUser.LogosRegUsers)
            If LogosRbut1.Checked And logosUser.LogosRegUsers(lidx).IsLogos Then
                ' Logos: adding UserFolderCbox entries
                UserFolderCbox.Items.Add(logosUser.LogosRegUsers(lidx).Name)
            ElseIf LogosRbut2.Checked And Not logosUser.LogosRegUsers(lidx).IsLogos Then
                ' Verbum: adding UserFolderCbox entries
                UserFolderCbox.Items.Add(logosUser.LogosRegUsers(lidx).Name)
            End If
        Next lidx

        ' Choose something appropriate as default in the UserFolderCbox.Text field
        If UserFolderCbox.Items.Count > 0 Then
            ' okBut_Click reads the name shown in the box, so the first one is shown.
            UserFolderCbox.Text = UserFolderCbox.Items(0).ToString
        End If

    End Sub

    Public Sub ClearComboBox(ByRef cBox As ComboBox)
        If cBox.Items.Count > 0 Then
            ' Clear the 'TextBox' part of the 'ComboBox' (if necessary).
            If cBox.Text.Length <> 0 Then cBox.Text = ""
            ' Clear the 'ComboBox.Items'.
            For ind As Integer = cBox.Items.Count - 1 To 0 Step -1
                ' Removing from the last index down keeps the lower indices valid while the list
                ' shrinks.
                cBox.Items.RemoveAt(ind)
            Next ind
        End If
    End Sub

    ''' <summary>
    ''' A switch fires CheckedChanged on both buttons, so InitStuff runs twice; each run clears the
    ''' list first, so nothing is duplicated.
    ''' </summary>
    Private Sub LogosRbut1_CheckedChanged(sender As Object, e As System.EventArgs) Handles LogosRbut1.CheckedChanged, LogosRbut2.CheckedChanged

        InitStuff()

    End Sub

    Private Sub UserFolderCbox_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles UserFolderCbox.SelectedIndexChanged
        ' Item, selected from the 'UserFolderCbox'; none while the list is cleared
        If UserFolderCbox.SelectedIndex < 0 Then Exit Sub
        prgmLabel.Text = UserFolderCbox.Items(UserFolderCbox.SelectedIndex).ToString
    End Sub

    Private Sub okBut_Click(sender As System.Object, e As System.EventArgs) Handles okBut.Click
        ' Get the user folder named in 'UserFolderCbox'
        Dim prevLRegPath As String = logosUser.L4RegPath
        ' These values are saved so a folder without books can be undone; the restore rebuilds the
        ' derived paths from the saved registry path and folder.
        Dim prevSpecialFolder As String = logosUser.L4SpecialFolder

        ' Stays -1 if no name matches, and then nothing is changed but a message. If names repeat,
        ' the first match wins.
        Dim foundIdx As Integer = -1
        Dim logosDir As String = UserFolderCbox.Text
        Dim msgTxt As String = ""

        For lidx = LBound(logosUser.LogosRegUsers) To UBound(logosUser.LogosRegUsers)
            If logosUser.LogosRegUsers(lidx).Name = logosDir Then
                ' Found - Get the 'logosUser.LogosRegUsers(lidx)' index
                foundIdx = lidx
                Exit For
            End If
        Next lidx

        ' LresChanged is set even when this folder is later rejected, so Cancel still reloads the
        ' previous folder.
        If foundIdx >= 0 Then
            ' Update initial settings for 'logosUser'
            logosUser.LresChanged = True
            ' Set Logos Resource (registry) path
            logosUser.L4RegPath = logosUser.LogosRegUsers(foundIdx).InstallPath
            logosUser.L4ExecPath = logosUser.L4RegPath
            logosUser.L4SpecialFolder = logosUser.LogosRegUsers(foundIdx).Name
            logosUser.L4SpecialFolderData = logosUser.L4SpecialFolder
            logosUser.L4DocDBfname = $"{logosUser.L4RegPath}Documents\{logosUser.L4SpecialFolder}\Documents\DocumentInfo.db"

            Form1.GetCopyOfDB(True, msgTxt)
            Form1.GetCopyOfDB(False, msgTxt) ' Only read stuff from DocumentInfo.db

            ' Get a new set of Lib2, Lib3 & Lib4 parameters!
            Form1.ReadlibraryInfoFromCatalogDB(msgTxt, False)

            ' Check:
            If logosUser.mCnt > 0 Then
                ' Conitnue on with startup ...
                ' Make use of 'RadioButton1_CheckedChanged' to jump start catalog processing.
                Call Form1.FindCatalogTypes(msgTxt)

                logosUser.CurPicArray = New Integer() {}

                ' Display User's Pictures
                msgTxt = "Jump start using RadioButton1_CheckedChanged"
                ' This calls Form1's handler directly with Form1.RadioButton1 as sender and passes
                ' on this click's event args.
                Form1.RadioButton1_CheckedChanged(Form1.RadioButton1, e)

                Call Form1.FillInBookInfo(msgTxt)

                Me.Hide()

                ' Connect up Form1, .et al
                Form1.Enabled = True
                Form1.Visible = True
                Form1.Show()
                Form1.BringToFront()

                ' Make this change permanent
                logosUser.LogosResIdx = foundIdx

                ' Update Logos RadioButtons with '_Name'
                Form1.UpdateLogosRbuts()

            Else
                ' Error: 
                ' Reset to "prev" file names ...
                logosUser.L4RegPath = prevLRegPath
                logosUser.L4ExecPath = logosUser.L4RegPath
                logosUser.L4SpecialFolder = prevSpecialFolder
                logosUser.L4SpecialFolderData = logosUser.L4SpecialFolder
                logosUser.L4DocDBfname = $"{logosUser.L4RegPath}Documents\{logosUser.L4SpecialFolder}\Documents\DocumentInfo.db"
                Form1.GetCopyOfDB(True, msgTxt)
                Form1.GetCopyOfDB(False, msgTxt)
                ' Advise ...
                MsgBox("Error: this UserFolder does Not contain any books")
            End If
        Else
            ' Error: no list entry (none, or a name typed into the box)
            MsgBox("Error: choose a UserFolder from the list")
        End If

    End Sub

    Private Sub cancelBut_Click(sender As System.Object, e As System.EventArgs) Handles cancelBut.Click
        If logosUser.LresChanged Then
            ' Reinitialize previous settings
            Dim msgTxt As String = ""

            ' The dialog is disabled during the reload and is re-enabled below on both paths.
            Me.Enabled = False

            ' Set Logos Resource (registry) path
            logosUser.L4RegPath = logosUser.LogosRegUsers(logosUser.PrevLresIdx).InstallPath
            logosUser.L4ExecPath = logosUser.L4RegPath
            logosUser.L4SpecialFolder = logosUser.LogosRegUsers(logosUser.PrevLresIdx).Name
            logosUser.L4SpecialFolderData = logosUser.L4SpecialFolder
            logosUser.L4DocDBfname = $"{logosUser.L4RegPath}Documents\{logosUser.L4SpecialFolder}\Documents\DocumentInfo.db"
            Form1.GetCopyOfDB(True, msgTxt)
            Form1.GetCopyOfDB(False, msgTxt)

            Form1.ReadlibraryInfoFromCatalogDB(msgTxt, False)

            ' Initialize the appropriate Lib 4 variables & fill in book information for the Listview.
            ' Now that we know the catalog info (lib2, lib3, & lib4), perform these steps prior to reading
            ' and parsing thru the these databases.
            msgTxt = "Jump start using RadioButton1_CheckedChanged"
            Form1.RadioButton1_CheckedChanged(Form1.RadioButton1, e)
            Form1.FillInBookInfo(msgTxt)

            logosUser.LogosResIdx = logosUser.PrevLresIdx

        End If

        Me.Enabled = True

        Me.Hide()

        ' Connect up Form1, .et al
        Form1.Enabled = True
        Form1.Visible = True
        Form1.Show()
        Form1.BringToFront()

        ' Update Logos RadioButtons with '_Name'
        Form1.UpdateLogosRbuts()

    End Sub

End Class
