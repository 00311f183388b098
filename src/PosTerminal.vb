' Connects the TerminalBase operations to a fiscal cash register driven through the Inpos library,
' passing the instance timeout to each device call and returning the device's result code as text.
' Most calls store their result in the shared Launcher.sonuc field, and later steps in the same
' method test that field, so the order of calls inside a method matters. A sale runs in three
' stages: a start method logs in if needed, opens the sale and records its kind in satistipi (and
' invoice data in faturabilgisi); AddSaleItem or FlushSaleItems send the lines; CloseSale or
' CompletePayment read satistipi and faturabilgisi to decide how the sale ends. Operations this
' device does not offer return the resource string GetString542 without calling the library.
Imports System.Threading
Imports Inpos

Public Class PosTerminal
    Inherits TerminalBase

    ''' <summary>
    ''' Sets the base timeout passed to every timed device call; printing a slip uses twice this
    ''' value and printing an electronic copy uses ten times it, so 10000 becomes 20000 and 100000
    ''' there.
    ''' </summary>
    Public Sub New()
        timeout = 10000

        ' Turns off the Windows Forms check that throws when a control is used from a thread other
        ' than the one that created it.
        Control.CheckForIllegalCrossThreadCalls = False

        ' Creates the batch buffer used by AddSaleItem and FlushSaleItems when Launcher.sepetsatis
        ' is set.
        saleItems = New Inpos.InposEcrMultipleSaleItems(0)
    End Sub

    ''' <summary>
    ''' Holds up to ten item slots; AddSaleItem writes at index count, and the whole structure is
    ''' sent to AddMultipleSaleItems.
    ''' </summary>
    Public saleItems As Inpos.InposEcrMultipleSaleItems
    ''' <summary>
    ''' Invoice details filled by the invoice start methods and read only by EndSaleWithInvoice in
    ''' CloseSale and CompletePayment, so they must be set in the same sale before it closes.
    ''' </summary>
    Dim faturabilgisi As Inpos.InposEcrInvoiceInfo

    ''' <summary>
    ''' Sale kind recorded when a sale starts; CloseSale and CompletePayment branch on it to choose
    ''' whether EndSaleWithInvoice runs.
    ''' </summary>
    Dim satistipi As Inpos.InposSaleType

    ''' <summary>
    ''' Returns its argument unchanged as Object; callers pass Launcher.sonuc, and the String return
    ''' type of the caller turns it back into text.
    ''' </summary>
    Public Function AsResult(value As String) As Object
        Return value
    End Function

    ''' <summary>
    ''' Queues the text as small, centered, non-bold output, then prints the slip with twice the
    ''' timeout. The queue result is stored in Launcher.sonuc, but only the slip result is returned.
    ''' </summary>
    Public Overrides Function PrintText(yaz As String) As String
        Dim textFormat As Inpos.TextFormat
        textFormat.bold = False
        textFormat.alignment = Inpos.Alignment.Align_Middle
        textFormat.small = True

        Launcher.sonuc = Inpos.InposExt.PrinterAddText(Launcher.EncodeUtf8(yaz), textFormat)
        Return Inpos.InposExt.PrinterSlip(Me.timeout * 2, True)
    End Function

    ''' <summary>
    ''' Not offered on this device; returns the same not-available string as the NotAvailable
    ''' overloads.
    ''' </summary>
    Public Overrides Function PrintReportLine(yaz As String) As String
        Return ResourceStrings.GetString542()
    End Function

    ''' <summary>
    ''' Prints one fixed resource line using the same small centered format as PrintText; both calls
    ''' go through Launcher.sonuc, so the returned code is the slip result.
    ''' </summary>
    Public Overrides Function PrintLine() As String
        Dim textFormat As Inpos.TextFormat
        textFormat.bold = False
        textFormat.alignment = Inpos.Alignment.Align_Middle
        textFormat.small = True

        Launcher.sonuc = Inpos.InposExt.PrinterAddText(Launcher.EncodeUtf8(ResourceStrings.GetString543()), textFormat)
        Launcher.sonuc = Inpos.InposExt.PrinterSlip(Me.timeout * 2, True)

        Return AsResult(Launcher.sonuc)
    End Function

    ''' <summary>
    ''' Gets the register into a sale and opens it as a normal sale. From an uninitialized state it
    ''' logs in, waits 200 ms and reads the state again. Inside an open sale it goes straight on. In
    ''' any other state it only polls and returns the numeric state, without opening a sale.
    ''' </summary>
    Public Overrides Function EnsureReadyAndStartSale() As String
        Dim ecrstate As Inpos.InposEcrState

        Launcher.sonuc = Inpos.InposExt.EcrState(Me.timeout, ecrstate)

        If (ecrstate = InposEcrState.ECR_STATE_UNINITIALIZED) Then
            Launcher.sonuc = Inpos.InposExt.Login(Me.timeout)
            Thread.Sleep(200)
            Launcher.sonuc = Inpos.InposExt.EcrState(Me.timeout, ecrstate)
        ElseIf (ecrstate = InposEcrState.ECR_STATE_SALE) Then
        Else

            ' Polls every 600 ms; count runs from 0 and the loop stops once it passes 100, so at
            ' most 101 reads, about 60.6 s of sleep plus call time, and it stops early on reaching
            ' the sale state.
            Dim count As Integer = 0
            Do
                Thread.Sleep(600)
                Launcher.sonuc = Inpos.InposExt.EcrState(Me.timeout, ecrstate)
                If (ecrstate = InposEcrState.ECR_STATE_SALE) Then Exit Do
                count = count + 1
            Loop While (count <= 100)

            ' Returns the state number whether or not the sale state was reached, so callers see a
            ' state value here and not a library result code.
            Return CInt(ecrstate).ToString
        End If

        ' For the login path this is the second state read; for the already-in-sale path it is the
        ' first read, since no other call happened.
        If (Launcher.sonuc <> 0) Then
            Return Launcher.sonuc
        End If

        Launcher.sonuc = Inpos.InposExt.StartSale(Me.timeout)

        If (Launcher.sonuc = 0) Then
            ' GetReceiptNumber and GetZNumber both overwrite Launcher.sonuc, so the check below
            ' tests the result of the Z number read, not the result of StartSale.
            receipt.receiptNo = CUInt(GetReceiptNumber())
            receipt.zNo = CUInt(GetZNumber())

            If (Launcher.sonuc = 0) Then
                ' satistipi is set to normal right after this call, whatever SetSaleType returns.
                Launcher.sonuc = Inpos.InposExt.SetSaleType(Me.timeout, Inpos.InposSaleType.SALE_TYPE_NORMAL)
                satistipi = InposSaleType.SALE_TYPE_NORMAL
            End If
        End If

        Return AsResult(Launcher.sonuc)
    End Function

    ''' <summary>
    ''' Opens an invoice sale after the same login step as the normal start, without the
    ''' wait-for-sale loop. On success it records the invoice type and customer data used later by
    ''' EndSaleWithInvoice; the receipt and Z numbers are not read here.
    ''' </summary>
    Public Overrides Function StartInvoiceSale(musteriTaxIdNo As String, invoiceSerialNo As String, invoiceSequenceNo As String, invoiceDate As String, invoiceTime As String) As String
        Dim ecrstate As InposEcrState
        Launcher.sonuc = Inpos.InposExt.EcrState(Me.timeout, ecrstate)
        If (ecrstate = InposEcrState.ECR_STATE_UNINITIALIZED) Then
            Launcher.sonuc = Inpos.InposExt.Login(Me.timeout)
            Thread.Sleep(200)
            Launcher.sonuc = Inpos.InposExt.EcrState(Me.timeout, ecrstate)
        End If
        If (Launcher.sonuc <> 0) Then
            Return Launcher.sonuc
        End If
        Launcher.sonuc = Inpos.InposExt.StartSaleWithInvoice(Me.timeout)
        If (Launcher.sonuc = 0) Then
            satistipi = InposSaleType.SALE_TYPE_INVOICE
            faturabilgisi.invoiceType = InvoiceType.INVOICE_TYPE_EKU
            ' An 11-character customer number is typed as a TC number and any other length,
            ' including empty, as a tax ID number; "12345678901" gives TC_NO and "1234567890"
            ' gives TAX_ID_NO.
            faturabilgisi.noType = If(Len(musteriTaxIdNo) = 11, CustomerNoType.CUSTOMER_NO_TYPE_TC_NO, CustomerNoType.CUSTOMER_NO_TYPE_TAX_ID_NO)
            faturabilgisi.slipCount = 1
            faturabilgisi.printDeliveryNote = 0
            ' Plain string concatenation, so serial "A" and sequence "000123" give "A000123".
            faturabilgisi.invoiceNo = invoiceSerialNo + invoiceSequenceNo
            faturabilgisi.customerNo = musteriTaxIdNo
        End If
        Return AsResult(Launcher.sonuc)
    End Function

    ''' <summary>
    ''' Same flow as EnsureReadyAndStartSale for an uninitialized or open register, but sets the
    ''' sale type to cancel; other states are not polled and go straight to StartSale.
    ''' </summary>
    Public Overrides Function StartSaleTypeTwo() As String
        Dim ecrstate As InposEcrState
        Launcher.sonuc = Inpos.InposExt.EcrState(Me.timeout, ecrstate)
        If (ecrstate = InposEcrState.ECR_STATE_UNINITIALIZED) Then
            Launcher.sonuc = Inpos.InposExt.Login(Me.timeout)
            Thread.Sleep(200)
            Launcher.sonuc = Inpos.InposExt.EcrState(Me.timeout, ecrstate)
        End If
        If (Launcher.sonuc <> 0) Then
            Return Launcher.sonuc
        End If
        Launcher.sonuc = Inpos.InposExt.StartSale(Me.timeout)
        If (Launcher.sonuc = 0) Then
            receipt.receiptNo = CUInt(GetReceiptNumber())
            receipt.zNo = CUInt(GetZNumber())

            If (Launcher.sonuc = 0) Then
                Launcher.sonuc = Inpos.InposExt.SetSaleType(Me.timeout, Inpos.InposSaleType.SALE_TYPE_CANCEL)
                satistipi = InposSaleType.SALE_TYPE_CANCEL
            End If
        End If
        Return AsResult(Launcher.sonuc)
    End Function

    ''' <summary>
    ''' Same as StartInvoiceSale except that invoiceType is assigned the raw value 1 and not a named
    ''' member.
    ''' </summary>
    Public Overrides Function StartInvoiceSaleTypeOne(musteriTaxIdNo As String, invoiceSerialNo As String, invoiceSequenceNo As String, invoiceDate As String, invoiceTime As String) As String
        Dim ecrstate As InposEcrState
        Launcher.sonuc = Inpos.InposExt.EcrState(Me.timeout, ecrstate)
        If (ecrstate = InposEcrState.ECR_STATE_UNINITIALIZED) Then
            Launcher.sonuc = Inpos.InposExt.Login(Me.timeout)
            Thread.Sleep(200)
            Launcher.sonuc = Inpos.InposExt.EcrState(Me.timeout, ecrstate)
        End If
        If (Launcher.sonuc <> 0) Then
            Return Launcher.sonuc
        End If
        Launcher.sonuc = Inpos.InposExt.StartSaleWithInvoice(Me.timeout)
        If (Launcher.sonuc = 0) Then
            satistipi = InposSaleType.SALE_TYPE_INVOICE
            faturabilgisi.invoiceType = 1
            faturabilgisi.noType = If(Len(musteriTaxIdNo) = 11, CustomerNoType.CUSTOMER_NO_TYPE_TC_NO, CustomerNoType.CUSTOMER_NO_TYPE_TAX_ID_NO)
            faturabilgisi.slipCount = 1
            faturabilgisi.printDeliveryNote = 0
            faturabilgisi.invoiceNo = invoiceSerialNo + invoiceSequenceNo
            faturabilgisi.customerNo = musteriTaxIdNo
        End If
        Return AsResult(Launcher.sonuc)
    End Function

    ''' <summary>
    ''' Invoice start with invoiceType set to the raw value 2. Here the customer number rule is
    ''' reversed: only a 10-character value is a tax ID number and every other length, including
    ''' empty, is a TC number.
    ''' </summary>
    Public Overrides Function StartTaxNumberSale(musteriTaxIdNo As String, invoiceSerialNo As String, invoiceSequenceNo As String, invoiceDate As String, invoiceTime As String) As String
        Dim ecrstate As InposEcrState
        Launcher.sonuc = Inpos.InposExt.EcrState(Me.timeout, ecrstate)

        If (ecrstate = InposEcrState.ECR_STATE_UNINITIALIZED) Then
            Launcher.sonuc = Inpos.InposExt.Login(Me.timeout)
            Thread.Sleep(200)
            Launcher.sonuc = Inpos.InposExt.EcrState(Me.timeout, ecrstate)
        End If

        If (Launcher.sonuc <> 0) Then
            Return Launcher.sonuc
        End If
        Launcher.sonuc = Inpos.InposExt.StartSaleWithInvoice(Me.timeout)
        If (Launcher.sonuc = 0) Then
            satistipi = InposSaleType.SALE_TYPE_INVOICE
            faturabilgisi.invoiceType = 2
            faturabilgisi.noType = If(Len(musteriTaxIdNo) = 10, CustomerNoType.CUSTOMER_NO_TYPE_TAX_ID_NO, CustomerNoType.CUSTOMER_NO_TYPE_TC_NO)
            faturabilgisi.slipCount = 1
            faturabilgisi.printDeliveryNote = 0
            faturabilgisi.invoiceNo = invoiceSerialNo + invoiceSequenceNo
            faturabilgisi.customerNo = musteriTaxIdNo
        End If
        Return AsResult(Launcher.sonuc)
    End Function

    ''' <summary>
    ''' Not offered on this device; like every NotAvailable overload below, it returns GetString542
    ''' and changes no state.
    ''' </summary>
    Public Overrides Function NotAvailable2(poscong_de_Recpaym As String, porttipi As String, cihazindeks As String) As String
        Return ResourceStrings.GetString542()
    End Function

    Public Overrides Function NotAvailable(stokkodu As String, stokadi As String, miktar As String, brmtutar As String, kisim As String, stoktipi As String) As String
        Return ResourceStrings.GetString542()
    End Function

    ''' <summary>
    ''' Opens the device link with Launcher.inposuygualamano, the upper-cased device index, the baud
    ''' rate text after a resource-string replacement, a port value parsed from a resource string
    ''' and a fixed 4000. It then registers StateCallback for state notices. The returned code is
    ''' that of Initialize; the callback registration result is not kept.
    ''' </summary>
    Public Overrides Function InitializeTerminal(comport As String, baudrate As String, cihazindeks As String, uid As String, pwd As String) As String
        Launcher.sonuc = Inpos.InposExt.Initialize(Launcher.inposuygualamano, cihazindeks.ToUpper, baudrate.Replace(ResourceStrings.GetString358(), ResourceStrings.GetString4()), CUShort(ResourceStrings.GetString544()), 4000)
        Inpos.InposExt.SetEcrStateCallback(AddressOf StateCallback)
        Return AsResult(Launcher.sonuc)
    End Function

    Public Overrides Function CloseTerminal(vars As String) As String
        ' The CloseAll result is not captured, so the returned value is whatever the last earlier
        ' call left in Launcher.sonuc.
        Inpos.InposExt.CloseAll()
        Return AsResult(Launcher.sonuc)
    End Function

    ''' <summary>
    ''' Returns the current Z number as text on success, or the library result code otherwise;
    ''' callers cannot tell the two apart by type.
    ''' </summary>
    Public Overrides Function GetZNumber() As String
        Dim zNo As UInteger = 0
        Launcher.sonuc = Inpos.InposExt.CurrentZ(Me.timeout, zNo)
        Return IIf(Launcher.sonuc = 0, zNo.ToString(), Launcher.sonuc)
    End Function

    ''' <summary>
    ''' Reads the sale state into the shared receipt field and returns its receipt number, or the
    ''' result code when the call fails. EnsureReadyAndStartSale and StartSaleTypeTwo use this
    ''' result to set receipt.receiptNo.
    ''' </summary>
    Public Overrides Function GetReceiptNumber() As String
        Dim sstate As InposEcrSaleState
        Dim sTotals As New InposEcrSaleTotals()
        Launcher.sonuc = Inpos.InposExt.SaleState(Me.timeout, sstate, sTotals, receipt)
        Return IIf(Launcher.sonuc = 0, receipt.receiptNo.ToString(), Launcher.sonuc)
    End Function

    Public Overrides Function PrintEruCopy(mali_toplam_mi As String, belgeid As String, kopya_no As String) As String
        ' The library receives copy number, fiscal flag and document id in that order, which
        ' differs from the parameter order. UInteger.Parse throws on empty, non-numeric or
        ' negative text.
        Launcher.sonuc = Inpos.InposExt.PrintERUCopy(10 * Me.timeout, UInteger.Parse(kopya_no), UInteger.Parse(mali_toplam_mi), UInteger.Parse(belgeid))
        Return Launcher.sonuc
    End Function

    ''' <summary>
    ''' Amounts are in hundredths: total 12550 minus cash 5000 and card 2500 gives 5050, returned as
    ''' 50.5 in the current culture's number format. On failure it returns the result code.
    ''' </summary>
    Public Overrides Function GetRemainingAmount() As String
        Dim sstate As InposEcrSaleState
        Dim sTotals As New InposEcrSaleTotals()
        Launcher.sonuc = Inpos.InposExt.SaleState(Me.timeout, sstate, sTotals, receipt)
        If (Launcher.sonuc = 0) Then
            Return ((sTotals.totalAmount - (sTotals.cashPaymentAmount + sTotals.creditCardPaymentAmount)) / 100).ToString
        Else
            Return AsResult(Launcher.sonuc)
        End If
    End Function

    Public Overrides Function CancelSale() As String
        Launcher.sonuc = Inpos.InposExt.CancelSale(Me.timeout)
        Return AsResult(Launcher.sonuc)
    End Function

    ''' <summary>
    ''' Ends the sale with the amount-return payment type. Only after that succeeds, invoice sales
    ''' also send faturabilgisi; normal, cancel and return sales finish there, and any other
    ''' satistipi value returns GetString545.
    ''' </summary>
    Public Overrides Function CloseSale() As String
        Launcher.sonuc = Inpos.InposExt.EndSale(Inpos.PaymentType.PAYMENT_TYPE_AMOUNT_RETURN)
        If (Launcher.sonuc = 0) Then
            If satistipi = InposSaleType.SALE_TYPE_NORMAL Then
            ElseIf satistipi = InposSaleType.SALE_TYPE_CANCEL Then
            ElseIf satistipi = InposSaleType.SALE_TYPE_INVOICE Then
                Launcher.sonuc = Inpos.InposExt.EndSaleWithInvoice(faturabilgisi)
            ElseIf satistipi = InposSaleType.SALE_TYPE_RETURN Then
            Else
                Return ResourceStrings.GetString545()
            End If
        End If
        Return AsResult(Launcher.sonuc)
    End Function

    ''' <summary>
    ''' Adds one line either directly or through the saleItems batch, depending on
    ''' Launcher.sepetsatis. Prices are scaled to hundredths and quantities to thousandths: brmtutar
    ''' "12.50" becomes 1250 and miktar "1.5" becomes 1500. CULng and CUInt round halves to even,
    ''' and CByte throws for sections above 255.
    ''' </summary>
    Public Overrides Function AddSaleItem(stokadi As String, stokkodu As String, miktar As String, kisim As String, brmtutar As String, stoktipi As String, vkdv As String, stokbirimi As String, birimadeti As String) As String
        Dim sTotals As New InposEcrSaleTotals()

        If Not CBool(Launcher.sepetsatis) Then
            Dim saleItem As New Inpos.InposEcrSaleItem()
            saleItem.name = stokadi
            saleItem.unitPrice = CULng(brmtutar * 100)
            saleItem.multiplier = CUInt(miktar * 1000)
            saleItem.discountRate = 0
            saleItem.discountAmount = 0
            saleItem.section = CByte(kisim)
            ' stoktipi is converted to Boolean: "True" or a non-zero number gives kilograms,
            ' "False" or "0" gives pieces, and other text throws.
            saleItem.unit = IIf(stoktipi, Inpos.Unit.MULTIPLIER_UNIT_KILOGRAM, Inpos.Unit.MULTIPLIER_UNIT_PIECE)

            Launcher.sonuc = Inpos.InposExt.AddSaleItem(Me.timeout, saleItem, sTotals)
        Else
            ' A full buffer of ten skips the new item but the batch is still sent.
            If (saleItems.count < 10) Then
                Dim i As UShort = saleItems.count
                saleItems.items(i).name = stokadi
                saleItems.items(i).unitPrice = CULng(brmtutar * 100)
                saleItems.items(i).multiplier = CUInt(miktar * 1000)
                saleItems.items(i).discountRate = 0
                saleItems.items(i).discountAmount = 0
                saleItems.items(i).section = CByte(kisim)
                saleItems.items(i).unit = IIf(stoktipi, Inpos.Unit.MULTIPLIER_UNIT_KILOGRAM, Inpos.Unit.MULTIPLIER_UNIT_PIECE)
                saleItems.count += 1
            End If

            ' The batch is sent on every call, not only when it fills up.
            Launcher.sonuc = Inpos.InposExt.AddMultipleSaleItems(Me.timeout, saleItems, sTotals)
        End If
        ' Resets the count after both paths, so in batch mode the next call writes at index 0
        ' again and each send holds just the one item written in that call.
        saleItems.count = 0
        Return AsResult(Launcher.sonuc)
    End Function

    Public Overrides Function DeleteSaleItem(stokkodu As String) As String
        Dim totals As New Inpos.InposEcrSaleTotals()
        ' Takes a 1-based line position as text and passes it 0-based, so "3" deletes index 2;
        ' non-numeric text throws.
        Launcher.sonuc = Inpos.InposExt.DeleteSaleItem(Me.timeout, CInt(stokkodu) - 1, totals)
        Return AsResult(Launcher.sonuc)
    End Function

    Public Overrides Function FlushSaleItems() As String
        Dim sTotals As New InposEcrSaleTotals()
        ' Sends saleItems as it stands and leaves count unchanged.
        Launcher.sonuc = Inpos.InposExt.AddMultipleSaleItems(Me.timeout, saleItems, sTotals)
        Return AsResult(Launcher.sonuc)
    End Function

    Public Overrides Function NotAvailable(satiroksa As String, stokkodu As String, stokadi As String, miktar As String, brmtutar As String, kisim As String, stoktipi As String) As String
        Return ResourceStrings.GetString542()
    End Function

    ''' <summary>
    ''' Logs in using only the timeout; the user id and password are not passed to the library.
    ''' </summary>
    Public Overrides Function Login(userid As String, paswd As String) As String
        Launcher.sonuc = Inpos.InposExt.Login(Me.timeout)
        Return AsResult(Launcher.sonuc)
    End Function

    Public Overrides Function Logout() As String
        Launcher.sonuc = Inpos.InposExt.Logout(Me.timeout)
        Return AsResult(Launcher.sonuc)
    End Function

    Public Overrides Function NotAvailable(zNo2 As String, zNoto2 As String) As String
        Return ResourceStrings.GetString542()
    End Function

    Public Overrides Function NotAvailable3(trh As String, zNo2 As String) As String
        Return ResourceStrings.GetString542()
    End Function

    Public Overrides Function NotAvailable(zno As String) As String
        Return ResourceStrings.GetString542()
    End Function

    Public Overrides Function NotAvailable6(bak As String) As String
        Return ResourceStrings.GetString542()
    End Function

    ''' <summary>
    ''' X and Z reports are called without a timeout argument.
    ''' </summary>
    Public Overrides Function XReport() As String
        Launcher.sonuc = Inpos.InposExt.XReport()
        Return AsResult(Launcher.sonuc)
    End Function

    Public Overrides Function ZReport() As String
        Launcher.sonuc = Inpos.InposExt.ZReport()
        Return AsResult(Launcher.sonuc)
    End Function

    Public Overrides Function NotAvailable2(zno As String) As String
        Return ResourceStrings.GetString542()
    End Function

    Public Overrides Function NotAvailable(mali_mi As String, zNo1 As String, zNo2 As String) As String
        Return ResourceStrings.GetString542()
    End Function

    Public Overrides Function NotAvailable4(belge_tipi_no As String, stokkodu As String, miktar As String, mycaut As String, brmtutar As String) As String
        Return ResourceStrings.GetString542()
    End Function

    Public Overrides Function PrintEruCopyAlt(belgeno As String, mali_mi As String, k_no As String) As String
        ' Same library call as PrintEruCopy, with k_no as copy number, mali_mi as fiscal flag and
        ' belgeno as document id.
        Launcher.sonuc = Inpos.InposExt.PrintERUCopy(10 * Me.timeout, UInteger.Parse(k_no), UInteger.Parse(mali_mi), UInteger.Parse(belgeno))
        Return Launcher.sonuc
    End Function

    Public Overrides Function GetFiscalMemoryDate(d1 As String, d2 As String) As String
        Dim cdt As String = ResourceStrings.GetString4()
        Dim cdti As Integer = 0
        ' cdt and cdti are filled by the call but not returned; only the result code goes back.
        Launcher.sonuc = Inpos.InposExt.FMDataDate(Me.timeout, d1, d2, cdt, cdti)
        Return AsResult(Launcher.sonuc)
    End Function

    Public Overrides Function GetFiscalMemoryZNo(d1 As String, d2 As String) As String
        Dim cdt As String = ResourceStrings.GetString4()
        Dim cdti As Integer = 0
        ' CUShort accepts 0 to 65535 and throws for other values or non-numeric text.
        Launcher.sonuc = Inpos.InposExt.FMDataZNo(Me.timeout, CUShort(d1), CUShort(d2), cdt, cdti)
        Return AsResult(Launcher.sonuc)
    End Function

    Public Overrides Function GetErrorDetail() As String
        Return Inpos.InposExt.ErrorDetail()
    End Function

    ''' <summary>
    ''' Pays the open sale. The amount is scaled to hundredths and the already-paid sum is noted. A
    ''' full or zero amount ends the sale with EndSale, and a partial amount goes through
    ''' AddPayment. Then the device is polled until the payment shows up or an error state appears.
    ''' The string parameters are converted to numbers by Visual Basic's late conversion wherever
    ''' they meet arithmetic.
    ''' </summary>
    Public Overrides Function CompletePayment(odemetipi As String, tutar As String, siraNo As String, toplam As String, kartNo As String, bankaKodu As String, kartAdi As String, ekBilgi As String) As String
        Dim sTotals As New Inpos.InposEcrSaleTotals()
        Dim exterror As New InposExtError()
        Dim sstate As Inpos.InposEcrSaleState
        Dim ecrstate As Inpos.InposEcrState
        Dim totlastamount As Double = 0

        'EndSale in calismadigi durumlarda cekilecek nakit tutarina esit olmasi icin
        Dim avansTutar As Double = GetRemainingAmount()
        If toplam = 0 Then toplam = avansTutar

        ' Converts to hundredths: a remaining 50.5 used as toplam becomes 5050.
        toplam = toplam * 100

        exterror = InposExt.ReceiptData(Me.timeout, receipt, sTotals)

        ' Snapshot of what was paid before this payment; the polling loop treats any rise above it
        ' as proof that this payment was taken.
        totlastamount = (sTotals.cashPaymentAmount + sTotals.creditCardPaymentAmount)

        ' True when the caller asked for the whole remainder, such as remaining 50.5 with toplam 0
        ' or 50.5, so both become 5050 and EndSale settles the sale in one step.
        If (toplam = 0) Or (toplam = avansTutar * 100) Then
            Launcher.sonuc = Inpos.InposExt.EndSale(CInt(odemetipi))
        Else
            Launcher.sonuc = Inpos.InposExt.AddPayment(CInt(odemetipi), CULng(toplam))

            exterror = InposExt.ReceiptData(Me.timeout, receipt, sTotals)
            ' After a partial payment this returns GetString58 at once when the total is still
            ' above the amount to pay, and polling is skipped.
            If sTotals.totalAmount > sTotals.amountToPay Then
                Return ResourceStrings.GetString58()
            End If
        End If

        Dim i As Integer = 0
        ' Up to 1001 polls 30 ms apart, about 30 s of sleep plus call time, logging the sale
        ' state, error and register state on each pass.
        For i = 0 To 1000
            Thread.Sleep(30)
            InposExt.SaleState(Me.timeout, sstate, sTotals, receipt)

            InposExt.EcrState(Me.timeout, ecrstate)
            exterror = InposExt.ReceiptData(Me.timeout, receipt, sTotals)

            Launcher.UpdateStatusAndLog(i & ResourceStrings.GetString553() & sstate.ToString & ResourceStrings.GetString554() & exterror.ToString & ResourceStrings.GetString555() & ecrstate.ToString)

            ' In these sale states a clean read succeeds only when card or cash paid equals toplam
            ' and the amount to pay also equals it; a clean read that matches neither keeps
            ' polling, while an error ends the call.
            If (sstate = 8 Or sstate = 15 Or sstate = 6) Then
                If (exterror = InposExtError.NONE) Then
                    If sTotals.creditCardPaymentAmount = toplam And sTotals.amountToPay = toplam Then
                        Launcher.UpdateStatusAndLog(ResourceStrings.GetString549())
                        Return ResourceStrings.GetString550() & sTotals.cashPaymentAmount & ResourceStrings.GetString401() & sTotals.creditCardPaymentAmount
                    ElseIf sTotals.cashPaymentAmount = toplam And sTotals.amountToPay = toplam Then
                        Launcher.UpdateStatusAndLog(ResourceStrings.GetString551())
                        Return ResourceStrings.GetString550() & sTotals.cashPaymentAmount & ResourceStrings.GetString401() & sTotals.creditCardPaymentAmount
                    End If
                ElseIf exterror = InposExtError.CREDIT_CARD_CANCEL_ERROR Then
                    Launcher.UpdateStatusAndLog(ResourceStrings.GetString552())
                    Return ResourceStrings.GetString553()
                Else
                    Launcher.UpdateStatusAndLog(ResourceStrings.GetString554())
                    Return ResourceStrings.GetString554()
                End If

            ElseIf (sstate = InposEcrSaleState.SALE_STATE_NULL And (sTotals.cashPaymentAmount + sTotals.creditCardPaymentAmount) > totlastamount) Then
                Launcher.UpdateStatusAndLog(i & ResourceStrings.GetString553() & sstate.ToString & ResourceStrings.GetString554() & exterror.ToString & ResourceStrings.GetString555() & ecrstate.ToString)
                Launcher.UpdateStatusAndLog(ResourceStrings.GetString555() & sTotals.cashPaymentAmount & ResourceStrings.GetString401() & sTotals.creditCardPaymentAmount)
                Return ResourceStrings.GetString550() & sTotals.cashPaymentAmount & ResourceStrings.GetString401() & sTotals.creditCardPaymentAmount
            End If
        Next

        ' Reached only when polling never returned. Invoice and return sales whose payment call
        ' succeeded are then closed with the invoice data stored when the sale started.
        If (Launcher.sonuc = 0 And satistipi = InposSaleType.SALE_TYPE_INVOICE) Then
            Launcher.sonuc = Inpos.InposExt.EndSaleWithInvoice(faturabilgisi)
        ElseIf (Launcher.sonuc = 0 And satistipi = InposSaleType.SALE_TYPE_RETURN) Then
            Launcher.sonuc = Inpos.InposExt.EndSaleWithInvoice(faturabilgisi)
        End If

        ' Logs and returns the last stored code, which is the EndSale or AddPayment result unless
        ' the invoice branch replaced it.
        Launcher.UpdateStatusAndLog(Launcher.sonuc)
        Return Launcher.sonuc
    End Function

    Public Overrides Function GetActiveAcquirers() As String
        ' Ten-slot buffer; numOfAcquirers goes in as the capacity, 10, and comes back as the
        ' number of entries filled.
        Dim payment() As Integer = New Integer(10 - 1) {}
        Dim numOfAcquirers As Integer = payment.Length

        Launcher.sonuc = Inpos.InposExt.ActiveAcquirers(Me.timeout, payment, numOfAcquirers)

        If (numOfAcquirers = 0) Then
            Return ResourceStrings.GetString556()
        End If

        For i As Integer = 0 To numOfAcquirers - 1
            ' Appends to Launcher.sonuc, which still holds the ActiveAcquirers result code, so the
            ' text starts with that code; code 0 and ids 3 and 7 give "0", separator, "3",
            ' separator, "7", each id with one resource substring removed.
            Launcher.sonuc = String.Concat(Launcher.sonuc, ResourceStrings.GetString400(), Replace(payment(i).ToString(), ResourceStrings.GetString557(), ResourceStrings.GetString4()))
        Next
        Return Launcher.sonuc
    End Function

    Public Overrides Function GetActivePos() As String
        Return ResourceStrings.GetString542()
    End Function

    Public Overrides Function NotAvailable4() As String
        Return ResourceStrings.GetString542()
    End Function

    Public Overrides Function NotAvailable() As String
        Return ResourceStrings.GetString542()
    End Function

    Public Overrides Function NotAvailable3(yaz As String) As String
        Return ResourceStrings.GetString542()
    End Function

    Public Overrides Function NotAvailable2(d1 As String, d2 As String, t1 As String, t2 As String) As String
        Return ResourceStrings.GetString542()
    End Function

    Public Overrides Function NotAvailable2(zno1 As String, zno2 As String) As String
        Return ResourceStrings.GetString542()
    End Function

    Public Overrides Function NotAvailable3() As String
        Return ResourceStrings.GetString542()
    End Function

    Public Overrides Function NotAvailable5(mycaut_no As String) As String
        Return ResourceStrings.GetString542()
    End Function

    Public Overrides Function NotAvailable4(Cihaz_id As String) As String
        Return ResourceStrings.GetString542()
    End Function

    Public Overrides Function CompleteCardPayment(toplam As String, kartNo As String, bankaKodu As String, kartAdi As String, ekBilgi As String) As String
        ' Card payment: passes the credit card type, 0 as tutar and the total as both siraNo and
        ' toplam.
        Return CompletePayment(Launcher.PaymentType.KrediKarti, 0, toplam, toplam, kartNo, bankaKodu, kartAdi, ekBilgi)
    End Function

    Public Overrides Function CompleteCashPayment(toplam As String, tutar As String, mycaut As String, kartNo As String, bankaKodu As String, kartAdi As String, ekBilgi As String) As String
        ' Cash payment: passes the cash type with the caller's tutar; the other arguments follow
        ' the card wrapper.
        Return CompletePayment(Launcher.PaymentType.Nakit, tutar, toplam, toplam, kartNo, bankaKodu, kartAdi, ekBilgi)
    End Function

    Public Overrides Function NotAvailable(stokkodu As String, miktar As String, mycaut As String, brmtutar As String, kisim As String) As String
        Return ResourceStrings.GetString542()
    End Function

    Public Overrides Function CompleteFoodVoucherPayment(toplam As String, miktar As String, kartNo As String, bankaKodu As String, kartAdi As String, ekBilgi As String) As String
        ' Food voucher payment, forwarded the same way as the card wrapper with the voucher
        ' payment type.
        Return CompletePayment(Launcher.PaymentType.FoodVoucher, 0, toplam, toplam, kartNo, bankaKodu, kartAdi, ekBilgi)
    End Function

    Public Overrides Function NotAvailable6(stokkodu As String, miktar As String, mycaut As String, brmtutar As String, kisim As String) As String
        Return ResourceStrings.GetString542()
    End Function

    Public Overrides Function NotAvailable2(stokkodu As String, miktar As String, mycaut As String, brmtutar As String, kisim As String) As String
        Return ResourceStrings.GetString542()
    End Function

    Public Overrides Function NotAvailable10(stokkodu As String, miktar As String, mycaut As String, brmtutar As String, kisim As String) As String
        Return ResourceStrings.GetString542()
    End Function

    Public Overrides Function NotAvailable5(stokkodu As String, miktar As String, mycaut As String, brmtutar As String, kisim As String) As String
        Return ResourceStrings.GetString542()
    End Function

    Public Overrides Function NotAvailable3(stokkodu As String, miktar As String, mycaut As String, brmtutar As String, kisim As String) As String
        Return ResourceStrings.GetString542()
    End Function

    Public Overrides Function NotAvailable9(stokkodu As String, miktar As String, mycaut As String, brmtutar As String, kisim As String) As String
        Return ResourceStrings.GetString542()
    End Function

    Public Overrides Function NotAvailable8(stokkodu As String, miktar As String, mycaut As String, brmtutar As String, kisim As String) As String
        Return ResourceStrings.GetString542()
    End Function

    Public Overrides Function NotAvailable7(stokkodu As String, miktar As String, mycaut As String, brmtutar As String, kisim As String) As String
        Return ResourceStrings.GetString542()
    End Function

    Public Overrides Function NotAvailable10(Cihaz_id As String) As String
        Return ResourceStrings.GetString542()
    End Function

    ''' <summary>
    ''' Converts the numeric code to both error enums. A NONE code comes back as its number; any
    ''' other code comes back as its number too, except that a zero value returns GetString57.
    ''' Non-numeric text makes CInt throw.
    ''' </summary>
    Public Overrides Function GetErrorText(code As String) As String
        Dim errorDetail As Inpos.InposExtErrorDetail = CInt(code)
        Dim extError As Inpos.InposExtError = CInt(code)
        If extError = Inpos.InposExtError.NONE Then
            errorDetail = extError
            code = CStr(errorDetail)
            Return code
        Else
            code = CStr(extError)
            If CInt(code) = 0 Then
                Return ResourceStrings.GetString57()
            Else
                Return code.ToString()
            End If
        End If
    End Function

    Public Overrides Function GetSaleLimit() As String
        ' Reads the device sale limit in hundredths into a ULong that starts at 0, narrows it to
        ' Integer (values above Int32.MaxValue throw) and divides by 100, so 150000 gives 1500 and
        ' 12345 gives 123.45, then swaps one resource substring for another. The SaleLimit status
        ' is ignored, so a failed read returns the starting 0.
        Dim timeoutU As UInteger = CUInt(Me.timeout)
        Dim dLimit As Integer
        Dim llimit As ULong = dLimit
        InposExt.SaleLimit(timeoutU, llimit)
        dLimit = CInt(llimit)
        Launcher.sonuc = Replace(CStr(dLimit / 100), ResourceStrings.GetString360(), ResourceStrings.GetString361())
        Return AsResult(Launcher.sonuc)
    End Function

    Public Overrides Function SetSaleLimit(gune_sonu_limiti As String) As String
        ' Passes the limit text straight to the library, with no timeout and no conversion.
        Launcher.sonuc = Inpos.InposExt.SetSaleLimit(gune_sonu_limiti)
        Return AsResult(Launcher.sonuc)
    End Function

    Public Overrides Function NotAvailable2() As String
        Return ResourceStrings.GetString542()
    End Function

    Public Overrides Function NotAvailable(stokkodu As String, miktar As String, mycaut As String, brmtutar As String) As String
        Return ResourceStrings.GetString542()
    End Function

    Public Overrides Function NotAvailable(belge_tipi_no As String, stokkodu As String, miktar As String, mycaut As String, brmtutar As String, kisim As String, stoktipi As String, tutar As String, tumohay As String, kart_kodu As String) As String
        Return ResourceStrings.GetString542()
    End Function

    Public Overrides Function GetVersion() As String
        ' Returns the library version text directly without touching Launcher.sonuc.
        Return Inpos.InposExt.Version()
    End Function

    ''' <summary>
    ''' Same arithmetic as GetRemainingAmount, such as 12550 minus 7500 giving 50.5, but it returns
    ''' a figure even when SaleState fails, computed from the totals object as it was created.
    ''' </summary>
    Public Overrides Function GetBalance() As String
        Dim sstate As Inpos.InposEcrSaleState
        Dim sTotals As New Inpos.InposEcrSaleTotals()
        Launcher.sonuc = Inpos.InposExt.SaleState(Me.timeout, sstate, sTotals, receipt)
        Return ((sTotals.totalAmount - (sTotals.cashPaymentAmount + sTotals.creditCardPaymentAmount)) / 100).ToString
    End Function
End Class
