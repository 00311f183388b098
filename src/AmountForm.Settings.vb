' Turns button clicks on the form into text commands for HandleCommand, and writes each reply to
' UpdateStatusAndLog after the form's Name and the GetString358 text. Each command is built by
' joining a prefix from ResourceStrings, values from the form's controls and a closing
' GetString362 string, mostly with GetString360 between fields. Most handlers store the reply in
' the shared sonuc field, so it holds whichever of them ran last, including the lookup command
' that BindLookup issues. BindLookup and SaveTaxSettings use the same record format: records
' divided by GetString400 and fields divided by GetString401. BindLookup parses that format and
' SaveTaxSettings produces it.
Partial Public Class AmountForm
    Inherits System.Windows.Forms.Form

    Private Sub SendPayment(sender As Object, e As System.EventArgs) Handles Button7.Click
        ' Only the amount has its GetString360 text swapped for GetString361 before sending. The
        ' payment type text, anlikdoviz and the three message boxes go in as typed, and
        ' GetString403 follows the payment type instead of GetString360.
        sonuc = HandleCommand(ResourceStrings.GetString402() & PaymentComboBox.Text & ResourceStrings.GetString403() & Replace(PaymentAmountTextBox.Text, ResourceStrings.GetString360(), ResourceStrings.GetString361()) & ResourceStrings.GetString360() & anlikdoviz & ResourceStrings.GetString360() & OkcMessage1Box.Text & ResourceStrings.GetString360() & OkcMessage2Box.Text & ResourceStrings.GetString360() & OkcMessage3Box.Text & ResourceStrings.GetString362())
        UpdateStatusAndLog(Name & ResourceStrings.GetString358() & sonuc)
    End Sub

    Private Sub UpdateInstallmentLimits(sender As Object, e As System.EventArgs) Handles Button8.Click
        sonuc = HandleCommand(ResourceStrings.GetString404())
        UpdateStatusAndLog(Name & ResourceStrings.GetString358() & sonuc)
    End Sub

    Private Sub SendStartSaleTypeTwo(sender As Object, e As System.EventArgs) Handles Button36.Click
        sonuc = HandleCommand(ResourceStrings.GetString405())
        UpdateStatusAndLog(Name & ResourceStrings.GetString358() & sonuc)
    End Sub

    Private Sub SendBankInstallments(sender As Object, e As System.EventArgs) Handles Button22.Click
        ' With no bank selected, SelectedValue is Nothing, which VB's & operator joins as an empty
        ' string, so the command is still sent with an empty field.
        sonuc = HandleCommand(ResourceStrings.GetString406() & BankComboBox.SelectedValue & ResourceStrings.GetString362())
        UpdateStatusAndLog(Name & ResourceStrings.GetString358() & sonuc)
    End Sub

    Private Sub SendDateRange(sender As Object, e As System.EventArgs) Handles Button24.Click
        ' The dates are formatted as SendDailyDetail formats its date, whatever the culture.
        sonuc = HandleCommand(ResourceStrings.GetString407() & DateTimePicker1.Value.ToString(ResourceStrings.GetString365()) & ResourceStrings.GetString360() & DateTimePicker2.Value.ToString(ResourceStrings.GetString365()) & ResourceStrings.GetString360() & TextBox6.Text & ResourceStrings.GetString362())
        UpdateStatusAndLog(Name & ResourceStrings.GetString358() & sonuc)
    End Sub

    Private Sub SendNamedRange(sender As Object, e As System.EventArgs) Handles Button60.Click
        ' TextBox2 is sent before TextBox1, as in SendTextRange. TextBox6 follows a GetString409
        ' separator here, not the GetString360 used in SendDateRange.
        sonuc = HandleCommand(ResourceStrings.GetString408() & TextBox2.Text & ResourceStrings.GetString360() & TextBox1.Text & ResourceStrings.GetString409() & TextBox6.Text & ResourceStrings.GetString362())
        UpdateStatusAndLog(Name & ResourceStrings.GetString358() & sonuc)
    End Sub

    Private Sub SendPeriod(sender As Object, e As System.EventArgs) Handles Button65.Click
        ' Sends the same two dates in the same format as SendDateRange, without the TextBox6
        ' field.
        sonuc = HandleCommand(ResourceStrings.GetString410() & DateTimePicker1.Value.ToString(ResourceStrings.GetString365()) & ResourceStrings.GetString360() & DateTimePicker2.Value.ToString(ResourceStrings.GetString365()) & ResourceStrings.GetString362())
        UpdateStatusAndLog(Name & ResourceStrings.GetString358() & sonuc)
    End Sub

    Private Sub SendTextRange(sender As Object, e As System.EventArgs) Handles Button31.Click
        sonuc = HandleCommand(ResourceStrings.GetString411() & TextBox2.Text & ResourceStrings.GetString360() & TextBox1.Text & ResourceStrings.GetString362())
        UpdateStatusAndLog(Name & ResourceStrings.GetString358() & sonuc)
    End Sub

    Private Sub SendCloseTerminal(sender As Object, e As System.EventArgs) Handles ActionButton5.Click
        ' A log line is written before the command runs, so the log shows the request ahead of its
        ' reply.
        UpdateStatusAndLog(Name & ResourceStrings.GetString412())
        sonuc = HandleCommand(ResourceStrings.GetString413() & OkcSerialTextBox.Text & ResourceStrings.GetString362())
        UpdateStatusAndLog(Name & ResourceStrings.GetString358() & sonuc)
    End Sub

    Private Sub SendFlushSaleItems(sender As Object, e As System.EventArgs) Handles Button6.Click
        sonuc = HandleCommand(ResourceStrings.GetString414())
        UpdateStatusAndLog(Name & ResourceStrings.GetString358() & sonuc)
    End Sub

    ''' <summary>
    ''' Sends command, parses the reply into key/value pairs and binds them to one or two combo
    ''' boxes. The reply is split on GetString400 and the piece before the first split is skipped.
    ''' Each later piece is split on GetString401, with its first part as key and its second as
    ''' value. Example: a reply of head, sep, A, fsep, 1, sep, B, fsep, 2 gives three pieces,
    ''' segmentCount 2, and the pairs A→1 and B→2.
    ''' </summary>
    Public Sub BindLookup(command As String, primaryBox As System.Windows.Forms.ComboBox, secondaryBox As System.Windows.Forms.ComboBox)
        Dim lookup As New Dictionary(Of String, String)
        sonuc = HandleCommand(command)
        ' A duplicate key makes Dictionary.Add throw, and a piece without GetString401 makes index
        ' 1 out of range. Either one ends the loop silently and keeps the pairs already added. A
        ' reply ending in GetString400 reaches this on its empty last piece.
        Try
            Dim segmentCount As Integer = sonuc.Split(New String() {ResourceStrings.GetString400()}, StringSplitOptions.None).Length - 1
            For i = 1 To segmentCount
                Dim segment As String = sonuc.Split(New String() {ResourceStrings.GetString400()}, StringSplitOptions.None)(i)
                lookup.Add(segment.Split(New String() {ResourceStrings.GetString401()}, StringSplitOptions.None)(0), segment.Split(New String() {ResourceStrings.GetString401()}, StringSplitOptions.None)(1))
            Next
        Catch ex As Exception
        End Try
        ' An empty result leaves both boxes bound as they were, rather than clearing them.
        If lookup.Count = 0 Then Exit Sub
        ' A box bound by an earlier call is released first, as bound items cannot be cleared.
        primaryBox.DataSource = Nothing
        primaryBox.Items.Clear()
        ' Each box gets its own BindingSource over the same dictionary, so the two boxes keep
        ' separate current selections.
        primaryBox.DataSource = New System.Windows.Forms.BindingSource(lookup, Nothing)
        primaryBox.DisplayMember = ResourceStrings.GetString398()
        primaryBox.ValueMember = ResourceStrings.GetString399()
        ' secondaryBox is optional; passing Nothing binds only primaryBox.
        If secondaryBox Is Nothing = False Then
            Try
                secondaryBox.DataSource = Nothing
                secondaryBox.Items.Clear()
                secondaryBox.DataSource = New System.Windows.Forms.BindingSource(lookup, Nothing)
                secondaryBox.DisplayMember = ResourceStrings.GetString398()
                secondaryBox.ValueMember = ResourceStrings.GetString399()
            Catch ex As NullReferenceException

            End Try
        End If

        ' Both BindingSources still reference the dictionary, so dropping this local reference
        ' does not unbind the boxes.
        lookup = Nothing
    End Sub

    Private Sub SendPrintLine(sender As Object, e As System.EventArgs) Handles Button26.Click
        sonuc = HandleCommand(ResourceStrings.GetString415())
        UpdateStatusAndLog(Name & ResourceStrings.GetString358() & sonuc)
    End Sub

    Private Sub ResetSale(sender As Object, e As System.EventArgs) Handles Button32.Click
        sonuc = HandleCommand(ResourceStrings.GetString416())
        ' The fields are reset after the command whatever its reply; assigning 0 to Text stores
        ' the string "0".
        PaymentAmountTextBox.Text = 0
        tutar = 0
        UpdateStatusAndLog(Name & ResourceStrings.GetString358() & sonuc)
    End Sub

    Private Sub SendDeleteSaleItem(sender As Object, e As System.EventArgs) Handles Button33.Click
        ' InputBox returns an empty string when cancelled, so the command is still sent, with an
        ' empty line number.
        sonuc = HandleCommand(ResourceStrings.GetString417() & InputBox(ResourceStrings.GetString418(), ResourceStrings.GetString419(), 0) & ResourceStrings.GetString362())
        UpdateStatusAndLog(Name & ResourceStrings.GetString358() & sonuc)
    End Sub

    Private Sub SendGetErrorDetail(sender As Object, e As System.EventArgs) Handles Button27.Click
        sonuc = HandleCommand(ResourceStrings.GetString420())
        UpdateStatusAndLog(Name & ResourceStrings.GetString358() & sonuc)
    End Sub

    Private Sub SendDailyDetail(sender As Object, e As System.EventArgs) Handles ActionButton68.Click
        ' The label is set and DoEvents lets it repaint before the handler waits on HandleCommand.
        InfoLabel13.Text = ResourceStrings.GetString80()
        Application.DoEvents()
        ' Today's date uses the GetString365 format, the same one used by SendDateRange and
        ' SendPeriod.
        sonuc = HandleCommand(ResourceStrings.GetString421() & TcvdNumberTextBox.Text & ResourceStrings.GetString360() & SequenceTextBox.Text & ResourceStrings.GetString360() & Now.Date.ToString(ResourceStrings.GetString365()) & ResourceStrings.GetString360() & PaymentAmountTextBox.Text & ResourceStrings.GetString360() & PlateTextBox.Text & ResourceStrings.GetString360() & DepartmentAmountTextBox.Text & ResourceStrings.GetString362())
        UpdateStatusAndLog(Name & ResourceStrings.GetString358() & sonuc)
    End Sub

    Private Sub ResetAndSendDaily(sender As Object, e As System.EventArgs) Handles ActionButton13.Click
        ' The amount fields are cleared before the command is sent, the reverse of the order in
        ' ResetSale.
        PaymentAmountTextBox.Text = 0
        tutar = 0
        InfoLabel13.Text = ResourceStrings.GetString80()
        Application.DoEvents()
        ' Unlike SendDailyDetail, the date uses the GetString423 format, and SerialTextBox is sent
        ' between TcvdNumberTextBox and SequenceTextBox.
        sonuc = HandleCommand(ResourceStrings.GetString422() & TcvdNumberTextBox.Text & ResourceStrings.GetString360() & SerialTextBox.Text & ResourceStrings.GetString360() & SequenceTextBox.Text & ResourceStrings.GetString360() & Now.Date.ToString(ResourceStrings.GetString423()) & ResourceStrings.GetString362())
        UpdateStatusAndLog(Name & ResourceStrings.GetString358() & sonuc)
    End Sub

    Private Sub UpdateBasketFlag(sender As Object, e As System.EventArgs) Handles BasketSaleCheckBox.CheckedChanged
        ' Copies the check box state into sepetsatis on each change.
        sepetsatis = (BasketSaleCheckBox.Checked)
    End Sub

    Private Sub SendCustomerDetails(sender As Object, e As System.EventArgs) Handles Button38.Click
        ' Sends ten fields in a fixed order. None of them has its GetString360 text replaced,
        ' unlike the amount in SendPayment.
        sonuc = HandleCommand(ResourceStrings.GetString424() & TitleTextBox1.Text & ResourceStrings.GetString360() & TitleTextBox2.Text & ResourceStrings.GetString360() & TitleTextBox3.Text & ResourceStrings.GetString360() & TitleTextBox4.Text & ResourceStrings.GetString360() & TitleTextBox5.Text & ResourceStrings.GetString360() & TaxOfficeTextBox.Text & ResourceStrings.GetString360() & TaxNumberTextBox.Text & ResourceStrings.GetString360() & MersisTextBox.Text & ResourceStrings.GetString360() & RegistryNumberTextBox.Text & ResourceStrings.GetString360() & ExtraTextBox2.Text & ResourceStrings.GetString362())
        UpdateStatusAndLog(Name & ResourceStrings.GetString358() & sonuc)
    End Sub

    ''' <summary>
    ''' Copies twelve department rows from the form into deps, serialises every entry of deps into
    ''' one record list, and sends that list with yoneticisifre. Rows 0 to 6 get a limit of 9999999
    ''' and keep whatever kdvorani they already had. Rows 7 to 11 take kdvorani from their combo
    ''' box's SelectedValue and get a limit of 9999.99.
    ''' </summary>
    Private Sub SaveTaxSettings(sender As Object, e As System.EventArgs) Handles DepSaveButton.Click
        Try
            deps(0).kdvid = Dep1ComboBox.SelectedIndex
            deps(0).isim = Dep1TextBox.Text
            deps(0).IsFoodTax = Dep1CheckBox.Checked.ToString
            deps(0).limit = 9999999
            deps(1).kdvid = Dep2ComboBox.SelectedIndex
            deps(1).isim = Dep2TextBox.Text
            deps(1).IsFoodTax = Dep2CheckBox.Checked.ToString
            deps(1).limit = 9999999
            deps(2).kdvid = Dep3ComboBox.SelectedIndex
            deps(2).isim = Dep3TextBox.Text
            deps(2).IsFoodTax = Dep3CheckBox.Checked.ToString
            deps(2).limit = 9999999
            deps(3).kdvid = Dep4ComboBox.SelectedIndex
            deps(3).isim = Dep4TextBox.Text
            deps(3).IsFoodTax = Dep4CheckBox.Checked.ToString
            deps(3).limit = 9999999
            deps(4).kdvid = Dep5ComboBox.SelectedIndex
            deps(4).isim = Dep5TextBox.Text
            deps(4).IsFoodTax = Dep5CheckBox.Checked.ToString
            deps(4).limit = 9999999
            deps(5).kdvid = Dep6ComboBox.SelectedIndex
            deps(5).isim = Dep6TextBox.Text
            deps(5).IsFoodTax = Dep6CheckBox.Checked.ToString
            deps(5).limit = 9999999
            deps(6).kdvid = Dep7ComboBox.SelectedIndex
            deps(6).isim = Dep7TextBox.Text
            deps(6).IsFoodTax = Dep7CheckBox.Checked.ToString
            deps(6).limit = 9999999
            deps(7).kdvid = Dep8ComboBox.SelectedIndex
            deps(7).isim = Dep8TextBox.Text
            deps(7).IsFoodTax = Dep8CheckBox.Checked.ToString
            deps(7).limit = 9999.99
            deps(7).kdvorani = Dep8ComboBox.SelectedValue
            ' If anything in rows 8 to 11 throws, the fallback rewrites those rows with the
            ' 9999999 limit and no new kdvorani; any kdvorani already set before the failure
            ' stays. Row 7 sits outside this Try, so a failure there goes straight to the outer
            ' Catch and nothing is sent.
            Try
                deps(8).kdvid = Dep9ComboBox.SelectedIndex
                deps(8).isim = Dep9TextBox.Text
                deps(8).IsFoodTax = Dep9CheckBox.Checked.ToString
                deps(8).limit = 9999.99
                deps(8).kdvorani = Dep9ComboBox.SelectedValue
                deps(9).kdvid = Dep10ComboBox.SelectedIndex
                deps(9).isim = Dep10TextBox.Text
                deps(9).IsFoodTax = Dep10CheckBox.Checked.ToString
                deps(9).limit = 9999.99
                deps(9).kdvorani = Dep10ComboBox.SelectedValue
                deps(10).kdvid = Dep11ComboBox.SelectedIndex
                deps(10).isim = Dep11TextBox.Text
                deps(10).IsFoodTax = Dep11CheckBox.Checked.ToString
                deps(10).limit = 9999.99
                deps(10).kdvorani = Dep11ComboBox.SelectedValue
                deps(11).kdvid = Dep12ComboBox.SelectedIndex
                deps(11).isim = Dep12TextBox.Text
                deps(11).IsFoodTax = Dep12CheckBox.Checked.ToString
                deps(11).limit = 9999.99
                deps(11).kdvorani = Dep12ComboBox.SelectedValue
            Catch ex As Exception
                Try
                    deps(8).kdvid = Dep9ComboBox.SelectedIndex
                    deps(8).isim = Dep9TextBox.Text
                    deps(8).IsFoodTax = Dep9CheckBox.Checked.ToString
                    deps(8).limit = 9999999
                    deps(9).kdvid = Dep10ComboBox.SelectedIndex
                    deps(9).isim = Dep10TextBox.Text
                    deps(9).IsFoodTax = Dep10CheckBox.Checked.ToString
                    deps(9).limit = 9999999
                    deps(10).kdvid = Dep11ComboBox.SelectedIndex
                    deps(10).isim = Dep11TextBox.Text
                    deps(10).IsFoodTax = Dep11CheckBox.Checked.ToString
                    deps(10).limit = 9999999
                    deps(11).kdvid = Dep12ComboBox.SelectedIndex
                    deps(11).isim = Dep12TextBox.Text
                    deps(11).IsFoodTax = Dep12CheckBox.Checked.ToString
                    deps(11).limit = 9999999
                Catch exw As Exception
                End Try
            End Try

            ' The list starts with GetString4. Each deps entry then adds kdvid, kdvorani, isim,
            ' limit and IsFoodTax, joined by GetString401 and ended by GetString400, the same two
            ' separators BindLookup splits on.
            Dim kayitlar As String = ResourceStrings.GetString4()

            Try
                ' The loop covers every entry of deps, including any past index 11 that this form
                ' does not edit. If an entry throws, the partial list built so far is still sent.
                For dr = 0 To deps.Length - 1
                    kayitlar &= deps(dr).kdvid & ResourceStrings.GetString401() & deps(dr).kdvorani & ResourceStrings.GetString401() & deps(dr).isim & ResourceStrings.GetString401() & deps(dr).limit & ResourceStrings.GetString401() & deps(dr).IsFoodTax & ResourceStrings.GetString400()
                Next
            Catch ex As Exception
            End Try
            ' Across the whole list, the GetString425 and GetString426 texts become 1 and 0, and
            ' GetString360 becomes GetString361. This runs before yoneticisifre and the closing
            ' strings are appended, so those are left unchanged.
            kayitlar = Replace(Replace(Replace(kayitlar, ResourceStrings.GetString425(), 1), ResourceStrings.GetString426(), 0), ResourceStrings.GetString360(), ResourceStrings.GetString361())
            Dim kaydetSonuc As String = HandleCommand(ResourceStrings.GetString427() & kayitlar & ResourceStrings.GetString360() & yoneticisifre & ResourceStrings.GetString362())
            UpdateStatusAndLog(Name & ResourceStrings.GetString358() & kaydetSonuc)
        Catch ex As Exception
            ' Any exception outside the inner Try blocks, such as deps holding fewer than eight
            ' entries, is logged with its message in place of a reply.
            UpdateStatusAndLog(Name & ResourceStrings.GetString428() & ex.Message)
        End Try
    End Sub
End Class
