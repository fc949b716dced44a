''' <summary>
''' What the forms share: the chosen user folder and its paths, and two small helpers.
''' </summary>
Module Module1

    ''' <summary>
    ''' One user folder of an edition: Name is the folder's name and InstallPath the edition's
    ''' folder, ending in a separator.
    ''' </summary>
    Public Structure LogosRegUser
        Public Name As String
        Public InstallPath As String
        Public IsLogos As Boolean
    End Structure

    Public Class LogosUserInfo
        Public LogosRegUsers() As LogosRegUser = {}
        Public L4RegPath As String = ""
        Public L4ExecPath As String = ""
        Public L4SpecialFolder As String = ""
        Public L4SpecialFolderData As String = ""
        Public L4DocDBfname As String = ""
        ''' <summary>
        ''' Set once OK has tried another folder, so that Cancel reloads the one at PrevLresIdx.
        ''' </summary>
        Public LresChanged As Boolean = False
        ''' <summary>
        ''' The number of books read from the catalog.
        ''' </summary>
        Public mCnt As Integer = 0
        ''' <summary>
        ''' The catalog indexes of the books that Form1 lists.
        ''' </summary>
        Public CurPicArray() As Integer = {}
        Public LogosResIdx As Integer = 0
        Public PrevLresIdx As Integer = 0
    End Class

    Public logosUser As New LogosUserInfo

    ''' <summary>
    ''' Field gets the Index-th piece (from 1) of Text cut at every character of Delimiters; empty
    ''' pieces count, unless MergeDelimiters makes a run of delimiters one. Past the last piece it
    ''' returns False and Field is "".
    ''' </summary>
    Public Function Parse(ByVal Text As String, ByRef Field As String, ByVal Index As Integer, ByVal Delimiters As String, ByVal MergeDelimiters As Boolean) As Boolean
        Dim pieces() As String = (Text & "").Split(Delimiters.ToCharArray(), If(MergeDelimiters, StringSplitOptions.RemoveEmptyEntries, StringSplitOptions.None))
        If Index >= 1 And Index <= pieces.Length Then
            Field = pieces(Index - 1)
            Return True
        End If
        Field = ""
        Return False
    End Function

    ''' <summary>
    ''' Waits that long while the forms go on painting and taking clicks.
    ''' </summary>
    Public Sub msecDelay(ByVal Milliseconds As Integer)
        Dim watch As Stopwatch = Stopwatch.StartNew()
        Do While watch.ElapsedMilliseconds < Milliseconds
            Application.DoEvents()
            Threading.Thread.Sleep(5)
        Loop
    End Sub

End Module
