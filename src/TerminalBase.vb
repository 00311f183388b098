''' <summary>
''' The terminal that Launcher's CashRegister is. PosTerminal overrides every member; the register's
''' driver reports each change of its state to StateCallback.
''' </summary>
Public MustInherit Class TerminalBase

    ''' <summary>
    ''' Base timeout of the driver calls, in milliseconds.
    ''' </summary>
    Protected timeout As Integer

    ''' <summary>
    ''' Number and Z number of the receipt the driver last described.
    ''' </summary>
    Protected receipt As Inpos.InposEcrReceipt

    ''' <summary>
    ''' Because it is Protected, only TerminalBase and its subclasses can refer to it. It logs the
    ''' state's ToString text, with nothing added, through Launcher's UpdateStatusAndLog.
    ''' </summary>
    Protected Sub StateCallback(state As Inpos.InposEcrState)
        Launcher.UpdateStatusAndLog(state.ToString())
    End Sub

    ''' <summary>
    ''' Every operation from here on is MustOverride and returns String, so a concrete terminal must
    ''' implement each one and hands back every outcome to its caller as text.
    ''' </summary>
    Public MustOverride Function PrintText(yaz As String) As String
    Public MustOverride Function PrintReportLine(yaz As String) As String
    Public MustOverride Function PrintLine() As String
    Public MustOverride Function EnsureReadyAndStartSale() As String
    ''' <summary>
    ''' StartInvoiceSale, StartInvoiceSaleTypeOne and StartTaxNumberSale take the same five strings
    ''' in the same order. Date and time arrive as separate strings, and the base fixes no format
    ''' for either, so each override decides what it accepts.
    ''' </summary>
    Public MustOverride Function StartInvoiceSale(musteriTaxIdNo As String, invoiceSerialNo As String, invoiceSequenceNo As String, invoiceDate As String, invoiceTime As String) As String
    Public MustOverride Function StartSaleTypeTwo() As String
    Public MustOverride Function StartInvoiceSaleTypeOne(musteriTaxIdNo As String, invoiceSerialNo As String, invoiceSequenceNo As String, invoiceDate As String, invoiceTime As String) As String
    Public MustOverride Function StartTaxNumberSale(musteriTaxIdNo As String, invoiceSerialNo As String, invoiceSequenceNo As String, invoiceDate As String, invoiceTime As String) As String
    Public MustOverride Function NotAvailable2(poscong_de_Recpaym As String, porttipi As String, cihazindeks As String) As String
    ''' <summary>
    ''' Every parameter in this class is a String, so overloads sharing a name differ only in their
    ''' parameter count. A new overload with a count that name already uses would clash with the
    ''' existing one.
    ''' </summary>
    Public MustOverride Function NotAvailable(stokkodu As String, stokadi As String, miktar As String, brmtutar As String, kisim As String, stoktipi As String) As String
    ''' <summary>
    ''' Port, baud rate, device index and credentials all arrive as strings, so any numeric
    ''' conversion is left to the override.
    ''' </summary>
    Public MustOverride Function InitializeTerminal(comport As String, baudrate As String, cihazindeks As String, uid As String, pwd As String) As String
    Public MustOverride Function CloseTerminal(vars As String) As String
    Public MustOverride Function GetZNumber() As String
    Public MustOverride Function GetReceiptNumber() As String
    Public MustOverride Function PrintEruCopy(mali_toplam_mi As String, belgeid As String, kopya_no As String) As String
    Public MustOverride Function GetRemainingAmount() As String
    Public MustOverride Function CancelSale() As String
    Public MustOverride Function CloseSale() As String
    ''' <summary>
    ''' AddSaleItem takes the name before the code, and the department before the unit price. The
    ''' six-parameter NotAvailable above takes them in the opposite orders. Both compile with
    ''' swapped arguments because all are strings.
    ''' </summary>
    Public MustOverride Function AddSaleItem(stokadi As String, stokkodu As String, miktar As String, kisim As String, brmtutar As String, stoktipi As String, vkdv As String, stokbirimi As String, birimadeti As String) As String
    Public MustOverride Function DeleteSaleItem(stokkodu As String) As String
    Public MustOverride Function FlushSaleItems() As String
    ''' <summary>
    ''' This takes satiroksa first, then the same six item fields as the six-parameter NotAvailable,
    ''' in the same order.
    ''' </summary>
    Public MustOverride Function NotAvailable(satiroksa As String, stokkodu As String, stokadi As String, miktar As String, brmtutar As String, kisim As String, stoktipi As String) As String
    Public MustOverride Function Login(userid As String, paswd As String) As String
    Public MustOverride Function Logout() As String
    Public MustOverride Function NotAvailable(zNo2 As String, zNoto2 As String) As String
    Public MustOverride Function NotAvailable3(trh As String, zNo2 As String) As String
    Public MustOverride Function NotAvailable(zno As String) As String
    Public MustOverride Function NotAvailable6(bak As String) As String
    Public MustOverride Function XReport() As String
    Public MustOverride Function ZReport() As String
    Public MustOverride Function NotAvailable2(zno As String) As String
    Public MustOverride Function NotAvailable(mali_mi As String, zNo1 As String, zNo2 As String) As String
    Public MustOverride Function NotAvailable4(belge_tipi_no As String, stokkodu As String, miktar As String, mycaut As String, brmtutar As String) As String
    Public MustOverride Function PrintEruCopyAlt(belgeno As String, mali_mi As String, k_no As String) As String
    Public MustOverride Function GetFiscalMemoryDate(d1 As String, d2 As String) As String
    Public MustOverride Function GetFiscalMemoryZNo(d1 As String, d2 As String) As String
    Public MustOverride Function GetErrorDetail() As String
    ''' <summary>
    ''' CompletePayment takes the payment type as an argument. CompleteCardPayment,
    ''' CompleteCashPayment and CompleteFoodVoucherPayment take no type, but all four end with the
    ''' same card fields: kartNo, bankaKodu, kartAdi, ekBilgi.
    ''' </summary>
    Public MustOverride Function CompletePayment(odemetipi As String, tutar As String, siraNo As String, toplam As String, kartNo As String, bankaKodu As String, kartAdi As String, ekBilgi As String) As String
    Public MustOverride Function GetActiveAcquirers() As String
    Public MustOverride Function GetActivePos() As String
    Public MustOverride Function NotAvailable4() As String
    Public MustOverride Function NotAvailable() As String
    Public MustOverride Function NotAvailable3(yaz As String) As String
    Public MustOverride Function NotAvailable2(d1 As String, d2 As String, t1 As String, t2 As String) As String
    Public MustOverride Function NotAvailable2(zno1 As String, zno2 As String) As String
    Public MustOverride Function NotAvailable3() As String
    Public MustOverride Function NotAvailable5(mycaut_no As String) As String
    Public MustOverride Function NotAvailable4(Cihaz_id As String) As String
    Public MustOverride Function CompleteCardPayment(toplam As String, kartNo As String, bankaKodu As String, kartAdi As String, ekBilgi As String) As String
    Public MustOverride Function CompleteCashPayment(toplam As String, tutar As String, mycaut As String, kartNo As String, bankaKodu As String, kartAdi As String, ekBilgi As String) As String
    ''' <summary>
    ''' This overload and the five-parameter NotAvailable2 through NotAvailable10 below take the
    ''' same strings in the same order: stokkodu, miktar, mycaut, brmtutar, kisim. Only the member
    ''' name selects the operation, so a call to the wrong name still compiles.
    ''' </summary>
    Public MustOverride Function NotAvailable(stokkodu As String, miktar As String, mycaut As String, brmtutar As String, kisim As String) As String
    Public MustOverride Function CompleteFoodVoucherPayment(toplam As String, miktar As String, kartNo As String, bankaKodu As String, kartAdi As String, ekBilgi As String) As String
    Public MustOverride Function NotAvailable6(stokkodu As String, miktar As String, mycaut As String, brmtutar As String, kisim As String) As String
    Public MustOverride Function NotAvailable2(stokkodu As String, miktar As String, mycaut As String, brmtutar As String, kisim As String) As String
    Public MustOverride Function NotAvailable10(stokkodu As String, miktar As String, mycaut As String, brmtutar As String, kisim As String) As String
    Public MustOverride Function NotAvailable5(stokkodu As String, miktar As String, mycaut As String, brmtutar As String, kisim As String) As String
    Public MustOverride Function NotAvailable3(stokkodu As String, miktar As String, mycaut As String, brmtutar As String, kisim As String) As String
    Public MustOverride Function NotAvailable9(stokkodu As String, miktar As String, mycaut As String, brmtutar As String, kisim As String) As String
    Public MustOverride Function NotAvailable8(stokkodu As String, miktar As String, mycaut As String, brmtutar As String, kisim As String) As String
    Public MustOverride Function NotAvailable7(stokkodu As String, miktar As String, mycaut As String, brmtutar As String, kisim As String) As String
    Public MustOverride Function NotAvailable10(Cihaz_id As String) As String
    Public MustOverride Function GetErrorText(code As String) As String
    Public MustOverride Function GetSaleLimit() As String
    ''' <summary>
    ''' The limit goes in as a string, and GetSaleLimit returns it as one, so any parsing or
    ''' formatting of the amount belongs to the override.
    ''' </summary>
    Public MustOverride Function SetSaleLimit(gune_sonu_limiti As String) As String
    Public MustOverride Function NotAvailable2() As String
    Public MustOverride Function NotAvailable(stokkodu As String, miktar As String, mycaut As String, brmtutar As String) As String
    ''' <summary>
    ''' This is the only member with ten parameters. It combines the document-type and item fields
    ''' with tutar, tumohay and kart_kodu in one call.
    ''' </summary>
    Public MustOverride Function NotAvailable(belge_tipi_no As String, stokkodu As String, miktar As String, mycaut As String, brmtutar As String, kisim As String, stoktipi As String, tutar As String, tumohay As String, kart_kodu As String) As String
    Public MustOverride Function GetVersion() As String
    Public MustOverride Function GetBalance() As String
End Class
