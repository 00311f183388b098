Imports System.Text

''' <summary>
''' Launcher's public calls besides the register commands, and HandleCommand's own rules.
''' </summary>
Public Class LauncherTests
    <Fact>
    Public Sub HexTextAndBytesConvertBothWays()
        ' Each byte becomes two upper-case hex digits with no separator.
        Dim data As Byte() = {&HA, &HFF, 1}
        Assert.Equal("0AFF01", BytesToHexDump(data))
        ' A count of 2 dumps only the first two bytes.
        Assert.Equal("0AFF", HexDump(data, 2))
        ' Pairs split by spaces parse back to the same bytes, and empty text gives Nothing rather
        ' than an empty array.
        Assert.Equal(data, ParseHexString("0A FF 01"))
        Assert.Null(ParseHexString(""))
    End Sub

    <Fact>
    Public Sub ChecksumByteIsTheTwosComplementOfTheSum()
        ' 1 + 2 + 3 = 6, and 256 - 6 = 250 = &HFA.
        Assert.Equal(CByte(&HFA), ChecksumByte({1, 2, 3}, 0, 0))
        Assert.Equal(CByte(0), ChecksumByte({1, 2, 3}, 2, 2))
    End Sub

    <Fact>
    Public Sub Crc16IsTheArcCheckValue()
        Assert.Equal(CUShort(&HBB3D), Crc16Checksum(Encoding.ASCII.GetBytes("123456789"), 0, 0))
    End Sub

    <Fact>
    Public Sub AddressAndPortChecks()
        Assert.True(IsValidIpAddress("127.0.0.1"))
        Assert.False(IsValidIpAddress("no address"))
        Assert.True(IsValidPort(8080))
        Assert.True(IsValidPort(65535))
        ' Port 80 fails though 8080 and 65535 pass, and 70000 exceeds 16 bits.
        Assert.False(IsValidPort(80))
        Assert.False(IsValidPort(70000))
    End Sub

    <Fact>
    Public Sub TextEncodingsRoundTrip()
        Dim bytes = EncodeDefault("abc def")
        Assert.Equal("abc def", DecodeDefault(bytes))
        Assert.Equal("abc def", DecodeDefaultText(bytes))
        ' The first 3 bytes give "abc", and 3 bytes from offset 4, past "abc" and the space, give
        ' "def".
        Assert.Equal("abc", BytesToText(bytes, 3))
        Assert.Equal("def", ExtractTextSegment(bytes, 4, 3))
        Assert.Equal("é", Encoding.UTF8.GetString(EncodeUtf8("é")))
        Assert.Null(EncodeDefault(""))
    End Sub

    <Fact>
    Public Sub ConvertToCodePageEncodesInTheNamedCodePage()
        ' The Hangul character becomes two bytes and the 'A' its single ASCII byte &H41.
        Assert.Equal(New Byte() {&HC7, &HD1, &H41}, ConvertToCodePage("한A"))
        Assert.Null(ConvertToCodePage(""))
    End Sub

    <Fact>
    Public Sub UpdateStatusAndLogShowsTheMessageAndAppendsItToTheLog()
        ' The length is taken first so that LoggedSince looks only at lines this call appends.
        Dim start = LogLength()
        UpdateStatusAndLog("status 42")
        Assert.Equal("status 42", App.Billing.My.Forms.AmountForm.ResultLabel.Text)
        Assert.True(LoggedSince(start, ResourceStrings.GetString358() & "status 42"))
    End Sub

    <Fact>
    Public Sub HandleCommandAnswersUnknownAndMalformedCommands()
        Assert.Equal(ResourceStrings.GetString533() & "nope", HandleCommand("nope" & ResourceStrings.GetString465()))
        ' Without the terminator the reply is the text of an IndexOutOfRangeException, not a
        ' thrown exception.
        Assert.Equal(New IndexOutOfRangeException().Message, HandleCommand("nope"))
        Connect()
        ' It runs on a task with a 10 second limit so a hang fails the test instead of stalling
        ' the run; the reply need only start with the message minus its final period.
        Dim reply = Threading.Tasks.Task.Run(Function() HandleCommand(Nothing))
        Assert.True(reply.Wait(10000))
        Assert.StartsWith(New NullReferenceException().Message.TrimEnd("."c), reply.Result)
    End Sub

    <Fact>
    Public Sub ConnectAnswersSuccessAndStoresTheReconnectFields()
        ResetRegister()
        Assert.Equal(ResourceStrings.GetString57(), Connect())
        ' The first three connect fields are kept as the reconnect fields, in the order Connect
        ' sends them.
        Assert.Equal(ResourceStrings.GetString379(), okcbaglanti_tip)
        Assert.Equal(Port, okcbaglanti_adres)
        Assert.Equal(Serial, okcbaglanti_serino)
    End Sub
End Class
