' Adapts the TerminalBase operations to the static InposExt cash-register API, turning each call's
' status code into text through ResultText. A sale runs InitializeTerminal and Login, then one of
' the Start methods, which records the sale kind in satistipi and, for invoice sales, fills
' faturabilgisi. AddSaleItem then adds lines, and AddPayment or CompleteSale close the sale by
' branching on satistipi. The fields sonuc, receipt, satistipi and faturabilgisi are shared across
' these calls, so the last status and the sale kind carry from one method to the next. Many
' overrides return ErrorNotImplemented without calling the device.
Imports App.Billing
Imports Inpos
Imports Microsoft.VisualBasic.FileIO
Namespace Global.PosBridge
	Public Class PosTerminal
		Inherits TerminalBase
		Public Sub New()
			MyBase.New()
		End Sub
#Region "Variables"
		''' <summary>
		''' Passed as the timeout argument to most InposExt calls. PrintText and PrintTextAndSlip
		''' pass twice this value (10000) to the slip printer, and GetSaleLimit passes it as
		''' SaleLimit's first argument.
		''' </summary>
		Private timeout As Integer = 5000
		''' <summary>
		''' Batch buffer for basket mode (PosSettings.sepetsatis). AddSaleItem writes into items at
		''' index count while count is below 10, sends the batch, and resets count to 0 before
		''' returning.
		''' </summary>
		Private saleItems As New InposEcrMultipleSaleItems
#End Region

#Region "Functions"
		''' <summary>
		''' Maps a status code, given as a string and converted implicitly to InposExtError, to the
		''' text handed back to callers. Success is converted to InposExtErrorDetail and its string
		''' form is returned at once. POSActive and ResponseTimeout become the errorYAZARKASABUSY
		''' and errorTIMEOUT messages. Any other code is returned as the string form of the
		''' InposExtError value.
		''' </summary>
		Public Function ResultText(ByVal _ERROR As String) As Object
			Dim errorCode As InposExtError = _ERROR
			Dim errorDetail As InposExtErrorDetail = _ERROR
			Dim sonuc As String
			If errorCode = InposExtError.Success Then
				errorDetail = errorCode
				sonuc = errorDetail
				Return sonuc
			Else
				sonuc = errorCode
			End If
			If _ERROR = InposExtError.POSActive Then
				Return errorstrings.errorYAZARKASABUSY
			ElseIf _ERROR = InposExtError.ResponseTimeout Then
				Return errorstrings.errorTIMEOUT
			Else
				Return sonuc.ToString
			End If
		End Function

		''' <summary>
		''' Prints a as small, left-aligned text and then the slip. Unlike PrintTextAndSlip, it
		''' returns the slip call's raw status through CStr rather than through ResultText.
		''' </summary>
		Public Overrides Function PrintText(ByVal a As String,
		                                    ByVal b As String) As String
			Dim text As TextFormat
			text.bold = False
			text.alignment = Alignment.Left
			text.small = True
			sonuc = InposExt.PrinterAddText(PosSettings.bt(a), text)
			Return CStr(InposExt.PrinterSlip(timeout * 2, True))
		End Function

		Public Overrides Function ReadStatusFallback() As String
			Return ErrorNotImplemented
		End Function

		''' <summary>
		''' Prints the text from PosHelper.xa() with the same formatting and slip timeout as
		''' PrintText, and only the slip status reaches ResultText. AddPayment calls this before
		''' every payment and ignores its result.
		''' </summary>
		Public Overrides Function PrintTextAndSlip() As String
			Dim text As TextFormat
			text.bold = False
			text.alignment = Alignment.Left
			text.small = True
			sonuc = InposExt.PrinterAddText(PosSettings.bt(PosHelper.xa()), text)
			sonuc = InposExt.PrinterSlip(timeout * 2, True)
			Return ResultText(sonuc)
		End Function

		''' <summary>
		''' Starts a normal sale and stores its receipt and Z numbers in receipt. satistipi is set
		''' to Normal whenever the number reads succeed, even if SetSaleType then fails.
		''' CompleteSale and AddPayment use satistipi to choose how to close the sale.
		''' </summary>
		Public Overrides Function StartRegularSale() As String
			sonuc = InposExt.StartSale(timeout)
			If sonuc = InposExtError.Success Then
				receipt.receiptNo = CUInt(GetReceiptNumber())
				receipt.zNo = CUInt(GetCurrentZNumber())
				' GetReceiptNumber and GetCurrentZNumber both overwrite sonuc, so this check tests
				' the CurrentZ status, not StartSale's.
				If sonuc = InposExtError.Success Then
					sonuc = InposExt.SetSaleType(timeout, InposSaleType.Normal)
					satistipi = InposSaleType.Normal
				End If
			End If

			Return ResultText(sonuc)
		End Function

		''' <summary>
		''' Starts an e-invoice sale (InvoiceType.eFatura) and fills faturabilgisi, which
		''' EndSaleWithInvoice later consumes in CompleteSale or AddPayment. Receipt and Z numbers
		''' are not read for invoice sales.
		''' </summary>
		Public Overrides Function StartInvoiceSale(line As String, a As String, b As String, c As String, f As String) As String
			sonuc = InposExt.StartSaleWithInvoice(timeout)
			If sonuc = InposExtError.Success Then
				satistipi = InposSaleType.Invoice
				faturabilgisi.invoiceType = InvoiceType.eFatura
				' An 11-character customer number is treated as a tax number and any other length
				' as a TC number. For example, "1234567890" (10 characters) gives TcNumber.
				faturabilgisi.noType = If(Len(line) = 11, CustomerNoType.TaxNumber, CustomerNoType.TcNumber)
				faturabilgisi.slipCount = 1UI
				faturabilgisi.printDeliveryNote = 0
				' invoiceNo is the plain concatenation of a and b, with no separator or padding:
				' "A" and "123" give "A123".
				faturabilgisi.invoiceNo = a & b
				faturabilgisi.customerNo = line
			End If
			Return ResultText(sonuc)
		End Function

		''' <summary>
		''' Same steps as StartRegularSale, but with sale type Banka, which CompleteSale and
		''' AddPayment close the same way as a normal sale.
		''' </summary>
		Public Overrides Function StartDeferredSale() As String
			sonuc = InposExt.StartSale(timeout)
			If sonuc = InposExtError.Success Then
				receipt.receiptNo = CUInt(GetReceiptNumber())
				receipt.zNo = CUInt(GetCurrentZNumber())
				If sonuc = InposExtError.Success Then
					sonuc = InposExt.SetSaleType(timeout, InposSaleType.Banka)
					satistipi = InposSaleType.Banka
				End If
			End If

			Return ResultText(sonuc)
		End Function

		''' <summary>
		''' Identical to StartInvoiceSale except that the invoice type is eArsivFatura.
		''' </summary>
		Public Overrides Function StartInvoiceTypeOne(line As String, a As String, b As String, c As String, f As String) As String
			sonuc = InposExt.StartSaleWithInvoice(timeout)
			If sonuc = InposExtError.Success Then
				satistipi = InposSaleType.Invoice
				faturabilgisi.invoiceType = InvoiceType.eArsivFatura
				faturabilgisi.noType = If(Len(line) = 11, CustomerNoType.TaxNumber, CustomerNoType.TcNumber)
				faturabilgisi.slipCount = 1UI
				faturabilgisi.printDeliveryNote = 0
				faturabilgisi.invoiceNo = a & b
				faturabilgisi.customerNo = line
			End If
			Return ResultText(sonuc)
		End Function

		''' <summary>
		''' Differs from the other invoice starts in its invoice type, eFaturasiz, and in how the
		''' customer number type is chosen.
		''' </summary>
		Public Overrides Function StartInvoiceTypeTwo(line As String, a As String, b As String, c As String, f As String) As String
			sonuc = InposExt.StartSaleWithInvoice(timeout)
			If sonuc = InposExtError.Success Then
				satistipi = InposSaleType.Invoice
				faturabilgisi.invoiceType = InvoiceType.eFaturasiz
				' Here the test is for length 10: 10 characters give TcNumber and every other
				' length gives TaxNumber. So a 9-character number becomes TaxNumber here but
				' TcNumber in StartInvoiceSale.
				faturabilgisi.noType = If(Len(line) = 10, CustomerNoType.TcNumber, CustomerNoType.TaxNumber)
				faturabilgisi.slipCount = 1UI
				faturabilgisi.printDeliveryNote = 0
				faturabilgisi.invoiceNo = a & b
				faturabilgisi.customerNo = line
			End If
			Return ResultText(sonuc)
		End Function

		Public Overrides Function StartSaleWithTypeThree(line As String, a As String, b As String) As String
			' The sale type is sent once before StartSale, with its result ignored, and again
			' after the sale starts, when satistipi records it for CompleteSale and AddPayment.
			InposExt.SetSaleType(timeout, InposSaleType.Internet)
			sonuc = InposExt.StartSale(timeout)
			If sonuc = InposExtError.Success Then
				receipt.receiptNo = CUInt(GetReceiptNumber())
				receipt.zNo = CUInt(GetCurrentZNumber())
				If sonuc = InposExtError.Success Then
					sonuc = InposExt.SetSaleType(timeout, InposSaleType.Internet)
					satistipi = InposSaleType.Internet
				End If
			End If

			Return ResultText(sonuc)
		End Function

		Public Overrides Function FallbackSixArgs(a1 As String, a2 As String, a3 As String, a4 As String, a5 As String, a6 As String) As String
			Return ErrorNotImplemented
		End Function

		''' <summary>
		''' Opens the device with the application number from PosSettings, the upper-cased code, the
		''' config string with every "ð" replaced by "ı", the baud rate parsed from
		''' BautrateNoString, and a fixed 4000. A non-numeric or out-of-range value in the two
		''' numeric conversions throws before the device is called.
		''' </summary>
		Public Overrides Function InitializeTerminal(line As String, ByVal config As String, code As String, d As String, e As String) As String
			sonuc = InposExt.Initialize(CUInt(CStr(PosSettings.inposuygualamano)),
										code.ToUpper,
										config.Replace("ð", "ı"),
										CUShort(BautrateNoString),
										4000UI)
			Return ResultText(sonuc)
		End Function

		''' <summary>
		''' CloseAll's result is not stored, so the returned text reflects whatever status sonuc
		''' last held from an earlier call.
		''' </summary>
		Public Overrides Function CloseTerminal(line As String) As String
			InposExt.CloseAll()
			Return ResultText(sonuc)
		End Function

		''' <summary>
		''' Returns the Z counter as text on success. Afterwards sonuc keeps the CurrentZ status,
		''' which the sale starts then test.
		''' </summary>
		Public Overrides Function GetCurrentZNumber() As String

			Dim l As UInt32 = 0
			sonuc = InposExt.CurrentZ(timeout, l)
			' On failure the status code is returned, so the sale starts' numeric conversion holds.
			Return IIf(sonuc = InposExtError.Success, l.ToString(), sonuc)
		End Function

		''' <summary>
		''' Passes receipt to SaleState and returns its receiptNo as text. The sale state and totals
		''' read here are discarded.
		''' </summary>
		Public Overrides Function GetReceiptNumber() As String
			Dim saleState As InposEcrSaleState
			Dim saleTotals As New InposEcrSaleTotals
			sonuc = InposExt.SaleState(timeout, saleState, saleTotals, receipt)
			Return IIf(sonuc = InposExtError.Success, receipt.receiptNo.ToString(), sonuc)
		End Function

		Public Overrides Function FallbackThreeArgs(ByVal line As String, b As String, c As String) As String
			Return ErrorNotImplemented
		End Function

		''' <summary>
		''' totalAmount is in hundredths, so 1250 becomes 12.5. The decimal separator follows the
		''' current culture, unlike GetSaleLimit, which forces a dot. AddPayment calls this when its
		''' amount is 0.
		''' </summary>
		Public Overrides Function GetSaleTotal() As String
			Dim saleState As InposEcrSaleState
			Dim saleTotals As New InposEcrSaleTotals
			sonuc = InposExt.SaleState(timeout, saleState, saleTotals, receipt)
			If sonuc = InposExtError.Success Then
				Return (saleTotals.totalAmount / 100.0).ToString
			Else
				Return ResultText(sonuc)
			End If
		End Function

		Public Overrides Function SaleCancel() As String
			sonuc = InposExt.CancelSale(timeout)
			Return ResultText(sonuc)
		End Function

		''' <summary>
		''' EndSale is called first with PaymentType.Undefined, and if it fails its status is
		''' returned. On success, only an invoice sale also needs EndSaleWithInvoice with
		''' faturabilgisi, while Normal, Banka and Internet need nothing more. An unknown satistipi
		''' returns errorSALEEND directly, not through ResultText.
		''' </summary>
		Public Overrides Function CompleteSale() As String
			sonuc = InposExt.EndSale(PaymentType.Undefined)
			If sonuc = InposExtError.Success Then
				If satistipi = InposSaleType.Normal OrElse satistipi = InposSaleType.Banka Then
				ElseIf satistipi = InposSaleType.Invoice Then
					sonuc = InposExt.EndSaleWithInvoice(faturabilgisi)
				ElseIf satistipi = InposSaleType.Internet Then
				Else
					Return errorSALEEND
				End If
			End If
			Return ResultText(sonuc)
		End Function


		''' <summary>
		''' Adds one sale line, scaling the price and quantity strings to integers under the current
		''' culture: p1 "12.50" gives unitPrice 1250, and a3 "1.5" gives multiplier 1500. a4 must
		''' fit a Byte (0–255), or CType throws.
		''' </summary>
		Public Overrides Function AddSaleItem(Description As String, a2 As String, a3 As String, ByVal a4 As String, p1 As String, KG As String, linenumber As String, a9 As String, alt_dept As String) As String
			Dim saleTotals As New InposEcrSaleTotals
			Dim addedCount As Integer = 0
			' Without basket mode the line goes straight to AddSaleItem. In basket mode it is
			' appended to saleItems and the whole batch is sent.
			If Not CBool(PosSettings.sepetsatis) Then
				Dim singleSaleItem As New InposEcrSaleItem
				singleSaleItem.name = Description
				singleSaleItem.unitPrice = CULng(p1 * 100.0)
				singleSaleItem.multiplier = CUInt(a3 * 1000.0)
				singleSaleItem.discountRate = 0
				singleSaleItem.discountAmount = 0
				singleSaleItem.section = CType(a4, Byte)
				' KG is converted to Boolean: "True" or a non-zero number selects Unit.Each, and
				' "False" or "0" selects Unit.Piece. Other text throws.
				singleSaleItem.unit = IIf(KG, Unit.Each, Unit.Piece)
				sonuc = InposExt.AddSaleItem(timeout,
			                                 singleSaleItem,
			                                 saleTotals)
			Else
				If (saleItems.count < 10) Then
					Dim i As UShort = saleItems.count
					saleItems.items(i).name = Description
					saleItems.items(i).unitPrice = CULng(p1 * 100.0)
					saleItems.items(i).multiplier = CUInt(a3 * 1000.0)
					saleItems.items(i).discountRate = 0
					saleItems.items(i).discountAmount = 0
					saleItems.items(i).section = CType(a4, Byte)
					saleItems.items(i).unit = IIf(KG, Unit.Each, Unit.Piece)
					saleItems.count += 1
				End If
				sonuc = InposExt.AddMultipleSaleItems(timeout, saleItems, saleTotals)
				If sonuc = InposExtError.Success Then
					addedCount = saleItems.count
				End If
			End If

			' count is reset on every path, so each basket-mode call sends only the line it just
			' added, and the buffer is left empty for the next call.
			saleItems.count = 0
			Return ResultText(sonuc)
		End Function


		''' <summary>
		''' Deletes the item identified by some; the updated totals returned by the device are
		''' discarded.
		''' </summary>
		Public Overrides Function DeleteSaleItem(some As String) As String
			Dim saleTotals As New InposEcrSaleTotals
			sonuc = InposExt.DeleteSaleItem(timeout,
			                                some,
			                                saleTotals)
			Return ResultText(sonuc)
		End Function


		''' <summary>
		''' Sends saleItems with whatever count it currently holds. AddSaleItem sets that count to 0
		''' each time it returns.
		''' </summary>
		Public Overrides Function SaleAddMultipleItem() As String
			Dim saleTotals As New InposEcrSaleTotals
			sonuc = InposExt.AddMultipleSaleItems(timeout,
		                                          saleItems,
		                                          saleTotals)
			Return ResultText(sonuc)
		End Function

		Public Overrides Function FallbackSevenArgs(a1 As String, a2 As String, a3 As String, a4 As String, a5 As String, a6 As String, a7 As String) As String
			Return ErrorNotImplemented
		End Function

		'*
		'*      FINANSAL Ý ÝÞLEMLER
		'*****************************************************************************************************************************

		Public Overrides Function Login(line As String, line2 As String) As String
			sonuc = InposExt.Login(timeout)
			Return ResultText(sonuc)
		End Function

		Public Overrides Function Logout() As String
			sonuc = InposExt.Logout(timeout)
			Return ResultText(sonuc)
		End Function
		'*
		'*      YAZARKASA ÝÞLEMLERÝ VE COMMANDLER
		'*****************************************************************************************************************************

		Public Overrides Function FallbackTwoArgsA(a As String, b1 As String) As String
			Return ErrorNotImplemented
		End Function

		Public Overrides Function FallbackTwoArgsB(a As String, b As String) As String
			Return ErrorNotImplemented
		End Function

		Public Overrides Function FallbackOneArgA(a As String) As String
			Return ErrorNotImplemented
		End Function

		Public Overrides Function FallbackOneArgB(a As String) As String
			Return ErrorNotImplemented
		End Function

		''' <summary>
		''' The X and Z reports, unlike most calls here, are sent without a timeout argument.
		''' </summary>
		Public Overrides Function PrintXReport() As String
			sonuc = InposExt.XReport()
			Return ResultText(sonuc)
		End Function

		Public Overrides Function PrintZReport() As String
			sonuc = InposExt.ZReport()
			Return ResultText(sonuc)
		End Function

		Public Overrides Function FallbackOneArgC(txt As String) As String
			Return ErrorNotImplemented
		End Function

		Public Overrides Function FallbackThreeArgsB(line As String, ByVal b As String, c As String) As String
			Return ErrorNotImplemented
		End Function

		Public Overrides Function FallbackFiveArgsA(line As String, a As String, b As String, c As String, f As String) As String
			Return ErrorNotImplemented
		End Function

		Public Overrides Function FallbackThreeArgsC(line As String, b As String, c As String) As String
			Return ErrorNotImplemented
		End Function

		''' <summary>
		''' Requests fiscal memory data for the date range line to line2. The returned date1 and
		''' info are discarded, so callers get only the status text.
		''' </summary>
		Public Overrides Function GetFmDataDate(line As String, line2 As String) As String
			Dim date1 As String = ""
			Dim info As Integer
			sonuc = InposExt.FMDataDate(timeout, line, line2, date1, info)
			Return ResultText(sonuc)
		End Function

		''' <summary>
		''' Same as GetFmDataDate, but the range is given as Z numbers.
		''' </summary>
		Public Overrides Function GetFmDataZNo(ByVal line As String, ByVal line2 As String) As String
			Dim date1 As String = ""
			Dim info As Integer
			sonuc = InposExt.FMDataZNo(timeout, line, line2, date1, info)
			Return ResultText(sonuc)
		End Function

		''' <summary>
		''' Returns the API's detail for the last error directly, without the mapping ResultText
		''' applies.
		''' </summary>
		Public Overrides Function GetErrorDetail() As String
			Return CStr(InposExt.ErrorDetail())
		End Function

		''' <summary>
		''' Pays amount with payment kind p1 and, on success, closes an invoice sale. The amount is
		''' given in currency units and sent in hundredths, so "12.5" becomes 1250.
		''' </summary>
		Public Overrides Function AddPayment(p1 As String, linenum As String, ByVal b As String, amount As String, payamount As String, ByVal sira As String, some1 As String, some2 As String) As String
			' The comparison with 0 is numeric under implicit conversion, so both "0" and "0.00"
			' replace the amount with the current sale total.
			If amount = 0 Then amount = GetSaleTotal()
			' The slip is printed before the payment is sent, and its status in sonuc is
			' overwritten by the payment call.
			PrintTextAndSlip()
			sonuc = InposExt.AddPayment(p1, amount * 100.0)
			If sonuc <> InposExtError.Success Then Return ResultText(sonuc)
			' Invoice sales are closed here as well, once the payment succeeded, as in CompleteSale.
			If satistipi = InposSaleType.Normal OrElse satistipi = InposSaleType.Banka Then
			ElseIf satistipi = InposSaleType.Invoice Then
				sonuc = InposExt.EndSaleWithInvoice(faturabilgisi)
			ElseIf satistipi = InposSaleType.Internet Then
			Else
				Return errorSALEEND
			End If

			Return ResultText(sonuc)
		End Function

		''' <summary>
		''' Reads up to 10 acquirer ids; numAcquirers goes in as the buffer size and comes back as
		''' the count. A count of 0 returns errorBANKBUSY whatever the status was. Otherwise the
		''' result is the status code on the first line, followed by one id per line, so two
		''' acquirers give three lines.
		''' </summary>
		Public Overrides Function GetActiveAcquirers() As String
			Dim acquirers(9) As Integer
			Dim numAcquirers As Integer = acquirers.Length
			sonuc = InposExt.ActiveAcquirers(timeout, acquirers, numAcquirers)
			If numAcquirers = 0 Then
				Return errorBANKBUSY
			End If
			Dim acquirerList As String = CStr(sonuc)
			For i As Integer = 0 To numAcquirers - 1
				acquirerList = acquirerList & vbNewLine & Replace(acquirers(i).ToString, "ý", "ı")
			Next
			Return acquirerList
		End Function

		Public Overrides Function FallbackNoArgsA() As String
			Return ErrorNotImplemented
		End Function

		Public Overrides Function FallbackNoArgsB() As String
			Return ErrorNotImplemented
		End Function

		Public Overrides Function FallbackNoArgsC() As String
			Return ErrorNotImplemented
		End Function

		Public Overrides Function FallbackOneArgD(ByVal some As String) As String
			Return ErrorNotImplemented
		End Function

		Public Overrides Function FallbackFourArgs(a As String, b As String, c As String, g As String) As String
			Return ErrorNotImplemented
		End Function

		Public Overrides Function FallbackTwoArgsC(a As String, b As String) As String
			Return ErrorNotImplemented
		End Function

		Public Overrides Function FallbackNoArgsD() As String
			Return ErrorNotImplemented
		End Function

		Public Overrides Function FallbackOneArgE(ByVal line As String) As String
			Return ErrorNotImplemented
		End Function

		Public Overrides Function FallbackOneArgF(line As String) As String
			Return ErrorNotImplemented
		End Function

		''' <summary>
		''' Pays a with payment kind 1 and linenum 0, and a also fills AddPayment's b argument.
		''' Passing "0" pays the sale total.
		''' </summary>
		Public Overrides Function PayWithDefaults(a As String, b As String, c As String, ByVal d As String, e As String) As String
			Return AddPayment(1, 0, a, a, b, c, d, e)
		End Function

		''' <summary>
		''' Pays a with payment kind 0, passing b on as linenum.
		''' </summary>
		Public Overrides Function PayWithAcquirer(a As String, b As String, c As String, d As String, e As String, f As String, g As String) As String
			Return AddPayment(0, b, a, a, d, e, f, g)
		End Function

		Public Overrides Function FallbackFiveArgsB(a As String, b As String, c As String, ByVal d As String, e As String) As String
			Return ErrorNotImplemented
		End Function

		''' <summary>
		''' Pays a with payment kind 2 and linenum 0.
		''' </summary>
		Public Overrides Function PayWithCardType(a As String, b As String, c As String, d As String, e As String, f As String) As String
			Return AddPayment(2, 0, a, a, c, d, e, f)
		End Function

		Public Overrides Function FallbackFiveArgsC(line As String, a As String, b As String, c As String, ByVal d As String) As String
			Return ErrorNotImplemented
		End Function

		Public Overrides Function FallbackFiveArgsD(line As String, a As String, b As String, c As String, f As String) As String
			Return ErrorNotImplemented
		End Function

		Public Overrides Function FallbackFiveArgsE(line As String, a As String, b As String, c As String, f As String) As String
			Return ErrorNotImplemented
		End Function

		Public Overrides Function FallbackFiveArgsF(line As String, a As String, b As String, c As String, f As String) As String
			Return ErrorNotImplemented
		End Function

		Public Overrides Function FallbackFiveArgsG(line As String, a As String, b As String, c As String, f As String) As String
			Return ErrorNotImplemented
		End Function

		Public Overrides Function FallbackFiveArgsH(line As String, a As String, b As String, c As String, f As String) As String
			Return ErrorNotImplemented
		End Function

		Public Overrides Function FallbackFiveArgsI(ByVal line As String, ByVal line2 As String, c As String, d As String, e As String) As String
			Return ErrorNotImplemented
		End Function

		Public Overrides Function FallbackFiveArgsJ(line As String, a As String, b As String, c As String, f As String) As String
			Return ErrorNotImplemented
		End Function

		Public Overrides Function FallbackOneArgG(a As String) As String
			Return ErrorNotImplemented
		End Function

		Public Overrides Function GetDefaultText(a As String) As String
			Return "ı"
		End Function

		''' <summary>
		''' Sends timeout as SaleLimit's first argument and receives the limit, in hundredths, in
		''' limit.
		''' </summary>
		Public Overrides Function GetSaleLimit() As String
			Dim value As UInt32 = timeout
			Dim limit As Integer
			sonuc = InposExt.SaleLimit(value, limit)
			If sonuc <> InposExtError.Success Then Return ResultText(sonuc)
			' The limit is in hundredths, e.g. 12345 gives "123.45", with a comma separator turned
			' into a dot.
			sonuc = Replace(limit / 100, ",", ".")
			Return sonuc
		End Function

		''' <summary>
		''' Passes a to the device as given, with no scaling, whereas GetSaleLimit divides the
		''' device value by 100.
		''' </summary>
		Public Overrides Function SetSaleLimit(a As String) As String
			sonuc = InposExt.SetSaleLimit(a)
			Return ResultText(sonuc)
		End Function

		Public Overrides Function FallbackNoArgsE() As String
			Return ErrorNotImplemented
		End Function

		Public Overrides Function FallbackThreeArgsD(a As String, b As String, c As String) As String
			Return ErrorNotImplemented
		End Function

		Public Overrides Function FallbackTenArgs(a1 As String, a2 As String, a3 As String, a4 As String, a5 As String, a6 As String, a7 As String, a8 As String, a9 As String, a10 As String) As String
			Return ErrorNotImplemented
		End Function

		Public Overrides Function GetVersion() As String
			Return InposExt.Version
		End Function

		''' <summary>
		''' Subtracts amountToPay from totalAmount and divides by 100: 5000 and 2000 give 30. IIf
		''' evaluates both branches, so ResultText runs even on success and the difference is
		''' computed even on failure.
		''' </summary>
		Public Overrides Function GetChangeDue() As String
			Dim saleState As InposEcrSaleState
			Dim saleTotals As New InposEcrSaleTotals
			sonuc = InposExt.SaleState(timeout, saleState, saleTotals, receipt)
			Dim fark As Double = (saleTotals.totalAmount - saleTotals.amountToPay) / 100.0
			Return IIf(sonuc = InposExtError.Success, fark, ResultText(sonuc))
		End Function

#End Region
	End Class
End Namespace
