Partial Class AmountForm
    Inherits Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(AmountForm))
        ResultLabel = New Label()
        MainTabControl = New TabControl()
        FirstTabPage = New TabPage()
        Button27 = New Button()
        ActionButton53 = New Button()
        ActionButton52 = New Button()
        ActionButton47 = New Button()
        BasketSaleCheckBox = New CheckBox()
        ActionButton25 = New Button()
        ActionButton21 = New Button()
        ActionButton17 = New Button()
        ActionButton11 = New Button()
        ActionButton5 = New Button()
        StatusLabel15 = New Label()
        PortComboBox = New ComboBox()
        InfoLabel21 = New Label()
        OkcSerialTextBox = New TextBox()
        ActionButton1 = New Button()
        InfoLabel4 = New Label()
        CashierCodeComboBox = New ComboBox()
        InfoLabel5 = New Label()
        ActionButton13 = New Button()
        CashierPasswordTextBox = New TextBox()
        ActionButton54 = New Button()
        ActionButton14 = New Button()
        InfoLabel10 = New Label()
        ExtraButton1 = New Button()
        TcvdNumberTextBox = New TextBox()
        InfoLabel13 = New Label()
        ActionButton15 = New Button()
        PlateTextBox = New TextBox()
        ActionButton2 = New Button()
        SequenceTextBox = New TextBox()
        InfoLabel23 = New Label()
        SerialTextBox = New TextBox()
        ActionButton68 = New Button()
        SecondTabPage = New TabPage()
        PaymentComboBox = New ComboBox()
        ActionButton43 = New Button()
        ActionButton42 = New Button()
        ActionButton41 = New Button()
        ActionButton40 = New Button()
        ActionButton39 = New Button()
        TakistComboBox = New ComboBox()
        InfoLabel8 = New Label()
        MealVoucherCombo = New ComboBox()
        ExtraLabel1 = New Label()
        BankTransferCombo = New ComboBox()
        Button26 = New Button()
        Button8 = New Button()
        Label6 = New Label()
        Button30 = New Button()
        ExtraButton2 = New Button()
        Button28 = New Button()
        Button32 = New Button()
        Button33 = New Button()
        Button3 = New Button()
        Button20 = New Button()
        Label17 = New Label()
        PaymentAmountTextBox = New TextBox()
        Button37 = New Button()
        DepartmentAmountTextBox = New TextBox()
        Button4 = New Button()
        Label22 = New Label()
        Button7 = New Button()
        Button10 = New Button()
        DiscountAmountTextBox = New TextBox()
        Button9 = New Button()
        Button6 = New Button()
        Label2 = New Label()
        Button34 = New Button()
        Button36 = New Button()
        ExtraTextBox1 = New TextBox()
        Button35 = New Button()
        TabPage5 = New TabPage()
        Button59 = New Button()
        Button58 = New Button()
        Button49 = New Button()
        Button50 = New Button()
        Button51 = New Button()
        ManagerPasswordTextBox = New TextBox()
        Label3 = New Label()
        Button31 = New Button()
        TextBox1 = New TextBox()
        TextBox2 = New TextBox()
        TextBox9 = New TextBox()
        Button18 = New Button()
        ExtraButton3 = New Button()
        TextBox7 = New TextBox()
        Button19 = New Button()
        TextBox8 = New TextBox()
        Button23 = New Button()
        Label25 = New Label()
        DateTimePicker1 = New DateTimePicker()
        BankComboBox = New ComboBox()
        TextBox6 = New TextBox()
        Button22 = New Button()
        Label20 = New Label()
        DateTimePicker2 = New DateTimePicker()
        Button24 = New Button()
        Label12 = New Label()
        Label11 = New Label()
        Button60 = New Button()
        Label18 = New Label()
        ExtraLabel2 = New Label()
        Button65 = New Button()
        TabPage3 = New TabPage()
        Button57 = New Button()
        Button55 = New Button()
        CodeTextBox = New TextBox()
        Button48 = New Button()
        MersisTextBox = New TextBox()
        Label32 = New Label()
        RegistryNumberTextBox = New TextBox()
        Label31 = New Label()
        Button38 = New Button()
        ExtraTextBox2 = New TextBox()
        Label30 = New Label()
        TaxNumberTextBox = New TextBox()
        Label29 = New Label()
        TaxOfficeTextBox = New TextBox()
        Label28 = New Label()
        TitleTextBox5 = New TextBox()
        Label27 = New Label()
        TitleTextBox4 = New TextBox()
        Label26 = New Label()
        TitleTextBox3 = New TextBox()
        Label24 = New Label()
        TitleTextBox2 = New TextBox()
        TitleTextBox1 = New TextBox()
        Label16 = New Label()
        Label14 = New Label()
        Label9 = New Label()
        ReceiptLimitTextBox = New TextBox()
        TabPage4 = New TabPage()
        Button61 = New Button()
        Dep12CheckBox = New CheckBox()
        Dep12TextBox = New TextBox()
        Dep12ComboBox = New ComboBox()
        Dep11CheckBox = New CheckBox()
        Dep11TextBox = New TextBox()
        Dep11ComboBox = New ComboBox()
        Dep10CheckBox = New CheckBox()
        Dep10TextBox = New TextBox()
        Dep10ComboBox = New ComboBox()
        Dep9CheckBox = New CheckBox()
        Dep9TextBox = New TextBox()
        Dep9ComboBox = New ComboBox()
        Dep8CheckBox = New CheckBox()
        Dep7CheckBox = New CheckBox()
        Dep6CheckBox = New CheckBox()
        Dep5CheckBox = New CheckBox()
        Dep4CheckBox = New CheckBox()
        Dep3CheckBox = New CheckBox()
        Dep2CheckBox = New CheckBox()
        Dep1CheckBox = New CheckBox()
        Label33 = New Label()
        Label36 = New Label()
        Label35 = New Label()
        DepSaveButton = New Button()
        Dep8TextBox = New TextBox()
        Dep8ComboBox = New ComboBox()
        Dep7TextBox = New TextBox()
        Dep7ComboBox = New ComboBox()
        Dep6TextBox = New TextBox()
        Dep6ComboBox = New ComboBox()
        Dep5TextBox = New TextBox()
        Dep5ComboBox = New ComboBox()
        Dep4TextBox = New TextBox()
        Dep4ComboBox = New ComboBox()
        Dep3TextBox = New TextBox()
        Dep3ComboBox = New ComboBox()
        Dep2TextBox = New TextBox()
        Dep2ComboBox = New ComboBox()
        Dep1ComboBox = New ComboBox()
        Dep1TextBox = New TextBox()
        TabPage6 = New TabPage()
        Button46 = New Button()
        Button56 = New Button()
        Button45 = New Button()
        Button44 = New Button()
        Label41 = New Label()
        Label40 = New Label()
        Label39 = New Label()
        Label38 = New Label()
        Label37 = New Label()
        Label34 = New Label()
        OkcMessage3Box = New TextBox()
        OkcMessage2Box = New TextBox()
        OkcMessage1Box = New TextBox()
        GbpAmountBox = New TextBox()
        EurAmountBox = New TextBox()
        UsdAmountBox = New TextBox()
        MainTabControl.SuspendLayout()
        FirstTabPage.SuspendLayout()
        SecondTabPage.SuspendLayout()
        TabPage5.SuspendLayout()
        TabPage3.SuspendLayout()
        TabPage4.SuspendLayout()
        TabPage6.SuspendLayout()
        SuspendLayout()
        ' 
        ' ResultLabel
        ' 
        ResultLabel.Dock = DockStyle.Bottom
        ResultLabel.ForeColor = Color.Black
        ResultLabel.Location = New Point(0, 597)
        ResultLabel.Margin = New Padding(4, 0, 4, 0)
        ResultLabel.Name = ResourceStrings.GetString9()
        ResultLabel.Size = New Size(565, 145)
        ResultLabel.TabIndex = 304
        ResultLabel.Text = ResourceStrings.GetString10()
        ResultLabel.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' MainTabControl
        ' 
        MainTabControl.Controls.Add(FirstTabPage)
        MainTabControl.Controls.Add(SecondTabPage)
        MainTabControl.Controls.Add(TabPage5)
        MainTabControl.Controls.Add(TabPage3)
        MainTabControl.Controls.Add(TabPage4)
        MainTabControl.Controls.Add(TabPage6)
        MainTabControl.Font = New Drawing.Font(ResourceStrings.GetString11(), 9F)
        MainTabControl.Location = New Point(14, 8)
        MainTabControl.Margin = New Padding(2)
        MainTabControl.Name = ResourceStrings.GetString12()
        MainTabControl.SelectedIndex = 0
        MainTabControl.Size = New Size(544, 586)
        MainTabControl.TabIndex = 303
        ' 
        ' FirstTabPage
        ' 
        FirstTabPage.BackColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        FirstTabPage.Controls.Add(Button27)
        FirstTabPage.Controls.Add(ActionButton53)
        FirstTabPage.Controls.Add(ActionButton52)
        FirstTabPage.Controls.Add(ActionButton47)
        FirstTabPage.Controls.Add(BasketSaleCheckBox)
        FirstTabPage.Controls.Add(ActionButton25)
        FirstTabPage.Controls.Add(ActionButton21)
        FirstTabPage.Controls.Add(ActionButton17)
        FirstTabPage.Controls.Add(ActionButton11)
        FirstTabPage.Controls.Add(ActionButton5)
        FirstTabPage.Controls.Add(StatusLabel15)
        FirstTabPage.Controls.Add(PortComboBox)
        FirstTabPage.Controls.Add(InfoLabel21)
        FirstTabPage.Controls.Add(OkcSerialTextBox)
        FirstTabPage.Controls.Add(ActionButton1)
        FirstTabPage.Controls.Add(InfoLabel4)
        FirstTabPage.Controls.Add(CashierCodeComboBox)
        FirstTabPage.Controls.Add(InfoLabel5)
        FirstTabPage.Controls.Add(ActionButton13)
        FirstTabPage.Controls.Add(CashierPasswordTextBox)
        FirstTabPage.Controls.Add(ActionButton54)
        FirstTabPage.Controls.Add(ActionButton14)
        FirstTabPage.Controls.Add(InfoLabel10)
        FirstTabPage.Controls.Add(ExtraButton1)
        FirstTabPage.Controls.Add(TcvdNumberTextBox)
        FirstTabPage.Controls.Add(InfoLabel13)
        FirstTabPage.Controls.Add(ActionButton15)
        FirstTabPage.Controls.Add(PlateTextBox)
        FirstTabPage.Controls.Add(ActionButton2)
        FirstTabPage.Controls.Add(SequenceTextBox)
        FirstTabPage.Controls.Add(InfoLabel23)
        FirstTabPage.Controls.Add(SerialTextBox)
        FirstTabPage.Controls.Add(ActionButton68)
        FirstTabPage.Font = New Drawing.Font(ResourceStrings.GetString11(), 11F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        FirstTabPage.ForeColor = Color.Black
        FirstTabPage.Location = New Point(4, 27)
        FirstTabPage.Margin = New Padding(2)
        FirstTabPage.Name = ResourceStrings.GetString13()
        FirstTabPage.Padding = New Padding(2)
        FirstTabPage.Size = New Size(536, 555)
        FirstTabPage.TabIndex = 0
        FirstTabPage.Text = ResourceStrings.GetString14()
        ' 
        ' Button27
        ' 
        Button27.BackColor = Color.FromArgb(CByte(255), CByte(255), CByte(192))
        Button27.Font = New Drawing.Font(ResourceStrings.GetString11(), 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        Button27.ForeColor = SystemColors.ActiveCaptionText
        Button27.Location = New Point(16, 470)
        Button27.Margin = New Padding(4, 4, 4, 4)
        Button27.Name = ResourceStrings.GetString15()
        Button27.Size = New Size(244, 29)
        Button27.TabIndex = 308
        Button27.Text = ResourceStrings.GetString16()
        Button27.UseVisualStyleBackColor = False
        ' 
        ' ActionButton53
        ' 
        ActionButton53.BackColor = Color.FromArgb(CByte(255), CByte(255), CByte(192))
        ActionButton53.Font = New Drawing.Font(ResourceStrings.GetString11(), 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        ActionButton53.ForeColor = SystemColors.ActiveCaptionText
        ActionButton53.Location = New Point(15, 505)
        ActionButton53.Margin = New Padding(4, 4, 4, 4)
        ActionButton53.Name = ResourceStrings.GetString17()
        ActionButton53.Size = New Size(244, 29)
        ActionButton53.TabIndex = 307
        ActionButton53.Text = ResourceStrings.GetString18()
        ActionButton53.UseVisualStyleBackColor = False
        ' 
        ' ActionButton52
        ' 
        ActionButton52.BackColor = Color.FromArgb(CByte(255), CByte(255), CByte(192))
        ActionButton52.Font = New Drawing.Font(ResourceStrings.GetString11(), 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        ActionButton52.ForeColor = SystemColors.ActiveCaptionText
        ActionButton52.Location = New Point(272, 506)
        ActionButton52.Margin = New Padding(4, 4, 4, 4)
        ActionButton52.Name = ResourceStrings.GetString19()
        ActionButton52.Size = New Size(244, 28)
        ActionButton52.TabIndex = 304
        ActionButton52.Text = ResourceStrings.GetString20()
        ActionButton52.UseVisualStyleBackColor = False
        ' 
        ' ActionButton47
        ' 
        ActionButton47.BackColor = Color.FromArgb(CByte(255), CByte(255), CByte(192))
        ActionButton47.Font = New Drawing.Font(ResourceStrings.GetString11(), 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        ActionButton47.ForeColor = SystemColors.ActiveCaptionText
        ActionButton47.Location = New Point(270, 470)
        ActionButton47.Margin = New Padding(4, 4, 4, 4)
        ActionButton47.Name = ResourceStrings.GetString21()
        ActionButton47.Size = New Size(244, 28)
        ActionButton47.TabIndex = 303
        ActionButton47.Text = ResourceStrings.GetString22()
        ActionButton47.UseVisualStyleBackColor = False
        ' 
        ' BasketSaleCheckBox
        ' 
        BasketSaleCheckBox.AutoSize = True
        BasketSaleCheckBox.Location = New Point(22, 356)
        BasketSaleCheckBox.Margin = New Padding(2)
        BasketSaleCheckBox.Name = ResourceStrings.GetString23()
        BasketSaleCheckBox.Size = New Size(167, 27)
        BasketSaleCheckBox.TabIndex = 298
        BasketSaleCheckBox.Text = ResourceStrings.GetString24()
        BasketSaleCheckBox.UseVisualStyleBackColor = True
        ' 
        ' ActionButton25
        ' 
        ActionButton25.BackColor = Color.FromArgb(CByte(255), CByte(255), CByte(192))
        ActionButton25.Font = New Drawing.Font(ResourceStrings.GetString11(), 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        ActionButton25.ForeColor = SystemColors.ActiveCaptionText
        ActionButton25.Location = New Point(270, 299)
        ActionButton25.Margin = New Padding(4, 4, 4, 4)
        ActionButton25.Name = ResourceStrings.GetString25()
        ActionButton25.Size = New Size(244, 28)
        ActionButton25.TabIndex = 297
        ActionButton25.Text = ResourceStrings.GetString26()
        ActionButton25.UseVisualStyleBackColor = False
        ' 
        ' ActionButton21
        ' 
        ActionButton21.BackColor = Color.FromArgb(CByte(255), CByte(255), CByte(192))
        ActionButton21.Font = New Drawing.Font(ResourceStrings.GetString11(), 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        ActionButton21.ForeColor = SystemColors.ActiveCaptionText
        ActionButton21.Location = New Point(270, 435)
        ActionButton21.Margin = New Padding(4, 4, 4, 4)
        ActionButton21.Name = ResourceStrings.GetString27()
        ActionButton21.Size = New Size(244, 28)
        ActionButton21.TabIndex = 296
        ActionButton21.Text = ResourceStrings.GetString28()
        ActionButton21.UseVisualStyleBackColor = False
        ' 
        ' ActionButton17
        ' 
        ActionButton17.BackColor = Color.FromArgb(CByte(255), CByte(255), CByte(192))
        ActionButton17.Font = New Drawing.Font(ResourceStrings.GetString11(), 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        ActionButton17.ForeColor = Color.Black
        ActionButton17.Location = New Point(399, 130)
        ActionButton17.Margin = New Padding(4, 4, 4, 4)
        ActionButton17.Name = ResourceStrings.GetString29()
        ActionButton17.Size = New Size(118, 28)
        ActionButton17.TabIndex = 291
        ActionButton17.Text = ResourceStrings.GetString30()
        ActionButton17.UseVisualStyleBackColor = False
        ' 
        ' ActionButton11
        ' 
        ActionButton11.BackColor = Color.FromArgb(CByte(255), CByte(255), CByte(192))
        ActionButton11.Font = New Drawing.Font(ResourceStrings.GetString11(), 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        ActionButton11.ForeColor = SystemColors.ActiveCaptionText
        ActionButton11.Location = New Point(270, 400)
        ActionButton11.Margin = New Padding(4, 4, 4, 4)
        ActionButton11.Name = ResourceStrings.GetString31()
        ActionButton11.Size = New Size(244, 28)
        ActionButton11.TabIndex = 290
        ActionButton11.Text = ResourceStrings.GetString32()
        ActionButton11.UseVisualStyleBackColor = False
        ' 
        ' ActionButton5
        ' 
        ActionButton5.BackColor = Color.FromArgb(CByte(255), CByte(255), CByte(192))
        ActionButton5.Font = New Drawing.Font(ResourceStrings.GetString11(), 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        ActionButton5.ForeColor = Color.Black
        ActionButton5.Location = New Point(149, 140)
        ActionButton5.Margin = New Padding(4, 4, 4, 4)
        ActionButton5.Name = ResourceStrings.GetString33()
        ActionButton5.Size = New Size(114, 28)
        ActionButton5.TabIndex = 289
        ActionButton5.Text = ResourceStrings.GetString34()
        ActionButton5.UseVisualStyleBackColor = False
        ' 
        ' StatusLabel15
        ' 
        StatusLabel15.BackColor = Color.Black
        StatusLabel15.Font = New Drawing.Font(ResourceStrings.GetString11(), 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        StatusLabel15.ForeColor = Color.White
        StatusLabel15.Location = New Point(19, 8)
        StatusLabel15.Margin = New Padding(4, 0, 4, 0)
        StatusLabel15.Name = ResourceStrings.GetString35()
        StatusLabel15.Size = New Size(244, 28)
        StatusLabel15.TabIndex = 152
        StatusLabel15.Text = ResourceStrings.GetString36()
        StatusLabel15.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' PortComboBox
        ' 
        PortComboBox.BackColor = SystemColors.ButtonHighlight
        PortComboBox.Font = New Drawing.Font(ResourceStrings.GetString11(), 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        PortComboBox.ForeColor = Color.Black
        PortComboBox.FormattingEnabled = True
        PortComboBox.Items.AddRange(New Object() {ResourceStrings.GetString37(), ResourceStrings.GetString38(), ResourceStrings.GetString39(), ResourceStrings.GetString40(), ResourceStrings.GetString41(), ResourceStrings.GetString42(), ResourceStrings.GetString43(), ResourceStrings.GetString44(), ResourceStrings.GetString45(), ResourceStrings.GetString46()})
        PortComboBox.Location = New Point(16, 36)
        PortComboBox.Margin = New Padding(4, 4, 4, 4)
        PortComboBox.Name = ResourceStrings.GetString47()
        PortComboBox.Size = New Size(244, 26)
        PortComboBox.TabIndex = 153
        PortComboBox.Text = ResourceStrings.GetString48()
        ' 
        ' InfoLabel21
        ' 
        InfoLabel21.BackColor = Color.Black
        InfoLabel21.Font = New Drawing.Font(ResourceStrings.GetString11(), 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        InfoLabel21.ForeColor = Color.White
        InfoLabel21.Location = New Point(19, 71)
        InfoLabel21.Margin = New Padding(4, 0, 4, 0)
        InfoLabel21.Name = ResourceStrings.GetString49()
        InfoLabel21.Size = New Size(244, 28)
        InfoLabel21.TabIndex = 154
        InfoLabel21.Text = ResourceStrings.GetString50()
        InfoLabel21.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' OkcSerialTextBox
        ' 
        OkcSerialTextBox.BackColor = SystemColors.ButtonHighlight
        OkcSerialTextBox.Font = New Drawing.Font(ResourceStrings.GetString11(), 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        OkcSerialTextBox.ForeColor = Color.Black
        OkcSerialTextBox.Location = New Point(19, 105)
        OkcSerialTextBox.Margin = New Padding(4, 4, 4, 4)
        OkcSerialTextBox.Name = ResourceStrings.GetString51()
        OkcSerialTextBox.Size = New Size(244, 26)
        OkcSerialTextBox.TabIndex = 155
        OkcSerialTextBox.Text = ResourceStrings.GetString52()
        ' 
        ' ActionButton1
        ' 
        ActionButton1.BackColor = Color.FromArgb(CByte(255), CByte(255), CByte(192))
        ActionButton1.Font = New Drawing.Font(ResourceStrings.GetString11(), 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        ActionButton1.ForeColor = Color.Black
        ActionButton1.Location = New Point(270, 129)
        ActionButton1.Margin = New Padding(4, 4, 4, 4)
        ActionButton1.Name = ResourceStrings.GetString53()
        ActionButton1.Size = New Size(121, 28)
        ActionButton1.TabIndex = 273
        ActionButton1.Text = ResourceStrings.GetString54()
        ActionButton1.UseVisualStyleBackColor = False
        ' 
        ' InfoLabel4
        ' 
        InfoLabel4.BackColor = Color.Black
        InfoLabel4.Font = New Drawing.Font(ResourceStrings.GetString11(), 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        InfoLabel4.ForeColor = Color.White
        InfoLabel4.Location = New Point(270, 8)
        InfoLabel4.Margin = New Padding(4, 0, 4, 0)
        InfoLabel4.Name = ResourceStrings.GetString55()
        InfoLabel4.Size = New Size(244, 25)
        InfoLabel4.TabIndex = 274
        InfoLabel4.Text = ResourceStrings.GetString56()
        InfoLabel4.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' CashierCodeComboBox
        ' 
        CashierCodeComboBox.BackColor = SystemColors.ButtonHighlight
        CashierCodeComboBox.Font = New Drawing.Font(ResourceStrings.GetString11(), 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        CashierCodeComboBox.ForeColor = Color.Black
        CashierCodeComboBox.FormattingEnabled = True
        CashierCodeComboBox.Items.AddRange(New Object() {ResourceStrings.GetString57(), ResourceStrings.GetString58(), ResourceStrings.GetString59(), ResourceStrings.GetString60(), ResourceStrings.GetString61()})
        CashierCodeComboBox.Location = New Point(270, 36)
        CashierCodeComboBox.Margin = New Padding(4, 4, 4, 4)
        CashierCodeComboBox.Name = ResourceStrings.GetString62()
        CashierCodeComboBox.Size = New Size(244, 26)
        CashierCodeComboBox.TabIndex = 275
        CashierCodeComboBox.Text = ResourceStrings.GetString57()
        ' 
        ' InfoLabel5
        ' 
        InfoLabel5.BackColor = Color.Black
        InfoLabel5.Font = New Drawing.Font(ResourceStrings.GetString11(), 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        InfoLabel5.ForeColor = Color.White
        InfoLabel5.Location = New Point(270, 65)
        InfoLabel5.Margin = New Padding(4, 0, 4, 0)
        InfoLabel5.Name = ResourceStrings.GetString63()
        InfoLabel5.Size = New Size(244, 28)
        InfoLabel5.TabIndex = 276
        InfoLabel5.Text = ResourceStrings.GetString64()
        InfoLabel5.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' ActionButton13
        ' 
        ActionButton13.BackColor = Color.FromArgb(CByte(255), CByte(255), CByte(192))
        ActionButton13.Font = New Drawing.Font(ResourceStrings.GetString11(), 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        ActionButton13.ForeColor = SystemColors.ActiveCaptionText
        ActionButton13.Location = New Point(270, 369)
        ActionButton13.Margin = New Padding(4, 4, 4, 4)
        ActionButton13.Name = ResourceStrings.GetString65()
        ActionButton13.Size = New Size(244, 28)
        ActionButton13.TabIndex = 281
        ActionButton13.Text = ResourceStrings.GetString66()
        ActionButton13.UseVisualStyleBackColor = False
        ' 
        ' CashierPasswordTextBox
        ' 
        CashierPasswordTextBox.BackColor = SystemColors.ButtonHighlight
        CashierPasswordTextBox.Font = New Drawing.Font(ResourceStrings.GetString11(), 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        CashierPasswordTextBox.ForeColor = Color.Black
        CashierPasswordTextBox.Location = New Point(270, 95)
        CashierPasswordTextBox.Margin = New Padding(4, 4, 4, 4)
        CashierPasswordTextBox.Name = ResourceStrings.GetString67()
        CashierPasswordTextBox.Size = New Size(244, 26)
        CashierPasswordTextBox.TabIndex = 277
        CashierPasswordTextBox.Text = ResourceStrings.GetString68()
        ' 
        ' ActionButton54
        ' 
        ActionButton54.BackColor = Color.FromArgb(CByte(255), CByte(255), CByte(192))
        ActionButton54.Font = New Drawing.Font(ResourceStrings.GetString11(), 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        ActionButton54.ForeColor = Color.Black
        ActionButton54.Location = New Point(20, 140)
        ActionButton54.Margin = New Padding(4, 4, 4, 4)
        ActionButton54.Name = ResourceStrings.GetString69()
        ActionButton54.Size = New Size(121, 28)
        ActionButton54.TabIndex = 151
        ActionButton54.Text = ResourceStrings.GetString70()
        ActionButton54.UseVisualStyleBackColor = False
        ' 
        ' ActionButton14
        ' 
        ActionButton14.BackColor = Color.FromArgb(CByte(255), CByte(255), CByte(192))
        ActionButton14.Font = New Drawing.Font(ResourceStrings.GetString11(), 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        ActionButton14.ForeColor = SystemColors.ActiveCaptionText
        ActionButton14.Location = New Point(270, 229)
        ActionButton14.Margin = New Padding(4, 4, 4, 4)
        ActionButton14.Name = ResourceStrings.GetString71()
        ActionButton14.Size = New Size(244, 28)
        ActionButton14.TabIndex = 238
        ActionButton14.Text = ResourceStrings.GetString72()
        ActionButton14.UseVisualStyleBackColor = False
        ' 
        ' InfoLabel10
        ' 
        InfoLabel10.BackColor = Color.Black
        InfoLabel10.Font = New Drawing.Font(ResourceStrings.GetString11(), 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        InfoLabel10.ForeColor = Color.White
        InfoLabel10.Location = New Point(21, 171)
        InfoLabel10.Margin = New Padding(4, 0, 4, 0)
        InfoLabel10.Name = ResourceStrings.GetString73()
        InfoLabel10.Size = New Size(244, 28)
        InfoLabel10.TabIndex = 241
        InfoLabel10.Text = ResourceStrings.GetString74()
        InfoLabel10.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' ExtraButton1
        ' 
        ExtraButton1.BackColor = Color.FromArgb(CByte(255), CByte(255), CByte(192))
        ExtraButton1.Font = New Drawing.Font(ResourceStrings.GetString11(), 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        ExtraButton1.ForeColor = SystemColors.ActiveCaptionText
        ExtraButton1.Location = New Point(270, 195)
        ExtraButton1.Margin = New Padding(4, 4, 4, 4)
        ExtraButton1.Name = ResourceStrings.GetString75()
        ExtraButton1.Size = New Size(244, 28)
        ExtraButton1.TabIndex = 239
        ExtraButton1.Text = ResourceStrings.GetString76()
        ExtraButton1.UseVisualStyleBackColor = False
        ' 
        ' TcvdNumberTextBox
        ' 
        TcvdNumberTextBox.BackColor = SystemColors.ButtonHighlight
        TcvdNumberTextBox.Font = New Drawing.Font(ResourceStrings.GetString11(), 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        TcvdNumberTextBox.ForeColor = Color.Black
        TcvdNumberTextBox.Location = New Point(21, 201)
        TcvdNumberTextBox.Margin = New Padding(4, 4, 4, 4)
        TcvdNumberTextBox.Name = ResourceStrings.GetString77()
        TcvdNumberTextBox.Size = New Size(244, 26)
        TcvdNumberTextBox.TabIndex = 242
        TcvdNumberTextBox.Text = ResourceStrings.GetString78()
        ' 
        ' InfoLabel13
        ' 
        InfoLabel13.BackColor = Color.Black
        InfoLabel13.Font = New Drawing.Font(ResourceStrings.GetString11(), 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        InfoLabel13.ForeColor = Color.White
        InfoLabel13.Location = New Point(20, 230)
        InfoLabel13.Margin = New Padding(4, 0, 4, 0)
        InfoLabel13.Name = ResourceStrings.GetString79()
        InfoLabel13.Size = New Size(244, 28)
        InfoLabel13.TabIndex = 243
        InfoLabel13.Text = ResourceStrings.GetString80()
        InfoLabel13.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' ActionButton15
        ' 
        ActionButton15.BackColor = Color.FromArgb(CByte(255), CByte(255), CByte(192))
        ActionButton15.Font = New Drawing.Font(ResourceStrings.GetString11(), 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        ActionButton15.ForeColor = SystemColors.ActiveCaptionText
        ActionButton15.Location = New Point(270, 265)
        ActionButton15.Margin = New Padding(4, 4, 4, 4)
        ActionButton15.Name = ResourceStrings.GetString81()
        ActionButton15.Size = New Size(244, 28)
        ActionButton15.TabIndex = 237
        ActionButton15.Text = ResourceStrings.GetString82()
        ActionButton15.UseVisualStyleBackColor = False
        ' 
        ' PlateTextBox
        ' 
        PlateTextBox.BackColor = SystemColors.ButtonHighlight
        PlateTextBox.Font = New Drawing.Font(ResourceStrings.GetString11(), 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        PlateTextBox.ForeColor = Color.Black
        PlateTextBox.Location = New Point(21, 260)
        PlateTextBox.Margin = New Padding(4, 4, 4, 4)
        PlateTextBox.Name = ResourceStrings.GetString83()
        PlateTextBox.Size = New Size(244, 26)
        PlateTextBox.TabIndex = 244
        PlateTextBox.Text = ResourceStrings.GetString84()
        ' 
        ' ActionButton2
        ' 
        ActionButton2.BackColor = Color.FromArgb(CByte(255), CByte(255), CByte(192))
        ActionButton2.Font = New Drawing.Font(ResourceStrings.GetString11(), 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        ActionButton2.ForeColor = SystemColors.ActiveCaptionText
        ActionButton2.Location = New Point(270, 164)
        ActionButton2.Margin = New Padding(4, 4, 4, 4)
        ActionButton2.Name = ResourceStrings.GetString85()
        ActionButton2.Size = New Size(244, 28)
        ActionButton2.TabIndex = 235
        ActionButton2.Text = ResourceStrings.GetString86()
        ActionButton2.UseVisualStyleBackColor = False
        ' 
        ' SequenceTextBox
        ' 
        SequenceTextBox.BackColor = SystemColors.ButtonHighlight
        SequenceTextBox.Font = New Drawing.Font(ResourceStrings.GetString11(), 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        SequenceTextBox.ForeColor = Color.Black
        SequenceTextBox.Location = New Point(139, 322)
        SequenceTextBox.Margin = New Padding(4, 4, 4, 4)
        SequenceTextBox.Name = ResourceStrings.GetString87()
        SequenceTextBox.Size = New Size(128, 26)
        SequenceTextBox.TabIndex = 247
        SequenceTextBox.Text = ResourceStrings.GetString58()
        SequenceTextBox.TextAlign = HorizontalAlignment.Right
        ' 
        ' InfoLabel23
        ' 
        InfoLabel23.BackColor = Color.Black
        InfoLabel23.Font = New Drawing.Font(ResourceStrings.GetString11(), 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        InfoLabel23.ForeColor = Color.White
        InfoLabel23.Location = New Point(21, 291)
        InfoLabel23.Margin = New Padding(4, 0, 4, 0)
        InfoLabel23.Name = ResourceStrings.GetString88()
        InfoLabel23.Size = New Size(244, 28)
        InfoLabel23.TabIndex = 245
        InfoLabel23.Text = ResourceStrings.GetString89()
        InfoLabel23.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' SerialTextBox
        ' 
        SerialTextBox.BackColor = SystemColors.ButtonHighlight
        SerialTextBox.Font = New Drawing.Font(ResourceStrings.GetString11(), 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        SerialTextBox.ForeColor = Color.Black
        SerialTextBox.Location = New Point(21, 322)
        SerialTextBox.Margin = New Padding(4, 4, 4, 4)
        SerialTextBox.Name = ResourceStrings.GetString90()
        SerialTextBox.Size = New Size(76, 26)
        SerialTextBox.TabIndex = 246
        SerialTextBox.Text = ResourceStrings.GetString91()
        ' 
        ' ActionButton68
        ' 
        ActionButton68.BackColor = Color.FromArgb(CByte(255), CByte(255), CByte(192))
        ActionButton68.Font = New Drawing.Font(ResourceStrings.GetString11(), 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        ActionButton68.ForeColor = SystemColors.ActiveCaptionText
        ActionButton68.Location = New Point(270, 332)
        ActionButton68.Margin = New Padding(4, 4, 4, 4)
        ActionButton68.Name = ResourceStrings.GetString92()
        ActionButton68.Size = New Size(244, 28)
        ActionButton68.TabIndex = 288
        ActionButton68.Text = ResourceStrings.GetString93()
        ActionButton68.UseVisualStyleBackColor = False
        ' 
        ' SecondTabPage
        ' 
        SecondTabPage.BackColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        SecondTabPage.Controls.Add(PaymentComboBox)
        SecondTabPage.Controls.Add(ActionButton43)
        SecondTabPage.Controls.Add(ActionButton42)
        SecondTabPage.Controls.Add(ActionButton41)
        SecondTabPage.Controls.Add(ActionButton40)
        SecondTabPage.Controls.Add(ActionButton39)
        SecondTabPage.Controls.Add(TakistComboBox)
        SecondTabPage.Controls.Add(InfoLabel8)
        SecondTabPage.Controls.Add(MealVoucherCombo)
        SecondTabPage.Controls.Add(ExtraLabel1)
        SecondTabPage.Controls.Add(BankTransferCombo)
        SecondTabPage.Controls.Add(Button26)
        SecondTabPage.Controls.Add(Button8)
        SecondTabPage.Controls.Add(Label6)
        SecondTabPage.Controls.Add(Button30)
        SecondTabPage.Controls.Add(ExtraButton2)
        SecondTabPage.Controls.Add(Button28)
        SecondTabPage.Controls.Add(Button32)
        SecondTabPage.Controls.Add(Button33)
        SecondTabPage.Controls.Add(Button3)
        SecondTabPage.Controls.Add(Button20)
        SecondTabPage.Controls.Add(Label17)
        SecondTabPage.Controls.Add(PaymentAmountTextBox)
        SecondTabPage.Controls.Add(Button37)
        SecondTabPage.Controls.Add(DepartmentAmountTextBox)
        SecondTabPage.Controls.Add(Button4)
        SecondTabPage.Controls.Add(Label22)
        SecondTabPage.Controls.Add(Button7)
        SecondTabPage.Controls.Add(Button10)
        SecondTabPage.Controls.Add(DiscountAmountTextBox)
        SecondTabPage.Controls.Add(Button9)
        SecondTabPage.Controls.Add(Button6)
        SecondTabPage.Controls.Add(Label2)
        SecondTabPage.Controls.Add(Button34)
        SecondTabPage.Controls.Add(Button36)
        SecondTabPage.Controls.Add(ExtraTextBox1)
        SecondTabPage.Controls.Add(Button35)
        SecondTabPage.Font = New Drawing.Font(ResourceStrings.GetString11(), 11F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        SecondTabPage.ForeColor = Color.Black
        SecondTabPage.Location = New Point(4, 27)
        SecondTabPage.Margin = New Padding(2)
        SecondTabPage.Name = ResourceStrings.GetString94()
        SecondTabPage.Padding = New Padding(2)
        SecondTabPage.Size = New Size(536, 555)
        SecondTabPage.TabIndex = 1
        SecondTabPage.Text = ResourceStrings.GetString95()
        ' 
        ' PaymentComboBox
        ' 
        PaymentComboBox.Font = New Drawing.Font(ResourceStrings.GetString11(), 9F)
        PaymentComboBox.FormattingEnabled = True
        PaymentComboBox.Items.AddRange(New Object() {ResourceStrings.GetString96(), ResourceStrings.GetString97(), ResourceStrings.GetString98(), ResourceStrings.GetString66(), ResourceStrings.GetString99(), ResourceStrings.GetString100(), ResourceStrings.GetString101(), ResourceStrings.GetString102(), ResourceStrings.GetString103()})
        PaymentComboBox.Location = New Point(272, 341)
        PaymentComboBox.Margin = New Padding(4, 4, 4, 4)
        PaymentComboBox.Name = ResourceStrings.GetString104()
        PaymentComboBox.Size = New Size(243, 26)
        PaymentComboBox.TabIndex = 311
        PaymentComboBox.Text = ResourceStrings.GetString96()
        ' 
        ' ActionButton43
        ' 
        ActionButton43.BackColor = Color.FromArgb(CByte(255), CByte(255), CByte(192))
        ActionButton43.Font = New Drawing.Font(ResourceStrings.GetString11(), 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        ActionButton43.ForeColor = SystemColors.ActiveCaptionText
        ActionButton43.Location = New Point(155, 206)
        ActionButton43.Margin = New Padding(4, 4, 4, 4)
        ActionButton43.Name = ResourceStrings.GetString105()
        ActionButton43.Size = New Size(98, 28)
        ActionButton43.TabIndex = 310
        ActionButton43.Text = ResourceStrings.GetString106()
        ActionButton43.UseVisualStyleBackColor = False
        ' 
        ' ActionButton42
        ' 
        ActionButton42.BackColor = Color.FromArgb(CByte(255), CByte(255), CByte(192))
        ActionButton42.Font = New Drawing.Font(ResourceStrings.GetString11(), 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        ActionButton42.ForeColor = SystemColors.ActiveCaptionText
        ActionButton42.Location = New Point(155, 175)
        ActionButton42.Margin = New Padding(4, 4, 4, 4)
        ActionButton42.Name = ResourceStrings.GetString107()
        ActionButton42.Size = New Size(98, 28)
        ActionButton42.TabIndex = 309
        ActionButton42.Text = ResourceStrings.GetString106()
        ActionButton42.UseVisualStyleBackColor = False
        ' 
        ' ActionButton41
        ' 
        ActionButton41.BackColor = Color.FromArgb(CByte(255), CByte(255), CByte(192))
        ActionButton41.Font = New Drawing.Font(ResourceStrings.GetString11(), 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        ActionButton41.ForeColor = SystemColors.ActiveCaptionText
        ActionButton41.Location = New Point(155, 140)
        ActionButton41.Margin = New Padding(4, 4, 4, 4)
        ActionButton41.Name = ResourceStrings.GetString108()
        ActionButton41.Size = New Size(98, 28)
        ActionButton41.TabIndex = 308
        ActionButton41.Text = ResourceStrings.GetString109()
        ActionButton41.UseVisualStyleBackColor = False
        ' 
        ' ActionButton40
        ' 
        ActionButton40.BackColor = Color.FromArgb(CByte(255), CByte(255), CByte(192))
        ActionButton40.Font = New Drawing.Font(ResourceStrings.GetString11(), 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        ActionButton40.ForeColor = SystemColors.ActiveCaptionText
        ActionButton40.Location = New Point(155, 109)
        ActionButton40.Margin = New Padding(4, 4, 4, 4)
        ActionButton40.Name = ResourceStrings.GetString110()
        ActionButton40.Size = New Size(98, 28)
        ActionButton40.TabIndex = 307
        ActionButton40.Text = ResourceStrings.GetString111()
        ActionButton40.UseVisualStyleBackColor = False
        ' 
        ' ActionButton39
        ' 
        ActionButton39.BackColor = Color.FromArgb(CByte(255), CByte(255), CByte(192))
        ActionButton39.Font = New Drawing.Font(ResourceStrings.GetString11(), 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        ActionButton39.ForeColor = SystemColors.ActiveCaptionText
        ActionButton39.Location = New Point(152, 72)
        ActionButton39.Margin = New Padding(4, 4, 4, 4)
        ActionButton39.Name = ResourceStrings.GetString112()
        ActionButton39.Size = New Size(98, 28)
        ActionButton39.TabIndex = 306
        ActionButton39.Text = ResourceStrings.GetString113()
        ActionButton39.UseVisualStyleBackColor = False
        ' 
        ' TakistComboBox
        ' 
        TakistComboBox.Font = New Drawing.Font(ResourceStrings.GetString11(), 9F)
        TakistComboBox.FormattingEnabled = True
        TakistComboBox.Items.AddRange(New Object() {ResourceStrings.GetString57(), ResourceStrings.GetString58(), ResourceStrings.GetString59(), ResourceStrings.GetString60(), ResourceStrings.GetString61(), ResourceStrings.GetString114(), ResourceStrings.GetString115(), ResourceStrings.GetString116(), ResourceStrings.GetString117(), ResourceStrings.GetString118(), ResourceStrings.GetString119(), ResourceStrings.GetString120(), ResourceStrings.GetString121()})
        TakistComboBox.Location = New Point(276, 210)
        TakistComboBox.Margin = New Padding(4, 4, 4, 4)
        TakistComboBox.Name = ResourceStrings.GetString122()
        TakistComboBox.Size = New Size(109, 26)
        TakistComboBox.TabIndex = 305
        TakistComboBox.Text = ResourceStrings.GetString57()
        ' 
        ' InfoLabel8
        ' 
        InfoLabel8.BackColor = Color.Black
        InfoLabel8.Font = New Drawing.Font(ResourceStrings.GetString11(), 9F)
        InfoLabel8.ForeColor = Color.White
        InfoLabel8.Location = New Point(274, 270)
        InfoLabel8.Margin = New Padding(4, 0, 4, 0)
        InfoLabel8.Name = ResourceStrings.GetString123()
        InfoLabel8.Size = New Size(244, 28)
        InfoLabel8.TabIndex = 303
        InfoLabel8.Text = ResourceStrings.GetString124()
        InfoLabel8.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' MealVoucherCombo
        ' 
        MealVoucherCombo.Font = New Drawing.Font(ResourceStrings.GetString11(), 9F)
        MealVoucherCombo.FormattingEnabled = True
        MealVoucherCombo.Items.AddRange(New Object() {ResourceStrings.GetString57()})
        MealVoucherCombo.Location = New Point(272, 304)
        MealVoucherCombo.Margin = New Padding(4, 4, 4, 4)
        MealVoucherCombo.Name = ResourceStrings.GetString125()
        MealVoucherCombo.Size = New Size(243, 26)
        MealVoucherCombo.TabIndex = 304
        MealVoucherCombo.Text = ResourceStrings.GetString57()
        ' 
        ' ExtraLabel1
        ' 
        ExtraLabel1.BackColor = Color.Black
        ExtraLabel1.Font = New Drawing.Font(ResourceStrings.GetString11(), 9F)
        ExtraLabel1.ForeColor = Color.White
        ExtraLabel1.Location = New Point(275, 175)
        ExtraLabel1.Margin = New Padding(4, 0, 4, 0)
        ExtraLabel1.Name = ResourceStrings.GetString126()
        ExtraLabel1.Size = New Size(244, 28)
        ExtraLabel1.TabIndex = 301
        ExtraLabel1.Text = ResourceStrings.GetString127()
        ExtraLabel1.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' BankTransferCombo
        ' 
        BankTransferCombo.Font = New Drawing.Font(ResourceStrings.GetString11(), 9F)
        BankTransferCombo.FormattingEnabled = True
        BankTransferCombo.Items.AddRange(New Object() {ResourceStrings.GetString57()})
        BankTransferCombo.Location = New Point(394, 210)
        BankTransferCombo.Margin = New Padding(4, 4, 4, 4)
        BankTransferCombo.Name = ResourceStrings.GetString128()
        BankTransferCombo.Size = New Size(123, 26)
        BankTransferCombo.TabIndex = 302
        BankTransferCombo.Text = ResourceStrings.GetString57()
        ' 
        ' Button26
        ' 
        Button26.BackColor = Color.FromArgb(CByte(255), CByte(255), CByte(192))
        Button26.Font = New Drawing.Font(ResourceStrings.GetString11(), 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        Button26.ForeColor = SystemColors.ActiveCaptionText
        Button26.Location = New Point(5, 351)
        Button26.Margin = New Padding(4, 4, 4, 4)
        Button26.Name = ResourceStrings.GetString129()
        Button26.Size = New Size(244, 28)
        Button26.TabIndex = 300
        Button26.Text = ResourceStrings.GetString130()
        Button26.UseVisualStyleBackColor = False
        ' 
        ' Button8
        ' 
        Button8.BackColor = Color.FromArgb(CByte(255), CByte(255), CByte(192))
        Button8.Font = New Drawing.Font(ResourceStrings.GetString11(), 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        Button8.ForeColor = SystemColors.ActiveCaptionText
        Button8.Location = New Point(6, 245)
        Button8.Margin = New Padding(4, 4, 4, 4)
        Button8.Name = ResourceStrings.GetString131()
        Button8.Size = New Size(244, 28)
        Button8.TabIndex = 299
        Button8.Text = ResourceStrings.GetString132()
        Button8.UseVisualStyleBackColor = False
        ' 
        ' Label6
        ' 
        Label6.BackColor = Color.Black
        Label6.Font = New Drawing.Font(ResourceStrings.GetString11(), 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        Label6.ForeColor = Color.White
        Label6.Location = New Point(9, 8)
        Label6.Margin = New Padding(4, 0, 4, 0)
        Label6.Name = ResourceStrings.GetString133()
        Label6.Size = New Size(244, 28)
        Label6.TabIndex = 257
        Label6.Text = ResourceStrings.GetString134()
        Label6.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' Button30
        ' 
        Button30.BackColor = Color.FromArgb(CByte(255), CByte(255), CByte(192))
        Button30.Font = New Drawing.Font(ResourceStrings.GetString11(), 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        Button30.ForeColor = SystemColors.ActiveCaptionText
        Button30.Location = New Point(6, 206)
        Button30.Margin = New Padding(4, 4, 4, 4)
        Button30.Name = ResourceStrings.GetString135()
        Button30.Size = New Size(139, 28)
        Button30.TabIndex = 254
        Button30.Text = ResourceStrings.GetString136()
        Button30.UseVisualStyleBackColor = False
        ' 
        ' ExtraButton2
        ' 
        ExtraButton2.BackColor = Color.FromArgb(CByte(255), CByte(255), CByte(192))
        ExtraButton2.Font = New Drawing.Font(ResourceStrings.GetString11(), 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        ExtraButton2.ForeColor = SystemColors.ActiveCaptionText
        ExtraButton2.Location = New Point(6, 175)
        ExtraButton2.Margin = New Padding(4, 4, 4, 4)
        ExtraButton2.Name = ResourceStrings.GetString137()
        ExtraButton2.Size = New Size(139, 28)
        ExtraButton2.TabIndex = 253
        ExtraButton2.Text = ResourceStrings.GetString138()
        ExtraButton2.UseVisualStyleBackColor = False
        ' 
        ' Button28
        ' 
        Button28.BackColor = Color.FromArgb(CByte(255), CByte(255), CByte(192))
        Button28.Font = New Drawing.Font(ResourceStrings.GetString11(), 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        Button28.ForeColor = SystemColors.ActiveCaptionText
        Button28.Location = New Point(6, 140)
        Button28.Margin = New Padding(4, 4, 4, 4)
        Button28.Name = ResourceStrings.GetString139()
        Button28.Size = New Size(139, 28)
        Button28.TabIndex = 252
        Button28.Text = ResourceStrings.GetString140()
        Button28.UseVisualStyleBackColor = False
        ' 
        ' Button32
        ' 
        Button32.BackColor = Color.FromArgb(CByte(255), CByte(255), CByte(192))
        Button32.Font = New Drawing.Font(ResourceStrings.GetString11(), 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        Button32.ForeColor = SystemColors.ActiveCaptionText
        Button32.Location = New Point(8, 469)
        Button32.Margin = New Padding(4, 4, 4, 4)
        Button32.Name = ResourceStrings.GetString141()
        Button32.Size = New Size(244, 28)
        Button32.TabIndex = 287
        Button32.Text = ResourceStrings.GetString142()
        Button32.UseVisualStyleBackColor = False
        ' 
        ' Button33
        ' 
        Button33.BackColor = Color.FromArgb(CByte(255), CByte(255), CByte(192))
        Button33.Font = New Drawing.Font(ResourceStrings.GetString11(), 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        Button33.ForeColor = SystemColors.ActiveCaptionText
        Button33.Location = New Point(8, 500)
        Button33.Margin = New Padding(4, 4, 4, 4)
        Button33.Name = ResourceStrings.GetString143()
        Button33.Size = New Size(244, 28)
        Button33.TabIndex = 288
        Button33.Text = ResourceStrings.GetString144()
        Button33.UseVisualStyleBackColor = False
        ' 
        ' Button3
        ' 
        Button3.BackColor = Color.FromArgb(CByte(255), CByte(255), CByte(192))
        Button3.Font = New Drawing.Font(ResourceStrings.GetString11(), 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        Button3.ForeColor = SystemColors.ActiveCaptionText
        Button3.Location = New Point(6, 72)
        Button3.Margin = New Padding(4, 4, 4, 4)
        Button3.Name = ResourceStrings.GetString145()
        Button3.Size = New Size(139, 28)
        Button3.TabIndex = 248
        Button3.Text = ResourceStrings.GetString146()
        Button3.UseVisualStyleBackColor = False
        ' 
        ' Button20
        ' 
        Button20.BackColor = Color.FromArgb(CByte(255), CByte(255), CByte(192))
        Button20.Font = New Drawing.Font(ResourceStrings.GetString11(), 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        Button20.ForeColor = SystemColors.ActiveCaptionText
        Button20.Location = New Point(6, 110)
        Button20.Margin = New Padding(4, 4, 4, 4)
        Button20.Name = ResourceStrings.GetString147()
        Button20.Size = New Size(139, 28)
        Button20.TabIndex = 251
        Button20.Text = ResourceStrings.GetString148()
        Button20.UseVisualStyleBackColor = False
        ' 
        ' Label17
        ' 
        Label17.BackColor = Color.Black
        Label17.Font = New Drawing.Font(ResourceStrings.GetString11(), 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        Label17.ForeColor = Color.White
        Label17.Location = New Point(8, 408)
        Label17.Margin = New Padding(4, 0, 4, 0)
        Label17.Name = ResourceStrings.GetString149()
        Label17.Size = New Size(244, 28)
        Label17.TabIndex = 291
        Label17.Text = ResourceStrings.GetString150()
        Label17.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' PaymentAmountTextBox
        ' 
        PaymentAmountTextBox.BackColor = SystemColors.ButtonHighlight
        PaymentAmountTextBox.Font = New Drawing.Font(ResourceStrings.GetString11(), 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        PaymentAmountTextBox.ForeColor = Color.Black
        PaymentAmountTextBox.Location = New Point(274, 39)
        PaymentAmountTextBox.Margin = New Padding(4, 4, 4, 4)
        PaymentAmountTextBox.Name = ResourceStrings.GetString151()
        PaymentAmountTextBox.Size = New Size(243, 26)
        PaymentAmountTextBox.TabIndex = 265
        PaymentAmountTextBox.Text = ResourceStrings.GetString57()
        PaymentAmountTextBox.TextAlign = HorizontalAlignment.Right
        ' 
        ' Button37
        ' 
        Button37.BackColor = Color.FromArgb(CByte(255), CByte(255), CByte(192))
        Button37.Font = New Drawing.Font(ResourceStrings.GetString11(), 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        Button37.ForeColor = Color.Black
        Button37.Location = New Point(274, 238)
        Button37.Margin = New Padding(4, 4, 4, 4)
        Button37.Name = ResourceStrings.GetString152()
        Button37.Size = New Size(244, 28)
        Button37.TabIndex = 262
        Button37.Text = ResourceStrings.GetString153()
        Button37.UseVisualStyleBackColor = False
        ' 
        ' DepartmentAmountTextBox
        ' 
        DepartmentAmountTextBox.Font = New Drawing.Font(ResourceStrings.GetString11(), 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        DepartmentAmountTextBox.Location = New Point(6, 39)
        DepartmentAmountTextBox.Margin = New Padding(4, 4, 4, 4)
        DepartmentAmountTextBox.Name = ResourceStrings.GetString154()
        DepartmentAmountTextBox.Size = New Size(243, 26)
        DepartmentAmountTextBox.TabIndex = 258
        DepartmentAmountTextBox.Text = ResourceStrings.GetString58()
        DepartmentAmountTextBox.TextAlign = HorizontalAlignment.Right
        ' 
        ' Button4
        ' 
        Button4.BackColor = Color.FromArgb(CByte(255), CByte(255), CByte(192))
        Button4.Font = New Drawing.Font(ResourceStrings.GetString11(), 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        Button4.ForeColor = Color.Black
        Button4.Location = New Point(274, 108)
        Button4.Margin = New Padding(4, 4, 4, 4)
        Button4.Name = ResourceStrings.GetString155()
        Button4.Size = New Size(244, 28)
        Button4.TabIndex = 259
        Button4.Text = ResourceStrings.GetString156()
        Button4.UseVisualStyleBackColor = False
        ' 
        ' Label22
        ' 
        Label22.BackColor = Color.Black
        Label22.Font = New Drawing.Font(ResourceStrings.GetString11(), 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        Label22.ForeColor = Color.White
        Label22.Location = New Point(272, 8)
        Label22.Margin = New Padding(4, 0, 4, 0)
        Label22.Name = ResourceStrings.GetString157()
        Label22.Size = New Size(244, 28)
        Label22.TabIndex = 264
        Label22.Text = ResourceStrings.GetString158()
        Label22.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' Button7
        ' 
        Button7.BackColor = Color.FromArgb(CByte(255), CByte(255), CByte(192))
        Button7.Font = New Drawing.Font(ResourceStrings.GetString11(), 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        Button7.ForeColor = Color.Black
        Button7.Location = New Point(272, 376)
        Button7.Margin = New Padding(4, 4, 4, 4)
        Button7.Name = ResourceStrings.GetString159()
        Button7.Size = New Size(244, 28)
        Button7.TabIndex = 298
        Button7.Text = ResourceStrings.GetString160()
        Button7.UseVisualStyleBackColor = False
        ' 
        ' Button10
        ' 
        Button10.BackColor = Color.FromArgb(CByte(255), CByte(255), CByte(192))
        Button10.Font = New Drawing.Font(ResourceStrings.GetString11(), 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        Button10.ForeColor = Color.Black
        Button10.Location = New Point(274, 141)
        Button10.Margin = New Padding(4, 4, 4, 4)
        Button10.Name = ResourceStrings.GetString161()
        Button10.Size = New Size(244, 28)
        Button10.TabIndex = 260
        Button10.Text = ResourceStrings.GetString162()
        Button10.UseVisualStyleBackColor = False
        ' 
        ' DiscountAmountTextBox
        ' 
        DiscountAmountTextBox.Font = New Drawing.Font(ResourceStrings.GetString11(), 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        DiscountAmountTextBox.Location = New Point(5, 436)
        DiscountAmountTextBox.Margin = New Padding(4, 4, 4, 4)
        DiscountAmountTextBox.Name = ResourceStrings.GetString163()
        DiscountAmountTextBox.Size = New Size(243, 26)
        DiscountAmountTextBox.TabIndex = 294
        DiscountAmountTextBox.Text = ResourceStrings.GetString57()
        DiscountAmountTextBox.TextAlign = HorizontalAlignment.Right
        ' 
        ' Button9
        ' 
        Button9.BackColor = Color.FromArgb(CByte(255), CByte(255), CByte(192))
        Button9.Font = New Drawing.Font(ResourceStrings.GetString11(), 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        Button9.ForeColor = Color.Black
        Button9.Location = New Point(274, 72)
        Button9.Margin = New Padding(4, 4, 4, 4)
        Button9.Name = ResourceStrings.GetString164()
        Button9.Size = New Size(244, 28)
        Button9.TabIndex = 250
        Button9.Text = ResourceStrings.GetString165()
        Button9.UseVisualStyleBackColor = False
        ' 
        ' Button6
        ' 
        Button6.BackColor = Color.FromArgb(CByte(255), CByte(255), CByte(192))
        Button6.Font = New Drawing.Font(ResourceStrings.GetString11(), 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        Button6.ForeColor = SystemColors.ActiveCaptionText
        Button6.Location = New Point(5, 315)
        Button6.Margin = New Padding(4, 4, 4, 4)
        Button6.Name = ResourceStrings.GetString166()
        Button6.Size = New Size(244, 28)
        Button6.TabIndex = 249
        Button6.Text = ResourceStrings.GetString167()
        Button6.UseVisualStyleBackColor = False
        ' 
        ' Label2
        ' 
        Label2.BackColor = Color.Black
        Label2.Font = New Drawing.Font(ResourceStrings.GetString11(), 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        Label2.ForeColor = Color.White
        Label2.Location = New Point(274, 408)
        Label2.Margin = New Padding(4, 0, 4, 0)
        Label2.Name = ResourceStrings.GetString168()
        Label2.Size = New Size(244, 28)
        Label2.TabIndex = 291
        Label2.Text = ResourceStrings.GetString169()
        Label2.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' Button34
        ' 
        Button34.BackColor = Color.FromArgb(CByte(255), CByte(255), CByte(192))
        Button34.Font = New Drawing.Font(ResourceStrings.GetString11(), 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        Button34.ForeColor = Color.Black
        Button34.Location = New Point(274, 505)
        Button34.Margin = New Padding(4, 4, 4, 4)
        Button34.Name = ResourceStrings.GetString170()
        Button34.Size = New Size(244, 28)
        Button34.TabIndex = 290
        Button34.Text = ResourceStrings.GetString171()
        Button34.UseVisualStyleBackColor = False
        ' 
        ' Button36
        ' 
        Button36.BackColor = Color.FromArgb(CByte(255), CByte(255), CByte(192))
        Button36.Font = New Drawing.Font(ResourceStrings.GetString11(), 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        Button36.ForeColor = SystemColors.ActiveCaptionText
        Button36.Location = New Point(5, 280)
        Button36.Margin = New Padding(4, 4, 4, 4)
        Button36.Name = ResourceStrings.GetString172()
        Button36.Size = New Size(244, 28)
        Button36.TabIndex = 286
        Button36.Text = ResourceStrings.GetString173()
        Button36.UseVisualStyleBackColor = False
        ' 
        ' ExtraTextBox1
        ' 
        ExtraTextBox1.BackColor = SystemColors.ButtonHighlight
        ExtraTextBox1.Font = New Drawing.Font(ResourceStrings.GetString11(), 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        ExtraTextBox1.ForeColor = Color.Black
        ExtraTextBox1.Location = New Point(274, 438)
        ExtraTextBox1.Margin = New Padding(4, 4, 4, 4)
        ExtraTextBox1.Name = ResourceStrings.GetString174()
        ExtraTextBox1.Size = New Size(243, 26)
        ExtraTextBox1.TabIndex = 295
        ExtraTextBox1.Text = ResourceStrings.GetString57()
        ExtraTextBox1.TextAlign = HorizontalAlignment.Right
        ' 
        ' Button35
        ' 
        Button35.BackColor = Color.FromArgb(CByte(255), CByte(255), CByte(192))
        Button35.Font = New Drawing.Font(ResourceStrings.GetString11(), 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        Button35.ForeColor = Color.Black
        Button35.Location = New Point(274, 472)
        Button35.Margin = New Padding(4, 4, 4, 4)
        Button35.Name = ResourceStrings.GetString175()
        Button35.Size = New Size(244, 28)
        Button35.TabIndex = 289
        Button35.Text = ResourceStrings.GetString176()
        Button35.UseVisualStyleBackColor = False
        ' 
        ' TabPage5
        ' 
        TabPage5.BackColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        TabPage5.Controls.Add(Button59)
        TabPage5.Controls.Add(Button58)
        TabPage5.Controls.Add(Button49)
        TabPage5.Controls.Add(Button50)
        TabPage5.Controls.Add(Button51)
        TabPage5.Controls.Add(ManagerPasswordTextBox)
        TabPage5.Controls.Add(Label3)
        TabPage5.Controls.Add(Button31)
        TabPage5.Controls.Add(TextBox1)
        TabPage5.Controls.Add(TextBox2)
        TabPage5.Controls.Add(TextBox9)
        TabPage5.Controls.Add(Button18)
        TabPage5.Controls.Add(ExtraButton3)
        TabPage5.Controls.Add(TextBox7)
        TabPage5.Controls.Add(Button19)
        TabPage5.Controls.Add(TextBox8)
        TabPage5.Controls.Add(Button23)
        TabPage5.Controls.Add(Label25)
        TabPage5.Controls.Add(DateTimePicker1)
        TabPage5.Controls.Add(BankComboBox)
        TabPage5.Controls.Add(TextBox6)
        TabPage5.Controls.Add(Button22)
        TabPage5.Controls.Add(Label20)
        TabPage5.Controls.Add(DateTimePicker2)
        TabPage5.Controls.Add(Button24)
        TabPage5.Controls.Add(Label12)
        TabPage5.Controls.Add(Label11)
        TabPage5.Controls.Add(Button60)
        TabPage5.Controls.Add(Label18)
        TabPage5.Controls.Add(ExtraLabel2)
        TabPage5.Controls.Add(Button65)
        TabPage5.Font = New Drawing.Font(ResourceStrings.GetString11(), 11F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        TabPage5.Location = New Point(4, 27)
        TabPage5.Margin = New Padding(2)
        TabPage5.Name = ResourceStrings.GetString177()
        TabPage5.Padding = New Padding(2)
        TabPage5.Size = New Size(536, 555)
        TabPage5.TabIndex = 4
        TabPage5.Text = ResourceStrings.GetString178()
        ' 
        ' Button59
        ' 
        Button59.BackColor = Color.FromArgb(CByte(255), CByte(255), CByte(192))
        Button59.Font = New Drawing.Font(ResourceStrings.GetString11(), 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        Button59.ForeColor = SystemColors.ActiveCaptionText
        Button59.Location = New Point(10, 484)
        Button59.Margin = New Padding(4, 4, 4, 4)
        Button59.Name = ResourceStrings.GetString179()
        Button59.Size = New Size(240, 28)
        Button59.TabIndex = 309
        Button59.Text = ResourceStrings.GetString180()
        Button59.UseVisualStyleBackColor = False
        ' 
        ' Button58
        ' 
        Button58.BackColor = Color.FromArgb(CByte(255), CByte(255), CByte(192))
        Button58.Font = New Drawing.Font(ResourceStrings.GetString11(), 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        Button58.ForeColor = SystemColors.ActiveCaptionText
        Button58.Location = New Point(259, 449)
        Button58.Margin = New Padding(4, 4, 4, 4)
        Button58.Name = ResourceStrings.GetString181()
        Button58.Size = New Size(240, 28)
        Button58.TabIndex = 308
        Button58.Text = ResourceStrings.GetString182()
        Button58.UseVisualStyleBackColor = False
        ' 
        ' Button49
        ' 
        Button49.BackColor = Color.FromArgb(CByte(255), CByte(255), CByte(192))
        Button49.Font = New Drawing.Font(ResourceStrings.GetString11(), 9F)
        Button49.ForeColor = Color.Black
        Button49.Location = New Point(258, 484)
        Button49.Margin = New Padding(4, 4, 4, 4)
        Button49.Name = ResourceStrings.GetString183()
        Button49.Size = New Size(246, 28)
        Button49.TabIndex = 307
        Button49.Text = ResourceStrings.GetString184()
        Button49.UseVisualStyleBackColor = False
        ' 
        ' Button50
        ' 
        Button50.BackColor = Color.FromArgb(CByte(255), CByte(255), CByte(192))
        Button50.Font = New Drawing.Font(ResourceStrings.GetString11(), 9F)
        Button50.ForeColor = Color.Black
        Button50.Location = New Point(259, 519)
        Button50.Margin = New Padding(4, 4, 4, 4)
        Button50.Name = ResourceStrings.GetString185()
        Button50.Size = New Size(246, 28)
        Button50.TabIndex = 306
        Button50.Text = ResourceStrings.GetString186()
        Button50.UseVisualStyleBackColor = False
        ' 
        ' Button51
        ' 
        Button51.BackColor = Color.FromArgb(CByte(255), CByte(255), CByte(192))
        Button51.Font = New Drawing.Font(ResourceStrings.GetString11(), 9F)
        Button51.ForeColor = Color.Black
        Button51.Location = New Point(10, 519)
        Button51.Margin = New Padding(4, 4, 4, 4)
        Button51.Name = ResourceStrings.GetString187()
        Button51.Size = New Size(246, 28)
        Button51.TabIndex = 305
        Button51.Text = ResourceStrings.GetString188()
        Button51.UseVisualStyleBackColor = False
        ' 
        ' ManagerPasswordTextBox
        ' 
        ManagerPasswordTextBox.BackColor = SystemColors.ButtonHighlight
        ManagerPasswordTextBox.Font = New Drawing.Font(ResourceStrings.GetString11(), 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        ManagerPasswordTextBox.ForeColor = Color.Black
        ManagerPasswordTextBox.Location = New Point(144, 378)
        ManagerPasswordTextBox.Margin = New Padding(4, 4, 4, 4)
        ManagerPasswordTextBox.Name = ResourceStrings.GetString189()
        ManagerPasswordTextBox.Size = New Size(109, 26)
        ManagerPasswordTextBox.TabIndex = 302
        ManagerPasswordTextBox.Text = ResourceStrings.GetString68()
        ' 
        ' Label3
        ' 
        Label3.BackColor = Color.Black
        Label3.Font = New Drawing.Font(ResourceStrings.GetString11(), 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        Label3.ForeColor = Color.White
        Label3.Location = New Point(11, 378)
        Label3.Margin = New Padding(4, 0, 4, 0)
        Label3.Name = ResourceStrings.GetString190()
        Label3.Size = New Size(124, 28)
        Label3.TabIndex = 301
        Label3.Text = ResourceStrings.GetString191()
        Label3.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' Button31
        ' 
        Button31.BackColor = Color.FromArgb(CByte(255), CByte(255), CByte(192))
        Button31.Font = New Drawing.Font(ResourceStrings.GetString11(), 9F)
        Button31.ForeColor = Color.Black
        Button31.Location = New Point(11, 345)
        Button31.Margin = New Padding(4, 4, 4, 4)
        Button31.Name = ResourceStrings.GetString192()
        Button31.Size = New Size(244, 28)
        Button31.TabIndex = 250
        Button31.Text = ResourceStrings.GetString193()
        Button31.UseVisualStyleBackColor = False
        ' 
        ' TextBox1
        ' 
        TextBox1.Font = New Drawing.Font(ResourceStrings.GetString11(), 9F)
        TextBox1.Location = New Point(404, 104)
        TextBox1.Margin = New Padding(4, 4, 4, 4)
        TextBox1.Name = ResourceStrings.GetString194()
        TextBox1.Size = New Size(114, 26)
        TextBox1.TabIndex = 249
        TextBox1.Text = ResourceStrings.GetString60()
        TextBox1.TextAlign = HorizontalAlignment.Right
        ' 
        ' TextBox2
        ' 
        TextBox2.Font = New Drawing.Font(ResourceStrings.GetString11(), 9F)
        TextBox2.Location = New Point(274, 104)
        TextBox2.Margin = New Padding(4, 4, 4, 4)
        TextBox2.Name = ResourceStrings.GetString195()
        TextBox2.Size = New Size(114, 26)
        TextBox2.TabIndex = 248
        TextBox2.Text = ResourceStrings.GetString58()
        TextBox2.TextAlign = HorizontalAlignment.Right
        ' 
        ' TextBox9
        ' 
        TextBox9.Font = New Drawing.Font(ResourceStrings.GetString11(), 9F)
        TextBox9.Location = New Point(408, 285)
        TextBox9.Margin = New Padding(4, 4, 4, 4)
        TextBox9.Name = ResourceStrings.GetString196()
        TextBox9.Size = New Size(110, 26)
        TextBox9.TabIndex = 243
        TextBox9.Text = ResourceStrings.GetString58()
        TextBox9.TextAlign = HorizontalAlignment.Right
        ' 
        ' Button18
        ' 
        Button18.BackColor = Color.FromArgb(CByte(255), CByte(255), CByte(192))
        Button18.Font = New Drawing.Font(ResourceStrings.GetString11(), 9F)
        Button18.ForeColor = Color.Black
        Button18.Location = New Point(10, 18)
        Button18.Margin = New Padding(4, 4, 4, 4)
        Button18.Name = ResourceStrings.GetString197()
        Button18.Size = New Size(244, 28)
        Button18.TabIndex = 222
        Button18.Text = ResourceStrings.GetString198()
        Button18.UseVisualStyleBackColor = False
        ' 
        ' ExtraButton3
        ' 
        ExtraButton3.BackColor = Color.FromArgb(CByte(255), CByte(255), CByte(192))
        ExtraButton3.Font = New Drawing.Font(ResourceStrings.GetString11(), 9F)
        ExtraButton3.ForeColor = Color.Black
        ExtraButton3.Location = New Point(10, 51)
        ExtraButton3.Margin = New Padding(4, 4, 4, 4)
        ExtraButton3.Name = ResourceStrings.GetString199()
        ExtraButton3.Size = New Size(244, 28)
        ExtraButton3.TabIndex = 223
        ExtraButton3.Text = ResourceStrings.GetString200()
        ExtraButton3.UseVisualStyleBackColor = False
        ' 
        ' TextBox7
        ' 
        TextBox7.Font = New Drawing.Font(ResourceStrings.GetString11(), 9F)
        TextBox7.Location = New Point(406, 39)
        TextBox7.Margin = New Padding(4, 4, 4, 4)
        TextBox7.Name = ResourceStrings.GetString201()
        TextBox7.Size = New Size(114, 26)
        TextBox7.TabIndex = 241
        TextBox7.Text = ResourceStrings.GetString60()
        TextBox7.TextAlign = HorizontalAlignment.Right
        ' 
        ' Button19
        ' 
        Button19.BackColor = Color.FromArgb(CByte(255), CByte(255), CByte(192))
        Button19.Font = New Drawing.Font(ResourceStrings.GetString11(), 9F)
        Button19.ForeColor = Color.Black
        Button19.Location = New Point(11, 90)
        Button19.Margin = New Padding(4, 4, 4, 4)
        Button19.Name = ResourceStrings.GetString202()
        Button19.Size = New Size(244, 28)
        Button19.TabIndex = 221
        Button19.Text = ResourceStrings.GetString203()
        Button19.UseVisualStyleBackColor = False
        ' 
        ' TextBox8
        ' 
        TextBox8.Font = New Drawing.Font(ResourceStrings.GetString11(), 9F)
        TextBox8.Location = New Point(276, 39)
        TextBox8.Margin = New Padding(4, 4, 4, 4)
        TextBox8.Name = ResourceStrings.GetString204()
        TextBox8.Size = New Size(114, 26)
        TextBox8.TabIndex = 239
        TextBox8.Text = ResourceStrings.GetString58()
        TextBox8.TextAlign = HorizontalAlignment.Right
        ' 
        ' Button23
        ' 
        Button23.BackColor = Color.FromArgb(CByte(255), CByte(255), CByte(192))
        Button23.Font = New Drawing.Font(ResourceStrings.GetString11(), 9F)
        Button23.ForeColor = Color.Black
        Button23.Location = New Point(11, 218)
        Button23.Margin = New Padding(4, 4, 4, 4)
        Button23.Name = ResourceStrings.GetString205()
        Button23.Size = New Size(244, 28)
        Button23.TabIndex = 225
        Button23.Text = ResourceStrings.GetString206()
        Button23.UseVisualStyleBackColor = False
        ' 
        ' Label25
        ' 
        Label25.BackColor = Color.Black
        Label25.Font = New Drawing.Font(ResourceStrings.GetString11(), 9F)
        Label25.ForeColor = Color.White
        Label25.Location = New Point(11, 120)
        Label25.Margin = New Padding(4, 0, 4, 0)
        Label25.Name = ResourceStrings.GetString207()
        Label25.Size = New Size(244, 26)
        Label25.TabIndex = 244
        Label25.Text = ResourceStrings.GetString127()
        Label25.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' DateTimePicker1
        ' 
        DateTimePicker1.CustomFormat = ResourceStrings.GetString208()
        DateTimePicker1.Font = New Drawing.Font(ResourceStrings.GetString11(), 9F)
        DateTimePicker1.Format = DateTimePickerFormat.Custom
        DateTimePicker1.Location = New Point(276, 162)
        DateTimePicker1.Margin = New Padding(4, 4, 4, 4)
        DateTimePicker1.Name = ResourceStrings.GetString209()
        DateTimePicker1.Size = New Size(244, 26)
        DateTimePicker1.TabIndex = 235
        ' 
        ' BankComboBox
        ' 
        BankComboBox.Font = New Drawing.Font(ResourceStrings.GetString11(), 9F)
        BankComboBox.FormattingEnabled = True
        BankComboBox.Items.AddRange(New Object() {ResourceStrings.GetString57(), ResourceStrings.GetString58(), ResourceStrings.GetString59(), ResourceStrings.GetString60(), ResourceStrings.GetString61(), ResourceStrings.GetString114(), ResourceStrings.GetString115(), ResourceStrings.GetString116(), ResourceStrings.GetString117()})
        BankComboBox.Location = New Point(10, 154)
        BankComboBox.Margin = New Padding(4, 4, 4, 4)
        BankComboBox.Name = ResourceStrings.GetString210()
        BankComboBox.Size = New Size(244, 26)
        BankComboBox.TabIndex = 245
        BankComboBox.Text = ResourceStrings.GetString57()
        ' 
        ' TextBox6
        ' 
        TextBox6.Font = New Drawing.Font(ResourceStrings.GetString11(), 9F)
        TextBox6.Location = New Point(276, 284)
        TextBox6.Margin = New Padding(4, 4, 4, 4)
        TextBox6.Name = ResourceStrings.GetString211()
        TextBox6.Size = New Size(128, 26)
        TextBox6.TabIndex = 237
        TextBox6.Text = ResourceStrings.GetString58()
        TextBox6.TextAlign = HorizontalAlignment.Right
        ' 
        ' Button22
        ' 
        Button22.BackColor = Color.FromArgb(CByte(255), CByte(255), CByte(192))
        Button22.Font = New Drawing.Font(ResourceStrings.GetString11(), 9F)
        Button22.ForeColor = Color.Black
        Button22.Location = New Point(11, 182)
        Button22.Margin = New Padding(4, 4, 4, 4)
        Button22.Name = ResourceStrings.GetString212()
        Button22.Size = New Size(244, 28)
        Button22.TabIndex = 224
        Button22.Text = ResourceStrings.GetString213()
        Button22.UseVisualStyleBackColor = False
        ' 
        ' Label20
        ' 
        Label20.BackColor = Color.Black
        Label20.Font = New Drawing.Font(ResourceStrings.GetString11(), 9F)
        Label20.ForeColor = Color.White
        Label20.Location = New Point(276, 256)
        Label20.Margin = New Padding(4, 0, 4, 0)
        Label20.Name = ResourceStrings.GetString214()
        Label20.Size = New Size(244, 26)
        Label20.TabIndex = 242
        Label20.Text = ResourceStrings.GetString215()
        Label20.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' DateTimePicker2
        ' 
        DateTimePicker2.CustomFormat = ResourceStrings.GetString208()
        DateTimePicker2.Font = New Drawing.Font(ResourceStrings.GetString11(), 9F)
        DateTimePicker2.Format = DateTimePickerFormat.Custom
        DateTimePicker2.Location = New Point(276, 226)
        DateTimePicker2.Margin = New Padding(4, 4, 4, 4)
        DateTimePicker2.Name = ResourceStrings.GetString216()
        DateTimePicker2.Size = New Size(244, 26)
        DateTimePicker2.TabIndex = 236
        ' 
        ' Button24
        ' 
        Button24.BackColor = Color.FromArgb(CByte(255), CByte(255), CByte(192))
        Button24.Font = New Drawing.Font(ResourceStrings.GetString11(), 9F)
        Button24.ForeColor = Color.Black
        Button24.Location = New Point(11, 250)
        Button24.Margin = New Padding(4, 4, 4, 4)
        Button24.Name = ResourceStrings.GetString217()
        Button24.Size = New Size(244, 28)
        Button24.TabIndex = 227
        Button24.Text = ResourceStrings.GetString218()
        Button24.UseVisualStyleBackColor = False
        ' 
        ' Label12
        ' 
        Label12.BackColor = Color.Black
        Label12.Font = New Drawing.Font(ResourceStrings.GetString11(), 9F)
        Label12.ForeColor = Color.White
        Label12.Location = New Point(276, 131)
        Label12.Margin = New Padding(4, 0, 4, 0)
        Label12.Name = ResourceStrings.GetString219()
        Label12.Size = New Size(244, 28)
        Label12.TabIndex = 233
        Label12.Text = ResourceStrings.GetString220()
        Label12.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' Label11
        ' 
        Label11.BackColor = Color.Black
        Label11.Font = New Drawing.Font(ResourceStrings.GetString11(), 9F)
        Label11.ForeColor = Color.White
        Label11.Location = New Point(276, 196)
        Label11.Margin = New Padding(4, 0, 4, 0)
        Label11.Name = ResourceStrings.GetString221()
        Label11.Size = New Size(244, 28)
        Label11.TabIndex = 234
        Label11.Text = ResourceStrings.GetString222()
        Label11.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' Button60
        ' 
        Button60.BackColor = Color.FromArgb(CByte(255), CByte(255), CByte(192))
        Button60.Font = New Drawing.Font(ResourceStrings.GetString11(), 9F)
        Button60.ForeColor = Color.Black
        Button60.Location = New Point(11, 281)
        Button60.Margin = New Padding(4, 4, 4, 4)
        Button60.Name = ResourceStrings.GetString223()
        Button60.Size = New Size(244, 28)
        Button60.TabIndex = 229
        Button60.Text = ResourceStrings.GetString224()
        Button60.UseVisualStyleBackColor = False
        ' 
        ' Label18
        ' 
        Label18.BackColor = Color.Black
        Label18.Font = New Drawing.Font(ResourceStrings.GetString11(), 9F)
        Label18.ForeColor = Color.White
        Label18.Location = New Point(276, 71)
        Label18.Margin = New Padding(4, 0, 4, 0)
        Label18.Name = ResourceStrings.GetString225()
        Label18.Size = New Size(244, 28)
        Label18.TabIndex = 240
        Label18.Text = ResourceStrings.GetString226()
        Label18.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' ExtraLabel2
        ' 
        ExtraLabel2.BackColor = Color.Black
        ExtraLabel2.Font = New Drawing.Font(ResourceStrings.GetString11(), 9F)
        ExtraLabel2.ForeColor = Color.White
        ExtraLabel2.Location = New Point(272, 8)
        ExtraLabel2.Margin = New Padding(4, 0, 4, 0)
        ExtraLabel2.Name = ResourceStrings.GetString227()
        ExtraLabel2.Size = New Size(244, 28)
        ExtraLabel2.TabIndex = 238
        ExtraLabel2.Text = ResourceStrings.GetString228()
        ExtraLabel2.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' Button65
        ' 
        Button65.BackColor = Color.FromArgb(CByte(255), CByte(255), CByte(192))
        Button65.Font = New Drawing.Font(ResourceStrings.GetString11(), 9F)
        Button65.ForeColor = Color.Black
        Button65.Location = New Point(11, 312)
        Button65.Margin = New Padding(4, 4, 4, 4)
        Button65.Name = ResourceStrings.GetString229()
        Button65.Size = New Size(244, 28)
        Button65.TabIndex = 231
        Button65.Text = ResourceStrings.GetString230()
        Button65.UseVisualStyleBackColor = False
        ' 
        ' TabPage3
        ' 
        TabPage3.BackColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        TabPage3.Controls.Add(Button57)
        TabPage3.Controls.Add(Button55)
        TabPage3.Controls.Add(CodeTextBox)
        TabPage3.Controls.Add(Button48)
        TabPage3.Controls.Add(MersisTextBox)
        TabPage3.Controls.Add(Label32)
        TabPage3.Controls.Add(RegistryNumberTextBox)
        TabPage3.Controls.Add(Label31)
        TabPage3.Controls.Add(Button38)
        TabPage3.Controls.Add(ExtraTextBox2)
        TabPage3.Controls.Add(Label30)
        TabPage3.Controls.Add(TaxNumberTextBox)
        TabPage3.Controls.Add(Label29)
        TabPage3.Controls.Add(TaxOfficeTextBox)
        TabPage3.Controls.Add(Label28)
        TabPage3.Controls.Add(TitleTextBox5)
        TabPage3.Controls.Add(Label27)
        TabPage3.Controls.Add(TitleTextBox4)
        TabPage3.Controls.Add(Label26)
        TabPage3.Controls.Add(TitleTextBox3)
        TabPage3.Controls.Add(Label24)
        TabPage3.Controls.Add(TitleTextBox2)
        TabPage3.Controls.Add(TitleTextBox1)
        TabPage3.Controls.Add(Label16)
        TabPage3.Controls.Add(Label14)
        TabPage3.Controls.Add(Label9)
        TabPage3.Controls.Add(ReceiptLimitTextBox)
        TabPage3.ForeColor = SystemColors.ActiveCaptionText
        TabPage3.Location = New Point(4, 27)
        TabPage3.Margin = New Padding(4, 4, 4, 4)
        TabPage3.Name = ResourceStrings.GetString231()
        TabPage3.Size = New Size(536, 555)
        TabPage3.TabIndex = 5
        TabPage3.Text = ResourceStrings.GetString232()
        ' 
        ' Button57
        ' 
        Button57.Location = New Point(284, 9)
        Button57.Margin = New Padding(4, 4, 4, 4)
        Button57.Name = ResourceStrings.GetString233()
        Button57.Size = New Size(222, 28)
        Button57.TabIndex = 231
        Button57.Text = ResourceStrings.GetString234()
        Button57.UseVisualStyleBackColor = True
        ' 
        ' Button55
        ' 
        Button55.Location = New Point(262, 482)
        Button55.Margin = New Padding(4, 4, 4, 4)
        Button55.Name = ResourceStrings.GetString235()
        Button55.Size = New Size(244, 28)
        Button55.TabIndex = 230
        Button55.Text = ResourceStrings.GetString236()
        Button55.UseVisualStyleBackColor = True
        ' 
        ' CodeTextBox
        ' 
        CodeTextBox.BackColor = SystemColors.ButtonHighlight
        CodeTextBox.Font = New Drawing.Font(ResourceStrings.GetString11(), 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        CodeTextBox.ForeColor = Color.Black
        CodeTextBox.Location = New Point(16, 448)
        CodeTextBox.Margin = New Padding(4, 4, 4, 4)
        CodeTextBox.Name = ResourceStrings.GetString237()
        CodeTextBox.Size = New Size(489, 26)
        CodeTextBox.TabIndex = 229
        ' 
        ' Button48
        ' 
        Button48.Location = New Point(12, 412)
        Button48.Margin = New Padding(4, 4, 4, 4)
        Button48.Name = ResourceStrings.GetString238()
        Button48.Size = New Size(244, 28)
        Button48.TabIndex = 228
        Button48.Text = ResourceStrings.GetString239()
        Button48.UseVisualStyleBackColor = True
        ' 
        ' MersisTextBox
        ' 
        MersisTextBox.BackColor = SystemColors.ButtonHighlight
        MersisTextBox.Font = New Drawing.Font(ResourceStrings.GetString11(), 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        MersisTextBox.ForeColor = Color.Black
        MersisTextBox.Location = New Point(151, 351)
        MersisTextBox.Margin = New Padding(4, 4, 4, 4)
        MersisTextBox.Name = ResourceStrings.GetString240()
        MersisTextBox.Size = New Size(354, 26)
        MersisTextBox.TabIndex = 227
        ' 
        ' Label32
        ' 
        Label32.BackColor = Color.Black
        Label32.Font = New Drawing.Font(ResourceStrings.GetString11(), 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        Label32.ForeColor = Color.White
        Label32.Location = New Point(12, 350)
        Label32.Margin = New Padding(4, 0, 4, 0)
        Label32.Name = ResourceStrings.GetString241()
        Label32.Size = New Size(131, 28)
        Label32.TabIndex = 226
        Label32.Text = ResourceStrings.GetString242()
        Label32.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' RegistryNumberTextBox
        ' 
        RegistryNumberTextBox.BackColor = SystemColors.ButtonHighlight
        RegistryNumberTextBox.Font = New Drawing.Font(ResourceStrings.GetString11(), 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        RegistryNumberTextBox.ForeColor = Color.Black
        RegistryNumberTextBox.Location = New Point(151, 316)
        RegistryNumberTextBox.Margin = New Padding(4, 4, 4, 4)
        RegistryNumberTextBox.Name = ResourceStrings.GetString243()
        RegistryNumberTextBox.Size = New Size(354, 26)
        RegistryNumberTextBox.TabIndex = 225
        ' 
        ' Label31
        ' 
        Label31.BackColor = Color.Black
        Label31.Font = New Drawing.Font(ResourceStrings.GetString11(), 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        Label31.ForeColor = Color.White
        Label31.Location = New Point(12, 315)
        Label31.Margin = New Padding(4, 0, 4, 0)
        Label31.Name = ResourceStrings.GetString244()
        Label31.Size = New Size(131, 28)
        Label31.TabIndex = 224
        Label31.Text = ResourceStrings.GetString245()
        Label31.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' Button38
        ' 
        Button38.Location = New Point(262, 412)
        Button38.Margin = New Padding(4, 4, 4, 4)
        Button38.Name = ResourceStrings.GetString246()
        Button38.Size = New Size(244, 28)
        Button38.TabIndex = 174
        Button38.Text = ResourceStrings.GetString234()
        Button38.UseVisualStyleBackColor = True
        ' 
        ' ExtraTextBox2
        ' 
        ExtraTextBox2.BackColor = SystemColors.ButtonHighlight
        ExtraTextBox2.Font = New Drawing.Font(ResourceStrings.GetString11(), 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        ExtraTextBox2.ForeColor = Color.Black
        ExtraTextBox2.Location = New Point(151, 282)
        ExtraTextBox2.Margin = New Padding(4, 4, 4, 4)
        ExtraTextBox2.Name = ResourceStrings.GetString247()
        ExtraTextBox2.Size = New Size(354, 26)
        ExtraTextBox2.TabIndex = 173
        ' 
        ' Label30
        ' 
        Label30.BackColor = Color.Black
        Label30.Font = New Drawing.Font(ResourceStrings.GetString11(), 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        Label30.ForeColor = Color.White
        Label30.Location = New Point(12, 281)
        Label30.Margin = New Padding(4, 0, 4, 0)
        Label30.Name = ResourceStrings.GetString248()
        Label30.Size = New Size(131, 28)
        Label30.TabIndex = 172
        Label30.Text = ResourceStrings.GetString249()
        Label30.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' TaxNumberTextBox
        ' 
        TaxNumberTextBox.BackColor = SystemColors.ButtonHighlight
        TaxNumberTextBox.Font = New Drawing.Font(ResourceStrings.GetString11(), 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        TaxNumberTextBox.ForeColor = Color.Black
        TaxNumberTextBox.Location = New Point(151, 249)
        TaxNumberTextBox.Margin = New Padding(4, 4, 4, 4)
        TaxNumberTextBox.Name = ResourceStrings.GetString250()
        TaxNumberTextBox.Size = New Size(354, 26)
        TaxNumberTextBox.TabIndex = 171
        ' 
        ' Label29
        ' 
        Label29.BackColor = Color.Black
        Label29.Font = New Drawing.Font(ResourceStrings.GetString11(), 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        Label29.ForeColor = Color.White
        Label29.Location = New Point(12, 248)
        Label29.Margin = New Padding(4, 0, 4, 0)
        Label29.Name = ResourceStrings.GetString251()
        Label29.Size = New Size(131, 28)
        Label29.TabIndex = 170
        Label29.Text = ResourceStrings.GetString252()
        Label29.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' TaxOfficeTextBox
        ' 
        TaxOfficeTextBox.BackColor = SystemColors.ButtonHighlight
        TaxOfficeTextBox.Font = New Drawing.Font(ResourceStrings.GetString11(), 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        TaxOfficeTextBox.ForeColor = Color.Black
        TaxOfficeTextBox.Location = New Point(151, 215)
        TaxOfficeTextBox.Margin = New Padding(4, 4, 4, 4)
        TaxOfficeTextBox.Name = ResourceStrings.GetString253()
        TaxOfficeTextBox.Size = New Size(354, 26)
        TaxOfficeTextBox.TabIndex = 169
        ' 
        ' Label28
        ' 
        Label28.BackColor = Color.Black
        Label28.Font = New Drawing.Font(ResourceStrings.GetString11(), 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        Label28.ForeColor = Color.White
        Label28.Location = New Point(12, 212)
        Label28.Margin = New Padding(4, 0, 4, 0)
        Label28.Name = ResourceStrings.GetString254()
        Label28.Size = New Size(131, 28)
        Label28.TabIndex = 168
        Label28.Text = ResourceStrings.GetString255()
        Label28.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' TitleTextBox5
        ' 
        TitleTextBox5.BackColor = SystemColors.ButtonHighlight
        TitleTextBox5.Font = New Drawing.Font(ResourceStrings.GetString11(), 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        TitleTextBox5.ForeColor = Color.Black
        TitleTextBox5.Location = New Point(151, 180)
        TitleTextBox5.Margin = New Padding(4, 4, 4, 4)
        TitleTextBox5.Name = ResourceStrings.GetString256()
        TitleTextBox5.Size = New Size(354, 26)
        TitleTextBox5.TabIndex = 167
        ' 
        ' Label27
        ' 
        Label27.BackColor = Color.Black
        Label27.Font = New Drawing.Font(ResourceStrings.GetString11(), 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        Label27.ForeColor = Color.White
        Label27.Location = New Point(12, 179)
        Label27.Margin = New Padding(4, 0, 4, 0)
        Label27.Name = ResourceStrings.GetString257()
        Label27.Size = New Size(131, 28)
        Label27.TabIndex = 166
        Label27.Text = ResourceStrings.GetString258()
        Label27.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' TitleTextBox4
        ' 
        TitleTextBox4.BackColor = SystemColors.ButtonHighlight
        TitleTextBox4.Font = New Drawing.Font(ResourceStrings.GetString11(), 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        TitleTextBox4.ForeColor = Color.Black
        TitleTextBox4.Location = New Point(151, 146)
        TitleTextBox4.Margin = New Padding(4, 4, 4, 4)
        TitleTextBox4.Name = ResourceStrings.GetString259()
        TitleTextBox4.Size = New Size(354, 26)
        TitleTextBox4.TabIndex = 165
        ' 
        ' Label26
        ' 
        Label26.BackColor = Color.Black
        Label26.Font = New Drawing.Font(ResourceStrings.GetString11(), 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        Label26.ForeColor = Color.White
        Label26.Location = New Point(12, 145)
        Label26.Margin = New Padding(4, 0, 4, 0)
        Label26.Name = ResourceStrings.GetString260()
        Label26.Size = New Size(131, 28)
        Label26.TabIndex = 164
        Label26.Text = ResourceStrings.GetString261()
        Label26.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' TitleTextBox3
        ' 
        TitleTextBox3.BackColor = SystemColors.ButtonHighlight
        TitleTextBox3.Font = New Drawing.Font(ResourceStrings.GetString11(), 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        TitleTextBox3.ForeColor = Color.Black
        TitleTextBox3.Location = New Point(151, 112)
        TitleTextBox3.Margin = New Padding(4, 4, 4, 4)
        TitleTextBox3.Name = ResourceStrings.GetString262()
        TitleTextBox3.Size = New Size(354, 26)
        TitleTextBox3.TabIndex = 163
        ' 
        ' Label24
        ' 
        Label24.BackColor = Color.Black
        Label24.Font = New Drawing.Font(ResourceStrings.GetString11(), 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        Label24.ForeColor = Color.White
        Label24.Location = New Point(12, 110)
        Label24.Margin = New Padding(4, 0, 4, 0)
        Label24.Name = ResourceStrings.GetString263()
        Label24.Size = New Size(131, 28)
        Label24.TabIndex = 162
        Label24.Text = ResourceStrings.GetString264()
        Label24.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' TitleTextBox2
        ' 
        TitleTextBox2.BackColor = SystemColors.ButtonHighlight
        TitleTextBox2.Font = New Drawing.Font(ResourceStrings.GetString11(), 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        TitleTextBox2.ForeColor = Color.Black
        TitleTextBox2.Location = New Point(151, 78)
        TitleTextBox2.Margin = New Padding(4, 4, 4, 4)
        TitleTextBox2.Name = ResourceStrings.GetString265()
        TitleTextBox2.Size = New Size(354, 26)
        TitleTextBox2.TabIndex = 161
        ' 
        ' TitleTextBox1
        ' 
        TitleTextBox1.BackColor = SystemColors.ButtonHighlight
        TitleTextBox1.Font = New Drawing.Font(ResourceStrings.GetString11(), 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        TitleTextBox1.ForeColor = Color.Black
        TitleTextBox1.Location = New Point(151, 44)
        TitleTextBox1.Margin = New Padding(4, 4, 4, 4)
        TitleTextBox1.Name = ResourceStrings.GetString266()
        TitleTextBox1.Size = New Size(354, 26)
        TitleTextBox1.TabIndex = 160
        ' 
        ' Label16
        ' 
        Label16.BackColor = Color.Black
        Label16.Font = New Drawing.Font(ResourceStrings.GetString11(), 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        Label16.ForeColor = Color.White
        Label16.Location = New Point(12, 76)
        Label16.Margin = New Padding(4, 0, 4, 0)
        Label16.Name = ResourceStrings.GetString267()
        Label16.Size = New Size(131, 28)
        Label16.TabIndex = 159
        Label16.Text = ResourceStrings.GetString268()
        Label16.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' Label14
        ' 
        Label14.BackColor = Color.Black
        Label14.Font = New Drawing.Font(ResourceStrings.GetString11(), 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        Label14.ForeColor = Color.White
        Label14.Location = New Point(12, 44)
        Label14.Margin = New Padding(4, 0, 4, 0)
        Label14.Name = ResourceStrings.GetString269()
        Label14.Size = New Size(131, 28)
        Label14.TabIndex = 158
        Label14.Text = ResourceStrings.GetString270()
        Label14.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' Label9
        ' 
        Label9.BackColor = Color.Black
        Label9.Font = New Drawing.Font(ResourceStrings.GetString11(), 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        Label9.ForeColor = Color.White
        Label9.Location = New Point(12, 8)
        Label9.Margin = New Padding(4, 0, 4, 0)
        Label9.Name = ResourceStrings.GetString271()
        Label9.Size = New Size(131, 28)
        Label9.TabIndex = 156
        Label9.Text = ResourceStrings.GetString272()
        Label9.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' ReceiptLimitTextBox
        ' 
        ReceiptLimitTextBox.BackColor = SystemColors.ButtonHighlight
        ReceiptLimitTextBox.Font = New Drawing.Font(ResourceStrings.GetString11(), 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        ReceiptLimitTextBox.ForeColor = Color.Black
        ReceiptLimitTextBox.Location = New Point(151, 9)
        ReceiptLimitTextBox.Margin = New Padding(4, 4, 4, 4)
        ReceiptLimitTextBox.Name = ResourceStrings.GetString273()
        ReceiptLimitTextBox.Size = New Size(124, 26)
        ReceiptLimitTextBox.TabIndex = 157
        ReceiptLimitTextBox.Text = ResourceStrings.GetString274()
        ReceiptLimitTextBox.TextAlign = HorizontalAlignment.Right
        ' 
        ' TabPage4
        ' 
        TabPage4.BackColor = SystemColors.Control
        TabPage4.Controls.Add(Button61)
        TabPage4.Controls.Add(Dep12CheckBox)
        TabPage4.Controls.Add(Dep12TextBox)
        TabPage4.Controls.Add(Dep12ComboBox)
        TabPage4.Controls.Add(Dep11CheckBox)
        TabPage4.Controls.Add(Dep11TextBox)
        TabPage4.Controls.Add(Dep11ComboBox)
        TabPage4.Controls.Add(Dep10CheckBox)
        TabPage4.Controls.Add(Dep10TextBox)
        TabPage4.Controls.Add(Dep10ComboBox)
        TabPage4.Controls.Add(Dep9CheckBox)
        TabPage4.Controls.Add(Dep9TextBox)
        TabPage4.Controls.Add(Dep9ComboBox)
        TabPage4.Controls.Add(Dep8CheckBox)
        TabPage4.Controls.Add(Dep7CheckBox)
        TabPage4.Controls.Add(Dep6CheckBox)
        TabPage4.Controls.Add(Dep5CheckBox)
        TabPage4.Controls.Add(Dep4CheckBox)
        TabPage4.Controls.Add(Dep3CheckBox)
        TabPage4.Controls.Add(Dep2CheckBox)
        TabPage4.Controls.Add(Dep1CheckBox)
        TabPage4.Controls.Add(Label33)
        TabPage4.Controls.Add(Label36)
        TabPage4.Controls.Add(Label35)
        TabPage4.Controls.Add(DepSaveButton)
        TabPage4.Controls.Add(Dep8TextBox)
        TabPage4.Controls.Add(Dep8ComboBox)
        TabPage4.Controls.Add(Dep7TextBox)
        TabPage4.Controls.Add(Dep7ComboBox)
        TabPage4.Controls.Add(Dep6TextBox)
        TabPage4.Controls.Add(Dep6ComboBox)
        TabPage4.Controls.Add(Dep5TextBox)
        TabPage4.Controls.Add(Dep5ComboBox)
        TabPage4.Controls.Add(Dep4TextBox)
        TabPage4.Controls.Add(Dep4ComboBox)
        TabPage4.Controls.Add(Dep3TextBox)
        TabPage4.Controls.Add(Dep3ComboBox)
        TabPage4.Controls.Add(Dep2TextBox)
        TabPage4.Controls.Add(Dep2ComboBox)
        TabPage4.Controls.Add(Dep1ComboBox)
        TabPage4.Controls.Add(Dep1TextBox)
        TabPage4.Location = New Point(4, 27)
        TabPage4.Margin = New Padding(4, 4, 4, 4)
        TabPage4.Name = ResourceStrings.GetString275()
        TabPage4.Size = New Size(536, 555)
        TabPage4.TabIndex = 6
        TabPage4.Text = ResourceStrings.GetString276()
        ' 
        ' Button61
        ' 
        Button61.ForeColor = Color.Black
        Button61.Location = New Point(131, 459)
        Button61.Margin = New Padding(4, 4, 4, 4)
        Button61.Name = ResourceStrings.GetString277()
        Button61.Size = New Size(112, 42)
        Button61.TabIndex = 180
        Button61.Text = ResourceStrings.GetString278()
        Button61.UseVisualStyleBackColor = True
        ' 
        ' Dep12CheckBox
        ' 
        Dep12CheckBox.ForeColor = Color.Black
        Dep12CheckBox.Location = New Point(375, 416)
        Dep12CheckBox.Margin = New Padding(4, 4, 4, 4)
        Dep12CheckBox.Name = ResourceStrings.GetString279()
        Dep12CheckBox.Size = New Size(110, 25)
        Dep12CheckBox.TabIndex = 179
        Dep12CheckBox.Text = ResourceStrings.GetString280()
        Dep12CheckBox.UseVisualStyleBackColor = True
        ' 
        ' Dep12TextBox
        ' 
        Dep12TextBox.Location = New Point(21, 412)
        Dep12TextBox.Margin = New Padding(4, 4, 4, 4)
        Dep12TextBox.Name = ResourceStrings.GetString281()
        Dep12TextBox.Size = New Size(220, 26)
        Dep12TextBox.TabIndex = 178
        ' 
        ' Dep12ComboBox
        ' 
        Dep12ComboBox.FormattingEnabled = True
        Dep12ComboBox.Location = New Point(250, 415)
        Dep12ComboBox.Margin = New Padding(4, 4, 4, 4)
        Dep12ComboBox.Name = ResourceStrings.GetString282()
        Dep12ComboBox.Size = New Size(113, 26)
        Dep12ComboBox.TabIndex = 177
        ' 
        ' Dep11CheckBox
        ' 
        Dep11CheckBox.ForeColor = Color.Black
        Dep11CheckBox.Location = New Point(375, 382)
        Dep11CheckBox.Margin = New Padding(4, 4, 4, 4)
        Dep11CheckBox.Name = ResourceStrings.GetString283()
        Dep11CheckBox.Size = New Size(110, 25)
        Dep11CheckBox.TabIndex = 176
        Dep11CheckBox.Text = ResourceStrings.GetString280()
        Dep11CheckBox.UseVisualStyleBackColor = True
        ' 
        ' Dep11TextBox
        ' 
        Dep11TextBox.Location = New Point(21, 379)
        Dep11TextBox.Margin = New Padding(4, 4, 4, 4)
        Dep11TextBox.Name = ResourceStrings.GetString284()
        Dep11TextBox.Size = New Size(220, 26)
        Dep11TextBox.TabIndex = 175
        ' 
        ' Dep11ComboBox
        ' 
        Dep11ComboBox.FormattingEnabled = True
        Dep11ComboBox.Location = New Point(250, 380)
        Dep11ComboBox.Margin = New Padding(4, 4, 4, 4)
        Dep11ComboBox.Name = ResourceStrings.GetString285()
        Dep11ComboBox.Size = New Size(113, 26)
        Dep11ComboBox.TabIndex = 174
        ' 
        ' Dep10CheckBox
        ' 
        Dep10CheckBox.ForeColor = Color.Black
        Dep10CheckBox.Location = New Point(376, 349)
        Dep10CheckBox.Margin = New Padding(4, 4, 4, 4)
        Dep10CheckBox.Name = ResourceStrings.GetString286()
        Dep10CheckBox.Size = New Size(110, 25)
        Dep10CheckBox.TabIndex = 173
        Dep10CheckBox.Text = ResourceStrings.GetString280()
        Dep10CheckBox.UseVisualStyleBackColor = True
        ' 
        ' Dep10TextBox
        ' 
        Dep10TextBox.Location = New Point(22, 345)
        Dep10TextBox.Margin = New Padding(4, 4, 4, 4)
        Dep10TextBox.Name = ResourceStrings.GetString287()
        Dep10TextBox.Size = New Size(220, 26)
        Dep10TextBox.TabIndex = 172
        ' 
        ' Dep10ComboBox
        ' 
        Dep10ComboBox.FormattingEnabled = True
        Dep10ComboBox.Location = New Point(251, 346)
        Dep10ComboBox.Margin = New Padding(4, 4, 4, 4)
        Dep10ComboBox.Name = ResourceStrings.GetString288()
        Dep10ComboBox.Size = New Size(113, 26)
        Dep10ComboBox.TabIndex = 171
        ' 
        ' Dep9CheckBox
        ' 
        Dep9CheckBox.ForeColor = Color.Black
        Dep9CheckBox.Location = New Point(376, 315)
        Dep9CheckBox.Margin = New Padding(4, 4, 4, 4)
        Dep9CheckBox.Name = ResourceStrings.GetString289()
        Dep9CheckBox.Size = New Size(110, 25)
        Dep9CheckBox.TabIndex = 170
        Dep9CheckBox.Text = ResourceStrings.GetString280()
        Dep9CheckBox.UseVisualStyleBackColor = True
        ' 
        ' Dep9TextBox
        ' 
        Dep9TextBox.Location = New Point(22, 310)
        Dep9TextBox.Margin = New Padding(4, 4, 4, 4)
        Dep9TextBox.Name = ResourceStrings.GetString290()
        Dep9TextBox.Size = New Size(220, 26)
        Dep9TextBox.TabIndex = 169
        ' 
        ' Dep9ComboBox
        ' 
        Dep9ComboBox.FormattingEnabled = True
        Dep9ComboBox.Location = New Point(251, 312)
        Dep9ComboBox.Margin = New Padding(4, 4, 4, 4)
        Dep9ComboBox.Name = ResourceStrings.GetString291()
        Dep9ComboBox.Size = New Size(113, 26)
        Dep9ComboBox.TabIndex = 168
        ' 
        ' Dep8CheckBox
        ' 
        Dep8CheckBox.ForeColor = Color.Black
        Dep8CheckBox.Location = New Point(376, 280)
        Dep8CheckBox.Margin = New Padding(4, 4, 4, 4)
        Dep8CheckBox.Name = ResourceStrings.GetString292()
        Dep8CheckBox.Size = New Size(110, 25)
        Dep8CheckBox.TabIndex = 167
        Dep8CheckBox.Text = ResourceStrings.GetString280()
        Dep8CheckBox.UseVisualStyleBackColor = True
        ' 
        ' Dep7CheckBox
        ' 
        Dep7CheckBox.ForeColor = Color.Black
        Dep7CheckBox.Location = New Point(376, 246)
        Dep7CheckBox.Margin = New Padding(4, 4, 4, 4)
        Dep7CheckBox.Name = ResourceStrings.GetString293()
        Dep7CheckBox.Size = New Size(110, 25)
        Dep7CheckBox.TabIndex = 166
        Dep7CheckBox.Text = ResourceStrings.GetString280()
        Dep7CheckBox.UseVisualStyleBackColor = True
        ' 
        ' Dep6CheckBox
        ' 
        Dep6CheckBox.ForeColor = Color.Black
        Dep6CheckBox.Location = New Point(376, 212)
        Dep6CheckBox.Margin = New Padding(4, 4, 4, 4)
        Dep6CheckBox.Name = ResourceStrings.GetString294()
        Dep6CheckBox.Size = New Size(110, 25)
        Dep6CheckBox.TabIndex = 165
        Dep6CheckBox.Text = ResourceStrings.GetString280()
        Dep6CheckBox.UseVisualStyleBackColor = True
        ' 
        ' Dep5CheckBox
        ' 
        Dep5CheckBox.ForeColor = Color.Black
        Dep5CheckBox.Location = New Point(376, 180)
        Dep5CheckBox.Margin = New Padding(4, 4, 4, 4)
        Dep5CheckBox.Name = ResourceStrings.GetString295()
        Dep5CheckBox.Size = New Size(110, 25)
        Dep5CheckBox.TabIndex = 164
        Dep5CheckBox.Text = ResourceStrings.GetString280()
        Dep5CheckBox.UseVisualStyleBackColor = True
        ' 
        ' Dep4CheckBox
        ' 
        Dep4CheckBox.ForeColor = Color.Black
        Dep4CheckBox.Location = New Point(376, 148)
        Dep4CheckBox.Margin = New Padding(4, 4, 4, 4)
        Dep4CheckBox.Name = ResourceStrings.GetString296()
        Dep4CheckBox.Size = New Size(110, 25)
        Dep4CheckBox.TabIndex = 163
        Dep4CheckBox.Text = ResourceStrings.GetString280()
        Dep4CheckBox.UseVisualStyleBackColor = True
        ' 
        ' Dep3CheckBox
        ' 
        Dep3CheckBox.ForeColor = Color.Black
        Dep3CheckBox.Location = New Point(376, 115)
        Dep3CheckBox.Margin = New Padding(4, 4, 4, 4)
        Dep3CheckBox.Name = ResourceStrings.GetString297()
        Dep3CheckBox.Size = New Size(110, 25)
        Dep3CheckBox.TabIndex = 162
        Dep3CheckBox.Text = ResourceStrings.GetString280()
        Dep3CheckBox.UseVisualStyleBackColor = True
        ' 
        ' Dep2CheckBox
        ' 
        Dep2CheckBox.ForeColor = Color.Black
        Dep2CheckBox.Location = New Point(376, 80)
        Dep2CheckBox.Margin = New Padding(4, 4, 4, 4)
        Dep2CheckBox.Name = ResourceStrings.GetString298()
        Dep2CheckBox.Size = New Size(110, 25)
        Dep2CheckBox.TabIndex = 161
        Dep2CheckBox.Text = ResourceStrings.GetString280()
        Dep2CheckBox.UseVisualStyleBackColor = True
        ' 
        ' Dep1CheckBox
        ' 
        Dep1CheckBox.ForeColor = Color.Black
        Dep1CheckBox.Location = New Point(376, 49)
        Dep1CheckBox.Margin = New Padding(4, 4, 4, 4)
        Dep1CheckBox.Name = ResourceStrings.GetString299()
        Dep1CheckBox.Size = New Size(110, 25)
        Dep1CheckBox.TabIndex = 160
        Dep1CheckBox.Text = ResourceStrings.GetString280()
        Dep1CheckBox.UseVisualStyleBackColor = True
        ' 
        ' Label33
        ' 
        Label33.BackColor = Color.Black
        Label33.Font = New Drawing.Font(ResourceStrings.GetString11(), 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        Label33.ForeColor = Color.White
        Label33.Location = New Point(372, 15)
        Label33.Margin = New Padding(4, 0, 4, 0)
        Label33.Name = ResourceStrings.GetString300()
        Label33.Size = New Size(114, 28)
        Label33.TabIndex = 159
        Label33.Text = ResourceStrings.GetString301()
        Label33.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' Label36
        ' 
        Label36.BackColor = Color.Black
        Label36.Font = New Drawing.Font(ResourceStrings.GetString11(), 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        Label36.ForeColor = Color.White
        Label36.Location = New Point(251, 15)
        Label36.Margin = New Padding(4, 0, 4, 0)
        Label36.Name = ResourceStrings.GetString302()
        Label36.Size = New Size(114, 28)
        Label36.TabIndex = 158
        Label36.Text = ResourceStrings.GetString303()
        Label36.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' Label35
        ' 
        Label35.BackColor = Color.Black
        Label35.Font = New Drawing.Font(ResourceStrings.GetString11(), 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        Label35.ForeColor = Color.White
        Label35.Location = New Point(19, 15)
        Label35.Margin = New Padding(4, 0, 4, 0)
        Label35.Name = ResourceStrings.GetString304()
        Label35.Size = New Size(225, 28)
        Label35.TabIndex = 157
        Label35.Text = ResourceStrings.GetString305()
        Label35.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' DepSaveButton
        ' 
        DepSaveButton.ForeColor = Color.Black
        DepSaveButton.Location = New Point(251, 459)
        DepSaveButton.Margin = New Padding(4, 4, 4, 4)
        DepSaveButton.Name = ResourceStrings.GetString306()
        DepSaveButton.Size = New Size(112, 42)
        DepSaveButton.TabIndex = 126
        DepSaveButton.Text = ResourceStrings.GetString307()
        DepSaveButton.UseVisualStyleBackColor = True
        ' 
        ' Dep8TextBox
        ' 
        Dep8TextBox.Location = New Point(22, 275)
        Dep8TextBox.Margin = New Padding(4, 4, 4, 4)
        Dep8TextBox.Name = ResourceStrings.GetString308()
        Dep8TextBox.Size = New Size(220, 26)
        Dep8TextBox.TabIndex = 123
        ' 
        ' Dep8ComboBox
        ' 
        Dep8ComboBox.FormattingEnabled = True
        Dep8ComboBox.Location = New Point(251, 276)
        Dep8ComboBox.Margin = New Padding(4, 4, 4, 4)
        Dep8ComboBox.Name = ResourceStrings.GetString309()
        Dep8ComboBox.Size = New Size(113, 26)
        Dep8ComboBox.TabIndex = 122
        ' 
        ' Dep7TextBox
        ' 
        Dep7TextBox.Location = New Point(22, 242)
        Dep7TextBox.Margin = New Padding(4, 4, 4, 4)
        Dep7TextBox.Name = ResourceStrings.GetString310()
        Dep7TextBox.Size = New Size(220, 26)
        Dep7TextBox.TabIndex = 121
        ' 
        ' Dep7ComboBox
        ' 
        Dep7ComboBox.FormattingEnabled = True
        Dep7ComboBox.Location = New Point(251, 244)
        Dep7ComboBox.Margin = New Padding(4, 4, 4, 4)
        Dep7ComboBox.Name = ResourceStrings.GetString311()
        Dep7ComboBox.Size = New Size(113, 26)
        Dep7ComboBox.TabIndex = 120
        ' 
        ' Dep6TextBox
        ' 
        Dep6TextBox.Location = New Point(22, 210)
        Dep6TextBox.Margin = New Padding(4, 4, 4, 4)
        Dep6TextBox.Name = ResourceStrings.GetString312()
        Dep6TextBox.Size = New Size(220, 26)
        Dep6TextBox.TabIndex = 119
        ' 
        ' Dep6ComboBox
        ' 
        Dep6ComboBox.FormattingEnabled = True
        Dep6ComboBox.Location = New Point(251, 211)
        Dep6ComboBox.Margin = New Padding(4, 4, 4, 4)
        Dep6ComboBox.Name = ResourceStrings.GetString313()
        Dep6ComboBox.Size = New Size(113, 26)
        Dep6ComboBox.TabIndex = 118
        ' 
        ' Dep5TextBox
        ' 
        Dep5TextBox.Location = New Point(22, 178)
        Dep5TextBox.Margin = New Padding(4, 4, 4, 4)
        Dep5TextBox.Name = ResourceStrings.GetString314()
        Dep5TextBox.Size = New Size(220, 26)
        Dep5TextBox.TabIndex = 117
        ' 
        ' Dep5ComboBox
        ' 
        Dep5ComboBox.FormattingEnabled = True
        Dep5ComboBox.Location = New Point(251, 178)
        Dep5ComboBox.Margin = New Padding(4, 4, 4, 4)
        Dep5ComboBox.Name = ResourceStrings.GetString315()
        Dep5ComboBox.Size = New Size(113, 26)
        Dep5ComboBox.TabIndex = 116
        ' 
        ' Dep4TextBox
        ' 
        Dep4TextBox.Location = New Point(22, 144)
        Dep4TextBox.Margin = New Padding(4, 4, 4, 4)
        Dep4TextBox.Name = ResourceStrings.GetString316()
        Dep4TextBox.Size = New Size(220, 26)
        Dep4TextBox.TabIndex = 115
        ' 
        ' Dep4ComboBox
        ' 
        Dep4ComboBox.FormattingEnabled = True
        Dep4ComboBox.Location = New Point(251, 145)
        Dep4ComboBox.Margin = New Padding(4, 4, 4, 4)
        Dep4ComboBox.Name = ResourceStrings.GetString317()
        Dep4ComboBox.Size = New Size(113, 26)
        Dep4ComboBox.TabIndex = 114
        ' 
        ' Dep3TextBox
        ' 
        Dep3TextBox.Location = New Point(22, 110)
        Dep3TextBox.Margin = New Padding(4, 4, 4, 4)
        Dep3TextBox.Name = ResourceStrings.GetString318()
        Dep3TextBox.Size = New Size(220, 26)
        Dep3TextBox.TabIndex = 113
        ' 
        ' Dep3ComboBox
        ' 
        Dep3ComboBox.FormattingEnabled = True
        Dep3ComboBox.Location = New Point(251, 112)
        Dep3ComboBox.Margin = New Padding(4, 4, 4, 4)
        Dep3ComboBox.Name = ResourceStrings.GetString319()
        Dep3ComboBox.Size = New Size(113, 26)
        Dep3ComboBox.TabIndex = 112
        ' 
        ' Dep2TextBox
        ' 
        Dep2TextBox.Location = New Point(22, 78)
        Dep2TextBox.Margin = New Padding(4, 4, 4, 4)
        Dep2TextBox.Name = ResourceStrings.GetString320()
        Dep2TextBox.Size = New Size(220, 26)
        Dep2TextBox.TabIndex = 111
        ' 
        ' Dep2ComboBox
        ' 
        Dep2ComboBox.FormattingEnabled = True
        Dep2ComboBox.Location = New Point(251, 80)
        Dep2ComboBox.Margin = New Padding(4, 4, 4, 4)
        Dep2ComboBox.Name = ResourceStrings.GetString321()
        Dep2ComboBox.Size = New Size(113, 26)
        Dep2ComboBox.TabIndex = 110
        ' 
        ' Dep1ComboBox
        ' 
        Dep1ComboBox.FormattingEnabled = True
        Dep1ComboBox.Location = New Point(251, 46)
        Dep1ComboBox.Margin = New Padding(4, 4, 4, 4)
        Dep1ComboBox.Name = ResourceStrings.GetString322()
        Dep1ComboBox.Size = New Size(113, 26)
        Dep1ComboBox.TabIndex = 109
        ' 
        ' Dep1TextBox
        ' 
        Dep1TextBox.Location = New Point(21, 46)
        Dep1TextBox.Margin = New Padding(4, 4, 4, 4)
        Dep1TextBox.Name = ResourceStrings.GetString323()
        Dep1TextBox.Size = New Size(222, 26)
        Dep1TextBox.TabIndex = 108
        ' 
        ' TabPage6
        ' 
        TabPage6.BackColor = SystemColors.Control
        TabPage6.Controls.Add(Button46)
        TabPage6.Controls.Add(Button56)
        TabPage6.Controls.Add(Button45)
        TabPage6.Controls.Add(Button44)
        TabPage6.Controls.Add(Label41)
        TabPage6.Controls.Add(Label40)
        TabPage6.Controls.Add(Label39)
        TabPage6.Controls.Add(Label38)
        TabPage6.Controls.Add(Label37)
        TabPage6.Controls.Add(Label34)
        TabPage6.Controls.Add(OkcMessage3Box)
        TabPage6.Controls.Add(OkcMessage2Box)
        TabPage6.Controls.Add(OkcMessage1Box)
        TabPage6.Controls.Add(GbpAmountBox)
        TabPage6.Controls.Add(EurAmountBox)
        TabPage6.Controls.Add(UsdAmountBox)
        TabPage6.Location = New Point(4, 27)
        TabPage6.Margin = New Padding(4, 4, 4, 4)
        TabPage6.Name = ResourceStrings.GetString324()
        TabPage6.Padding = New Padding(4, 4, 4, 4)
        TabPage6.Size = New Size(536, 555)
        TabPage6.TabIndex = 7
        TabPage6.Text = ResourceStrings.GetString325()
        ' 
        ' Button46
        ' 
        Button46.ForeColor = Color.Black
        Button46.Location = New Point(369, 175)
        Button46.Margin = New Padding(4, 4, 4, 4)
        Button46.Name = ResourceStrings.GetString326()
        Button46.Size = New Size(125, 28)
        Button46.TabIndex = 15
        Button46.Text = ResourceStrings.GetString327()
        Button46.UseVisualStyleBackColor = True
        ' 
        ' Button56
        ' 
        Button56.ForeColor = Color.Black
        Button56.Location = New Point(276, 12)
        Button56.Margin = New Padding(4, 4, 4, 4)
        Button56.Name = ResourceStrings.GetString328()
        Button56.Size = New Size(85, 90)
        Button56.TabIndex = 14
        Button56.Text = ResourceStrings.GetString329()
        Button56.UseVisualStyleBackColor = True
        ' 
        ' Button45
        ' 
        Button45.ForeColor = Color.Black
        Button45.Location = New Point(369, 140)
        Button45.Margin = New Padding(4, 4, 4, 4)
        Button45.Name = ResourceStrings.GetString330()
        Button45.Size = New Size(125, 28)
        Button45.TabIndex = 13
        Button45.Text = ResourceStrings.GetString331()
        Button45.UseVisualStyleBackColor = True
        ' 
        ' Button44
        ' 
        Button44.ForeColor = Color.Black
        Button44.Location = New Point(369, 12)
        Button44.Margin = New Padding(4, 4, 4, 4)
        Button44.Name = ResourceStrings.GetString332()
        Button44.Size = New Size(125, 90)
        Button44.TabIndex = 12
        Button44.Text = ResourceStrings.GetString331()
        Button44.UseVisualStyleBackColor = True
        ' 
        ' Label41
        ' 
        Label41.AutoSize = True
        Label41.ForeColor = Color.Black
        Label41.Location = New Point(25, 212)
        Label41.Margin = New Padding(4, 0, 4, 0)
        Label41.Name = ResourceStrings.GetString333()
        Label41.Size = New Size(64, 18)
        Label41.TabIndex = 11
        Label41.Text = ResourceStrings.GetString334()
        ' 
        ' Label40
        ' 
        Label40.AutoSize = True
        Label40.ForeColor = Color.Black
        Label40.Location = New Point(25, 178)
        Label40.Margin = New Padding(4, 0, 4, 0)
        Label40.Name = ResourceStrings.GetString335()
        Label40.Size = New Size(64, 18)
        Label40.TabIndex = 10
        Label40.Text = ResourceStrings.GetString336()
        ' 
        ' Label39
        ' 
        Label39.AutoSize = True
        Label39.ForeColor = Color.Black
        Label39.Location = New Point(25, 144)
        Label39.Margin = New Padding(4, 0, 4, 0)
        Label39.Name = ResourceStrings.GetString337()
        Label39.Size = New Size(64, 18)
        Label39.TabIndex = 9
        Label39.Text = ResourceStrings.GetString338()
        ' 
        ' Label38
        ' 
        Label38.AutoSize = True
        Label38.ForeColor = Color.Black
        Label38.Location = New Point(25, 80)
        Label38.Margin = New Padding(4, 0, 4, 0)
        Label38.Name = ResourceStrings.GetString339()
        Label38.Size = New Size(68, 18)
        Label38.TabIndex = 8
        Label38.Text = ResourceStrings.GetString340()
        ' 
        ' Label37
        ' 
        Label37.AutoSize = True
        Label37.ForeColor = Color.Black
        Label37.Location = New Point(25, 45)
        Label37.Margin = New Padding(4, 0, 4, 0)
        Label37.Name = ResourceStrings.GetString341()
        Label37.Size = New Size(68, 18)
        Label37.TabIndex = 7
        Label37.Text = ResourceStrings.GetString342()
        ' 
        ' Label34
        ' 
        Label34.AutoSize = True
        Label34.ForeColor = Color.Black
        Label34.Location = New Point(25, 11)
        Label34.Margin = New Padding(4, 0, 4, 0)
        Label34.Name = ResourceStrings.GetString343()
        Label34.Size = New Size(69, 18)
        Label34.TabIndex = 6
        Label34.Text = ResourceStrings.GetString344()
        ' 
        ' OkcMessage3Box
        ' 
        OkcMessage3Box.Location = New Point(121, 208)
        OkcMessage3Box.Margin = New Padding(4, 4, 4, 4)
        OkcMessage3Box.Name = ResourceStrings.GetString345()
        OkcMessage3Box.Size = New Size(225, 26)
        OkcMessage3Box.TabIndex = 5
        ' 
        ' OkcMessage2Box
        ' 
        OkcMessage2Box.Location = New Point(121, 174)
        OkcMessage2Box.Margin = New Padding(4, 4, 4, 4)
        OkcMessage2Box.Name = ResourceStrings.GetString346()
        OkcMessage2Box.Size = New Size(225, 26)
        OkcMessage2Box.TabIndex = 4
        ' 
        ' OkcMessage1Box
        ' 
        OkcMessage1Box.Location = New Point(121, 140)
        OkcMessage1Box.Margin = New Padding(4, 4, 4, 4)
        OkcMessage1Box.Name = ResourceStrings.GetString347()
        OkcMessage1Box.Size = New Size(225, 26)
        OkcMessage1Box.TabIndex = 3
        ' 
        ' GbpAmountBox
        ' 
        GbpAmountBox.Location = New Point(121, 75)
        GbpAmountBox.Margin = New Padding(4, 4, 4, 4)
        GbpAmountBox.Name = ResourceStrings.GetString348()
        GbpAmountBox.Size = New Size(129, 26)
        GbpAmountBox.TabIndex = 2
        GbpAmountBox.Text = ResourceStrings.GetString349()
        ' 
        ' EurAmountBox
        ' 
        EurAmountBox.Location = New Point(121, 41)
        EurAmountBox.Margin = New Padding(4, 4, 4, 4)
        EurAmountBox.Name = ResourceStrings.GetString350()
        EurAmountBox.Size = New Size(129, 26)
        EurAmountBox.TabIndex = 1
        EurAmountBox.Text = ResourceStrings.GetString351()
        ' 
        ' UsdAmountBox
        ' 
        UsdAmountBox.Location = New Point(121, 8)
        UsdAmountBox.Margin = New Padding(4, 4, 4, 4)
        UsdAmountBox.Name = ResourceStrings.GetString352()
        UsdAmountBox.Size = New Size(129, 26)
        UsdAmountBox.TabIndex = 0
        UsdAmountBox.Text = ResourceStrings.GetString353()
        ' 
        ' AmountForm
        ' 
        AutoScaleDimensions = New SizeF(120F, 120F)
        AutoScaleMode = AutoScaleMode.Dpi
        BackColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        ClientSize = New Size(565, 742)
        Controls.Add(ResultLabel)
        Controls.Add(MainTabControl)
        ForeColor = Color.White
        FormBorderStyle = FormBorderStyle.FixedDialog
        Icon = CType(resources.GetObject(ResourceStrings.GetString354()), Icon)
        Margin = New Padding(4, 4, 4, 4)
        MinimizeBox = False
        Name = ResourceStrings.GetString355()
        StartPosition = FormStartPosition.CenterScreen
        Text = ResourceStrings.GetString356()
        MainTabControl.ResumeLayout(False)
        FirstTabPage.ResumeLayout(False)
        FirstTabPage.PerformLayout()
        SecondTabPage.ResumeLayout(False)
        SecondTabPage.PerformLayout()
        TabPage5.ResumeLayout(False)
        TabPage5.PerformLayout()
        TabPage3.ResumeLayout(False)
        TabPage3.PerformLayout()
        TabPage4.ResumeLayout(False)
        TabPage4.PerformLayout()
        TabPage6.ResumeLayout(False)
        TabPage6.PerformLayout()
        ResumeLayout(False)
    End Sub

End Class
