Partial Class AmountForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents MealVoucherCombo As ComboBox
    Friend WithEvents ExtraLabel1 As Label
    Friend WithEvents BankTransferCombo As ComboBox
    Friend WithEvents Button26 As Button
    Friend WithEvents Button8 As Button
    Friend WithEvents Label6 As Label
    Friend WithEvents Button30 As Button
    Friend WithEvents ExtraButton2 As Button
    Friend WithEvents Button28 As Button
    Friend WithEvents Button32 As Button
    Friend WithEvents Button33 As Button
    Friend WithEvents Button3 As Button
    Friend WithEvents Button20 As Button
    Friend WithEvents Label17 As Label
    Friend WithEvents PaymentAmountTextBox As TextBox
    Friend WithEvents Button37 As Button
    Friend WithEvents DepartmentAmountTextBox As TextBox
    Friend WithEvents Button4 As Button
    Friend WithEvents Label22 As Label
    Friend WithEvents Button7 As Button
    Friend WithEvents Button10 As Button
    Friend WithEvents DiscountAmountTextBox As TextBox
    Friend WithEvents Button9 As Button
    Friend WithEvents Button6 As Button
    Friend WithEvents Label2 As Label
    Friend WithEvents Button34 As Button
    Friend WithEvents Button36 As Button
    Friend WithEvents ExtraTextBox1 As TextBox
    Friend WithEvents Button35 As Button
    Friend WithEvents TabPage5 As TabPage
    Friend WithEvents Button59 As Button
    Friend WithEvents Button58 As Button
    Friend WithEvents Button49 As Button
    Friend WithEvents Button50 As Button
    Friend WithEvents Button51 As Button
    Friend WithEvents ManagerPasswordTextBox As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Button31 As Button
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents TextBox2 As TextBox
    Friend WithEvents TextBox9 As TextBox
    Friend WithEvents Button18 As Button
End Class
