Public Class frmMain
    ' Program Name: ATM Demo
    '
    ' Description:  
    '           Starting from scratch, we will follow the systems analysis and design cycle to create an ATM demo
    '           demo project for our bank. it is assumed that they will want to use this application to take ATM
    '           transactions on the Internet. I will use variables and features of the .net platform to make the 
    '           task somewhat simple.

    ' system cycle notes/design notes:
    ' 1. we will ask the user for his/her pin NUMBER. This pin number will be compared to the value that is 
    '     present in the resources file. if the pin number is equal than the customer will be able to get his or her
    '     balance. the user will have 3 changes to get the pin number correctly. after the third input the program will terminate.
    ' 2. after getting the correct pin number we will allow the user to choose a transaction in which they will b able to
    '    2a. withdraw money
    '    2b. make a deposit that will add on to their account balance.
    '    2c. if choosing to withdraw money, the user will have a withdrawal amount
    '    2d. we will check to see if the user has enough money in the account for each transaction.


    ' declare form level variables. these variables will be accessable in all subs
    Dim accountBalance As Decimal = 0 ' the account balance will be update for each user interaction. it will change after every transaction
    Dim numAttempts As Integer = 0 ' the number of attempts the user has made to input the correct pin. it starts at zero
    Dim msgTitle As String = "Dana's ATM Service" ' the title of the program under which messages will b displayed in the window heading

    ' this load event will be executed when ever the form is run
    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' all this code is used to make the form unavailable to the user as soon as the page loads
        ' he or she won't be able to execute any operations until he inputs the correct pin number
        btnPIN.Enabled = False
        ' grpWithDraw sits inside grpTransactions and is hidden on its own, so it stays hidden
        ' after login until Withdraw is checked.
        grpTransactions.Visible = False
        grpCustomer.Visible = False
        grpWithDraw.Visible = False
        lblDeposit.Visible = False
        txtDeposit.Visible = False
    End Sub

    Private Sub btnPIN_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPIN.Click
        ' this event happens every time the user clicks on the login button
        ' here we are comparing what the user inputed against the value in the resource file
        If txtPin.Text.Trim = My.Resources.PIN Then
            ' if the user hass entered the correct pin number and clicked on the login button
            ' we will be disabling the pin number and the log in button.
            ' after this happends we are going to load the customer first name, last name and balance on the form
            ' after this the user form become available to enter transactions
            txtPin.Enabled = False
            ' With the PIN box and Log In disabled, a correct PIN can be entered only once per
            ' run.
            btnPIN.Enabled = False
            lblFirst.Text = My.Resources.FirstName
            lblLast.Text = My.Resources.LastName
            ' The balance is reloaded from resources on login. Convert.ToDecimal throws if that
            ' string is not a number in the current culture.
            accountBalance = Convert.ToDecimal(My.Resources.Balance)
            lblBalance.Text = accountBalance.ToString      ' here we are passing all the values for each variable to their corresponding text boxes
            ' The DateTime is converted implicitly to a current-culture date and time string.
            lblDate.Text = DateTime.Now
            grpTransactions.Visible = True
            grpCustomer.Visible = True
            lblDeposit.Visible = True
            txtDeposit.Visible = True
        Else
            ' if the user enter the incorrect pin number then numAttempts will be incremented by 1
            ' if the user has reached the max number of attempts which is 3
            ' then we are going to ask him to leave and never come back

            numAttempts += 1
            ' numAttempts counts only failed tries and is never reset. The third wrong PIN shows
            ' the message and closes the form.
            If numAttempts = 3 Then
                Call MessageBox.Show("You are a crook and I am calling the cops!", msgTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            Else
                Call MessageBox.Show("Incorrect PIN...guess again!", msgTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' Clearing the box disables Log In through txtPin_TextChanged until a new PIN is
                ' typed.
                txtPin.Clear()
                txtPin.Focus()
            End If
        End If
    End Sub

    Private Sub txtPin_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPin.TextChanged
        ' here we are validating the input for the pin number
        ' if the user enteres something other than a number the program will tell him or her 
        ' that the pin must be numbers only
        ' if the user enter a string, i.e. a name, then we will just ignore it and as soon as
        ' the string turns into a number the program will let the user access the login button
        If Not IsNumeric(txtPin.Text) And txtPin.Text.Trim.Length > 0 Then
            Call MessageBox.Show("PIN must be numbers only!", msgTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            txtPin.Clear()
            txtPin.Focus()
        ElseIf txtPin.Text.Trim.Length > 0 Then
            btnPIN.Enabled = True
        Else
            btnPIN.Enabled = False
            txtPin.Focus()
        End If
    End Sub

    ''' <summary>
    ''' This handler runs on both check and uncheck, so any change to Fast Cash disables the deposit
    ''' box. Only rdoDeposit_CheckedChanged enables it again.
    ''' </summary>
    Private Sub rdoFastCash_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoFastCash.CheckedChanged
        ' when the fast cash button is pressed, the option to enter a amount is diabled
        ' this is done just by disabling the txtDeposit text box
        txtDeposit.Enabled = False
    End Sub

    Private Sub rdoDeposit_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoDeposit.CheckedChanged
        ' here we are enabling the txtDeposit text box if the user selects this radio button.
        ' if the user has not selected this radio button then we are disabling
        ' the txtDeposit text box
        If rdoDeposit.Checked = True Then
            txtDeposit.Enabled = True
            txtDeposit.Focus()
        Else
            txtDeposit.Enabled = False
        End If
    End Sub

    Private Sub rdoWithdraw_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoWithdraw.CheckedChanged
        ' here if the user clicks on the withdraw radio button 
        ' we want to show him or her the options to choose the amount to withdraw from the bank
        If rdoWithdraw.Checked = True Then
            ' The preset checks stay set while the group is hidden, so a later Withdraw uses the
            ' last preset chosen.
            grpWithDraw.Visible = True
        Else
            grpWithDraw.Visible = False
        End If
    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' here we are going to declare an amount variable this variable will tell how much money the user 
        ' is going to withdraw from the bank
        Dim amount As Decimal

        ' here if the user is selects the  fast cash radio button the if statement will compare how much money 
        ' the user has in the account with how much he wiil be withdrawing
        ' if the user won't have enought money in the account the bank will let him know
        If rdoFastCash.Checked = True Then
            ' The check runs before subtracting, so the balance never goes below zero. A balance
            ' of exactly 40 is allowed and leaves 0.
            If accountBalance - 40 < 0 Then
                Call MessageBox.Show("You don't have enough money in the account you creep!", msgTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                accountBalance = accountBalance - 40
                lblBalance.Text = accountBalance.ToString
                Call MessageBox.Show("Your $40 has been deducted. Please take your cash", msgTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If

        ' here if the user selects the option to deposit money into his acoount, this if statement will be executed
        ' first the text  box to input theamount to deposit will be made visible and if the user input is numeric and not
        ' blank, then the balance in the acoount will be incremented with the amount the user has inputed
        If rdoDeposit.Checked Then
            txtDeposit.Visible = True
            ' A blank, non-numeric or negative deposit is skipped with no message.
            If IsNumeric(txtDeposit.Text) And txtDeposit.Text.Trim.Length > 0 AndAlso CDec(txtDeposit.Text) >= 0 Then
                accountBalance += CDec(txtDeposit.Text)
                lblBalance.Text = accountBalance.ToString
                Call MessageBox.Show("Your deposit of " & txtDeposit.Text & " has been added to you account.", msgTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If

        ' here if the user selects the option to withdraw money from his acoount, this if statement will be executed
        ' first the text  box to input the amount to deposit will be disabled, amount will be set to zero, and the
        ' program will check which button regarding the amount of money to withdraw from the accout
        ' once the radio button is selected that amount will be assigned to the amount variable
        If rdoWithdraw.Checked Then
            txtDeposit.Enabled = False
            ' If no preset is checked, amount stays 0 and nothing is withdrawn or shown.
            amount = 0
            If rdo20.Checked Then
                amount = 20
            ElseIf rdo40.Checked Then
                amount = 40
            ElseIf rdo60.Checked Then
                amount = 60
            ElseIf rdo100.Checked Then
                amount = 100
            End If

            ' here the choices of the withdraw amounts are just used to make your life easy as a program when you run
            ' this project, just select an amount and boom, you will get the amount taken from your bank account.
            ' if there is enough money in the bank account to cover the amount then you will be given your money.
            ' else the user won't be able to do the transaction
            If accountBalance - amount < 0 Then
                Call MessageBox.Show("You don't have enough money in the account you creep!", msgTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
            ElseIf amount > 0 Then
                accountBalance = accountBalance - amount
                lblBalance.Text = accountBalance.ToString
                Call MessageBox.Show("Your withdrawal of " & amount & " has been deducted from your account.", msgTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        End If

    End Sub


    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' here since the quit button has been pressed, we will ask the user a confirmation question like, are you sure you want to leave?
        ' once the user selects the yes option of the message box the program will terminate.

        If MessageBox.Show("Are you sure you want to quit?", "Dana's ATM Service", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            Me.Close()
        End If

    End Sub
End Class
