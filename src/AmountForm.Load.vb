' Sends commands through Launcher.HandleCommand and shows the replies on a twelve-row settings
' form. Each handler builds a command from ResourceStrings pieces and form text. Most handlers
' store the reply in the shared Launcher.sonuc and pass it to Launcher.UpdateStatusAndLog. On
' load, LoadRecords parses one reply into the shared Launcher.deps array and copies it into each
' row's text box, combo box and check box. OnFormLoad then fills the lookup combos, the limit box
' and the title boxes from further replies. Replies are cut with GetString400 between records and
' GetString401 between fields, so every positional index here depends on the reply layout.
Partial Class AmountForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Both OnFormLoad and the reload button call this, so it can run many times on the same
    ''' controls. Two replies are fetched before any parsing. The first only supplies the combo
    ''' items, and the second supplies the per-row records.
    ''' </summary>
    Public Sub LoadRecords()
        ' Holds a single record whose fields 0 to 7 become the item list shared by every row's
        ' combo box.
        Dim dtTaxGroups As String = Launcher.HandleCommand(ResourceStrings.GetString429())
        ' StringSplitOptions.None keeps empty parts, so a reply that ends with the record
        ' separator has an empty last element, and the loop below stops at Length - 2 to leave it
        ' out.
        Dim dtSettings() As String = Launcher.HandleCommand(ResourceStrings.GetString430()).Split({ResourceStrings.GetString400()}, StringSplitOptions.None)

        ' A reply without any record separator splits into a single part. The method then returns
        ' before resizing Launcher.deps, so the old array and the form contents stay as they were.
        If dtSettings.Length = 1 Then : Exit Sub : End If
        ' ReDim takes an upper bound, so this makes one slot per record, the slots the loop below
        ' fills. For example, eight records plus a trailing separator split into 9 parts, giving
        ' deps(0..7).
        ReDim Launcher.deps(dtSettings.Length - 2)

        ' Each record is split again for every field, and fields are read by position 0 to 4. No
        ' Try wraps this loop, so a record with fewer than five fields raises
        ' IndexOutOfRangeException out of LoadRecords.
        For i = 0 To dtSettings.Length - 2
            Launcher.deps(i).kdvid = dtSettings(i).Split({ResourceStrings.GetString401()}, StringSplitOptions.None)(0)
            Launcher.deps(i).kdvorani = dtSettings(i).Split({ResourceStrings.GetString401()}, StringSplitOptions.None)(1)
            Launcher.deps(i).isim = dtSettings(i).Split({ResourceStrings.GetString401()}, StringSplitOptions.None)(2)
            Launcher.deps(i).limit = dtSettings(i).Split({ResourceStrings.GetString401()}, StringSplitOptions.None)(3)
            Launcher.deps(i).IsFoodTax = dtSettings(i).Split({ResourceStrings.GetString401()}, StringSplitOptions.None)(4)
        Next

        ' Rows one to eight read deps(0) to deps(7) with no guard, so this part needs at least
        ' eight records.
        Dep1TextBox.Text = Launcher.deps(0).isim
        Dep2TextBox.Text = Launcher.deps(1).isim
        Dep3TextBox.Text = Launcher.deps(2).isim
        Dep4TextBox.Text = Launcher.deps(3).isim
        Dep5TextBox.Text = Launcher.deps(4).isim
        Dep6TextBox.Text = Launcher.deps(5).isim
        Dep7TextBox.Text = Launcher.deps(6).isim
        Dep8TextBox.Text = Launcher.deps(7).isim
        ' The first missing index raises IndexOutOfRangeException, which is logged to the console,
        ' and the rest of the block is skipped. With ten records, rows nine and ten get new text
        ' and rows eleven and twelve keep their old text.
        Try
            Dep9TextBox.Text = Launcher.deps(8).isim
            Dep10TextBox.Text = Launcher.deps(9).isim
            Dep11TextBox.Text = Launcher.deps(10).isim
            Dep12TextBox.Text = Launcher.deps(11).isim
        Catch ex As IndexOutOfRangeException
            Console.WriteLine(ex.Message)
        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try

        ' Fields 0 to 7 are kept in order, so item N in every combo is field N of dtTaxGroups. A
        ' reply with fewer than eight fields throws here, outside any Try.
        Dim depbolumleri As String() = {dtTaxGroups.Split({ResourceStrings.GetString401()}, StringSplitOptions.None)(0),
                                        dtTaxGroups.Split({ResourceStrings.GetString401()}, StringSplitOptions.None)(1),
                                        dtTaxGroups.Split({ResourceStrings.GetString401()}, StringSplitOptions.None)(2),
                                        dtTaxGroups.Split({ResourceStrings.GetString401()}, StringSplitOptions.None)(3),
                                        dtTaxGroups.Split({ResourceStrings.GetString401()}, StringSplitOptions.None)(4),
                                        dtTaxGroups.Split({ResourceStrings.GetString401()}, StringSplitOptions.None)(5),
                                        dtTaxGroups.Split({ResourceStrings.GetString401()}, StringSplitOptions.None)(6),
                                        dtTaxGroups.Split({ResourceStrings.GetString401()}, StringSplitOptions.None)(7)}

        ' Clearing first stops a repeated LoadRecords call from appending a second copy of the
        ' items.
        Dep1ComboBox.Items.Clear()
        Dep2ComboBox.Items.Clear()
        Dep3ComboBox.Items.Clear()
        Dep4ComboBox.Items.Clear()
        Dep5ComboBox.Items.Clear()
        Dep6ComboBox.Items.Clear()
        Dep7ComboBox.Items.Clear()
        Dep8ComboBox.Items.Clear()
        Try
            Dep9ComboBox.Items.Clear()
            Dep10ComboBox.Items.Clear()
            Dep11ComboBox.Items.Clear()
            Dep12ComboBox.Items.Clear()
        Catch ex As Exception
        End Try


        ' Every combo receives the same array, so the SelectedIndex values set below all index one
        ' list.
        Dep1ComboBox.Items.AddRange(depbolumleri)
        Dep2ComboBox.Items.AddRange(depbolumleri)
        Dep3ComboBox.Items.AddRange(depbolumleri)
        Dep4ComboBox.Items.AddRange(depbolumleri)
        Dep5ComboBox.Items.AddRange(depbolumleri)
        Dep6ComboBox.Items.AddRange(depbolumleri)
        Dep7ComboBox.Items.AddRange(depbolumleri)
        Dep8ComboBox.Items.AddRange(depbolumleri)
        Try
            Dep9ComboBox.Items.AddRange(depbolumleri)
            Dep10ComboBox.Items.AddRange(depbolumleri)
            Dep11ComboBox.Items.AddRange(depbolumleri)
            Dep12ComboBox.Items.AddRange(depbolumleri)
        Catch ex As IndexOutOfRangeException
            Console.WriteLine(ex.Message)
        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try


        ' kdvid is used as a position in depbolumleri, so a value of 3 selects field 3 of
        ' dtTaxGroups. A value outside -1 to 7 makes SelectedIndex throw
        ' ArgumentOutOfRangeException, and rows one to eight have no handler for it.
        Dep1ComboBox.SelectedIndex = Launcher.deps(0).kdvid
        Dep2ComboBox.SelectedIndex = Launcher.deps(1).kdvid
        Dep3ComboBox.SelectedIndex = Launcher.deps(2).kdvid
        Dep4ComboBox.SelectedIndex = Launcher.deps(3).kdvid
        Dep5ComboBox.SelectedIndex = Launcher.deps(4).kdvid
        Dep6ComboBox.SelectedIndex = Launcher.deps(5).kdvid
        Dep7ComboBox.SelectedIndex = Launcher.deps(6).kdvid
        Dep8ComboBox.SelectedIndex = Launcher.deps(7).kdvid
        ' Here an out-of-range selection is caught by the general handler. A missing record is
        ' caught by the first handler. Either one skips the remaining rows of this block.
        Try
            Dep9ComboBox.SelectedIndex = Launcher.deps(8).kdvid
            Dep10ComboBox.SelectedIndex = Launcher.deps(9).kdvid
            Dep11ComboBox.SelectedIndex = Launcher.deps(10).kdvid
            Dep12ComboBox.SelectedIndex = Launcher.deps(11).kdvid
        Catch ex As IndexOutOfRangeException
            Console.WriteLine(ex.Message)
        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try


        ' Each row's check box takes the record's IsFoodTax value. Rows nine to twelve again stop
        ' at the first missing record.
        Dep1CheckBox.Checked = Launcher.deps(0).IsFoodTax
        Dep2CheckBox.Checked = Launcher.deps(1).IsFoodTax
        Dep3CheckBox.Checked = Launcher.deps(2).IsFoodTax
        Dep4CheckBox.Checked = Launcher.deps(3).IsFoodTax
        Dep5CheckBox.Checked = Launcher.deps(4).IsFoodTax
        Dep6CheckBox.Checked = Launcher.deps(5).IsFoodTax
        Dep7CheckBox.Checked = Launcher.deps(6).IsFoodTax
        Dep8CheckBox.Checked = Launcher.deps(7).IsFoodTax
        Try
            Dep9CheckBox.Checked = Launcher.deps(8).IsFoodTax
            Dep10CheckBox.Checked = Launcher.deps(9).IsFoodTax
            Dep11CheckBox.Checked = Launcher.deps(10).IsFoodTax
            Dep12CheckBox.Checked = Launcher.deps(11).IsFoodTax
        Catch ex As IndexOutOfRangeException
            Console.WriteLine(ex.Message)
        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' FormatNumber rounds the typed amount to two decimals in the current culture's format, then
    ''' one character is substituted for another. Non-numeric text is reported and not sent, as
    ''' FormatNumber would throw on it. The reply overwrites the shared Launcher.sonuc, as every
    ''' handler here does.
    ''' </summary>
    Private Sub ConvertAmountToFirstCurrency(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ActionButton39.Click
        If Not IsNumeric(DepartmentAmountTextBox.Text) Then Launcher.UpdateStatusAndLog(Me.Name & ResourceStrings.GetString389()) : Return
        ' The command is GetString431, then the formatted amount, then GetString371, then
        ' Launcher.anlikdoviz, closed by GetString362. The other conversion handlers differ only
        ' in the leading string.
        Launcher.sonuc = Launcher.HandleCommand(ResourceStrings.GetString431() & Replace(FormatNumber(DepartmentAmountTextBox.Text, 2), ResourceStrings.GetString360(), ResourceStrings.GetString361()) & ResourceStrings.GetString371() & Launcher.anlikdoviz & ResourceStrings.GetString362())
        Launcher.UpdateStatusAndLog(Me.Name & ResourceStrings.GetString358() & Launcher.sonuc)

    End Sub

    ''' <summary>
    ''' Same check and command layout as ConvertAmountToFirstCurrency, with GetString432 as the
    ''' leading string.
    ''' </summary>
    Private Sub ConvertAmountToSecondCurrency(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ActionButton40.Click
        If Not IsNumeric(DepartmentAmountTextBox.Text) Then Launcher.UpdateStatusAndLog(Me.Name & ResourceStrings.GetString389()) : Return
        Launcher.sonuc = Launcher.HandleCommand(ResourceStrings.GetString432() & Replace(FormatNumber(DepartmentAmountTextBox.Text, 2), ResourceStrings.GetString360(), ResourceStrings.GetString361()) & ResourceStrings.GetString371() & Launcher.anlikdoviz & ResourceStrings.GetString362())
        Launcher.UpdateStatusAndLog(Me.Name & ResourceStrings.GetString358() & Launcher.sonuc)
    End Sub

    ''' <summary>
    ''' Same check and command layout as ConvertAmountToFirstCurrency, with GetString433 as the
    ''' leading string.
    ''' </summary>
    Private Sub ConvertAmountToThirdCurrency(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ActionButton41.Click
        If Not IsNumeric(DepartmentAmountTextBox.Text) Then Launcher.UpdateStatusAndLog(Me.Name & ResourceStrings.GetString389()) : Return
        Launcher.sonuc = Launcher.HandleCommand(ResourceStrings.GetString433() & Replace(FormatNumber(DepartmentAmountTextBox.Text, 2), ResourceStrings.GetString360(), ResourceStrings.GetString361()) & ResourceStrings.GetString371() & Launcher.anlikdoviz & ResourceStrings.GetString362())
        Launcher.UpdateStatusAndLog(Me.Name & ResourceStrings.GetString358() & Launcher.sonuc)
    End Sub

    ''' <summary>
    ''' Same check and command layout as ConvertAmountToFirstCurrency, with GetString434 as the
    ''' leading string.
    ''' </summary>
    Private Sub ConvertAmountToFourthCurrency(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ActionButton42.Click
        If Not IsNumeric(DepartmentAmountTextBox.Text) Then Launcher.UpdateStatusAndLog(Me.Name & ResourceStrings.GetString389()) : Return
        Launcher.sonuc = Launcher.HandleCommand(ResourceStrings.GetString434() & Replace(FormatNumber(DepartmentAmountTextBox.Text, 2), ResourceStrings.GetString360(), ResourceStrings.GetString361()) & ResourceStrings.GetString371() & Launcher.anlikdoviz & ResourceStrings.GetString362())
        Launcher.UpdateStatusAndLog(Me.Name & ResourceStrings.GetString358() & Launcher.sonuc)
    End Sub

    ''' <summary>
    ''' Sends exactly the command of ConvertAmountToFourthCurrency, including the GetString434
    ''' prefix, from a second button.
    ''' </summary>
    Private Sub RepeatFourthCurrencyConversion(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ActionButton43.Click
        If Not IsNumeric(DepartmentAmountTextBox.Text) Then Launcher.UpdateStatusAndLog(Me.Name & ResourceStrings.GetString389()) : Return
        Launcher.sonuc = Launcher.HandleCommand(ResourceStrings.GetString434() & Replace(FormatNumber(DepartmentAmountTextBox.Text, 2), ResourceStrings.GetString360(), ResourceStrings.GetString361()) & ResourceStrings.GetString371() & Launcher.anlikdoviz & ResourceStrings.GetString362())
        Launcher.UpdateStatusAndLog(Me.Name & ResourceStrings.GetString358() & Launcher.sonuc)
    End Sub

    ''' <summary>
    ''' Joins the USD, EUR and GBP boxes in that order with GetString360, after replacing
    ''' GetString360 with GetString361 inside each box's text. Unlike the conversion handlers, the
    ''' text is neither checked as numeric nor rounded.
    ''' </summary>
    Private Sub SendEruCopyFromAmountBoxes(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button44.Click
        Launcher.sonuc = Launcher.HandleCommand(ResourceStrings.GetString435() & Replace(UsdAmountBox.Text, ResourceStrings.GetString360(), ResourceStrings.GetString361()) & ResourceStrings.GetString360() & Replace(EurAmountBox.Text, ResourceStrings.GetString360(), ResourceStrings.GetString361()) & ResourceStrings.GetString360() & Replace(GbpAmountBox.Text, ResourceStrings.GetString360(), ResourceStrings.GetString361()) & ResourceStrings.GetString362())
        Launcher.UpdateStatusAndLog(Me.Name & ResourceStrings.GetString358() & Launcher.sonuc)
    End Sub

    ''' <summary>
    ''' Sends the payment text exactly as typed between GetString436 and GetString362, with no
    ''' numeric check.
    ''' </summary>
    Private Sub BuildNoteReport(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button35.Click
        Launcher.sonuc = Launcher.HandleCommand(ResourceStrings.GetString436() & PaymentAmountTextBox.Text & ResourceStrings.GetString362())
        Launcher.UpdateStatusAndLog(Me.Name & ResourceStrings.GetString358() & Launcher.sonuc)
    End Sub

    ''' <summary>
    ''' LoadRecords runs first, so Launcher.deps and the row controls are filled before anything
    ''' else. An exception thrown there ends this handler before the lookups and title boxes are
    ''' filled.
    ''' </summary>
    Private Sub OnFormLoad(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadRecords()
        Launcher.UpdateStatusAndLog(Me.Name & ResourceStrings.GetString437())
        ' BindLookup takes a command string and two combo targets. The meal voucher lookup below
        ' passes Nothing as its second target.
        BindLookup(ResourceStrings.GetString438(), BankComboBox, BankTransferCombo)
        Launcher.UpdateStatusAndLog(Me.Name & ResourceStrings.GetString439())
        BindLookup(ResourceStrings.GetString440(), MealVoucherCombo, Nothing)
        ' The reply goes into the box unchanged, and SendSaleLimit later sends whatever this box
        ' holds.
        ReceiptLimitTextBox.Text = Launcher.HandleCommand(ResourceStrings.GetString441())
        Launcher.sonuc = Launcher.HandleCommand(ResourceStrings.GetString442())

        ' Ten fields are read by position 0 to 9, and a short reply's exception is swallowed
        ' without logging. For example, a reply with seven fields fills the five title boxes plus
        ' the tax office and tax number boxes and leaves the rest unchanged.
        Try
            Launcher.sonuc = Launcher.HandleCommand(ResourceStrings.GetString443())
            TitleTextBox1.Text = Launcher.sonuc.Split({ResourceStrings.GetString401()}, StringSplitOptions.None)(0)
            TitleTextBox2.Text = Launcher.sonuc.Split({ResourceStrings.GetString401()}, StringSplitOptions.None)(1)
            TitleTextBox3.Text = Launcher.sonuc.Split({ResourceStrings.GetString401()}, StringSplitOptions.None)(2)
            TitleTextBox4.Text = Launcher.sonuc.Split({ResourceStrings.GetString401()}, StringSplitOptions.None)(3)
            TitleTextBox5.Text = Launcher.sonuc.Split({ResourceStrings.GetString401()}, StringSplitOptions.None)(4)
            TaxOfficeTextBox.Text = Launcher.sonuc.Split({ResourceStrings.GetString401()}, StringSplitOptions.None)(5)
            TaxNumberTextBox.Text = Launcher.sonuc.Split({ResourceStrings.GetString401()}, StringSplitOptions.None)(6)
            MersisTextBox.Text = Launcher.sonuc.Split({ResourceStrings.GetString401()}, StringSplitOptions.None)(7)
            RegistryNumberTextBox.Text = Launcher.sonuc.Split({ResourceStrings.GetString401()}, StringSplitOptions.None)(8)
            ExtraTextBox2.Text = Launcher.sonuc.Split({ResourceStrings.GetString401()}, StringSplitOptions.None)(9)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Sends the same command as RepeatEruCopy.
    ''' </summary>
    Private Sub SendEruCopy(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button58.Click
        ' The boxes are sent in the order TextBox8, TextBox2, TextBox6, joined by GetString360.
        ' Their text gets none of the character replacement that SendEruCopyFromAmountBoxes
        ' applies.
        Launcher.sonuc = Launcher.HandleCommand(ResourceStrings.GetString444() & TextBox8.Text & ResourceStrings.GetString360() & TextBox2.Text & ResourceStrings.GetString360() & TextBox6.Text & ResourceStrings.GetString362())
        Launcher.UpdateStatusAndLog(Me.Name & ResourceStrings.GetString358() & Launcher.sonuc)

    End Sub

    ''' <summary>
    ''' Sends a fixed command that needs no form input and logs the reply.
    ''' </summary>
    Private Sub SendXReport(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button59.Click
        Launcher.sonuc = Launcher.HandleCommand(ResourceStrings.GetString445())
        Launcher.UpdateStatusAndLog(Me.Name & ResourceStrings.GetString358() & Launcher.sonuc)
    End Sub

    ''' <summary>
    ''' Sends a fixed command that needs no form input and logs the reply.
    ''' </summary>
    Private Sub SendZReport(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button49.Click
        Launcher.sonuc = Launcher.HandleCommand(ResourceStrings.GetString446())
        Launcher.UpdateStatusAndLog(Me.Name & ResourceStrings.GetString358() & Launcher.sonuc)
    End Sub

    ''' <summary>
    ''' Builds the same command from the same three boxes as SendEruCopy, bound to another button.
    ''' </summary>
    Private Sub RepeatEruCopy(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button51.Click
        Launcher.sonuc = Launcher.HandleCommand(ResourceStrings.GetString444() & TextBox8.Text & ResourceStrings.GetString360() & TextBox2.Text & ResourceStrings.GetString360() & TextBox6.Text & ResourceStrings.GetString362())
        Launcher.UpdateStatusAndLog(Me.Name & ResourceStrings.GetString358() & Launcher.sonuc)
    End Sub

    ''' <summary>
    ''' Same shape as BuildNoteReport, but with GetString447 as the prefix around the unchecked
    ''' payment text.
    ''' </summary>
    Private Sub ReportErrorText(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button34.Click
        Launcher.sonuc = Launcher.HandleCommand(ResourceStrings.GetString447() & PaymentAmountTextBox.Text & ResourceStrings.GetString362())
        Launcher.UpdateStatusAndLog(Me.Name & ResourceStrings.GetString358() & Launcher.sonuc)
    End Sub

    ''' <summary>
    ''' Unlike the other handlers, this one leaves Launcher.sonuc and the status log untouched.
    ''' Replies stay in donen, and only a failing reply is shown in a message box.
    ''' </summary>
    Private Sub RunBatchCommands(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ActionButton47.Click
        Dim donen As String
        donen = Launcher.HandleCommand(ResourceStrings.GetString357())
        ' A reply equal to GetString57 counts as success. Any other reply to the first command is
        ' shown, and nothing further is sent.
        If donen = ResourceStrings.GetString57() Then
            ' Sends 60 numbered commands, with i from 1 to 60 placed between GetString373 and
            ' GetString448. A failure at i = 12 shows that reply and leaves commands 13 to 60 and
            ' both closing commands unsent.
            For i = 1 To 60
                donen = Launcher.HandleCommand(ResourceStrings.GetString373() & CStr(i) & ResourceStrings.GetString448())
                If donen <> ResourceStrings.GetString57() Then
                    MsgBox(donen)
                    Return
                End If
            Next
            ' These two closing commands run only after all 60 numbered commands succeed, and
            ' their replies are not shown.
            donen = Launcher.HandleCommand(ResourceStrings.GetString414())
            donen = Launcher.HandleCommand(ResourceStrings.GetString449())
        Else
            MsgBox(donen)
        End If
    End Sub

    ''' <summary>
    ''' The box text is sent as the whole command, with no prefix or closing string added.
    ''' </summary>
    Private Sub SendRawCommand(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button55.Click
        Launcher.sonuc = Launcher.HandleCommand(CodeTextBox.Text)
        Launcher.UpdateStatusAndLog(Me.Name & ResourceStrings.GetString358() & Launcher.sonuc)
    End Sub

    ''' <summary>
    ''' Reads field 3 of records 2, 3 and 4 into the USD, EUR and GBP boxes. A reply with fewer than
    ''' five records, or a record with fewer than four fields, throws before the reply is logged.
    ''' </summary>
    Private Sub LoadFieldsFromSource(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button56.Click
        Launcher.sonuc = Launcher.HandleCommand(ResourceStrings.GetString450())
        Dim satirlar() As String = Launcher.sonuc.Split({ResourceStrings.GetString400()}, StringSplitOptions.None)
        UsdAmountBox.Text = satirlar(2).Split({ResourceStrings.GetString401()}, StringSplitOptions.None)(3)
        EurAmountBox.Text = satirlar(3).Split({ResourceStrings.GetString401()}, StringSplitOptions.None)(3)
        GbpAmountBox.Text = satirlar(4).Split({ResourceStrings.GetString401()}, StringSplitOptions.None)(3)
        Launcher.UpdateStatusAndLog(Me.Name & ResourceStrings.GetString358() & Launcher.sonuc)
    End Sub

    ''' <summary>
    ''' This handler and the two after it each send one fixed command and log the reply.
    ''' </summary>
    Private Sub ReportOptionOne(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button50.Click
        Launcher.sonuc = Launcher.HandleCommand(ResourceStrings.GetString451())
        Launcher.UpdateStatusAndLog(Me.Name & ResourceStrings.GetString358() & Launcher.sonuc)
    End Sub

    Private Sub ReportOptionTwo(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button46.Click
        Launcher.sonuc = Launcher.HandleCommand(ResourceStrings.GetString452())
        Launcher.UpdateStatusAndLog(Me.Name & ResourceStrings.GetString358() & Launcher.sonuc)
    End Sub

    Private Sub ReportOptionThree(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ActionButton53.Click
        Launcher.sonuc = Launcher.HandleCommand(ResourceStrings.GetString453())
        Launcher.UpdateStatusAndLog(Me.Name & ResourceStrings.GetString358() & Launcher.sonuc)
    End Sub

    ''' <summary>
    ''' Sends the message box text exactly as typed between GetString454 and GetString362.
    ''' </summary>
    Private Sub SendReportLine(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button45.Click
        Launcher.sonuc = Launcher.HandleCommand(ResourceStrings.GetString454() & OkcMessage1Box.Text & ResourceStrings.GetString362())
        Launcher.UpdateStatusAndLog(Me.Name & ResourceStrings.GetString358() & Launcher.sonuc)
    End Sub

    ''' <summary>
    ''' Reruns only LoadRecords, so the lookups, the limit box and the title boxes filled by
    ''' OnFormLoad are not refreshed.
    ''' </summary>
    Private Sub ReloadRecords(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button61.Click
        LoadRecords()
    End Sub

    ''' <summary>
    ''' The log line shows the typed limit after GetString456 rather than the reply, but the reply
    ''' still replaces Launcher.sonuc.
    ''' </summary>
    Private Sub SendSaleLimit(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button57.Click
        Launcher.sonuc = Launcher.HandleCommand(ResourceStrings.GetString455() & ReceiptLimitTextBox.Text & ResourceStrings.GetString362())
        Launcher.UpdateStatusAndLog(Me.Name & ResourceStrings.GetString456() & ReceiptLimitTextBox.Text)
    End Sub

    Private Sub LaunchExternalTool(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ActionButton52.Click
        ' Starts the program named by GetString457 with normal focus and discards the process ID
        ' that Shell returns.
        Shell(ResourceStrings.GetString457(), AppWinStyle.NormalFocus, True, 0)
    End Sub

End Class
