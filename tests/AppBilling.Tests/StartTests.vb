''' <summary>
''' The program's own start: Launcher.Main with no argument opens AmountForm, whose Load asks the
''' register through HandleCommand.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub StartOpensAmountFormAndItsLoadRunsToTheEnd()
        ResetRegister()
        Dim errors As New List(Of Exception)
        Dim form = App.Billing.My.Forms.AmountForm
        ' Closing on the first Idle event lets the message loop in Main end once Load has run.
        Dim closeWhenIdle As EventHandler = Sub() form.Close()
        ' Exceptions the message loop would report through ThreadException are collected so the
        ' test can see them.
        Dim record As Threading.ThreadExceptionEventHandler = Sub(sender, e) errors.Add(e.Exception)
        AddHandler Application.Idle, closeWhenIdle
        AddHandler Application.ThreadException, record
        Try
            Launcher.Main(New String() {})
        Finally
            ' These are shared static events, so the handlers are removed to keep them from
            ' affecting later tests.
            RemoveHandler Application.Idle, closeWhenIdle
            RemoveHandler Application.ThreadException, record
        End Try
        Assert.Empty(errors)
        Assert.Equal(ResourceStrings.GetString542(), form.TitleTextBox1.Text)
        Assert.Equal(CashRegister.ToString() & ResourceStrings.GetString536() & ResourceStrings.GetString542(), form.ResultLabel.Text)
    End Sub
End Class
