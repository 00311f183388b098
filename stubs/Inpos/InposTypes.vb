' Stand-in for the fiscal register's driver (namespace Inpos), which cannot be had: the types that
' src/PosTerminal.vb names, with the members it uses. InposExt.vb simulates the register.
' Amounts are in hundredths and quantities in thousandths.

Public Enum InposExtError
    NONE = 0
    NOT_CONNECTED
    NOT_LOGGED_IN
    RECEIPT_OPEN
    NO_OPEN_RECEIPT
    ITEM_NOT_FOUND
    RECORD_NOT_FOUND
    CREDIT_CARD_CANCEL_ERROR
End Enum

Public Enum InposExtErrorDetail
    NONE = 0
End Enum

Public Enum InposEcrState
    ECR_STATE_UNINITIALIZED = 0
    ECR_STATE_SALE
End Enum

Public Enum InposEcrSaleState
    SALE_STATE_NULL = 0
    SALE_STATE_OPEN
End Enum

Public Enum InposSaleType
    SALE_TYPE_NORMAL = 0
    SALE_TYPE_INVOICE
    SALE_TYPE_CANCEL
    SALE_TYPE_RETURN
End Enum

Public Enum PaymentType
    PAYMENT_TYPE_CASH = 0
    PAYMENT_TYPE_AMOUNT_RETURN = 99
End Enum

Public Enum InvoiceType
    INVOICE_TYPE_EKU = 0
End Enum

Public Enum CustomerNoType
    CUSTOMER_NO_TYPE_TC_NO = 0
    CUSTOMER_NO_TYPE_TAX_ID_NO
End Enum

Public Enum Unit
    MULTIPLIER_UNIT_PIECE = 0
    MULTIPLIER_UNIT_KILOGRAM
End Enum

Public Enum Alignment
    Align_Middle = 0
End Enum

Public Delegate Sub EcrStateCallback(state As InposEcrState)

Public Structure TextFormat
    Public bold As Boolean
    Public alignment As Alignment
    Public small As Boolean
End Structure

Public Structure InposEcrSaleItem
    Public name As String
    Public unitPrice As ULong
    Public multiplier As UInteger
    Public discountRate As UInteger
    Public discountAmount As ULong
    Public section As Byte
    Public unit As Unit
End Structure

Public Structure InposEcrMultipleSaleItems
    Public count As UShort
    Public items() As InposEcrSaleItem

    ''' <summary>
    ''' A buffer of ten items, the first count of them in use.
    ''' </summary>
    Public Sub New(count As UShort)
        Me.count = count
        items = New InposEcrSaleItem(9) {}
    End Sub
End Structure

Public Structure InposEcrSaleTotals
    Public totalAmount As Long
    Public cashPaymentAmount As Long
    Public creditCardPaymentAmount As Long
    Public amountToPay As Long
End Structure

Public Structure InposEcrReceipt
    Public receiptNo As UInteger
    Public zNo As UInteger
End Structure

Public Structure InposEcrInvoiceInfo
    Public invoiceType As InvoiceType
    Public noType As CustomerNoType
    Public slipCount As Integer
    Public printDeliveryNote As Integer
    Public invoiceNo As String
    Public customerNo As String
End Structure
