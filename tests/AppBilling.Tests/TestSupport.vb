Imports System.Globalization
Imports Inpos

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Puts the simulated register back to a new one and builds the commands the way the form does.
''' </summary>
Public Module TestSupport
    Public Const Port As String = "port"
    Public Const Serial As String = "ser1"

    ''' <summary>
    ''' All register and Launcher state is static and shared, so parallel runs are disabled and
    ''' tests call this first to get a new register.
    ''' </summary>
    Public Sub ResetRegister()
        InposExt.CloseAll()
        InposExt.State = InposEcrState.ECR_STATE_UNINITIALIZED
        InposExt.ZNo = 1
        InposExt.Journal.Clear()
        InposExt.FiscalMemory.Clear()
        InposExt.Slips.Clear()
        InposExt.SaleLimitAmount = 0
        Launcher.sepetsatis = ResourceStrings.GetString426()
    End Sub

    Public Function Fields(ParamArray values() As Object) As String
        ' Joins the values with the command field separator, turning each value into text with its
        ' ToString.
        Return String.Join(ResourceStrings.GetString360(), values)
    End Function

    Public Function Connect() As String
        ' The fields sent are connection type, Port, Serial, False and one more resource string.
        Return HandleCommand(ResourceStrings.GetString381() & Fields(ResourceStrings.GetString379(), Port, Serial, False.ToString(), ResourceStrings.GetString68()) & ResourceStrings.GetString362())
    End Function

    Public Function StartSale() As String
        Return HandleCommand(ResourceStrings.GetString357())
    End Function

    ''' <summary>
    ''' The first department button's command, as OnDepartment1SaleClick builds it.
    ''' </summary>
    Public Function Sell(amount As String) As String
        ' The trailing fields come from the current indirim and anlikdoviz values.
        Return HandleCommand(ResourceStrings.GetString373() & amount & ResourceStrings.GetString371() & Fields(indirim.tip, indirim.tutar, anlikdoviz) & ResourceStrings.GetString362())
    End Function

    Public Function CurrentReceipt() As JournalReceipt
        ' This is the last journal entry, which the tests read as the current receipt.
        Return InposExt.Journal.Last()
    End Function

    Public Function Code(result As InposExtError) As String
        ' Error replies carry the numeric value of the enum as text.
        Return CInt(result).ToString()
    End Function

    Public Function Reply(result As String) As String
        Return ResourceStrings.GetString550() & result
    End Function

    Public Function LogPath() As String
        Return ResourceStrings.GetString558() & Now.ToString(ResourceStrings.GetString559(), CultureInfo.InvariantCulture) & ResourceStrings.GetString560()
    End Function

    Public Function LogLength() As Long
        ' A missing file counts as length 0, so everything written to it later counts as new.
        Return If(IO.File.Exists(LogPath()), New IO.FileInfo(LogPath()).Length, 0)
    End Function

    ''' <summary>
    ''' Waits for the log writer threads, then tells whether a line written after the given length
    ''' ends with the text.
    ''' </summary>
    Public Function LoggedSince(length As Long, text As String) As Boolean
        ' It tries up to 50 times, 100 ms apart, for about 5 seconds in all, because other threads
        ' write the log.
        For i = 1 To 50
            Threading.Thread.Sleep(100)
            Dim lines As String()
            Try
                ' ReadWrite sharing lets the file be read while a writer holds it open, and the
                ' seek skips lines written earlier.
                Using stream As New IO.FileStream(LogPath(), IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.ReadWrite)
                    stream.Seek(length, IO.SeekOrigin.Begin)
                    lines = New IO.StreamReader(stream).ReadToEnd().Split({vbCr, vbLf}, StringSplitOptions.RemoveEmptyEntries)
                End Using
            Catch ex As IO.IOException
                ' A missing or locked file throws IOException, so the loop tries again.
                Continue For
            End Try
            If lines.Any(Function(l) l.EndsWith(text)) Then Return True
        Next
        Return False
    End Function
End Module
