Imports Inpos

''' <summary>
''' The form as the program builds it: inputs typed, buttons clicked, and what the register holds
''' and what the result label shows afterwards.
''' </summary>
Public Class FormTests
    Implements IDisposable

    Private ReadOnly form As App.Billing.AmountForm
    Private ReadOnly ok As String = ResourceStrings.GetString57()

    ''' <summary>
    ''' The register lives in module fields, which every test shares, and xUnit builds a new
    ''' instance of this class for each test. ResetRegister therefore runs before the form is shown,
    ''' so the form's load and each assertion start from the same register;
    ''' ReceiptNumberXAndZReport, for one, expects ZNo to be 2 after a single Z report.
    ''' </summary>
    Public Sub New()
        ResetRegister()
        ' My.Forms hands out the default instance and builds a new one once the old one is
        ' disposed. Dispose closes the form after every test, so each test gets its own form.
        form = App.Billing.My.Forms.AmountForm
        form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' LoadReadsTheSaleLimitAndZNumberAndTheLimitIsWrittenBack closes the form itself, and
        ' closing an already disposed form throws, hence the check.
        If Not form.IsDisposed Then form.Close()
    End Sub

    ''' <summary>
    ''' Clicks a button the way a user does: its tab page first. The result label is cleared
    ''' before, so that it shows only what this click left. Dialogs it opens are answered with
    ''' the given text and OK; the result tells how many there were.
    ''' </summary>
    Private Function Click(button As Button, Optional answer As String = "") As Integer
        ' Each tick counts the open forms other than the main form as dialogs, so a click that
        ' opens no dialog returns 0.
        Dim dialogs As Integer = 0
        ' A WinForms timer ticks only while the UI thread pumps messages. PerformClick runs the
        ' handler synchronously, so the timer can act only inside a modal dialog's own message
        ' loop, and setting DialogResult there ends that dialog.
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   For Each dialog In Application.OpenForms.Cast(Of Form)().Where(Function(f) f IsNot form).ToList()
                                       dialogs += 1
                                       For Each box In dialog.Controls.OfType(Of TextBox)()
                                           box.Text = answer
                                       Next
                                       dialog.DialogResult = DialogResult.OK
                                   Next
                               End Sub
        ' PerformClick does nothing unless the button can be selected, and buttons on a tab page
        ' that isn't shown are hidden. The cast throws if a button's parent isn't a TabPage.
        form.MainTabControl.SelectedTab = CType(button.Parent, TabPage)
        form.ResultLabel.Text = ""
        timer.Start()
        button.PerformClick()
        ' Disposing stops the timer, so it can't answer dialogs opened by a later click.
        timer.Dispose()
        Return dialogs
    End Function

    ''' <summary>
    ''' The expected label text: the form's name and a resource separator ahead of the result.
    ''' </summary>
    Private Function Shown(result As String) As String
        Return form.Name & ResourceStrings.GetString358() & result
    End Function

    ''' <summary>
    ''' ActionButton54 connects with the typed port and serial, and ActionButton1 logs in. The
    ''' stub's StartSale answers NOT_LOGGED_IN until the state is ECR_STATE_SALE.
    ''' </summary>
    Private Sub ConnectAndLogin()
        form.PortComboBox.Text = Port
        form.OkcSerialTextBox.Text = Serial
        Click(form.ActionButton54)
        Click(form.ActionButton1)
    End Sub

    ''' <summary>
    ''' ActionButton2 opens a receipt and Button3 sells the typed amount in department 1. The
    ''' register keeps hundredths, so "12" becomes a unit price of 1200.
    ''' </summary>
    Private Sub SaleOf(amount As String)
        Click(form.ActionButton2)
        form.DepartmentAmountTextBox.Text = amount
        Click(form.Button3)
    End Sub

    ''' <summary>
    ''' Pays what is left of the receipt by card.
    ''' </summary>
    Private Sub PayTheRest()
        ' The receipt must end closed. While it stays open, the stub's StartSale answers
        ' RECEIPT_OPEN, and the next SaleOf would add its item to this same receipt.
        form.PaymentAmountTextBox.Text = "0"
        Click(form.Button9)
    End Sub

    ''' <summary>
    ''' Receipts 1 and 2 of Z 1, both paid, so that their Z number and receipt number differ.
    ''' </summary>
    Private Sub TwoPaidReceipts()
        ' The stub numbers receipts by counting the journal's receipts under the current Z number,
        ' plus one. The two receipts therefore get numbers 1 and 2, both under Z 1.
        ConnectAndLogin()
        SaleOf("12")
        PayTheRest()
        SaleOf("5")
        PayTheRest()
    End Sub

    <Fact>
    Public Sub ConnectLoginLogoutAndCloseTheTerminal()
        Dim logStart = LogLength()
        form.PortComboBox.Text = Port
        form.OkcSerialTextBox.Text = Serial
        Click(form.ActionButton54)
        Assert.Equal(form.Name & ResourceStrings.GetString382(), form.ResultLabel.Text)
        ' The stub stores the serial exactly as it is passed, so the upper-casing is done by the
        ' program before Initialize.
        Assert.Equal(Serial.ToUpper(), InposExt.SerialNo)
        Assert.Equal(Port, InposExt.Port)
        Click(form.ActionButton1)
        Assert.Equal(InposEcrState.ECR_STATE_SALE, InposExt.State)
        Assert.Equal(Shown(ok), form.ResultLabel.Text)
        Assert.True(LoggedSince(logStart, InposEcrState.ECR_STATE_SALE.ToString()))
        ' ActionButton17 logs out and ActionButton5 closes the connection, which the stub's
        ' CloseAll records as Connected = False.
        Click(form.ActionButton17)
        Assert.Equal(InposEcrState.ECR_STATE_UNINITIALIZED, InposExt.State)
        Click(form.ActionButton5)
        Assert.False(InposExt.Connected)
    End Sub

    <Fact>
    Public Sub EachDepartmentButtonSellsInItsDepartment()
        ConnectAndLogin()
        Click(form.ActionButton2)
        Assert.True(CurrentReceipt().open)
        form.DepartmentAmountTextBox.Text = "12"
        ' The five department buttons each add 12 to the same open receipt. The third of them,
        ' Button28, sells by kilogram and the other four by piece.
        For Each button In {form.Button3, form.Button20, form.Button28, form.ExtraButton2, form.Button30}
            Click(button)
            Assert.Equal(Shown(ok), form.ResultLabel.Text)
        Next
        Assert.Equal({1, 2, 3, 4, 5}, CurrentReceipt().items.Select(Function(item) CInt(item.section)))
        Assert.Equal({1200UL}, CurrentReceipt().items.Select(Function(item) item.unitPrice).Distinct())
        Assert.Equal(Unit.MULTIPLIER_UNIT_KILOGRAM, CurrentReceipt().items(2).unit)
        Assert.Equal(4, CurrentReceipt().items.Where(Function(item) item.unit = Unit.MULTIPLIER_UNIT_PIECE).Count())
    End Sub

    <Fact>
    Public Sub TheFourPaymentButtonsPayByTheirTypes()
        ConnectAndLogin()
        SaleOf("40")
        Dim separator = ResourceStrings.GetString401()
        ' The sale is 40, or 4000 hundredths. Button37 pays 10 in cash, while Button9 and Button10
        ' each add 10 to card, because the stub books every non-cash type as card. After these the
        ' receipt holds 1000 cash and 2000 card and stays open.
        form.PaymentAmountTextBox.Text = "10"
        Click(form.Button37)
        Assert.Equal(Shown(ResourceStrings.GetString58()), form.ResultLabel.Text)
        Assert.Equal({1000L, 0L}, {CurrentReceipt().cash, CurrentReceipt().card})
        Click(form.Button9)
        Assert.Equal({1000L, 1000L}, {CurrentReceipt().cash, CurrentReceipt().card})
        Click(form.Button10)
        Assert.Equal({1000L, 2000L}, {CurrentReceipt().cash, CurrentReceipt().card})
        form.PaymentComboBox.SelectedIndex = 0
        ' EndSale pays what is left, 4000 − 1000 − 2000 = 1000. The reply of 2000 and 2000 shows
        ' that combo index 0 paid that remainder in cash.
        Click(form.Button7)
        Assert.Equal(Shown(Reply(2000 & separator & 2000)), form.ResultLabel.Text)
        Assert.False(CurrentReceipt().open)
    End Sub

    <Fact>
    Public Sub BalanceDeleteAndCancelWorkOnTheOpenReceipt()
        ConnectAndLogin()
        SaleOf("12")
        form.DepartmentAmountTextBox.Text = "18"
        Click(form.Button3)
        ' Two items, 1200 and 1800, leave 3000 hundredths to pay, which Button4 writes into the
        ' box as "30".
        Click(form.Button4)
        Assert.Equal("30", form.PaymentAmountTextBox.Text)
        ' One delete dialog answered "1" removes the 1200 item, which the stub holds at index 0.
        ' The program therefore turns the typed 1 into index 0.
        Assert.Equal(1, Click(form.Button33, "1"))
        Assert.Equal({1800UL}, CurrentReceipt().items.Select(Function(item) item.unitPrice))
        Click(form.Button32)
        Assert.True(CurrentReceipt().cancelled)
        ' The box is cleared so that the "0" must come from Button4. The stub's FillTotals reports
        ' zeros for a cancelled receipt.
        form.PaymentAmountTextBox.Text = ""
        Click(form.Button4)
        Assert.Equal("0", form.PaymentAmountTextBox.Text)
    End Sub

    <Fact>
    Public Sub TheThreeInvoiceStartsOpenAnInvoiceSale()
        ConnectAndLogin()
        form.TcvdNumberTextBox.Text = "1234567890"
        form.SerialTextBox.Text = "A"
        For Each button In {form.ExtraButton1, form.ActionButton14, form.ActionButton15}
            Click(button)
            Assert.Equal(Shown(ok), form.ResultLabel.Text)
            Assert.Equal(InposSaleType.SALE_TYPE_INVOICE, CurrentReceipt().saleType)
            ' Each invoice sale is cancelled before the next start button, since StartSale refuses
            ' with RECEIPT_OPEN while a receipt is open. The journal then holds three cancelled
            ' receipts.
            Click(form.Button32)
        Next
        Assert.Equal(3, InposExt.Journal.Count)
        PayTheRest()
        ' With no receipt open, the payment fails, and the last receipt is left with no invoice
        ' number.
        Assert.Equal(Shown(Code(InposExtError.NO_OPEN_RECEIPT)), form.ResultLabel.Text)
        Assert.Null(CurrentReceipt().invoice.invoiceNo)
    End Sub

    <Fact>
    Public Sub ReceiptNumberXAndZReport()
        TwoPaidReceipts()
        ' ActionButton21 shows the current receipt's number, which is 2 after TwoPaidReceipts.
        Click(form.ActionButton21)
        Assert.Equal(Shown("2"), form.ResultLabel.Text)
        Click(form.Button59)
        Assert.Equal(Shown(ok), form.ResultLabel.Text)
        Assert.Empty(InposExt.FiscalMemory)
        ' The X report (Button59) leaves fiscal memory empty. The Z report (Button49) stores 1200
        ' + 500 = 1700 over two receipts and raises ZNo from 1 to 2.
        Click(form.Button49)
        Assert.Equal(Shown(ok), form.ResultLabel.Text)
        Assert.Equal(1700, InposExt.FiscalMemory.Single().total)
        Assert.Equal(2, InposExt.FiscalMemory.Single().receiptCount)
        Assert.Equal(2UI, InposExt.ZNo)
    End Sub

    <Fact>
    Public Sub ACancelTypeReceiptLeavesTheDayTotalsUnchanged()
        ConnectAndLogin()
        Click(form.Button59)
        ' DayTotals prints the date by day only, so this slip and the later one compare equal
        ' within the same day.
        Dim before = InposExt.Slips.Last()
        Click(form.Button36)
        Assert.Equal(Shown(ok), form.ResultLabel.Text)
        Assert.Equal(InposSaleType.SALE_TYPE_CANCEL, CurrentReceipt().saleType)
        form.DepartmentAmountTextBox.Text = "12"
        Click(form.Button3)
        PayTheRest()
        Assert.False(CurrentReceipt().open)
        ' The stub's day totals count only NORMAL and INVOICE receipts, so the paid cancel-type
        ' receipt changes nothing.
        Click(form.Button59)
        Assert.Equal(before, InposExt.Slips.Last())
    End Sub

    <Fact>
    Public Sub FiscalMemoryByZRangeAndByDate()
        ConnectAndLogin()
        ' The Z report stores a record with zNo 1.
        Click(form.Button49)
        ' A range of 0 to 1 finds that record. Setting TextBox1 to 0 makes the range 0 to 0, which
        ' finds nothing, so TextBox2 gives the lower bound and TextBox1 the upper.
        form.TextBox2.Text = "0"
        form.TextBox1.Text = "1"
        Click(form.Button31)
        Assert.Equal(Shown(ok), form.ResultLabel.Text)
        form.TextBox1.Text = "0"
        Click(form.Button31)
        Assert.Equal(Shown(Code(InposExtError.RECORD_NOT_FOUND)), form.ResultLabel.Text)
        Click(form.Button65)
        Assert.Equal(Shown(ok), form.ResultLabel.Text)
        ' The stored record is dated today, so a range made only of yesterday finds nothing.
        form.DateTimePicker1.Value = Now.AddDays(-1)
        form.DateTimePicker2.Value = Now.AddDays(-1)
        Click(form.Button65)
        Assert.Equal(Shown(Code(InposExtError.RECORD_NOT_FOUND)), form.ResultLabel.Text)
    End Sub

    <Fact>
    Public Sub EachEruCopyButtonReprintsTheSecondReceipt()
        TwoPaidReceipts()
        form.TextBox8.Text = "0"
        form.TextBox2.Text = "2"
        form.TextBox6.Text = "1"
        ' Only Z 1 with receipt 2 names the second receipt. A button that swapped the two numbers
        ' would ask for Z 2 with receipt 1, find no such receipt in the journal, and get
        ' RECORD_NOT_FOUND. The stub's PrintERUCopy ignores its fiscal argument.
        form.UsdAmountBox.Text = "2"
        form.EurAmountBox.Text = "0"
        form.GbpAmountBox.Text = "1"
        For Each button In {form.Button58, form.Button51, form.Button44}
            Click(button)
            Assert.Equal(Shown(ok), form.ResultLabel.Text)
        Next
    End Sub

    <Fact>
    Public Sub LoadReadsTheSaleLimitAndZNumberAndTheLimitIsWrittenBack()
        ' The default form is closed so that a new instance loads against the register preset
        ' below. Click works on the closed form field, so the steps for the new form are done
        ' inline here.
        form.Close()
        Connect()
        ' The register keeps 150000 hundredths, which the form shows as 1500 whole units.
        InposExt.SaleLimitAmount = 150000
        InposExt.ZNo = 7
        Dim logStart = LogLength()
        Dim loaded = App.Billing.My.Forms.AmountForm
        loaded.Show()
        Assert.Equal("1500", loaded.ReceiptLimitTextBox.Text)
        Assert.True(LoggedSince(logStart, ResourceStrings.GetString536() & "7"))
        loaded.ReceiptLimitTextBox.Text = "2000"
        loaded.MainTabControl.SelectedTab = loaded.TabPage3
        loaded.Button57.PerformClick()
        ' SetSaleLimit stores 2000 × 100 = 200000 hundredths, and reading it back through the
        ' command gives "2000".
        Assert.Equal("2000", HandleCommand(ResourceStrings.GetString441()))
        ' Dispose closes only the field's form, so this form is closed here.
        loaded.Close()
    End Sub

    <Fact>
    Public Sub VersionErrorDetailPrintTextAndPrintLine()
        ConnectAndLogin()
        Click(form.ActionButton11)
        Assert.Equal(Shown(InposExt.Version()), form.ResultLabel.Text)
        ' No receipt is open, so the delete fails with NO_OPEN_RECEIPT before the index 9 is
        ' checked. The stub's Version call doesn't set lastError, so ErrorDetail then names
        ' NO_OPEN_RECEIPT.
        Click(form.Button33, "9")
        Click(form.Button27)
        Assert.Equal(Shown(InposExtError.NO_OPEN_RECEIPT.ToString()), form.ResultLabel.Text)
        form.TextBox2.Text = "hello"
        Click(form.Button18)
        ' The slip holds only "hello", so the print queue held nothing else.
        Assert.Equal("hello", InposExt.Slips.Last())
        Click(form.Button26)
        Assert.Equal(ResourceStrings.GetString543(), InposExt.Slips.Last())
    End Sub

    <Fact>
    Public Sub TheErrorTextButtonAnswersTheCodeTyped()
        ' The register is never connected here, so the stub would answer any of its calls with
        ' NOT_CONNECTED. The label still echoes the typed code.
        form.PaymentAmountTextBox.Text = "6"
        Click(form.Button34)
        Assert.Equal(Shown("6"), form.ResultLabel.Text)
    End Sub

    <Fact>
    Public Sub TheBatchSellsSixtyItemsAndClosesWithoutAMessage()
        ConnectAndLogin()
        Assert.Equal(0, Click(form.ActionButton47))
        Assert.Equal(60, CurrentReceipt().items.Count)
        ' The items are priced 1 to 60 whole units. Their sum is 1830, so the total is 183000
        ' hundredths.
        Assert.Equal(Enumerable.Range(1, 60).Sum() * 100L, CurrentReceipt().Total())
        Assert.False(CurrentReceipt().open)
    End Sub

    <Fact>
    Public Sub TheRawCommandBoxListsTheRegistersAcquirers()
        ConnectAndLogin()
        form.CodeTextBox.Text = ResourceStrings.GetString438()
        Click(form.Button55)
        ' Without at least one acquirer, the expected text would be the OK reply alone and the
        ' check would prove nothing.
        Assert.NotEmpty(InposExt.Acquirers)
        Assert.Equal(Shown(ok & String.Concat(InposExt.Acquirers.Select(Function(id) ResourceStrings.GetString400() & id))), form.ResultLabel.Text)
    End Sub

    <Fact>
    Public Sub CommandsTheTerminalDoesNotPerformGetItsReply()
        ConnectAndLogin()
        ' An amount is typed so that amount-taking buttons get past the empty-amount message
        ' checked in TheAmountButtonsSendNothingWithoutAnAmount.
        form.PaymentAmountTextBox.Text = "5"
        For Each button In {form.ActionButton25, form.ActionButton68, form.ActionButton13, form.ActionButton39, form.ActionButton40, form.ActionButton41, form.ActionButton42, form.ActionButton43, form.Button8, form.Button35, form.ExtraButton3, form.Button19, form.Button23, form.Button22, form.Button24, form.Button60, form.Button50, form.Button38, form.Button45}
            Click(button)
            Assert.Equal(Shown(ResourceStrings.GetString542()), form.ResultLabel.Text)
        Next
        For Each button In {form.ActionButton53, form.Button46}
            Click(button)
            Assert.StartsWith(Shown(ResourceStrings.GetString533()), form.ResultLabel.Text)
        Next
    End Sub

    <Fact>
    Public Sub TheBasketCheckBoxSendsItemsThroughTheBasket()
        ConnectAndLogin()
        Click(form.ActionButton2)
        form.BasketSaleCheckBox.Checked = True
        form.DepartmentAmountTextBox.Text = "12"
        Click(form.Button3)
        Assert.Equal(1200UL, CurrentReceipt().items.Single().unitPrice)
        ' The item is on the receipt and also stays in the terminal's basket buffer at index 0.
        Assert.Equal(1200UL, CType(CashRegister, PosTerminal).saleItems.items(0).unitPrice)
    End Sub

    <Fact>
    Public Sub FlushSendsTheBasketBufferToTheOpenReceiptOnly()
        ConnectAndLogin()
        Click(form.ActionButton2)
        form.BasketSaleCheckBox.Checked = True
        ' The flush succeeds with an empty buffer, and the receipt gains no items.
        Click(form.Button6)
        Assert.Equal(Shown(ok), form.ResultLabel.Text)
        Assert.Empty(CurrentReceipt().items)
        Click(form.Button32)
        ' After the cancel, the stub's AddMultipleSaleItems answers NO_OPEN_RECEIPT before it
        ' takes any items.
        Click(form.Button6)
        Assert.Equal(Shown(Code(InposExtError.NO_OPEN_RECEIPT)), form.ResultLabel.Text)
    End Sub

    <Fact>
    Public Sub TheAmountButtonsSendNothingWithoutAnAmount()
        ConnectAndLogin()
        form.PaymentAmountTextBox.Text = ""
        ' Launcher.sonuc is cleared first, so any value a click stores in it would fail the final
        ' check.
        Launcher.sonuc = Nothing
        form.DepartmentAmountTextBox.Text = ""
        For Each button In {form.ActionButton25, form.Button3, form.ActionButton39}
            Click(button)
            Assert.Equal(form.Name & ResourceStrings.GetString389(), form.ResultLabel.Text)
        Next
        Assert.Null(Launcher.sonuc)
    End Sub
End Class
