Imports System.Collections.Concurrent
Imports System.IO
Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading
Imports L4_Bibl2

' The forms' default instances are shared, so the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the program's own forms on one thread, on the sample host data in stubs/.
''' </summary>
Friend Module App
    Private ReadOnly Work As New BlockingCollection(Of Action)
    Private Started As Boolean
    ''' <summary>
    ''' Whether, once Form1 was first shown, Form2 was open and Form1 hidden.
    ''' </summary>
    Friend Form2First As Boolean

    ''' <summary>
    ''' The program's default form instances (My.Forms).
    ''' </summary>
    Friend ReadOnly Property Forms As L4_Bibl2.My.MyProject.MyForms
        Get
            Return L4_Bibl2.My.MyProject.Forms
        End Get
    End Property

    Sub New()
        Dim worker As New Thread(Sub()
                                     For Each job As Action In Work.GetConsumingEnumerable()
                                         job()
                                     Next
                                 End Sub) With {.IsBackground = True}
        worker.SetApartmentState(ApartmentState.STA)
        worker.Start()
    End Sub

    ''' <summary>
    ''' Runs a test's body on the forms' thread; its failures are the test's.
    ''' </summary>
    Friend Sub OnUi(body As Action)
        Dim failure As ExceptionDispatchInfo = Nothing
        Using done As New ManualResetEventSlim
            Work.Add(Sub()
                         Try
                             body()
                         Catch ex As Exception
                             failure = ExceptionDispatchInfo.Capture(ex)
                         End Try
                         done.Set()
                     End Sub)
            done.Wait()
        End Using
        failure?.Throw()
    End Sub

    ''' <summary>
    ''' Shows Form1 once, as the program's start does. The test command points XDG_DATA_HOME, the
    ''' local application data folder, at the sample data in stubs/.
    ''' </summary>
    Friend Sub Start()
        If Started Then Return
        Forms.Form1.Show()
        Form2First = Forms.Form2.Visible AndAlso Not Forms.Form1.Visible
        Started = True
    End Sub

    ''' <summary>
    ''' Opens the account dialog (from Form1's edition button when it is closed) and presses OK
    ''' on the user folder name of that edition.
    ''' </summary>
    Friend Sub ChooseFolder(name As String, Optional logos As Boolean = True)
        Start()
        If Forms.Form2.Visible Then
            If logos Then Forms.Form2.LogosRbut1.Checked = True Else Forms.Form2.LogosRbut2.Checked = True
        Else
            If logos Then Forms.Form1.RadioButton2.PerformClick() Else Forms.Form1.RadioButton3.PerformClick()
        End If
        Forms.Form2.UserFolderCbox.SelectedIndex = Forms.Form2.UserFolderCbox.Items.IndexOf(name)
        Forms.Form2.okBut.PerformClick()
    End Sub

    ''' <summary>
    ''' Runs action while its modal windows are answered: DialogGeneral with OK, message boxes
    ''' closed. Returns what they said; onTick runs at every look.
    ''' </summary>
    Friend Function Answering(action As Action, Optional onTick As Action = Nothing) As List(Of String)
        Dim said As New List(Of String)
        Using timer As New System.Windows.Forms.Timer With {.Interval = 50}
            AddHandler timer.Tick,
                Sub()
                    onTick?.Invoke()
                    If Forms.DialogGeneral.Visible Then
                        said.Add(Forms.DialogGeneral.TextBox1.Text)
                        Forms.DialogGeneral.OK_Button.PerformClick()
                    End If
                    For Each box As Form In Application.OpenForms.Cast(Of Form).Where(Function(f) f.GetType().Name = "MessageBoxForm").ToList()
                        said.Add(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box))
                        box.Close()
                    Next
                End Sub
            timer.Start()
            action()
        End Using
        Return said
    End Function

    ''' <summary>
    ''' What action prints: the Word stand-in prints each document that is shown.
    ''' </summary>
    Friend Function Printed(action As Action) As String
        Dim previous As TextWriter = Console.Out
        Dim output As New StringWriter
        Console.SetOut(output)
        Try
            action()
        Finally
            Console.SetOut(previous)
        End Try
        Return output.ToString().Replace(vbCr, "")
    End Function

    Friend Function CatalogIndex(title As String) As Integer
        Return Array.FindIndex(Forms.Form1.mCatalog, Function(b) b.Title = title)
    End Function

    Friend Sub SetChecked(value As Boolean, ParamArray boxes() As CheckBox)
        For Each box As CheckBox In boxes
            box.Checked = value
        Next
    End Sub
End Module
