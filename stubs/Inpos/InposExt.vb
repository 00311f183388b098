' Stand-in for the fiscal register's driver and the register itself, which cannot be had: one
' register simulated in memory, with only the calls that src/PosTerminal.vb makes. Every reply is
' computed from what the register was sent. Amounts are in hundredths, quantities in thousandths.

''' <summary>
''' A receipt as the register's electronic journal keeps it. The last one is the current receipt.
''' </summary>
Public Class JournalReceipt
    Public receiptNo As UInteger
    Public zNo As UInteger
    Public saleType As InposSaleType
    Public items As New List(Of InposEcrSaleItem)
    Public cash As Long
    Public card As Long
    Public open As Boolean = True
    Public cancelled As Boolean
    Public invoice As InposEcrInvoiceInfo

    Public Function Total() As Long
        Return items.Sum(Function(item) CLng(Math.Round(CDec(item.unitPrice) * item.multiplier / 1000D)))
    End Function

    Public Overrides Function ToString() As String
        Return String.Join(vbLf, {zNo & " " & receiptNo}.Concat(items.Select(Function(item) item.name & " " & item.unitPrice & " " & item.multiplier)).Concat({CStr(Total())}))
    End Function
End Class

''' <summary>
''' The day's totals, as the X report reads them and the Z report writes them to fiscal memory.
''' </summary>
Public Class DayTotals
    Public zNo As UInteger
    Public [date] As Date
    Public total As Long
    Public cash As Long
    Public card As Long
    Public receiptCount As Integer

    Public Overrides Function ToString() As String
        Return String.Join(" ", zNo, [date].ToString("yyyy-MM-dd"), total, cash, card, receiptCount)
    End Function
End Class

Public Module InposExt
    Public Connected As Boolean
    Public SerialNo As String
    Public Port As String
    Public State As InposEcrState = InposEcrState.ECR_STATE_UNINITIALIZED
    Public ZNo As UInteger = 1
    Public Journal As New List(Of JournalReceipt)
    Public FiscalMemory As New List(Of DayTotals)
    Public Slips As New List(Of String)
    ' The bank applications installed on the register, as its configuration gives them.
    Public Acquirers As New List(Of Integer) From {1, 2, 3}
    Public SaleLimitAmount As ULong
    Private printQueue As New List(Of String)
    Private stateCallback As EcrStateCallback
    Private lastError As InposExtError = InposExtError.NONE

    Private Function Answer(result As InposExtError) As InposExtError
        lastError = result
        Return result
    End Function

    Private Function Current() As JournalReceipt
        Return Journal.LastOrDefault()
    End Function

    ''' <summary>
    ''' NONE when a receipt is open, the reason it cannot be used otherwise.
    ''' </summary>
    Private Function OpenReceiptError() As InposExtError
        If Not Connected Then Return InposExtError.NOT_CONNECTED
        If Current() Is Nothing OrElse Not Current().open Then Return InposExtError.NO_OPEN_RECEIPT
        Return InposExtError.NONE
    End Function

    Private Sub SetState(newState As InposEcrState)
        If State = newState Then Return
        State = newState
        If stateCallback IsNot Nothing Then stateCallback(State)
    End Sub

    ''' <summary>
    ''' The current receipt's totals, amountToPay being what its payments leave to pay. A cancelled
    ''' receipt leaves nothing to pay.
    ''' </summary>
    Private Sub FillTotals(ByRef totals As InposEcrSaleTotals)
        Dim r As JournalReceipt = Current()
        totals = New InposEcrSaleTotals()
        If r Is Nothing OrElse r.cancelled Then Return
        totals.totalAmount = r.Total()
        totals.cashPaymentAmount = r.cash
        totals.creditCardPaymentAmount = r.card
        totals.amountToPay = Math.Max(0, r.Total() - r.cash - r.card)
    End Sub

    Private Sub FillReceipt(ByRef receipt As InposEcrReceipt)
        Dim r As JournalReceipt = Current()
        receipt.receiptNo = If(r Is Nothing, 0UI, r.receiptNo)
        receipt.zNo = If(r Is Nothing, ZNo, r.zNo)
    End Sub

    Public Function Initialize(applicationNo As Integer, serialNo As String, port As String, baudRate As UShort, timeout As Integer) As InposExtError
        InposExt.SerialNo = serialNo
        InposExt.Port = port
        Connected = True
        Return Answer(InposExtError.NONE)
    End Function

    Public Sub SetEcrStateCallback(callback As EcrStateCallback)
        stateCallback = callback
    End Sub

    Public Sub CloseAll()
        Connected = False
    End Sub

    Public Function EcrState(timeout As Integer, ByRef state As InposEcrState) As InposExtError
        If Not Connected Then Return Answer(InposExtError.NOT_CONNECTED)
        state = InposExt.State
        Return Answer(InposExtError.NONE)
    End Function

    Public Function Login(timeout As Integer) As InposExtError
        If Not Connected Then Return Answer(InposExtError.NOT_CONNECTED)
        SetState(InposEcrState.ECR_STATE_SALE)
        Return Answer(InposExtError.NONE)
    End Function

    Public Function Logout(timeout As Integer) As InposExtError
        If Not Connected Then Return Answer(InposExtError.NOT_CONNECTED)
        SetState(InposEcrState.ECR_STATE_UNINITIALIZED)
        Return Answer(InposExtError.NONE)
    End Function

    Public Function StartSale(timeout As Integer) As InposExtError
        If Not Connected Then Return Answer(InposExtError.NOT_CONNECTED)
        If State <> InposEcrState.ECR_STATE_SALE Then Return Answer(InposExtError.NOT_LOGGED_IN)
        If OpenReceiptError() = InposExtError.NONE Then Return Answer(InposExtError.RECEIPT_OPEN)
        Dim receiptNo As UInteger = CUInt(Journal.Where(Function(r) r.zNo = ZNo).Count() + 1)
        Journal.Add(New JournalReceipt With {.receiptNo = receiptNo, .zNo = ZNo})
        Return Answer(InposExtError.NONE)
    End Function

    Public Function StartSaleWithInvoice(timeout As Integer) As InposExtError
        Dim result As InposExtError = StartSale(timeout)
        If result = InposExtError.NONE Then Current().saleType = InposSaleType.SALE_TYPE_INVOICE
        Return result
    End Function

    Public Function SetSaleType(timeout As Integer, saleType As InposSaleType) As InposExtError
        If OpenReceiptError() <> InposExtError.NONE Then Return Answer(OpenReceiptError())
        Current().saleType = saleType
        Return Answer(InposExtError.NONE)
    End Function

    Public Function AddSaleItem(timeout As Integer, item As InposEcrSaleItem, ByRef totals As InposEcrSaleTotals) As InposExtError
        If OpenReceiptError() <> InposExtError.NONE Then Return Answer(OpenReceiptError())
        Current().items.Add(item)
        FillTotals(totals)
        Return Answer(InposExtError.NONE)
    End Function

    Public Function AddMultipleSaleItems(timeout As Integer, items As InposEcrMultipleSaleItems, ByRef totals As InposEcrSaleTotals) As InposExtError
        If OpenReceiptError() <> InposExtError.NONE Then Return Answer(OpenReceiptError())
        Current().items.AddRange(items.items.Take(items.count))
        FillTotals(totals)
        Return Answer(InposExtError.NONE)
    End Function

    Public Function DeleteSaleItem(timeout As Integer, index As Integer, ByRef totals As InposEcrSaleTotals) As InposExtError
        If OpenReceiptError() <> InposExtError.NONE Then Return Answer(OpenReceiptError())
        If index < 0 OrElse index >= Current().items.Count Then Return Answer(InposExtError.ITEM_NOT_FOUND)
        Current().items.RemoveAt(index)
        FillTotals(totals)
        Return Answer(InposExtError.NONE)
    End Function

    Public Function CancelSale(timeout As Integer) As InposExtError
        If OpenReceiptError() <> InposExtError.NONE Then Return Answer(OpenReceiptError())
        Current().cancelled = True
        Current().open = False
        Return Answer(InposExtError.NONE)
    End Function

    ''' <summary>
    ''' Records a payment, cash for the cash type and card for every other type. A receipt whose
    ''' payments cover its total is closed.
    ''' </summary>
    Public Function AddPayment(payment As PaymentType, amount As ULong) As InposExtError
        If OpenReceiptError() <> InposExtError.NONE Then Return Answer(OpenReceiptError())
        Dim r As JournalReceipt = Current()
        If payment = PaymentType.PAYMENT_TYPE_CASH Then r.cash += CLng(amount) Else r.card += CLng(amount)
        If r.cash + r.card >= r.Total() Then r.open = False
        Return Answer(InposExtError.NONE)
    End Function

    ''' <summary>
    ''' Pays what is still open with the given type and closes the receipt.
    ''' </summary>
    Public Function EndSale(payment As PaymentType) As InposExtError
        If OpenReceiptError() <> InposExtError.NONE Then Return Answer(OpenReceiptError())
        Dim r As JournalReceipt = Current()
        AddPayment(payment, CULng(Math.Max(0, r.Total() - r.cash - r.card)))
        r.open = False
        Return Answer(InposExtError.NONE)
    End Function

    Public Function EndSaleWithInvoice(invoice As InposEcrInvoiceInfo) As InposExtError
        If Not Connected Then Return Answer(InposExtError.NOT_CONNECTED)
        If Current() Is Nothing Then Return Answer(InposExtError.RECORD_NOT_FOUND)
        Current().invoice = invoice
        Return Answer(InposExtError.NONE)
    End Function

    Public Function SaleState(timeout As Integer, ByRef sstate As InposEcrSaleState, ByRef totals As InposEcrSaleTotals, ByRef receipt As InposEcrReceipt) As InposExtError
        If Not Connected Then Return Answer(InposExtError.NOT_CONNECTED)
        sstate = If(OpenReceiptError() = InposExtError.NONE, InposEcrSaleState.SALE_STATE_OPEN, InposEcrSaleState.SALE_STATE_NULL)
        FillTotals(totals)
        FillReceipt(receipt)
        Return Answer(InposExtError.NONE)
    End Function

    Public Function ReceiptData(timeout As Integer, ByRef receipt As InposEcrReceipt, ByRef totals As InposEcrSaleTotals) As InposExtError
        If Not Connected Then Return Answer(InposExtError.NOT_CONNECTED)
        FillTotals(totals)
        FillReceipt(receipt)
        Return Answer(InposExtError.NONE)
    End Function

    Public Function CurrentZ(timeout As Integer, ByRef zNo As UInteger) As InposExtError
        If Not Connected Then Return Answer(InposExtError.NOT_CONNECTED)
        zNo = InposExt.ZNo
        Return Answer(InposExtError.NONE)
    End Function

    ''' <summary>
    ''' The day's closed receipts of the sale types that are sales.
    ''' </summary>
    Private Function Day() As DayTotals
        Dim sold = Journal.Where(Function(r) r.zNo = ZNo AndAlso Not r.open AndAlso Not r.cancelled AndAlso {InposSaleType.SALE_TYPE_NORMAL, InposSaleType.SALE_TYPE_INVOICE}.Contains(r.saleType)).ToList()
        Return New DayTotals With {.zNo = ZNo, .[date] = Now, .total = sold.Sum(Function(r) r.Total()), .cash = sold.Sum(Function(r) r.cash), .card = sold.Sum(Function(r) r.card), .receiptCount = sold.Count}
    End Function

    ''' <summary>
    ''' Prints the day's totals without closing the day.
    ''' </summary>
    Public Function XReport() As InposExtError
        If Not Connected Then Return Answer(InposExtError.NOT_CONNECTED)
        Slips.Add(Day().ToString())
        Return Answer(InposExtError.NONE)
    End Function

    ''' <summary>
    ''' Closes the day: its totals go into fiscal memory under the Z number, the Z number goes up and
    ''' receipt numbers start again.
    ''' </summary>
    Public Function ZReport() As InposExtError
        If Not Connected Then Return Answer(InposExtError.NOT_CONNECTED)
        If OpenReceiptError() = InposExtError.NONE Then Return Answer(InposExtError.RECEIPT_OPEN)
        Dim totals As DayTotals = Day()
        FiscalMemory.Add(totals)
        Slips.Add(totals.ToString())
        ZNo += 1UI
        Return Answer(InposExtError.NONE)
    End Function

    Private Function ReadFiscalMemory(records As List(Of DayTotals), ByRef data As String, ByRef count As Integer) As InposExtError
        data = String.Join(vbLf, records)
        count = records.Count
        Return Answer(If(count = 0, InposExtError.RECORD_NOT_FOUND, InposExtError.NONE))
    End Function

    Public Function FMDataDate(timeout As Integer, fromDate As String, toDate As String, ByRef data As String, ByRef count As Integer) As InposExtError
        If Not Connected Then Return Answer(InposExtError.NOT_CONNECTED)
        Return ReadFiscalMemory(FiscalMemory.Where(Function(z) z.date.Date >= CDate(fromDate).Date AndAlso z.date.Date <= CDate(toDate).Date).ToList(), data, count)
    End Function

    Public Function FMDataZNo(timeout As Integer, fromZNo As UShort, toZNo As UShort, ByRef data As String, ByRef count As Integer) As InposExtError
        If Not Connected Then Return Answer(InposExtError.NOT_CONNECTED)
        Return ReadFiscalMemory(FiscalMemory.Where(Function(z) z.zNo >= fromZNo AndAlso z.zNo <= toZNo).ToList(), data, count)
    End Function

    ''' <summary>
    ''' Reprints the receipt with the given Z number and receipt number from the journal. The
    ''' fiscal flag is accepted.
    ''' </summary>
    Public Function PrintERUCopy(timeout As Integer, zNo As UInteger, fiscal As UInteger, receiptNo As UInteger) As InposExtError
        If Not Connected Then Return Answer(InposExtError.NOT_CONNECTED)
        Dim stored As JournalReceipt = Journal.FirstOrDefault(Function(r) r.zNo = zNo AndAlso r.receiptNo = receiptNo AndAlso Not r.open)
        If stored Is Nothing Then Return Answer(InposExtError.RECORD_NOT_FOUND)
        Slips.Add(stored.ToString())
        Return Answer(InposExtError.NONE)
    End Function

    Public Function PrinterAddText(text() As Byte, format As TextFormat) As InposExtError
        If Not Connected Then Return Answer(InposExtError.NOT_CONNECTED)
        printQueue.Add(System.Text.Encoding.UTF8.GetString(text))
        Return Answer(InposExtError.NONE)
    End Function

    ''' <summary>
    ''' Prints the queued text as one slip and empties the queue.
    ''' </summary>
    Public Function PrinterSlip(timeout As Integer, cut As Boolean) As InposExtError
        If Not Connected Then Return Answer(InposExtError.NOT_CONNECTED)
        Slips.Add(String.Join(vbLf, printQueue))
        printQueue.Clear()
        Return Answer(InposExtError.NONE)
    End Function

    ''' <summary>
    ''' Takes the limit in whole currency units and keeps it in hundredths.
    ''' </summary>
    Public Function SetSaleLimit(limit As Decimal) As InposExtError
        If Not Connected Then Return Answer(InposExtError.NOT_CONNECTED)
        SaleLimitAmount = CULng(limit * 100D)
        Return Answer(InposExtError.NONE)
    End Function

    Public Function SaleLimit(timeout As UInteger, ByRef limit As ULong) As InposExtError
        If Not Connected Then Return Answer(InposExtError.NOT_CONNECTED)
        limit = SaleLimitAmount
        Return Answer(InposExtError.NONE)
    End Function

    ''' <summary>
    ''' Fills ids with the register's acquirers, as many as fit, and count with how many it filled.
    ''' </summary>
    Public Function ActiveAcquirers(timeout As Integer, ids() As Integer, ByRef count As Integer) As InposExtError
        count = If(Connected, Math.Min(Math.Min(count, ids.Length), Acquirers.Count), 0)
        If Not Connected Then Return Answer(InposExtError.NOT_CONNECTED)
        Acquirers.CopyTo(0, ids, 0, count)
        Return Answer(InposExtError.NONE)
    End Function

    Public Function ErrorDetail() As String
        If Not Connected Then Return Answer(InposExtError.NOT_CONNECTED).ToString()
        Return lastError.ToString()
    End Function

    Public Function Version() As String
        If Not Connected Then Return Answer(InposExtError.NOT_CONNECTED).ToString()
        Return GetType(InposExt).Assembly.GetName().Version.ToString()
    End Function
End Module
