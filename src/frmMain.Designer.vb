<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.rdo60 = New System.Windows.Forms.RadioButton
        Me.rdo100 = New System.Windows.Forms.RadioButton
        Me.lblBalance = New System.Windows.Forms.Label
        Me.rdoDeposit = New System.Windows.Forms.RadioButton
        Me.rdoFastCash = New System.Windows.Forms.RadioButton
        Me.rdo40 = New System.Windows.Forms.RadioButton
        Me.lblDeposit = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.lblDate = New System.Windows.Forms.Label
        Me.btnCancel = New System.Windows.Forms.Button
        Me.grpCustomer = New System.Windows.Forms.GroupBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.lblFirst = New System.Windows.Forms.Label
        Me.lblLast = New System.Windows.Forms.Label
        Me.btnOK = New System.Windows.Forms.Button
        Me.txtPin = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.rdoWithdraw = New System.Windows.Forms.RadioButton
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.grpWithDraw = New System.Windows.Forms.GroupBox
        Me.rdo20 = New System.Windows.Forms.RadioButton
        Me.grpTransactions = New System.Windows.Forms.GroupBox
        Me.txtDeposit = New System.Windows.Forms.TextBox
        Me.btnPIN = New System.Windows.Forms.Button
        Me.grpCustomer.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpWithDraw.SuspendLayout()
        Me.grpTransactions.SuspendLayout()
        Me.SuspendLayout()
        '
        'rdo60
        '
        Me.rdo60.AutoSize = True
        Me.rdo60.Location = New System.Drawing.Point(14, 68)
        Me.rdo60.Name = "rdo60"
        Me.rdo60.Size = New System.Drawing.Size(37, 17)
        Me.rdo60.TabIndex = 2
        Me.rdo60.TabStop = True
        Me.rdo60.Text = "60"
        Me.rdo60.UseVisualStyleBackColor = True
        '
        'rdo100
        '
        Me.rdo100.AutoSize = True
        Me.rdo100.Location = New System.Drawing.Point(14, 91)
        Me.rdo100.Name = "rdo100"
        Me.rdo100.Size = New System.Drawing.Size(43, 17)
        Me.rdo100.TabIndex = 3
        Me.rdo100.TabStop = True
        Me.rdo100.Text = "100"
        Me.rdo100.UseVisualStyleBackColor = True
        '
        'lblBalance
        '
        Me.lblBalance.BackColor = System.Drawing.Color.Gray
        Me.lblBalance.ForeColor = System.Drawing.Color.White
        Me.lblBalance.Location = New System.Drawing.Point(86, 60)
        Me.lblBalance.Name = "lblBalance"
        Me.lblBalance.Size = New System.Drawing.Size(100, 23)
        Me.lblBalance.TabIndex = 12
        Me.lblBalance.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'rdoDeposit
        '
        Me.rdoDeposit.AutoSize = True
        Me.rdoDeposit.Location = New System.Drawing.Point(14, 44)
        Me.rdoDeposit.Name = "rdoDeposit"
        Me.rdoDeposit.Size = New System.Drawing.Size(61, 17)
        Me.rdoDeposit.TabIndex = 1
        Me.rdoDeposit.Text = "Deposit"
        Me.rdoDeposit.UseVisualStyleBackColor = True
        '
        'rdoFastCash
        '
        Me.rdoFastCash.AutoSize = True
        Me.rdoFastCash.Location = New System.Drawing.Point(14, 20)
        Me.rdoFastCash.Name = "rdoFastCash"
        Me.rdoFastCash.Size = New System.Drawing.Size(99, 17)
        Me.rdoFastCash.TabIndex = 0
        Me.rdoFastCash.Text = "Fast Cash ($40)"
        Me.rdoFastCash.UseVisualStyleBackColor = True
        '
        'rdo40
        '
        Me.rdo40.AutoSize = True
        Me.rdo40.Location = New System.Drawing.Point(14, 44)
        Me.rdo40.Name = "rdo40"
        Me.rdo40.Size = New System.Drawing.Size(37, 17)
        Me.rdo40.TabIndex = 1
        Me.rdo40.TabStop = True
        Me.rdo40.Text = "40"
        Me.rdo40.UseVisualStyleBackColor = True
        '
        'lblDeposit
        '
        Me.lblDeposit.Location = New System.Drawing.Point(11, 104)
        Me.lblDeposit.Name = "lblDeposit"
        Me.lblDeposit.Size = New System.Drawing.Size(119, 23)
        Me.lblDeposit.TabIndex = 15
        Me.lblDeposit.Text = "Enter Deposit Amount"
        Me.lblDeposit.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(6, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(58, 23)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Customer:"
        '
        'lblDate
        '
        Me.lblDate.BackColor = System.Drawing.Color.Gray
        Me.lblDate.ForeColor = System.Drawing.Color.White
        Me.lblDate.Location = New System.Drawing.Point(334, 16)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Size = New System.Drawing.Size(100, 23)
        Me.lblDate.TabIndex = 10
        Me.lblDate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(232, 98)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(55, 23)
        Me.btnCancel.TabIndex = 22
        Me.btnCancel.Text = "Quit"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'grpCustomer
        '
        Me.grpCustomer.Controls.Add(Me.lblDate)
        Me.grpCustomer.Controls.Add(Me.lblBalance)
        Me.grpCustomer.Controls.Add(Me.Label4)
        Me.grpCustomer.Controls.Add(Me.Label3)
        Me.grpCustomer.Controls.Add(Me.lblFirst)
        Me.grpCustomer.Controls.Add(Me.lblLast)
        Me.grpCustomer.Location = New System.Drawing.Point(12, 127)
        Me.grpCustomer.Name = "grpCustomer"
        Me.grpCustomer.Size = New System.Drawing.Size(445, 100)
        Me.grpCustomer.TabIndex = 21
        Me.grpCustomer.TabStop = False
        Me.grpCustomer.Text = "Personal Information"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(6, 60)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(58, 23)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "Balance:"
        '
        'lblFirst
        '
        Me.lblFirst.BackColor = System.Drawing.Color.Gray
        Me.lblFirst.ForeColor = System.Drawing.Color.White
        Me.lblFirst.Location = New System.Drawing.Point(86, 16)
        Me.lblFirst.Name = "lblFirst"
        Me.lblFirst.Size = New System.Drawing.Size(100, 23)
        Me.lblFirst.TabIndex = 8
        Me.lblFirst.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblLast
        '
        Me.lblLast.BackColor = System.Drawing.Color.Gray
        Me.lblLast.ForeColor = System.Drawing.Color.White
        Me.lblLast.Location = New System.Drawing.Point(192, 16)
        Me.lblLast.Name = "lblLast"
        Me.lblLast.Size = New System.Drawing.Size(100, 23)
        Me.lblLast.TabIndex = 9
        Me.lblLast.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(384, 53)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(47, 23)
        Me.btnOK.TabIndex = 15
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'txtPin
        '
        Me.txtPin.Location = New System.Drawing.Point(68, 100)
        Me.txtPin.Name = "txtPin"
        Me.txtPin.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPin.Size = New System.Drawing.Size(100, 20)
        Me.txtPin.TabIndex = 15
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(9, 98)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 23)
        Me.Label2.TabIndex = 20
        Me.Label2.Text = "Enter PIN"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'rdoWithdraw
        '
        Me.rdoWithdraw.AutoSize = True
        Me.rdoWithdraw.Location = New System.Drawing.Point(14, 68)
        Me.rdoWithdraw.Name = "rdoWithdraw"
        Me.rdoWithdraw.Size = New System.Drawing.Size(70, 17)
        Me.rdoWithdraw.TabIndex = 2
        Me.rdoWithdraw.Text = "Withdraw"
        Me.rdoWithdraw.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(587, 69)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 18
        Me.PictureBox1.TabStop = False
        '
        'grpWithDraw
        '
        Me.grpWithDraw.Controls.Add(Me.rdo100)
        Me.grpWithDraw.Controls.Add(Me.rdo60)
        Me.grpWithDraw.Controls.Add(Me.rdo40)
        Me.grpWithDraw.Controls.Add(Me.rdo20)
        Me.grpWithDraw.Location = New System.Drawing.Point(242, 9)
        Me.grpWithDraw.Name = "grpWithDraw"
        Me.grpWithDraw.Size = New System.Drawing.Size(125, 118)
        Me.grpWithDraw.TabIndex = 6
        Me.grpWithDraw.TabStop = False
        Me.grpWithDraw.Text = "WithDrawal Amount"
        '
        'rdo20
        '
        Me.rdo20.AutoSize = True
        Me.rdo20.Location = New System.Drawing.Point(14, 20)
        Me.rdo20.Name = "rdo20"
        Me.rdo20.Size = New System.Drawing.Size(37, 17)
        Me.rdo20.TabIndex = 0
        Me.rdo20.TabStop = True
        Me.rdo20.Text = "20"
        Me.rdo20.UseVisualStyleBackColor = True
        '
        'grpTransactions
        '
        Me.grpTransactions.Controls.Add(Me.btnOK)
        Me.grpTransactions.Controls.Add(Me.rdoWithdraw)
        Me.grpTransactions.Controls.Add(Me.grpWithDraw)
        Me.grpTransactions.Controls.Add(Me.txtDeposit)
        Me.grpTransactions.Controls.Add(Me.rdoDeposit)
        Me.grpTransactions.Controls.Add(Me.lblDeposit)
        Me.grpTransactions.Controls.Add(Me.rdoFastCash)
        Me.grpTransactions.Location = New System.Drawing.Point(15, 255)
        Me.grpTransactions.Name = "grpTransactions"
        Me.grpTransactions.Size = New System.Drawing.Size(442, 144)
        Me.grpTransactions.TabIndex = 19
        Me.grpTransactions.TabStop = False
        Me.grpTransactions.Text = "Transactions"
        '
        'txtDeposit
        '
        Me.txtDeposit.Location = New System.Drawing.Point(136, 106)
        Me.txtDeposit.Name = "txtDeposit"
        Me.txtDeposit.Size = New System.Drawing.Size(100, 20)
        Me.txtDeposit.TabIndex = 16
        Me.txtDeposit.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnPIN
        '
        Me.btnPIN.Location = New System.Drawing.Point(174, 97)
        Me.btnPIN.Name = "btnPIN"
        Me.btnPIN.Size = New System.Drawing.Size(55, 23)
        Me.btnPIN.TabIndex = 17
        Me.btnPIN.Text = "Log In"
        Me.btnPIN.UseVisualStyleBackColor = True
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(587, 410)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.grpCustomer)
        Me.Controls.Add(Me.txtPin)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.grpTransactions)
        Me.Controls.Add(Me.btnPIN)
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Welcome to Riverside Sample Bank"
        Me.grpCustomer.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpWithDraw.ResumeLayout(False)
        Me.grpWithDraw.PerformLayout()
        Me.grpTransactions.ResumeLayout(False)
        Me.grpTransactions.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents rdo60 As System.Windows.Forms.RadioButton
    Friend WithEvents rdo100 As System.Windows.Forms.RadioButton
    Friend WithEvents lblBalance As System.Windows.Forms.Label
    Friend WithEvents rdoDeposit As System.Windows.Forms.RadioButton
    Friend WithEvents rdoFastCash As System.Windows.Forms.RadioButton
    Friend WithEvents rdo40 As System.Windows.Forms.RadioButton
    Friend WithEvents lblDeposit As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblDate As System.Windows.Forms.Label
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents grpCustomer As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblFirst As System.Windows.Forms.Label
    Friend WithEvents lblLast As System.Windows.Forms.Label
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents txtPin As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents rdoWithdraw As System.Windows.Forms.RadioButton
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents grpWithDraw As System.Windows.Forms.GroupBox
    Friend WithEvents rdo20 As System.Windows.Forms.RadioButton
    Friend WithEvents grpTransactions As System.Windows.Forms.GroupBox
    Friend WithEvents txtDeposit As System.Windows.Forms.TextBox
    Friend WithEvents btnPIN As System.Windows.Forms.Button

End Class
