' Routes text commands to one terminal object and keeps a log of each request and reply. Main
' starts the AmountForm window. HandleCommand splits a command line into a name and fields, calls
' the matching CashRegister method, and returns that method's text reply. It logs both directions
' through UpdateStatusAndLog, which also writes the status label on AmountForm. On a
' NullReferenceException or one of two known messages, HandleCommand closes and reinitialises the
' terminal once, using the connection settings that the InitializeTerminal command last stored in
' module fields, and then repeats the command. The remaining functions are stand-alone helpers for
' byte and text conversion, hex, checksums, address and port checks, and message boxes.
Imports System.Net
Imports System.Text
Imports System.Globalization
Imports System.Threading

Public Module Launcher

#Region "DEGISKENLER"
    ''' <summary>
    ''' HandleCommand sends every command, and every reconnect, to whatever object this field holds;
    ''' the object is created once, when the module initialises.
    ''' </summary>
    Public CashRegister As TerminalBase = New PosTerminal
    Public sonuc As String = ResourceStrings.GetString4()
    Public anlikdoviz As Object = ResourceStrings.GetString57()
    Public tcp_port As String = ResourceStrings.GetString458()
    Public calismamodu As Boolean = False
    ''' <summary>
    ''' Overwritten by the InitializeTerminal command with the text form of CBool of its fourth
    ''' field, for example "True", and passed back unchanged on a reconnect.
    ''' </summary>
    Public sepetsatis As String = ResourceStrings.GetString426()
    Public inposuygualamano As Integer = 56276
    Public timer As Timers.Timer
    Public fisno As Integer = 0
    Public ZNo As Integer = 0
    Public indirim As DiscountInfo
    Public deps() As TaxRateInfo
    Public kurs() As CurrencyInfo

    ''' <summary>
    ''' Set from the fields of the InitializeTerminal command before that call is made, and read
    ''' back by both reconnect paths in HandleCommand. Until that command has run they are Nothing,
    ''' so a reconnect made earlier passes Nothing for all three.
    ''' </summary>
    Public okcbaglanti_tip, okcbaglanti_adres, okcbaglanti_serino As String
    Public yoneticisifre As String = ResourceStrings.GetString68()
    ''' <summary>
    ''' Serialises the log file and console writes made by the worker threads of UpdateStatusAndLog;
    ''' nothing else in the module takes it.
    ''' </summary>
    Private lock As Object = New Object

#End Region

    <STAThread>
    Sub Main(args() As String)
        ' Must run before any form or control is created, which is why it comes ahead of every
        ' Application.Run call.
        Application.EnableVisualStyles()
        Try
            ' With no arguments, args(0) throws and the Catch opens AmountForm. An exception
            ' escaping either form's message loop is caught the same way and also ends in
            ' AmountForm. An unmatched first argument opens no form at all.
            If args(0) = ResourceStrings.GetString459() Then
                Application.Run(My.Forms.AmountForm)
            ElseIf args(0) = ResourceStrings.GetString460() Then
                Application.Run(My.Forms.AmountForm)
                ' Runs only after Application.Run returns, that is, once AmountForm's message loop
                ' has ended.
                calismamodu = False
            End If
        Catch ex As Exception
            Application.Run(My.Forms.AmountForm)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the same resource string on every call, without reading the terminal or any module
    ''' field.
    ''' </summary>
    Public Function GetState()
        Return ResourceStrings.GetString461()
    End Function

#Region "KULLANICI MESAJLARI"
    Public Sub ShowError(message As String)
        Dim msgtitle As String = ResourceStrings.GetString84()
        Dim msgstyle As MsgBoxStyle = MsgBoxStyle.Critical
        MsgBox(message, msgstyle, msgtitle) 'kullanıcıya hata mesajları
    End Sub

    Public Sub ShowInfo(message As String)
        Dim msgtitle As String = ResourceStrings.GetString84()
        Dim msgstyle As MsgBoxStyle = MsgBoxStyle.Information
        MsgBox(message, msgstyle, msgtitle) 'kullanıcı bilgilendirme mesajları
    End Sub

    ''' <summary>
    ''' No return type is declared, so callers get an Object holding the MsgBoxResult, OK or Cancel.
    ''' </summary>
    Public Function ShowQuestion(message As String)
        Dim msgtitle As String = ResourceStrings.GetString84()
        Dim msgstyle As MsgBoxStyle = MsgBoxStyle.OkCancel + MsgBoxStyle.Question
        Return MsgBox(message, msgstyle, msgtitle) 'confirm dialog mesajları
    End Function
#End Region

#Region "LOG SISTEMI"

    ''' <summary>
    ''' Precondition: call on the thread that owns AmountForm, because the status label is set
    ''' directly before the worker thread starts.
    ''' </summary>
    Public Sub UpdateStatusAndLog(message As String) ' thread kullanarak yapma sebebi main formun donmaması.
        My.Forms.AmountForm.ResultLabel.Text = message
        ' Each call starts its own thread, so two messages logged back to back can reach the file
        ' in either order. The lock keeps each write whole but does not order the writes. The
        ' timestamp is read when the thread runs, not when this method was called.
        Dim thd As New Thread(Sub()
                                  ' This replacement affects only the file and console text; the
                                  ' label above already shows the message unchanged.
                                  message = Replace(message, ResourceStrings.GetString6(), ResourceStrings.GetString4())
                                  SyncLock lock
                                      ' The file name comes from the current time, formatted with
                                      ' the invariant culture, so each line is appended to
                                      ' whichever file that format selects at write time. The file
                                      ' is created if it is missing. The timestamp inside the line
                                      ' uses the current culture.
                                      My.Computer.FileSystem.WriteAllText(ResourceStrings.GetString558() + Now.ToString(ResourceStrings.GetString559(), CultureInfo.InvariantCulture) + ResourceStrings.GetString560(), DateTime.Now.ToString(ResourceStrings.GetString561()) + ResourceStrings.GetString358() + message + ResourceStrings.GetString562(), True)
                                      Console.WriteLine(DateTime.Now.ToString(ResourceStrings.GetString561()) + ResourceStrings.GetString358() + message)
                                  End SyncLock
                              End Sub)
        ' A new Thread is a foreground thread by default, so pending log writes keep the process
        ' alive until they finish.
        thd.Start()
    End Sub

#End Region

#Region "BYTE CEVRIM"
    ''' <summary>
    ''' Formats the first length bytes one by one with the format string from GetString462 and joins
    ''' them with no separator. A Nothing array gives back the initial GetString4 value, and a
    ''' length greater than data.Length throws IndexOutOfRangeException.
    ''' </summary>
    Public Function HexDump(data() As Byte, length As Integer) As String
        Dim _sonuc As String = ResourceStrings.GetString4()
        If data IsNot Nothing Then
            For i = 0 To length - 1
                _sonuc &= data(i).ToString(ResourceStrings.GetString462())
            Next
        End If
        Return _sonuc
    End Function
    ''' <summary>
    ''' Copies the first length bytes into a new array and decodes it with Encoding.Default. Length
    ''' 0 gives an empty array and an empty string. A length beyond data.Length makes
    ''' Buffer.BlockCopy throw ArgumentException.
    ''' </summary>
    Public Function BytesToText(data() As Byte, length As Integer) As String
        Dim _praw(length - 1) As Byte
        Buffer.BlockCopy(data, 0, _praw, 0, length)
        Return Encoding.Default.GetString(_praw)
    End Function

    ''' <summary>
    ''' Works like BytesToText but starts at offset. Offset plus length must not pass data.Length or
    ''' BlockCopy throws; for example, a 10-byte array allows offset 4 with length 6 but not 7.
    ''' </summary>
    Public Function ExtractTextSegment(data() As Byte, offset As Integer, length As Integer) As String
        Dim _sonuc(length - 1) As Byte
        Buffer.BlockCopy(data, offset, _sonuc, 0, length)
        Return Encoding.Default.GetString(_sonuc)
    End Function
    Public Function DecodeDefaultText(data() As Byte) As String
        Return Encoding.Default.GetString(data)
    End Function
    Public Function EncodeUtf8(text As String) As Byte()
        Return Encoding.UTF8.GetBytes(text)
    End Function

    ''' <summary>
    ''' Works like HexDump but always covers the whole array, so it cannot index past the end.
    ''' </summary>
    Public Function BytesToHexDump(data() As Byte) As String
        Dim _sonuc = ResourceStrings.GetString4()
        If Not data Is Nothing Then
            For i = 0 To data.Length - 1
                _sonuc &= data(i).ToString(ResourceStrings.GetString462())
            Next
        End If
        Return _sonuc
    End Function
#End Region

#Region "CRC CEVRIM"
    ''' <summary>
    ''' The running value starts at 0. Each byte is XORed into its low half, then eight right shifts
    ''' follow, and each shift XORs in 40961 when the bit shifted out was 1. For the single byte 1
    ''' the value goes 1, 40961, 61441 and so on, ending at 49345 (0xC0C1).
    ''' </summary>
    Public Function Crc16Checksum(data() As Byte, length As UShort, offset As UShort) As UShort
        If data Is Nothing OrElse data.Length = 0 Then Return 0
        If offset < 0 Then Return 0
        ' A length of 0 means from offset to the end of the array; for a 6-byte array with offset
        ' 2, the checksum covers bytes 2 through 5.
        If length = 0 Then length = data.Length - offset
        Dim xx As Integer = offset + length
        ' A span that runs past the end returns 0, the same value as the early exits above.
        If xx > data.Length Then Return 0
        Dim sonuc As UShort = 0
        For i = offset To xx - 1
            sonuc = sonuc Xor data(i)
            For j = 0 To 7
                If (sonuc And 1) > 0 Then
                    ' Shift binds tighter than Xor in Visual Basic, so this evaluates as (sonuc >>
                    ' 1) Xor 40961.
                    sonuc = sonuc >> (1) Xor 40961
                Else
                    sonuc = sonuc >> 1
                End If
            Next
        Next
        Return sonuc
    End Function

    ''' <summary>
    ''' Adds the bytes in the span modulo 256 and returns the two's complement of that sum, so the
    ''' span's bytes plus the result add up to a multiple of 256. Length 0 and the range checks
    ''' follow the same rules as Crc16Checksum. Because offset is a Byte, a span can start only
    ''' within the first 256 bytes.
    ''' </summary>
    Public Function ChecksumByte(data() As Byte, length As Integer, offset As Byte) As Byte
        If data Is Nothing OrElse data.Length = 0 Then Return 0
        If offset < 0 Then Return 0
        If length = 0 Then
            length = data.Length - offset
        End If
        Dim xx As Integer = offset + length
        If xx > data.Length Then Return 0
        Dim sonuc As Byte = 0
        For i = offset To xx - 1
            sonuc = CByte((CInt(sonuc) + data(i)) And &HFF)
        Next
        ' Example: bytes 16 and 32 sum to 48; 48 Xor 255 is 207, plus 1 is 208, and 48 + 208 =
        ' 256. A sum of 0 gives 255 + 1 = 256, which the mask turns back into 0.
        sonuc = CByte(((sonuc Xor &HFF) + 1) And &HFF)
        Return sonuc
    End Function
#End Region

#Region "FORMAT CEVRIM"
    Public Function EncodeDefault(text As String) As Byte()
        ' Nothing, and a text equal to the GetString4 value, both return Nothing instead of an
        ' array.
        If Not Object.Equals(text, Nothing) AndAlso Not Object.Equals(text, ResourceStrings.GetString4()) Then
            Return Encoding.Default.GetBytes(text)
        Else
            Return Nothing
        End If
    End Function
    ''' <summary>
    ''' Uses the same Nothing rule as EncodeDefault. It encodes the text as UTF-8 and converts those
    ''' bytes into the encoding named by GetString463, which gives the same bytes as encoding the
    ''' text directly in that encoding. Characters that encoding cannot represent are handled by its
    ''' fallback.
    ''' </summary>
    Public Function ConvertToCodePage(text As String) As Byte()
        If Not Object.Equals(text, Nothing) AndAlso Not Object.Equals(text, ResourceStrings.GetString4()) Then
            Dim en_utf8 As Encoding
            Dim en_949 As Encoding
            Dim byt_utf8 As Byte()
            Dim byt_ansi As Byte()
            en_949 = Encoding.GetEncoding(ResourceStrings.GetString463())
            en_utf8 = Encoding.UTF8


            byt_utf8 = en_utf8.GetBytes(text)
            byt_ansi = Encoding.Convert(en_utf8, en_949, byt_utf8)

            Return byt_ansi
        Else
            Return Nothing
        End If
    End Function


    Public Function DecodeDefault(data() As Byte) As String
        Return Encoding.Default.GetString(data)
    End Function

    ''' <summary>
    ''' Removes every occurrence of the GetString358 string, then reads each pair of characters as
    ''' one hexadecimal byte. Convert.ToByte throws FormatException on a pair that is not hex.
    ''' Nothing and the GetString4 value return Nothing.
    ''' </summary>
    Public Function ParseHexString(text As String) As Byte()
        If Not Object.Equals(text, Nothing) AndAlso Not Object.Equals(text, ResourceStrings.GetString4()) Then
            text = text.Replace(ResourceStrings.GetString358(), ResourceStrings.GetString4())
            ' An odd count gets a "0" appended, so the last digit becomes a high nibble: "ABC"
            ' becomes "ABC0" and yields the bytes 171 and 192.
            If text.Length Mod 2 <> 0 Then text &= 0
            Dim sonuc As Byte() = New Byte((text.Length / 2) - 1) {}
            For i = 0 To sonuc.Length - 1
                sonuc(i) = Convert.ToByte(text.Substring(i * 2, 2), 16)
            Next
            Return sonuc
        Else
            Return Nothing
        End If
    End Function

    'ip kontrol
    Public Function IsValidIpAddress(text As String) As Boolean
        Dim sonuc As Boolean = False
        If Not Object.Equals(text, Nothing) AndAlso Not Object.Equals(text, ResourceStrings.GetString4()) Then
            Dim adres As System.Net.IPAddress
            ' IPAddress.TryParse accepts IPv6 text as well as IPv4. Nothing and the GetString4
            ' value leave the result False.
            If System.Net.IPAddress.TryParse(text, adres) = True Then
                sonuc = True
            Else : sonuc = False
            End If
        End If
        Return sonuc
    End Function

#End Region

    'PORT KONTROL'.
    Public Function IsValidPort(port As Integer) As Boolean
        Dim sonuc As Boolean = True
        Dim deger As Integer
        Dim portText As String = port.ToString
        If Object.Equals(portText, ResourceStrings.GetString4()) Then
            sonuc = False
        ElseIf Not Integer.TryParse(portText, deger) Then
            sonuc = False
        ElseIf port < 1024 OrElse port > 65535 Then
            sonuc = False
        Else
            sonuc = True
        End If
        Return sonuc
    End Function

#Region "KOMUT GONDER"
    ''' <summary>
    ''' Returns the terminal's reply text, a fixed reply when the command name is unknown, or an
    ''' exception message.
    ''' </summary>
    Public Function HandleCommand(command As String) As String
        Dim yenidenDenendi As Boolean = False
' Retry point. After a NullReferenceException or one of the two exception messages matched below,
' the terminal is closed and reinitialised with the stored connection settings, and the whole
' command is handled again from here, once, with logging, splitting and dispatch repeated. Each
' pass starts from the same command text.
FERIS:
        Dim logKomut As String = command
        ' A Nothing command leaves komutAdi as Nothing, so the log line below can still be written
        ' before the split fails.
        Dim komutAdi As String = If(command Is Nothing, Nothing, command.Split(New String() {ResourceStrings.GetString465()}, StringSplitOptions.None)(0))
        ' For these two commands only the name is logged. Their fields, which include the value
        ' stored in yoneticisifre and the Login arguments, stay out of the log file.
        If komutAdi = ResourceStrings.GetString466() OrElse komutAdi = ResourceStrings.GetString531() Then logKomut = komutAdi
        UpdateStatusAndLog(CashRegister.ToString + ResourceStrings.GetString464() & logKomut) 'log sistemi icin mesaj
        Try
            Dim cevap As String = ResourceStrings.GetString4()
            ' Fields come from the text before the first GetString362 separator, taking the piece
            ' after the first GetString465 separator and before any second one, split on
            ' GetString360. A command with no fields still needs GetString465 before any
            ' GetString362; otherwise index 1 throws IndexOutOfRangeException, which the general
            ' Catch handles.
            Dim parametreler() As String = command.Split(New String() {ResourceStrings.GetString362()}, StringSplitOptions.None)(0).Split(New String() {ResourceStrings.GetString465()}, StringSplitOptions.None)(1).Split(New String() {ResourceStrings.GetString360()}, StringSplitOptions.None)
            ' Each Case reads only the field positions it names, so too few fields throw
            ' IndexOutOfRangeException and extra fields are ignored.
            Select Case komutAdi
                Case ResourceStrings.GetString466()
                    ' Fields 0 to 2 are stored before CBool below can throw and before
                    ' InitializeTerminal runs, so a later reconnect reuses them even if either
                    ' step fails.
                    okcbaglanti_tip = parametreler(0)
                    okcbaglanti_adres = parametreler(1)
                    okcbaglanti_serino = parametreler(2)
                    sepetsatis = CBool(parametreler(3))
                    yoneticisifre = parametreler(4)

                    ' This first call passes the fourth field lower-cased as given, while a
                    ' reconnect passes sepetsatis, which holds the text form of its Boolean value.
                    cevap = CashRegister.InitializeTerminal(parametreler(0), parametreler(1), parametreler(2), parametreler(3).ToLower, parametreler(4))
                Case ResourceStrings.GetString467()
                    cevap = CashRegister.CloseTerminal(parametreler(0))

                Case ResourceStrings.GetString468()
                    cevap = CashRegister.GetVersion()

                Case ResourceStrings.GetString469()
                    cevap = CashRegister.PrintLine()

                Case ResourceStrings.GetString470()
                    cevap = CashRegister.PrintText(parametreler(0))

                Case ResourceStrings.GetString471()
                    cevap = CashRegister.GetZNumber()

                Case ResourceStrings.GetString472()
                    cevap = CashRegister.PrintEruCopy(parametreler(0), parametreler(1), parametreler(2))

                Case ResourceStrings.GetString473()
                    cevap = CashRegister.GetReceiptNumber()

                Case ResourceStrings.GetString474()
                    cevap = CashRegister.GetSaleLimit()

                Case ResourceStrings.GetString475()
                    cevap = CashRegister.NotAvailable2()

                Case ResourceStrings.GetString476()
                    cevap = CashRegister.EnsureReadyAndStartSale()

                Case ResourceStrings.GetString477()
                    cevap = CashRegister.NotAvailable2(parametreler(0), parametreler(1), parametreler(2), parametreler(3))

                Case ResourceStrings.GetString478()
                    cevap = CashRegister.StartInvoiceSale(parametreler(0), parametreler(1), parametreler(2), parametreler(3), parametreler(4))

                Case ResourceStrings.GetString479()
                    cevap = CashRegister.StartInvoiceSaleTypeOne(parametreler(0), parametreler(1), parametreler(2), parametreler(3), parametreler(4))

                Case ResourceStrings.GetString480()
                    cevap = CashRegister.StartTaxNumberSale(parametreler(0), parametreler(1), parametreler(2), parametreler(3), parametreler(4))

                Case ResourceStrings.GetString481()
                    ' Fields wrapped in Replace arrive with the GetString360 separator encoded as
                    ' GetString361, because the field split above would otherwise cut them. Only
                    ' the fields wrapped this way are restored.
                    cevap = CashRegister.NotAvailable2(parametreler(0), parametreler(1), Replace(parametreler(2), ResourceStrings.GetString361(), ResourceStrings.GetString360()))

                Case ResourceStrings.GetString482()
                    cevap = CashRegister.StartSaleTypeTwo()

                Case ResourceStrings.GetString483()
                    cevap = CashRegister.NotAvailable3()

                Case ResourceStrings.GetString484()
                    cevap = CashRegister.NotAvailable(parametreler(0), parametreler(1), Replace(parametreler(2), ResourceStrings.GetString361(), ResourceStrings.GetString360()), parametreler(3), parametreler(4), parametreler(5))

                Case ResourceStrings.GetString485()
                    cevap = CashRegister.NotAvailable5(Replace(parametreler(0), ResourceStrings.GetString361(), ResourceStrings.GetString360()))

                Case ResourceStrings.GetString486()
                    cevap = CashRegister.NotAvailable4(Replace(parametreler(0), ResourceStrings.GetString361(), ResourceStrings.GetString360()))

                Case ResourceStrings.GetString487()
                    ' The second field is never read and the GetString4 value is passed in its
                    ' place. The field must still be present, because fields 2 to 8 are read by
                    ' position.
                    cevap = CashRegister.AddSaleItem(parametreler(0), ResourceStrings.GetString4(), Replace(parametreler(2), ResourceStrings.GetString361(), ResourceStrings.GetString360()), parametreler(3), Replace(parametreler(4), ResourceStrings.GetString361(), ResourceStrings.GetString360()), parametreler(5), parametreler(6), Replace(parametreler(7), ResourceStrings.GetString361(), ResourceStrings.GetString360()), parametreler(8))

                Case ResourceStrings.GetString488()
                    cevap = CashRegister.NotAvailable(parametreler(0), ResourceStrings.GetString4(), Replace(parametreler(2), ResourceStrings.GetString361(), ResourceStrings.GetString360()), parametreler(3), Replace(parametreler(4), ResourceStrings.GetString361(), ResourceStrings.GetString360()), parametreler(5), parametreler(6))

                Case ResourceStrings.GetString489()
                    cevap = CashRegister.FlushSaleItems()

                Case ResourceStrings.GetString490()
                    cevap = CashRegister.CloseSale()

                Case ResourceStrings.GetString491()
                    cevap = CashRegister.CancelSale()

                Case ResourceStrings.GetString492()
                    cevap = CashRegister.GetBalance()

                Case ResourceStrings.GetString493()
                    cevap = CashRegister.GetRemainingAmount()

                Case ResourceStrings.GetString494()
                    cevap = CashRegister.DeleteSaleItem(parametreler(0))

                Case ResourceStrings.GetString495()
                    cevap = CashRegister.NotAvailable(parametreler(0), parametreler(1))

                Case ResourceStrings.GetString496()
                    cevap = CashRegister.NotAvailable6(parametreler(0))

                Case ResourceStrings.GetString497()
                    cevap = CashRegister.NotAvailable3(Replace(parametreler(0), ResourceStrings.GetString361(), ResourceStrings.GetString360()), parametreler(1))

                Case ResourceStrings.GetString498()
                    cevap = CashRegister.NotAvailable(Replace(parametreler(0), ResourceStrings.GetString361(), ResourceStrings.GetString360()))

                Case ResourceStrings.GetString499()
                    cevap = CashRegister.GetErrorText(parametreler(0))

                Case ResourceStrings.GetString500()
                    cevap = CashRegister.CompleteCardPayment(Replace(parametreler(0), ResourceStrings.GetString361(), ResourceStrings.GetString360()), parametreler(1), parametreler(2), parametreler(3), parametreler(4))

                Case ResourceStrings.GetString501()
                    ' CompletePayment receives a fixed 0 for its second and third arguments, and
                    ' field 1 becomes its fourth argument.
                    cevap = CashRegister.CompletePayment(parametreler(0), 0, 0, Replace(parametreler(1), ResourceStrings.GetString361(), ResourceStrings.GetString360()), parametreler(2), parametreler(3), parametreler(4), parametreler(5))

                Case ResourceStrings.GetString502()
                    cevap = CashRegister.CompleteCashPayment(Replace(parametreler(0), ResourceStrings.GetString361(), ResourceStrings.GetString360()), parametreler(1), parametreler(2), parametreler(3), parametreler(4), parametreler(5), parametreler(6))

                Case ResourceStrings.GetString503()
                    cevap = CashRegister.CompleteFoodVoucherPayment(Replace(parametreler(0), ResourceStrings.GetString361(), ResourceStrings.GetString360()), parametreler(1), parametreler(2), parametreler(3), parametreler(4), parametreler(5))

                Case ResourceStrings.GetString504()
                    cevap = CashRegister.NotAvailable3(Replace(parametreler(0), ResourceStrings.GetString361(), ResourceStrings.GetString360()), parametreler(1), parametreler(2), parametreler(3), parametreler(4))

                Case ResourceStrings.GetString505()
                    cevap = CashRegister.NotAvailable10(Replace(parametreler(0), ResourceStrings.GetString361(), ResourceStrings.GetString360()), parametreler(1), parametreler(2), parametreler(3), parametreler(4))

                Case ResourceStrings.GetString506()
                    cevap = CashRegister.NotAvailable2(Replace(parametreler(0), ResourceStrings.GetString361(), ResourceStrings.GetString360()), parametreler(1), parametreler(2), parametreler(3), parametreler(4))

                Case ResourceStrings.GetString507()
                    cevap = CashRegister.NotAvailable9(Replace(parametreler(0), ResourceStrings.GetString361(), ResourceStrings.GetString360()), parametreler(1), parametreler(2), parametreler(3), parametreler(4))

                Case ResourceStrings.GetString508()
                    cevap = CashRegister.NotAvailable6(Replace(parametreler(0), ResourceStrings.GetString361(), ResourceStrings.GetString360()), parametreler(1), parametreler(2), parametreler(3), parametreler(4))

                Case ResourceStrings.GetString509()
                    cevap = CashRegister.NotAvailable5(Replace(parametreler(0), ResourceStrings.GetString361(), ResourceStrings.GetString360()), parametreler(1), parametreler(2), parametreler(3), parametreler(4))

                Case ResourceStrings.GetString510()
                    cevap = CashRegister.NotAvailable(Replace(parametreler(0), ResourceStrings.GetString361(), ResourceStrings.GetString360()), parametreler(1), parametreler(2), parametreler(3), parametreler(4))

                Case ResourceStrings.GetString511()
                    cevap = CashRegister.NotAvailable7(Replace(parametreler(0), ResourceStrings.GetString361(), ResourceStrings.GetString360()), parametreler(1), parametreler(2), parametreler(3), parametreler(4))

                Case ResourceStrings.GetString512()
                    cevap = CashRegister.NotAvailable8(Replace(parametreler(0), ResourceStrings.GetString361(), ResourceStrings.GetString360()), parametreler(1), parametreler(2), parametreler(3), parametreler(4))

                Case ResourceStrings.GetString513()
                    cevap = CashRegister.XReport()

                Case ResourceStrings.GetString514()
                    cevap = CashRegister.ZReport()

                Case ResourceStrings.GetString515()
                    cevap = CashRegister.GetErrorDetail()

                Case ResourceStrings.GetString516()
                    cevap = CashRegister.NotAvailable2(parametreler(0))

                Case ResourceStrings.GetString517()
                    cevap = CashRegister.NotAvailable4(parametreler(0), parametreler(1), parametreler(2), parametreler(3), parametreler(4))

                Case ResourceStrings.GetString518()
                    cevap = CashRegister.PrintEruCopyAlt(parametreler(0), parametreler(1), parametreler(2))

                Case ResourceStrings.GetString519()
                    cevap = CashRegister.GetFiscalMemoryZNo(parametreler(0), parametreler(1))

                Case ResourceStrings.GetString520()
                    cevap = CashRegister.GetFiscalMemoryDate(parametreler(0), parametreler(1))

                Case ResourceStrings.GetString521()
                    cevap = CashRegister.NotAvailable(parametreler(0), parametreler(1), parametreler(2))

                Case ResourceStrings.GetString522()
                    cevap = CashRegister.PrintReportLine(parametreler(0))

                Case ResourceStrings.GetString523()
                    cevap = CashRegister.NotAvailable(parametreler(0), parametreler(1), parametreler(2), parametreler(3))

                Case ResourceStrings.GetString524()
                    cevap = CashRegister.SetSaleLimit(parametreler(0))

                Case ResourceStrings.GetString525()
                    cevap = CashRegister.NotAvailable(parametreler(0), parametreler(1), parametreler(2), parametreler(3), parametreler(4), parametreler(5), parametreler(6), parametreler(7), parametreler(8), parametreler(9))

                Case ResourceStrings.GetString526()
                    cevap = CashRegister.GetActiveAcquirers()

                Case ResourceStrings.GetString527()
                    cevap = CashRegister.GetActivePos()

                Case ResourceStrings.GetString528()
                    cevap = CashRegister.NotAvailable4()

                Case ResourceStrings.GetString529()
                    cevap = CashRegister.NotAvailable()

                Case ResourceStrings.GetString530()
                    cevap = CashRegister.NotAvailable3(parametreler(0))

                Case ResourceStrings.GetString531()
                    cevap = CashRegister.Login(parametreler(0), parametreler(1)).ToString

                Case ResourceStrings.GetString532()
                    cevap = CashRegister.Logout()

                Case Else
                    ' An unmatched name raises no exception: the reply is the GetString533 text
                    ' followed by the name, and no reconnect happens.
                    cevap = ResourceStrings.GetString533() + komutAdi
            End Select
            ' Two terminal replies are both replaced by the GetString57 text before logging and
            ' return, so the caller sees one value for either.
            If (cevap = ResourceStrings.GetString534()) Or (cevap = ResourceStrings.GetString535()) Then
                cevap = ResourceStrings.GetString57()
            End If
            ' The reply is logged before it is returned. Both log calls write AmountForm's label
            ' directly, so this function has to be called on that form's thread.
            UpdateStatusAndLog(CashRegister.ToString + ResourceStrings.GetString536() & cevap) 'log sistemi icin mesaj
            Return cevap
        Catch ex1 As NullReferenceException When Not yenidenDenendi
            ' A NullReferenceException anywhere in the Try, including one raised by a Nothing
            ' command at the split, is handled as a lost connection. A second one is returned as
            ' the reply by the handler below.
            yenidenDenendi = True
            ' Close and reinitialise run inside the Catch, so an exception from either leaves this
            ' function rather than being handled by the next Catch.
            CashRegister.CloseTerminal(okcbaglanti_serino)
            CashRegister.InitializeTerminal(okcbaglanti_tip, okcbaglanti_adres, okcbaglanti_serino, sepetsatis, yoneticisifre)
            GoTo FERIS
        Catch ex As Exception
            ' The reconnect happens only on an exact match of these two messages, and only once. A
            ' driver message that differs in any character falls through and is returned as the reply.
            If (ex.Message = ResourceStrings.GetString537() Or ex.Message = ResourceStrings.GetString538()) AndAlso Not yenidenDenendi Then
                yenidenDenendi = True
                CashRegister.CloseTerminal(okcbaglanti_serino)
                CashRegister.InitializeTerminal(okcbaglanti_tip, okcbaglanti_adres, okcbaglanti_serino, sepetsatis, yoneticisifre)
                GoTo FERIS
            End If
            ' Reached for any other exception, and for a second failure after a reconnect. The
            ' message is logged and returned as a String, in the same form as a terminal reply.
            UpdateStatusAndLog(CashRegister.ToString + ResourceStrings.GetString536() & ex.Message) 'log sistemi icin mesaj
            Return ex.Message
        End Try
    End Function
#End Region

    ''' <summary>
    ''' A value type: reading an element of deps into a local copies it, so edits to that copy do
    ''' not change the array.
    ''' </summary>
    Public Structure TaxRateInfo
        Public kdvid As Integer
        Public kdvorani As Integer
        Public isim As String
        Public limit As Double
        Public IsFoodTax As Boolean
    End Structure

    ''' <summary>
    ''' The rate and the cent digit count are kept as text, so any arithmetic on them needs a
    ''' conversion first.
    ''' </summary>
    Public Structure CurrencyInfo
        Public CurrencyCode As String
        Public numberOfCentDigit As String
        Public sembol As String
        Public isim As String
        Public Rate As String
    End Structure

    ''' <summary>
    ''' Each member has an explicit number, so values converted to or from Integer keep their
    ''' meaning only while these numbers stay unchanged; a new member needs an unused number.
    ''' </summary>
    Public Enum PaymentType As Integer
        Nakit = 0
        KrediKarti = 1
        FoodVoucher = 2
        BankaTransferi = 3
        HediyeCeki = 4
        Kapora = 5
        GiderPusulasi = 6
        Odemesiz = 7
        Puan = 8
        Mobil = 9
        Complimentary = 10
        CariHesap = 11
        Doviz = 12
    End Enum

    ''' <summary>
    ''' Numbered explicitly like PaymentType, but the enums do not line up: FoodVoucher is 11 here
    ''' and 2 in PaymentType, and GiderPusulasi is 10 here and 6 there.
    ''' </summary>
    Public Enum DocumentType As Integer
        Receipt = 0
        Fatura = 1
        EFatura = 2
        EArsiv = 3
        EIrsaliye = 4
        KasaGiris = 5
        KasaCikis = 6
        Otopark = 7
        KurumTahsilat = 8
        Avans = 9
        GiderPusulasi = 10
        FoodVoucher = 11
    End Enum

    ''' <summary>
    ''' tip is typed Object, so any use of its value is late-bound.
    ''' </summary>
    Public Structure DiscountInfo
        Public tip As Object
        Public tutar As Double
    End Structure

End Module
