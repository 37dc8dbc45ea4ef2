' Drives the program's own frmMain through its controls, as a user would. Message boxes are
' answered by a timer that clicks the named button on the box titled with the program's title.
Public Class FrmMainTests

    ''' <summary>
    ''' Reads the application's own resource strings (PIN, names, balance), so the tests follow
    ''' whatever values the program ships with instead of hard-coding them.
    ''' </summary>
    Private ReadOnly resources As New System.Resources.ResourceManager("ATM_Demo_F07.Resources", GetType(ATM_Demo_F07.frmMain).Assembly)

    Private Shared Function Find(form As Form, name As String) As Control
        ' Searches nested controls too, because most controls sit inside group boxes; if no
        ' control has the name, indexing the empty result throws.
        Return form.Controls.Find(name, True)(0)
    End Function

    Private Shared Function Open() As ATM_Demo_F07.frmMain
        Dim form As New ATM_Demo_F07.frmMain()
        ' The form must be shown because a control's Visible property reads False while its parent
        ' form is hidden, which would make the Visible assertions meaningless.
        form.Show()
        Return form
    End Function

    ' Runs the action, answering each message box it shows; returns how many boxes were shown.
    Private Shared Function Answering(answer As String, action As Action) As Integer
        Dim answered As New List(Of Form)
        ' A Windows Forms timer ticks on the UI thread, so it keeps firing inside the message loop
        ' a modal message box runs; that is what lets the blocked action return.
        Dim timer As New Timer() With {.Interval = 20}
        AddHandler timer.Tick, Sub()
                                   ' The open-forms collection is copied first because clicking a
                                   ' button closes the box and changes the collection during the
                                   ' loop.
                                   For Each box In Application.OpenForms.Cast(Of Form)().ToList()
                                       ' Remembering answered boxes stops a box that is still
                                       ' listed on a later tick from being clicked twice, so the
                                       ' returned count is the number of distinct boxes.
                                       If box.Text = "Dana's ATM Service" AndAlso Not answered.Contains(box) Then
                                           answered.Add(box)
                                           ' The answer must match a button's text exactly; First
                                           ' throws if the box has no such button.
                                           CType(box.Controls.Cast(Of Control)().First(Function(c) c.Text = answer), Button).PerformClick()
                                       End If
                                   Next
                               End Sub
        timer.Start()
        Try
            action()
        Finally
            ' Stopping in Finally keeps the timer from clicking boxes of a later test when the
            ' action throws.
            timer.Stop()
        End Try
        Return answered.Count
    End Function

    Private Shared Function Balance(form As Form) As Decimal
        ' Parsed with the current culture, so the label must hold a plain number.
        Return Decimal.Parse(Find(form, "lblBalance").Text)
    End Function

    Private Sub LogIn(form As Form)
        Find(form, "txtPin").Text = resources.GetString("PIN")
        CType(Find(form, "btnPIN"), Button).PerformClick()
    End Sub

    ' Chooses a transaction (and a preset amount) and clicks OK; returns how many boxes it showed.
    Private Shared Function Transact(form As Form, ParamArray choices() As String) As Integer
        For Each name In choices
            CType(Find(form, name), RadioButton).Checked = True
        Next
        ' With no choices the form's current selection is kept, which the deposit test relies on
        ' after it has picked the deposit option itself.
        Return Answering("OK", Sub() CType(Find(form, "btnOK"), Button).PerformClick())
    End Function

    <Fact>
    Public Sub StartShowsOnlyThePinEntry()
        Using form = Open()
            Assert.True(Find(form, "txtPin").Enabled)
            Assert.False(Find(form, "btnPIN").Enabled)
            Assert.False(Find(form, "grpCustomer").Visible)
            Assert.False(Find(form, "grpTransactions").Visible)
            Assert.False(Find(form, "grpWithDraw").Visible)
        End Using
    End Sub

    <Fact>
    Public Sub PinEntryRefusesLettersAndEnablesLogInForDigits()
        Using form = Open()
            Dim pin = Find(form, "txtPin")
            ' Typing a letter should raise exactly one message box and clear the field.
            Assert.Equal(1, Answering("OK", Sub() pin.Text = "12a"))
            Assert.Equal("", pin.Text)
            Assert.False(Find(form, "btnPIN").Enabled)
            pin.Text = "12"
            Assert.True(Find(form, "btnPIN").Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub LogInShowsTheCustomerAndTransactions()
        Using form = Open()
            LogIn(form)
            Assert.Equal(resources.GetString("FirstName"), Find(form, "lblFirst").Text)
            Assert.Equal(resources.GetString("LastName"), Find(form, "lblLast").Text)
            Assert.Equal(Convert.ToDecimal(resources.GetString("Balance")), Balance(form))
            Assert.Equal(DateTime.Today, DateTime.Parse(Find(form, "lblDate").Text).Date)
            Assert.True(Find(form, "grpCustomer").Visible)
            Assert.True(Find(form, "grpTransactions").Visible)
            Assert.False(Find(form, "txtPin").Enabled)
            Assert.False(Find(form, "btnPIN").Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub ThirdWrongPinClosesTheForm()
        Using form = Open()
            Dim pin = Find(form, "txtPin")
            For attempt = 1 To 3
                ' Appending a digit makes the entry differ from the stored PIN whatever that PIN
                ' is.
                pin.Text = resources.GetString("PIN") & "9"
                Assert.Equal(1, Answering("OK", Sub() CType(Find(form, "btnPIN"), Button).PerformClick()))
                If attempt < 3 Then
                    Assert.False(form.IsDisposed)
                    Assert.Equal("", pin.Text)
                End If
            Next
            ' The form disposes itself on the third failure; the Dispose call at the end of Using
            ' is harmless on a disposed form.
            Assert.True(form.IsDisposed)
        End Using
    End Sub

    <Fact>
    Public Sub FastCashTakesForty()
        Using form = Open()
            LogIn(form)
            Dim before = Balance(form)
            Transact(form, "rdoFastCash")
            Assert.Equal(before - 40, Balance(form))
        End Using
    End Sub

    <Fact>
    Public Sub DepositAddsTheAmountTyped()
        Using form = Open()
            LogIn(form)
            Dim before = Balance(form)
            ' Choosing another transaction first shows that only the deposit option enables the
            ' amount box.
            CType(Find(form, "rdoFastCash"), RadioButton).Checked = True
            Assert.False(Find(form, "txtDeposit").Enabled)
            CType(Find(form, "rdoDeposit"), RadioButton).Checked = True
            Assert.True(Find(form, "txtDeposit").Enabled)
            Find(form, "txtDeposit").Text = "25"
            Transact(form)
            Assert.Equal(before + 25, Balance(form))
            ' The deposit total is cumulative, and the exponent form is expected to be read as 25,
            ' so the balance ends 50 above the start.
            Find(form, "txtDeposit").Text = "2.5e1"
            Transact(form)
            Assert.Equal(before + 50, Balance(form))
        End Using
    End Sub

    <Fact>
    Public Sub WithdrawTakesThePresetAmount()
        Using form = Open()
            LogIn(form)
            Dim before = Balance(form)
            CType(Find(form, "rdoWithdraw"), RadioButton).Checked = True
            Assert.True(Find(form, "grpWithDraw").Visible)
            Transact(form, "rdo60")
            Assert.Equal(before - 60, Balance(form))
        End Using
    End Sub

    <Fact>
    Public Sub QuitClosesOnlyWhenConfirmed()
        Using form = Open()
            Dim quit = CType(Find(form, "btnCancel"), Button)
            ' Answering No must leave the form open; only Yes closes it.
            Answering("No", AddressOf quit.PerformClick)
            Assert.False(form.IsDisposed)
            Answering("Yes", AddressOf quit.PerformClick)
            Assert.True(form.IsDisposed)
        End Using
    End Sub

    <Fact>
    Public Sub WithdrawalsLargerThanTheBalanceAreRefused()
        Using form = Open()
            LogIn(form)
            ' Withdrawals drain the balance in steps of 100, each confirmed by one box; for
            ' example 250 goes to 150 and then 50, after which a 100 withdrawal is refused with
            ' one box and no change.
            Do While Balance(form) >= 100
                Assert.Equal(1, Transact(form, "rdoWithdraw", "rdo100"))
            Loop
            Dim before = Balance(form)
            Assert.Equal(1, Transact(form, "rdoWithdraw", "rdo100"))
            Assert.Equal(before, Balance(form))
            ' Steps of 20 continue while at least 40 remains, so 50 becomes 30, and then fast cash
            ' of 40 is refused.
            Do While Balance(form) >= 40
                Assert.Equal(1, Transact(form, "rdoWithdraw", "rdo20"))
            Loop
            before = Balance(form)
            Assert.Equal(1, Transact(form, "rdoFastCash"))
            Assert.Equal(before, Balance(form))
        End Using
    End Sub

    <Fact>
    Public Sub BlankNonNumericOrNegativeDepositChangesNothing()
        Using form = Open()
            LogIn(form)
            Dim before = Balance(form)
            ' A blank, a non-numeric and a negative amount must each show no box and leave the
            ' balance unchanged.
            For Each amount In {"", "ten", "-25"}
                Find(form, "txtDeposit").Text = amount
                Assert.Equal(0, Transact(form, "rdoDeposit"))
                Assert.Equal(before, Balance(form))
            Next
        End Using
    End Sub

End Class
