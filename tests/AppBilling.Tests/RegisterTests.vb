Imports Inpos

''' <summary>
''' What no button reaches, sent through Launcher.HandleCommand as the raw command box sends it, and
''' the register's refusals of commands out of order.
''' </summary>
Public Class RegisterTests
    Private ReadOnly ok As String = ResourceStrings.GetString57()

    <Fact>
    Public Sub EachInvoiceStartHandsItsDataToTheRegisterWhenTheSaleCloses()
        ' The order of the starts matches InvoiceType values 0, 1 and 2, which the loop checks
        ' against its index.
        Dim starts = {ResourceStrings.GetString364(), ResourceStrings.GetString366(), ResourceStrings.GetString367()}
        For i = 0 To starts.Length - 1
            ' Each pass resets and reconnects, so no state from the previous invoice carries over.
            ResetRegister()
            Connect()
            ' The fields are customer number, series, number, today's date and anlikdoviz; series
            ' "A" and number "7" become invoice number "A7".
            Assert.Equal(ok, HandleCommand(starts(i) & Fields("1234567890", "A", "7", Today.ToString(ResourceStrings.GetString365()), anlikdoviz) & ResourceStrings.GetString362()))
            Assert.Equal(InposSaleType.SALE_TYPE_INVOICE, CurrentReceipt().saleType)
            Sell("5")
            ' The invoice data is checked only after this closing command, when the sale hands it
            ' to the register.
            Assert.Equal(ok, HandleCommand(ResourceStrings.GetString449()))
            Assert.Equal("A7", CurrentReceipt().invoice.invoiceNo)
            Assert.Equal("1234567890", CurrentReceipt().invoice.customerNo)
            Assert.Equal(CType(i, InvoiceType), CurrentReceipt().invoice.invoiceType)
            Assert.Equal(CustomerNoType.CUSTOMER_NO_TYPE_TAX_ID_NO, CurrentReceipt().invoice.noType)
        Next
    End Sub

    <Fact>
    Public Sub CommandsOutOfOrderAreRefused()
        ResetRegister()
        ' Before Connect every sale command is refused, and error replies are numeric text.
        Assert.Equal(Code(InposExtError.NOT_CONNECTED), StartSale())
        Connect()
        Assert.Equal(Code(InposExtError.NO_OPEN_RECEIPT), Sell("12"))
        ' The refused sale leaves the register state untouched.
        Assert.Equal(InposEcrState.ECR_STATE_UNINITIALIZED, InposExt.State)
        Assert.Equal(ok, StartSale())
        Assert.Equal(Code(InposExtError.RECEIPT_OPEN), StartSale())
        Sell("12")
        ' Item 2 is refused while the receipt holds one item, and the item count stays 1.
        Assert.Equal(Code(InposExtError.ITEM_NOT_FOUND), HandleCommand(ResourceStrings.GetString417() & "2" & ResourceStrings.GetString362()))
        Assert.Equal(1, CurrentReceipt().items.Count)
    End Sub
End Class
