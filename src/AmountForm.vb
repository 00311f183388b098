' Declares a Windows Forms form as a partial class whose fields hold its combo boxes, text boxes,
' labels and a button, plus one numeric field; the attribute marks the class as one the Windows
' Forms designer maintains.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class AmountForm
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Holds non-visual components for the form, kept apart from the visible control fields below.
	''' </summary>
	Private components As System.ComponentModel.IContainer
	''' <summary>
	''' WithEvents lets handlers declared with Handles on these fields attach automatically, and
	''' reattach whenever a field is assigned a new control; Friend makes the controls reachable
	''' from other code in the same assembly.
	''' </summary>
	Friend WithEvents cmb_yemekcekiodeme As System.Windows.Forms.ComboBox
	Friend WithEvents cmb_bankaodeme As System.Windows.Forms.ComboBox
	Friend WithEvents txt_tutarodeme As System.Windows.Forms.TextBox
	Friend WithEvents txt_tutardepartman As System.Windows.Forms.TextBox
	Friend WithEvents txt_tutarindirim As System.Windows.Forms.TextBox
	Friend WithEvents txt_yoneticisifre As System.Windows.Forms.TextBox
	Friend WithEvents cmb_banka As System.Windows.Forms.ComboBox
	Friend WithEvents txt_kod As System.Windows.Forms.TextBox
	Friend WithEvents txt_mersis As System.Windows.Forms.TextBox
	Friend WithEvents txt_sicilno As System.Windows.Forms.TextBox
	Friend WithEvents txt_vno As System.Windows.Forms.TextBox
	Friend WithEvents txt_vdaire As System.Windows.Forms.TextBox
	Friend WithEvents txt_baslik5 As System.Windows.Forms.TextBox
	Friend WithEvents txt_baslik4 As System.Windows.Forms.TextBox
	Friend WithEvents txt_baslik3 As System.Windows.Forms.TextBox
	Friend WithEvents txt_baslik1 As System.Windows.Forms.TextBox
	Friend WithEvents Label40 As System.Windows.Forms.Label
	Friend WithEvents Label39 As System.Windows.Forms.Label
	Friend WithEvents Label38 As System.Windows.Forms.Label
	Friend WithEvents Label37 As System.Windows.Forms.Label
	Friend WithEvents Label34 As System.Windows.Forms.Label
	Friend WithEvents txt_okcmesaj3 As System.Windows.Forms.TextBox
	Friend WithEvents txt_okcmesaj2 As System.Windows.Forms.TextBox
	Friend WithEvents txt_okcmesaj1 As System.Windows.Forms.TextBox
	Friend WithEvents txt_gbp As System.Windows.Forms.TextBox
	Friend WithEvents txt_eur As System.Windows.Forms.TextBox
	Friend WithEvents txt_usd As System.Windows.Forms.TextBox
	Friend WithEvents Button27 As System.Windows.Forms.Button
	''' <summary>
	''' Dim at class level makes this field private to the form; as a Double it starts at 0 until
	''' assigned.
	''' </summary>
	Dim tutar As Double
End Class
