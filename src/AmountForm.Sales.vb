' Turns button clicks on the form into text commands and sends them to Launcher.HandleCommand.
' Each handler joins a prefix from ResourceStrings with values from the form, places GetString360
' between fields, and closes the command with GetString362 or GetString392. The reply goes into
' the shared Launcher.sonuc field, which the next command overwrites. Most handlers then log the
' reply through Launcher.UpdateStatusAndLog. Several commands also read shared Launcher state at
' click time, such as the currency in anlikdoviz and the discount in indirim. FillCurrencyList
' parses a reply into Launcher.kurs and binds the parsed entries to a combo box.
Imports System.IO.Ports
Imports Inpos

Partial Public Class AmountForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The three message boxes are added in order 1, 2, 3 as the last fields of the card, cash and
    ''' meal-voucher payment commands.
    ''' </summary>
    Friend WithEvents OkcMessage3Box As TextBox
    Friend WithEvents OkcMessage2Box As TextBox
    Friend WithEvents OkcMessage1Box As TextBox
    Friend WithEvents GbpAmountBox As TextBox
    Friend WithEvents EurAmountBox As TextBox
    Friend WithEvents UsdAmountBox As TextBox

    ''' <summary>
    ''' Sets the payment amount to "0", since the integer is converted to text, and then sends a
    ''' command made of the prefix alone.
    ''' </summary>
    Private Sub OnStartSaleClick(ByVal sender As Object, ByVal e As EventArgs) Handles ActionButton2.Click
        Me.PaymentAmountTextBox.Text = 0
        ' Processes pending window messages so the reset amount can be painted before the command
        ' call runs on the UI thread.
        Application.DoEvents()
        Launcher.sonuc = Launcher.HandleCommand(ResourceStrings.GetString357())
        ' The log entry is the form's Name, then GetString358, then the raw reply, whatever that
        ' reply is. Most handlers below end the same way.
        Launcher.UpdateStatusAndLog(Name & ResourceStrings.GetString358() & Launcher.sonuc)
    End Sub

    ''' <summary>
    ''' Fields in order: amount, current currency from Launcher.anlikdoviz, then message boxes 1 to
    ''' 3.
    ''' </summary>
    Private Sub OnCardPaymentClick(ByVal sender As Object, ByVal e As EventArgs) Handles Button9.Click
        ' Each GetString360 inside the amount text is replaced by GetString361. GetString360 is
        ' the same string that joins the fields, so the amount text cannot add extra fields to the
        ' command.
        Launcher.sonuc = Launcher.HandleCommand(ResourceStrings.GetString359() & Replace(Me.PaymentAmountTextBox.Text, ResourceStrings.GetString360(), ResourceStrings.GetString361()) & ResourceStrings.GetString360() & Launcher.anlikdoviz & ResourceStrings.GetString360() & Me.OkcMessage1Box.Text & ResourceStrings.GetString360() & Me.OkcMessage2Box.Text & ResourceStrings.GetString360() & Me.OkcMessage3Box.Text & ResourceStrings.GetString362())
        Launcher.UpdateStatusAndLog(Name & ResourceStrings.GetString358() & Launcher.sonuc)
    End Sub

    ''' <summary>
    ''' Sends a command with no fields.
    ''' </summary>
    Private Sub OnLogoutClick(ByVal sender As Object, ByVal e As EventArgs) Handles ActionButton17.Click
        Launcher.sonuc = Launcher.HandleCommand(ResourceStrings.GetString363())
        Launcher.UpdateStatusAndLog(Name & ResourceStrings.GetString358() & Launcher.sonuc)
    End Sub

    ''' <summary>
    ''' Fields in order: TcvdNumber, Serial, Sequence, today's date and the current currency.
    ''' Now.Date drops the time, so only the local calendar date is formatted with GetString365. The
    ''' form values are sent without separator replacement.
    ''' </summary>
    Private Sub OnStartInvoiceSaleClick(ByVal sender As Object, ByVal e As EventArgs) Handles ExtraButton1.Click
        Me.PaymentAmountTextBox.Text = 0
        Application.DoEvents()
        Launcher.sonuc = Launcher.HandleCommand(ResourceStrings.GetString364() & Me.TcvdNumberTextBox.Text & ResourceStrings.GetString360() & Me.SerialTextBox.Text & ResourceStrings.GetString360() & Me.SequenceTextBox.Text & ResourceStrings.GetString360() & Now.Date.ToString(ResourceStrings.GetString365()) & ResourceStrings.GetString360() & Launcher.anlikdoviz & ResourceStrings.GetString362())
        Launcher.UpdateStatusAndLog(Name & ResourceStrings.GetString358() & Launcher.sonuc)
    End Sub

    ''' <summary>
    ''' Sends the same five fields as OnStartInvoiceSaleClick. Only the prefix differs, here
    ''' GetString366.
    ''' </summary>
    Private Sub OnStartInvoiceSaleTypeOneClick(ByVal sender As Object, ByVal e As EventArgs) Handles ActionButton14.Click
        Me.PaymentAmountTextBox.Text = 0
        Application.DoEvents()
        Launcher.sonuc = Launcher.HandleCommand(ResourceStrings.GetString366() & Me.TcvdNumberTextBox.Text & ResourceStrings.GetString360() & Me.SerialTextBox.Text & ResourceStrings.GetString360() & Me.SequenceTextBox.Text & ResourceStrings.GetString360() & Now.Date.ToString(ResourceStrings.GetString365()) & ResourceStrings.GetString360() & Launcher.anlikdoviz & ResourceStrings.GetString362())
        Launcher.UpdateStatusAndLog(Name & ResourceStrings.GetString358() & Launcher.sonuc)
    End Sub

    ''' <summary>
    ''' Sends the same five fields as OnStartInvoiceSaleClick, with the prefix GetString367.
    ''' </summary>
    Private Sub OnStartTaxNumberSaleClick(ByVal sender As Object, ByVal e As EventArgs) Handles ActionButton15.Click
        Me.PaymentAmountTextBox.Text = 0
        Application.DoEvents()
        Launcher.sonuc = Launcher.HandleCommand(ResourceStrings.GetString367() & Me.TcvdNumberTextBox.Text & ResourceStrings.GetString360() & Me.SerialTextBox.Text & ResourceStrings.GetString360() & Me.SequenceTextBox.Text & ResourceStrings.GetString360() & Now.Date.ToString(ResourceStrings.GetString365()) & ResourceStrings.GetString360() & Launcher.anlikdoviz & ResourceStrings.GetString362())
        Launcher.UpdateStatusAndLog(Name & ResourceStrings.GetString358() & Launcher.sonuc)
    End Sub

    ''' <summary>
    ''' The reply is written into the payment amount box in every case. It is logged, with
    ''' GetString369 rather than GetString358, only when it differs from GetString57.
    ''' </summary>
    Private Sub OnGetBalanceClick(ByVal sender As Object, ByVal e As EventArgs) Handles Button4.Click
        Launcher.sonuc = Launcher.HandleCommand(ResourceStrings.GetString368())
        If Launcher.sonuc <> ResourceStrings.GetString57() Then
            Launcher.UpdateStatusAndLog(Name & ResourceStrings.GetString369() & Launcher.sonuc)
        End If
        Me.PaymentAmountTextBox.Text = Launcher.sonuc
    End Sub

    ''' <summary>
    ''' After the amount comes GetString371 instead of GetString360, then the bank transfer combo's
    ''' SelectedValue. When nothing is selected that value is Nothing, and VB's &amp; turns it into
    ''' an empty field.
    ''' </summary>
    Private Sub OnCashPaymentClick(ByVal sender As Object, ByVal e As EventArgs) Handles Button37.Click
        Launcher.sonuc = Launcher.HandleCommand(ResourceStrings.GetString370() & Replace(Me.PaymentAmountTextBox.Text, ResourceStrings.GetString360(), ResourceStrings.GetString361()) & ResourceStrings.GetString371() & Me.BankTransferCombo.SelectedValue & ResourceStrings.GetString360() & Launcher.anlikdoviz & ResourceStrings.GetString360() & Me.OkcMessage1Box.Text & ResourceStrings.GetString360() & Me.OkcMessage2Box.Text & ResourceStrings.GetString360() & Me.OkcMessage3Box.Text & ResourceStrings.GetString362())
        Launcher.UpdateStatusAndLog(Name & ResourceStrings.GetString358() & Launcher.sonuc)
    End Sub

    ''' <summary>
    ''' Same field order as the cash command, but GetString360 follows the amount and the meal
    ''' voucher combo's SelectedValue fills the slot after it.
    ''' </summary>
    Private Sub OnFoodVoucherPaymentClick(ByVal sender As Object, ByVal e As EventArgs) Handles Button10.Click
        Launcher.sonuc = Launcher.HandleCommand(ResourceStrings.GetString372() & Replace(Me.PaymentAmountTextBox.Text, ResourceStrings.GetString360(), ResourceStrings.GetString361()) & ResourceStrings.GetString360() & Me.MealVoucherCombo.SelectedValue & ResourceStrings.GetString360() & Launcher.anlikdoviz & ResourceStrings.GetString360() & Me.OkcMessage1Box.Text & ResourceStrings.GetString360() & Me.OkcMessage2Box.Text & ResourceStrings.GetString360() & Me.OkcMessage3Box.Text & ResourceStrings.GetString362())
        Launcher.UpdateStatusAndLog(Name & ResourceStrings.GetString358() & Launcher.sonuc)
    End Sub

    ''' <summary>
    ''' Fields in order: formatted amount, discount type, discount amount and currency. The discount
    ''' is read from Launcher.indirim when the button is clicked.
    ''' </summary>
    Private Sub OnDepartment1SaleClick(ByVal sender As Object, ByVal e As EventArgs) Handles Button3.Click
        ' FormatNumber requires numeric text, so anything else is reported and not sent. It fixes
        ' two decimals, so 7.5 becomes "7.50" in a culture that uses '.' as the decimal mark. The
        ' separator replacement runs after formatting.
        If Not IsNumeric(Me.DepartmentAmountTextBox.Text) Then Launcher.UpdateStatusAndLog(Name & ResourceStrings.GetString389()) : Return
        Launcher.sonuc = Launcher.HandleCommand(ResourceStrings.GetString373() & Replace(FormatNumber(Me.DepartmentAmountTextBox.Text, 2), ResourceStrings.GetString360(), ResourceStrings.GetString361()) & ResourceStrings.GetString371() & Launcher.indirim.tip & ResourceStrings.GetString360() & Launcher.indirim.tutar & ResourceStrings.GetString360() & Launcher.anlikdoviz & ResourceStrings.GetString362())
        Launcher.UpdateStatusAndLog(Name & ResourceStrings.GetString358() & Launcher.sonuc)
    End Sub

    ''' <summary>
    ''' Same as department 1 except for the prefix GetString374.
    ''' </summary>
    Private Sub OnDepartment2SaleClick(ByVal sender As Object, ByVal e As EventArgs) Handles Button20.Click
        If Not IsNumeric(Me.DepartmentAmountTextBox.Text) Then Launcher.UpdateStatusAndLog(Name & ResourceStrings.GetString389()) : Return
        Launcher.sonuc = Launcher.HandleCommand(ResourceStrings.GetString374() & Replace(FormatNumber(Me.DepartmentAmountTextBox.Text, 2), ResourceStrings.GetString360(), ResourceStrings.GetString361()) & ResourceStrings.GetString371() & Launcher.indirim.tip & ResourceStrings.GetString360() & Launcher.indirim.tutar & ResourceStrings.GetString360() & Launcher.anlikdoviz & ResourceStrings.GetString362())
        Launcher.UpdateStatusAndLog(Name & ResourceStrings.GetString358() & Launcher.sonuc)
    End Sub

    ''' <summary>
    ''' Chooses the connection type from the port text. If the text contains any of GetString375,
    ''' GetString376 or GetString377, the type is GetString378; otherwise it is GetString379.
    ''' </summary>
    Private Sub OnConnectTerminalClick(ByVal sender As Object, ByVal e As EventArgs) Handles ActionButton54.Click
        ' String.Contains is ordinal and case-sensitive, so a match must have the exact casing.
        If (Me.PortComboBox.Text.Contains(ResourceStrings.GetString375()) OrElse Me.PortComboBox.Text.Contains(ResourceStrings.GetString376())) OrElse Me.PortComboBox.Text.Contains(ResourceStrings.GetString377()) Then
            Launcher.okcbaglanti_tip = ResourceStrings.GetString378()
        Else
            Launcher.okcbaglanti_tip = ResourceStrings.GetString379()
        End If

        Launcher.UpdateStatusAndLog(Name & ResourceStrings.GetString380())
        Application.DoEvents()
        ' The manager password is kept in shared Launcher state and is also sent as the last field
        ' of the connect command.
        Launcher.yoneticisifre = Me.ManagerPasswordTextBox.Text
        ' Checked.ToString() gives "True" or "False", so the basket-sale field is one of those two
        ' words.
        Launcher.sonuc = Launcher.HandleCommand(ResourceStrings.GetString381() & Launcher.okcbaglanti_tip & ResourceStrings.GetString360() & Me.PortComboBox.Text & ResourceStrings.GetString360() & Me.OkcSerialTextBox.Text & ResourceStrings.GetString360() & Me.BasketSaleCheckBox.Checked.ToString() & ResourceStrings.GetString360() & Launcher.yoneticisifre & ResourceStrings.GetString362())

        ' Any reply other than GetString57 is logged as returned, and the handler stops before the
        ' GetString382 message.
        If Launcher.sonuc <> ResourceStrings.GetString57() Then
            Launcher.UpdateStatusAndLog(Name & ResourceStrings.GetString358() & Launcher.sonuc)
            Return
        End If
        Launcher.UpdateStatusAndLog(Name & ResourceStrings.GetString382())
    End Sub

    Private Sub OnDepartment3SaleClick(ByVal sender As Object, ByVal e As EventArgs) Handles Button28.Click
        ' Unlike the other department handlers, this one joins the amount and the discount type
        ' with GetString384 instead of GetString371.
        If Not IsNumeric(Me.DepartmentAmountTextBox.Text) Then Launcher.UpdateStatusAndLog(Name & ResourceStrings.GetString389()) : Return
        Launcher.sonuc = Launcher.HandleCommand(ResourceStrings.GetString383() & Replace(FormatNumber(Me.DepartmentAmountTextBox.Text, 2), ResourceStrings.GetString360(), ResourceStrings.GetString361()) & ResourceStrings.GetString384() & Launcher.indirim.tip & ResourceStrings.GetString360() & Launcher.indirim.tutar & ResourceStrings.GetString360() & Launcher.anlikdoviz & ResourceStrings.GetString362())
        Launcher.UpdateStatusAndLog(Name & ResourceStrings.GetString358() & Launcher.sonuc)
    End Sub

    ''' <summary>
    ''' Same as department 1 except for the prefix GetString385.
    ''' </summary>
    Private Sub OnDepartment4SaleClick(ByVal sender As Object, ByVal e As EventArgs) Handles ExtraButton2.Click
        If Not IsNumeric(Me.DepartmentAmountTextBox.Text) Then Launcher.UpdateStatusAndLog(Name & ResourceStrings.GetString389()) : Return
        Launcher.sonuc = Launcher.HandleCommand(ResourceStrings.GetString385() & Replace(FormatNumber(Me.DepartmentAmountTextBox.Text, 2), ResourceStrings.GetString360(), ResourceStrings.GetString361()) & ResourceStrings.GetString371() & Launcher.indirim.tip & ResourceStrings.GetString360() & Launcher.indirim.tutar & ResourceStrings.GetString360() & Launcher.anlikdoviz & ResourceStrings.GetString362())
        Launcher.UpdateStatusAndLog(Name & ResourceStrings.GetString358() & Launcher.sonuc)
    End Sub

    ''' <summary>
    ''' Same as department 1 except for the prefix GetString386.
    ''' </summary>
    Private Sub OnDepartment5SaleClick(ByVal sender As Object, ByVal e As EventArgs) Handles Button30.Click
        If Not IsNumeric(Me.DepartmentAmountTextBox.Text) Then Launcher.UpdateStatusAndLog(Name & ResourceStrings.GetString389()) : Return
        Launcher.sonuc = Launcher.HandleCommand(ResourceStrings.GetString386() & Replace(FormatNumber(Me.DepartmentAmountTextBox.Text, 2), ResourceStrings.GetString360(), ResourceStrings.GetString361()) & ResourceStrings.GetString371() & Launcher.indirim.tip & ResourceStrings.GetString360() & Launcher.indirim.tutar & ResourceStrings.GetString360() & Launcher.anlikdoviz & ResourceStrings.GetString362())
        Launcher.UpdateStatusAndLog(Name & ResourceStrings.GetString358() & Launcher.sonuc)
    End Sub

    ''' <summary>
    ''' Sends the cashier code and password as two fields. Unlike the amounts, neither value has
    ''' separator replacement.
    ''' </summary>
    Private Sub OnLoginClick(ByVal sender As Object, ByVal e As EventArgs) Handles ActionButton1.Click
        Application.DoEvents()
        Launcher.sonuc = Launcher.HandleCommand(ResourceStrings.GetString387() & Me.CashierCodeComboBox.Text & ResourceStrings.GetString360() & Me.CashierPasswordTextBox.Text & ResourceStrings.GetString362())
        Launcher.UpdateStatusAndLog(Name & ResourceStrings.GetString358() & Launcher.sonuc)
    End Sub

    ''' <summary>
    ''' Sends a command with no fields, with a DoEvents call first.
    ''' </summary>
    Private Sub OnGetVersionClick(ByVal sender As Object, ByVal e As EventArgs) Handles ActionButton11.Click
        Application.DoEvents()
        Launcher.sonuc = Launcher.HandleCommand(ResourceStrings.GetString388())
        Launcher.UpdateStatusAndLog(Name & ResourceStrings.GetString358() & Launcher.sonuc)
    End Sub

    Private Sub OnCheckAmountClick(ByVal sender As Object, ByVal e As EventArgs) Handles ActionButton25.Click
        ' Val reads only the leading number and always uses '.' as the decimal mark. Empty text,
        ' "abc" and "0,5" all give 0 and are rejected here. "12abc" gives 12 and passes.
        If Val(Me.PaymentAmountTextBox.Text) = 0 Then
            Launcher.UpdateStatusAndLog(Name & ResourceStrings.GetString389())
            Return
        End If
        ' The label text is set and then DoEvents runs, so the label repaints before the command
        ' blocks the UI thread.
        Me.InfoLabel13.Text = ResourceStrings.GetString80()
        Application.DoEvents()
        ' The amount gets the separator replacement that the sale handlers use, and the command's
        ' case restores it.
        Launcher.sonuc = Launcher.HandleCommand(ResourceStrings.GetString390() & Me.PlateTextBox.Text & ResourceStrings.GetString360() & Me.TcvdNumberTextBox.Text & ResourceStrings.GetString360() & Replace(Me.PaymentAmountTextBox.Text, ResourceStrings.GetString360(), ResourceStrings.GetString361()) & ResourceStrings.GetString362())
        Launcher.UpdateStatusAndLog(Name & ResourceStrings.GetString358() & Launcher.sonuc)
    End Sub

    ''' <summary>
    ''' The text from TextBox2 is sent as it stands and closed with GetString392 instead of
    ''' GetString362.
    ''' </summary>
    Private Sub OnPrintTextClick(ByVal sender As Object, ByVal e As EventArgs) Handles Button18.Click
        Launcher.sonuc = Launcher.HandleCommand(ResourceStrings.GetString391() & Me.TextBox2.Text & ResourceStrings.GetString392())
        Launcher.UpdateStatusAndLog(Name & ResourceStrings.GetString358() & Launcher.sonuc)
    End Sub

    ''' <summary>
    ''' Same payload as OnPrintTextClick, but under the prefix GetString393 and with GetString360 in
    ''' the text replaced by GetString361.
    ''' </summary>
    Private Sub OnPrintReplacedTextClick(ByVal sender As Object, ByVal e As EventArgs) Handles ExtraButton3.Click
        Launcher.sonuc = Launcher.HandleCommand(ResourceStrings.GetString393() & Replace(Me.TextBox2.Text, ResourceStrings.GetString360(), ResourceStrings.GetString361()) & ResourceStrings.GetString392())
        Launcher.UpdateStatusAndLog(Name & ResourceStrings.GetString358() & Launcher.sonuc)
    End Sub

    ''' <summary>
    ''' Sends TextBox7 unchanged, closed with GetString362.
    ''' </summary>
    Private Sub OnPrintLineClick(ByVal sender As Object, ByVal e As EventArgs) Handles Button19.Click
        Launcher.sonuc = Launcher.HandleCommand(ResourceStrings.GetString394() & Me.TextBox7.Text & ResourceStrings.GetString362())
        Launcher.UpdateStatusAndLog(Name & ResourceStrings.GetString358() & Launcher.sonuc)
    End Sub

    ''' <summary>
    ''' Variant of OnPrintLineClick that uses the prefix GetString395 and replaces separators in the
    ''' text.
    ''' </summary>
    Private Sub OnPrintReplacedLineClick(ByVal sender As Object, ByVal e As EventArgs) Handles Button23.Click
        Launcher.sonuc = Launcher.HandleCommand(ResourceStrings.GetString395() & Replace(Me.TextBox7.Text, ResourceStrings.GetString360(), ResourceStrings.GetString361()) & ResourceStrings.GetString362())
        Launcher.UpdateStatusAndLog(Name & ResourceStrings.GetString358() & Launcher.sonuc)
    End Sub

    ''' <summary>
    ''' Sends a command with no fields and logs the reply.
    ''' </summary>
    Private Sub OnGetReceiptNumberClick(ByVal sender As Object, ByVal e As EventArgs) Handles ActionButton21.Click
        Launcher.sonuc = Launcher.HandleCommand(ResourceStrings.GetString396())
        Launcher.UpdateStatusAndLog(Name & ResourceStrings.GetString358() & Launcher.sonuc)
    End Sub

    ''' <summary>
    ''' Sends the given command and splits the reply into currency records. The records go into
    ''' Launcher.kurs and also into the combo as code-to-symbol pairs, which are shown after a seed
    ''' entry. The combo is bound twice: once with only the seed entry, then again after parsing.
    ''' </summary>
    Public Sub FillCurrencyList(ByVal command As String, ByVal target As ComboBox)
        Launcher.sonuc = Launcher.HandleCommand(command)

        Dim dict As Dictionary(Of String, String) = New Dictionary(Of String, String)()
        dict.Clear()
        ' The integer key 949 is implicitly converted to the string "949". A parsed code equal to
        ' "949" would make the later Add throw, which ends parsing.
        dict.Add(949, ResourceStrings.GetString397())
        ' The data source is cleared first because a combo's Items collection cannot be changed
        ' while DataSource is set.
        target.DataSource = Nothing
        target.Items.Clear()
        target.DataSource = New BindingSource(dict, Nothing)
        ' A BindingSource over a Dictionary lists KeyValuePair items, so the display and value
        ' members name properties of those pairs.
        target.DisplayMember = ResourceStrings.GetString398()
        target.ValueMember = ResourceStrings.GetString399()

        Try
            ' The array has one slot per piece of the reply. For example, a reply "X|A|B", with |
            ' standing for GetString400, splits into 3 pieces and gives slots 0 to 2.
            Launcher.kurs = New Launcher.CurrencyInfo(Launcher.sonuc.Split(New String() {ResourceStrings.GetString400()}, StringSplitOptions.None).Length - 1) {}

            ' The loop starts at 1, so piece 0 is never parsed and kurs(0) keeps its default
            ' value. In the example, slots 1 and 2 receive A and B.
            For i = 1 To Launcher.sonuc.Split(New String() {ResourceStrings.GetString400()}, StringSplitOptions.None).Length - 1
                Dim values As String = Launcher.sonuc.Split(New String() {ResourceStrings.GetString400()}, StringSplitOptions.None)(i)

                ' Each record is split on GetString401. Fields 0, 2, 3 and 4 are read and field 1
                ' is skipped. A record with fewer than five fields throws
                ' IndexOutOfRangeException.
                Launcher.kurs(i).CurrencyCode = values.Split(New String() {ResourceStrings.GetString401()}, StringSplitOptions.None)(0)
                Launcher.kurs(i).sembol = values.Split(New String() {ResourceStrings.GetString401()}, StringSplitOptions.None)(2)
                Launcher.kurs(i).Rate = values.Split(New String() {ResourceStrings.GetString401()}, StringSplitOptions.None)(3)
                Launcher.kurs(i).numberOfCentDigit = values.Split(New String() {ResourceStrings.GetString401()}, StringSplitOptions.None)(4)
                ' A currency code that is already in the dictionary, including "949", makes Add
                ' throw an ArgumentException.
                dict.Add(Launcher.kurs(i).CurrencyCode, Launcher.kurs(i).sembol)
            Next
        Catch ex As Exception
        End Try

        ' The list is bound a second time so the combo shows the entries parsed above and not only
        ' the seed entry. The first binding is released before the items are cleared.
        target.DataSource = Nothing
        ' Clearing Items after releasing the data source leaves the combo empty before the new
        ' binding is attached.
        target.Items.Clear()
        target.DataSource = New BindingSource(dict, Nothing)
        target.DisplayMember = ResourceStrings.GetString398()
        target.ValueMember = ResourceStrings.GetString399()
    End Sub

End Class
