Partial Class AmountForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents ResultLabel As System.Windows.Forms.Label
    Friend WithEvents MainTabControl As System.Windows.Forms.TabControl
    Friend WithEvents FirstTabPage As System.Windows.Forms.TabPage
    Friend WithEvents ActionButton53 As System.Windows.Forms.Button
    Friend WithEvents ActionButton52 As System.Windows.Forms.Button
    Friend WithEvents ActionButton47 As System.Windows.Forms.Button
    Friend WithEvents BasketSaleCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents ActionButton25 As System.Windows.Forms.Button
    Friend WithEvents ActionButton21 As System.Windows.Forms.Button
    Friend WithEvents ActionButton17 As System.Windows.Forms.Button
    Friend WithEvents ActionButton11 As System.Windows.Forms.Button
    Friend WithEvents ActionButton5 As System.Windows.Forms.Button
    Friend WithEvents StatusLabel15 As System.Windows.Forms.Label
    Friend WithEvents PortComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents InfoLabel21 As System.Windows.Forms.Label
    Friend WithEvents OkcSerialTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ActionButton1 As System.Windows.Forms.Button
    Friend WithEvents InfoLabel4 As System.Windows.Forms.Label
    Friend WithEvents CashierCodeComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents InfoLabel5 As System.Windows.Forms.Label
    Friend WithEvents ActionButton13 As System.Windows.Forms.Button
    Friend WithEvents CashierPasswordTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ActionButton54 As System.Windows.Forms.Button
    Friend WithEvents ActionButton14 As System.Windows.Forms.Button
    Friend WithEvents InfoLabel10 As System.Windows.Forms.Label
    Friend WithEvents ExtraButton1 As System.Windows.Forms.Button
    Friend WithEvents TcvdNumberTextBox As System.Windows.Forms.TextBox
    Friend WithEvents InfoLabel13 As System.Windows.Forms.Label
    Friend WithEvents ActionButton15 As System.Windows.Forms.Button
    Friend WithEvents PlateTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ActionButton2 As System.Windows.Forms.Button
    Friend WithEvents SequenceTextBox As System.Windows.Forms.TextBox
    Friend WithEvents InfoLabel23 As System.Windows.Forms.Label
    Friend WithEvents SerialTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ActionButton68 As System.Windows.Forms.Button
    Friend WithEvents SecondTabPage As System.Windows.Forms.TabPage
    Friend WithEvents PaymentComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents ActionButton43 As System.Windows.Forms.Button
    Friend WithEvents ActionButton42 As System.Windows.Forms.Button
    Friend WithEvents ActionButton41 As System.Windows.Forms.Button
    Friend WithEvents ActionButton40 As System.Windows.Forms.Button
    Friend WithEvents ActionButton39 As System.Windows.Forms.Button
    Friend WithEvents TakistComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents InfoLabel8 As System.Windows.Forms.Label
End Class
