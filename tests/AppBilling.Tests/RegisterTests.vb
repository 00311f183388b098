Imports Inpos

''' <summary>
''' Each register job of PosTerminal, sent through Launcher.HandleCommand as the form builds it, and
''' what the simulated register then holds.
''' </summary>
Public Class RegisterTests
    Private ReadOnly ok As String = ResourceStrings.GetString57()

    <Fact>
    Public Sub ConnectAndLoginReachTheRegister()
        ResetRegister()
        Dim logStart = LogLength()
        Assert.Equal(ok, Connect())
        Assert.True(InposExt.Connected)
        Assert.Equal(Serial.ToUpper(), InposExt.SerialNo)
        Assert.Equal(Port, InposExt.Port)
        Assert.Equal(ok, Login())
        Assert.Equal(InposEcrState.ECR_STATE_SALE, InposExt.State)
        Assert.True(LoggedSince(logStart, InposEcrState.ECR_STATE_SALE.ToString()))
    End Sub

    <Fact>
    Public Sub TwoItemsSoldMakeTheBalance()
        OpenSale()
        Assert.Equal(ok, Sell("12"))
        Assert.Equal(ok, Sell("18"))
        Assert.Equal(2, CurrentReceipt().items.Count)
        Assert.Equal("30", HandleCommand(ResourceStrings.GetString368()))
    End Sub

    <Fact>
    Public Sub PartInCashAndTheRestByCardClosesTheReceipt()
        OpenSale("12", "18")
        Assert.Equal(Reply(1000 & ResourceStrings.GetString401() & 0), PayCash("10"))
        Assert.True(CurrentReceipt().open)
        Assert.Equal(Reply(1000 & ResourceStrings.GetString401() & 2000), PayCard("0"))
        Assert.False(CurrentReceipt().open)
    End Sub

    <Fact>
    Public Sub DeleteRemovesTheNumberedLine()
        OpenSale("12", "18")
        Assert.Equal(ok, HandleCommand(ResourceStrings.GetString417() & "1" & ResourceStrings.GetString362()))
        Assert.Equal(1800, CurrentReceipt().Total())
    End Sub

    <Fact>
    Public Sub CancelVoidsTheOpenReceipt()
        OpenSale("12")
        Assert.Equal(ok, HandleCommand(ResourceStrings.GetString416()))
        Assert.True(CurrentReceipt().cancelled)
        Assert.Equal(ok, StartSale())
    End Sub

    <Fact>
    Public Sub EachInvoiceStartHandsItsDataToTheRegisterWhenTheSaleCloses()
        Dim starts = {ResourceStrings.GetString364(), ResourceStrings.GetString366(), ResourceStrings.GetString367()}
        For i = 0 To starts.Length - 1
            ResetRegister()
            Connect()
            Assert.Equal(ok, HandleCommand(starts(i) & Fields("1234567890", "A", "7", Today.ToString(ResourceStrings.GetString365()), anlikdoviz) & ResourceStrings.GetString362()))
            Assert.Equal(InposSaleType.SALE_TYPE_INVOICE, CurrentReceipt().saleType)
            Sell("5")
            Assert.Equal(ok, HandleCommand(ResourceStrings.GetString449()))
            Assert.Equal("A7", CurrentReceipt().invoice.invoiceNo)
            Assert.Equal("1234567890", CurrentReceipt().invoice.customerNo)
            Assert.Equal(CType(i, InvoiceType), CurrentReceipt().invoice.invoiceType)
            Assert.Equal(CustomerNoType.CUSTOMER_NO_TYPE_TAX_ID_NO, CurrentReceipt().invoice.noType)
        Next
    End Sub

    <Fact>
    Public Sub CloseSalePaysWhatIsOpenAndClosesTheReceipt()
        OpenSale("12")
        Assert.Equal(ok, HandleCommand(ResourceStrings.GetString449()))
        Assert.False(CurrentReceipt().open)
        Assert.Equal(1200, CurrentReceipt().card)
    End Sub

    <Fact>
    Public Sub ZNumberAndReceiptNumberComeFromTheRegister()
        OpenSale("12")
        Assert.Equal("1", HandleCommand(ResourceStrings.GetString442()))
        Assert.Equal("1", HandleCommand(ResourceStrings.GetString396()))
        HandleCommand(ResourceStrings.GetString449())
        StartSale()
        Assert.Equal("2", HandleCommand(ResourceStrings.GetString396()))
    End Sub

    <Fact>
    Public Sub XReportKeepsTheDayAndZReportClosesIt()
        OpenSale("12")
        HandleCommand(ResourceStrings.GetString449())
        Assert.Equal(ok, HandleCommand(ResourceStrings.GetString445()))
        Assert.Contains(" 1200 0 1200 1", InposExt.Slips.Last())
        Assert.Equal(1UI, InposExt.ZNo)
        Assert.Equal(ok, HandleCommand(ResourceStrings.GetString446()))
        Assert.Equal(1200, InposExt.FiscalMemory.Single().total)
        Assert.Equal("2", HandleCommand(ResourceStrings.GetString442()))
        StartSale()
        Assert.Equal("1", HandleCommand(ResourceStrings.GetString396()))
    End Sub

    <Fact>
    Public Sub FiscalMemoryIsReadByZRangeAndByDate()
        OpenSale()
        HandleCommand(ResourceStrings.GetString416())
        HandleCommand(ResourceStrings.GetString446())
        Assert.Equal(ok, HandleCommand(ResourceStrings.GetString411() & Fields(1, 1) & ResourceStrings.GetString362()))
        Assert.Equal(Code(InposExtError.RECORD_NOT_FOUND), HandleCommand(ResourceStrings.GetString411() & Fields(2, 3) & ResourceStrings.GetString362()))
        Assert.Equal(ok, HandleCommand(ResourceStrings.GetString410() & Fields(CStr(Now), CStr(Now)) & ResourceStrings.GetString362()))
        Assert.Equal(Code(InposExtError.RECORD_NOT_FOUND), HandleCommand(ResourceStrings.GetString410() & Fields(CStr(Now.AddDays(1)), CStr(Now.AddDays(2))) & ResourceStrings.GetString362()))
    End Sub

    <Fact>
    Public Sub EruCopyReprintsAStoredReceipt()
        OpenSale("12")
        HandleCommand(ResourceStrings.GetString449())
        Assert.Equal(ok, HandleCommand(ResourceStrings.GetString444() & Fields(1, 1, 1) & ResourceStrings.GetString362()))
        Assert.Equal(CurrentReceipt().ToString(), InposExt.Slips.Last())
        Assert.Equal(Code(InposExtError.RECORD_NOT_FOUND), HandleCommand(ResourceStrings.GetString444() & Fields(1, 2, 1) & ResourceStrings.GetString362()))
    End Sub

    <Fact>
    Public Sub SaleLimitIsWrittenAndReadBack()
        ResetRegister()
        Connect()
        Assert.Equal(ok, HandleCommand(ResourceStrings.GetString455() & "1500" & ResourceStrings.GetString362()))
        Assert.Equal(150000UL, InposExt.SaleLimitAmount)
        Assert.Equal("1500", HandleCommand(ResourceStrings.GetString441()))
    End Sub

    <Fact>
    Public Sub ActiveAcquirersListsTheRegistersAcquirers()
        ResetRegister()
        Connect()
        InposExt.Acquirers.AddRange({3, 7})
        Assert.Equal(ok & ResourceStrings.GetString400() & "3" & ResourceStrings.GetString400() & "7", HandleCommand(ResourceStrings.GetString438()))
    End Sub

    <Fact>
    Public Sub PrintTextAndPrintLineEachPrintASlip()
        ResetRegister()
        Connect()
        Assert.Equal(ok, HandleCommand(ResourceStrings.GetString391() & "hello" & ResourceStrings.GetString392()))
        Assert.Equal("hello", InposExt.Slips.Last())
        Assert.Equal(ok, HandleCommand(ResourceStrings.GetString415()))
        Assert.Equal(ResourceStrings.GetString543(), InposExt.Slips.Last())
    End Sub

    <Fact>
    Public Sub VersionAndErrorDetailComeFromTheDriver()
        OpenSale("12")
        Assert.Equal(GetType(InposExt).Assembly.GetName().Version.ToString(), HandleCommand(ResourceStrings.GetString388()))
        HandleCommand(ResourceStrings.GetString417() & "5" & ResourceStrings.GetString362())
        Assert.Equal(InposExtError.ITEM_NOT_FOUND.ToString(), HandleCommand(ResourceStrings.GetString420()))
    End Sub

    <Fact>
    Public Sub LogoutLeavesTheSaleState()
        ResetRegister()
        Connect()
        Login()
        Assert.Equal(ok, HandleCommand(ResourceStrings.GetString363()))
        Assert.Equal(InposEcrState.ECR_STATE_UNINITIALIZED, InposExt.State)
    End Sub

    <Fact>
    Public Sub CommandsOutOfOrderAreRefused()
        ResetRegister()
        Assert.Equal(Code(InposExtError.NOT_CONNECTED), StartSale())
        Connect()
        Assert.Equal(Code(InposExtError.NO_OPEN_RECEIPT), Sell("12"))
        Assert.Equal(InposEcrState.ECR_STATE_UNINITIALIZED, InposExt.State)
        Assert.Equal(ok, StartSale())
        Assert.Equal(Code(InposExtError.RECEIPT_OPEN), StartSale())
        Sell("12")
        Assert.Equal(Code(InposExtError.ITEM_NOT_FOUND), HandleCommand(ResourceStrings.GetString417() & "2" & ResourceStrings.GetString362()))
        Assert.Equal(1, CurrentReceipt().items.Count)
    End Sub
End Class
