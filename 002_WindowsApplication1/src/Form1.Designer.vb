<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.transactiontype = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.gatewayusername = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.gatewaypassword = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.paymenttype = New System.Windows.Forms.ComboBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.transactionid = New System.Windows.Forms.TextBox
        Me.amountlbl = New System.Windows.Forms.Label
        Me.amount = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.creditcardnumber = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.expirationdate = New System.Windows.Forms.TextBox
        Me.cvv2 = New System.Windows.Forms.Label
        Me.cvv = New System.Windows.Forms.TextBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.checkname = New System.Windows.Forms.TextBox
        Me.checkabalbl = New System.Windows.Forms.Label
        Me.checkaba = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.checkaccount = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.accountholdertype = New System.Windows.Forms.ComboBox
        Me.accounttype = New System.Windows.Forms.ComboBox
        Me.seccode = New System.Windows.Forms.ComboBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.orderdescription = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.tax = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.shipping = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.orderid = New System.Windows.Forms.TextBox
        Me.ponumber = New System.Windows.Forms.TextBox
        Me.processorid = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.descriptor = New System.Windows.Forms.TextBox
        Me.descriptorphone = New System.Windows.Forms.TextBox
        Me.merchantdefinedfield = New System.Windows.Forms.TextBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.customervaultaction = New System.Windows.Forms.ComboBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.customervaultid = New System.Windows.Forms.TextBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.paymentplansku = New System.Windows.Forms.TextBox
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.submit = New System.Windows.Forms.Button
        Me.website = New System.Windows.Forms.GroupBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.firstname = New System.Windows.Forms.TextBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.lastname = New System.Windows.Forms.TextBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.company = New System.Windows.Forms.TextBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.address1 = New System.Windows.Forms.TextBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.address2 = New System.Windows.Forms.TextBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.city = New System.Windows.Forms.TextBox
        Me.state = New System.Windows.Forms.TextBox
        Me.zip = New System.Windows.Forms.TextBox
        Me.country = New System.Windows.Forms.TextBox
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.phone = New System.Windows.Forms.TextBox
        Me.fax = New System.Windows.Forms.TextBox
        Me.email = New System.Windows.Forms.TextBox
        Me.site = New System.Windows.Forms.TextBox
        Me.statuscodelbl = New System.Windows.Forms.Label
        Me.statuscode = New System.Windows.Forms.Label
        Me.statusmsglbl = New System.Windows.Forms.Label
        Me.statusmsg = New System.Windows.Forms.Label
        Me.transidlbl = New System.Windows.Forms.Label
        Me.transid = New System.Windows.Forms.Label
        Me.authcodelbl = New System.Windows.Forms.Label
        Me.authcode = New System.Windows.Forms.Label
        Me.avscodelbl = New System.Windows.Forms.Label
        Me.avscode = New System.Windows.Forms.Label
        Me.avsmsglbl = New System.Windows.Forms.Label
        Me.avsmsg = New System.Windows.Forms.Label
        Me.cvv2codelbl = New System.Windows.Forms.Label
        Me.cvv2code = New System.Windows.Forms.Label
        Me.cvv2msglbl = New System.Windows.Forms.Label
        Me.cvv2msg = New System.Windows.Forms.Label
        Me.customervaultidlbl = New System.Windows.Forms.Label
        Me.customervaultidresponse = New System.Windows.Forms.Label
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.website.SuspendLayout()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(17, 12)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(210, 74)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.amount)
        Me.GroupBox1.Controls.Add(Me.amountlbl)
        Me.GroupBox1.Controls.Add(Me.transactionid)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.paymenttype)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.gatewaypassword)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.gatewayusername)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.transactiontype)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 146)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(801, 112)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Gateway API Demonstration"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.cvv)
        Me.GroupBox2.Controls.Add(Me.cvv2)
        Me.GroupBox2.Controls.Add(Me.expirationdate)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.creditcardnumber)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 261)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(801, 54)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Credit Card Info"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 28)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(93, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Transaction Type:"
        '
        'transactiontype
        '
        Me.transactiontype.FormattingEnabled = True
        Me.transactiontype.Items.AddRange(New Object() {"sale", "auth", "capture", "refund", "void", "update"})
        Me.transactiontype.Location = New System.Drawing.Point(122, 25)
        Me.transactiontype.Name = "transactiontype"
        Me.transactiontype.Size = New System.Drawing.Size(121, 21)
        Me.transactiontype.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 54)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "GatewayUsername:"
        '
        'gatewayusername
        '
        Me.gatewayusername.Location = New System.Drawing.Point(122, 54)
        Me.gatewayusername.Name = "gatewayusername"
        Me.gatewayusername.Size = New System.Drawing.Size(121, 20)
        Me.gatewayusername.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 83)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(98, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "GatewayPassword:"
        '
        'gatewaypassword
        '
        Me.gatewaypassword.Location = New System.Drawing.Point(122, 80)
        Me.gatewaypassword.Name = "gatewaypassword"
        Me.gatewaypassword.Size = New System.Drawing.Size(121, 20)
        Me.gatewaypassword.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(8, 107)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(306, 20)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "CyleRel Gateway Web Service API Demo"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(403, 28)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(78, 13)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "Payment Type:"
        '
        'paymenttype
        '
        Me.paymenttype.FormattingEnabled = True
        Me.paymenttype.Items.AddRange(New Object() {"creditcard", "check"})
        Me.paymenttype.Location = New System.Drawing.Point(487, 25)
        Me.paymenttype.Name = "paymenttype"
        Me.paymenttype.Size = New System.Drawing.Size(121, 21)
        Me.paymenttype.TabIndex = 2
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(400, 55)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(80, 13)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "Transaction ID:"
        '
        'transactionid
        '
        Me.transactionid.Location = New System.Drawing.Point(487, 51)
        Me.transactionid.Name = "transactionid"
        Me.transactionid.Size = New System.Drawing.Size(227, 20)
        Me.transactionid.TabIndex = 4
        '
        'amountlbl
        '
        Me.amountlbl.AutoSize = True
        Me.amountlbl.Location = New System.Drawing.Point(434, 81)
        Me.amountlbl.Name = "amountlbl"
        Me.amountlbl.Size = New System.Drawing.Size(46, 13)
        Me.amountlbl.TabIndex = 10
        Me.amountlbl.Text = "Amount:"
        '
        'amount
        '
        Me.amount.Location = New System.Drawing.Point(487, 78)
        Me.amount.Name = "amount"
        Me.amount.Size = New System.Drawing.Size(100, 20)
        Me.amount.TabIndex = 6
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(9, 24)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(102, 13)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Credit Card Number:"
        '
        'creditcardnumber
        '
        Me.creditcardnumber.Location = New System.Drawing.Point(113, 21)
        Me.creditcardnumber.MaxLength = 16
        Me.creditcardnumber.Name = "creditcardnumber"
        Me.creditcardnumber.Size = New System.Drawing.Size(205, 20)
        Me.creditcardnumber.TabIndex = 7
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(353, 24)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(82, 13)
        Me.Label8.TabIndex = 8
        Me.Label8.Text = "Expiration Date:"
        '
        'expirationdate
        '
        Me.expirationdate.Location = New System.Drawing.Point(436, 21)
        Me.expirationdate.MaxLength = 4
        Me.expirationdate.Name = "expirationdate"
        Me.expirationdate.Size = New System.Drawing.Size(64, 20)
        Me.expirationdate.TabIndex = 8
        '
        'cvv2
        '
        Me.cvv2.AutoSize = True
        Me.cvv2.Location = New System.Drawing.Point(547, 24)
        Me.cvv2.Name = "cvv2"
        Me.cvv2.Size = New System.Drawing.Size(37, 13)
        Me.cvv2.TabIndex = 9
        Me.cvv2.Text = "CVV2:"
        '
        'cvv
        '
        Me.cvv.Location = New System.Drawing.Point(590, 21)
        Me.cvv.MaxLength = 4
        Me.cvv.Name = "cvv"
        Me.cvv.Size = New System.Drawing.Size(67, 20)
        Me.cvv.TabIndex = 9
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.seccode)
        Me.GroupBox3.Controls.Add(Me.accounttype)
        Me.GroupBox3.Controls.Add(Me.accountholdertype)
        Me.GroupBox3.Controls.Add(Me.Label13)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Controls.Add(Me.Label11)
        Me.GroupBox3.Controls.Add(Me.checkaccount)
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.checkaba)
        Me.GroupBox3.Controls.Add(Me.checkabalbl)
        Me.GroupBox3.Controls.Add(Me.checkname)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Location = New System.Drawing.Point(14, 320)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(801, 106)
        Me.GroupBox3.TabIndex = 4
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Check (ACH) Info"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(9, 24)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(72, 13)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "Check Name:"
        '
        'checkname
        '
        Me.checkname.Location = New System.Drawing.Point(108, 21)
        Me.checkname.Name = "checkname"
        Me.checkname.Size = New System.Drawing.Size(204, 20)
        Me.checkname.TabIndex = 10
        '
        'checkabalbl
        '
        Me.checkabalbl.AutoSize = True
        Me.checkabalbl.Location = New System.Drawing.Point(10, 51)
        Me.checkabalbl.Name = "checkabalbl"
        Me.checkabalbl.Size = New System.Drawing.Size(65, 13)
        Me.checkabalbl.TabIndex = 2
        Me.checkabalbl.Text = "Check ABA:"
        '
        'checkaba
        '
        Me.checkaba.Location = New System.Drawing.Point(108, 47)
        Me.checkaba.Name = "checkaba"
        Me.checkaba.Size = New System.Drawing.Size(186, 20)
        Me.checkaba.TabIndex = 12
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(10, 74)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(94, 13)
        Me.Label10.TabIndex = 4
        Me.Label10.Text = "Check Account #:"
        '
        'checkaccount
        '
        Me.checkaccount.Location = New System.Drawing.Point(108, 71)
        Me.checkaccount.Name = "checkaccount"
        Me.checkaccount.Size = New System.Drawing.Size(181, 20)
        Me.checkaccount.TabIndex = 14
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(405, 23)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(111, 13)
        Me.Label11.TabIndex = 13
        Me.Label11.Text = "Account Holder Type:"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(406, 48)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(77, 13)
        Me.Label12.TabIndex = 14
        Me.Label12.Text = "Account Type:"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(405, 73)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(59, 13)
        Me.Label13.TabIndex = 15
        Me.Label13.Text = "SEC Code:"
        '
        'accountholdertype
        '
        Me.accountholdertype.FormattingEnabled = True
        Me.accountholdertype.Items.AddRange(New Object() {"business", "personal"})
        Me.accountholdertype.Location = New System.Drawing.Point(539, 21)
        Me.accountholdertype.Name = "accountholdertype"
        Me.accountholdertype.Size = New System.Drawing.Size(121, 21)
        Me.accountholdertype.TabIndex = 11
        '
        'accounttype
        '
        Me.accounttype.FormattingEnabled = True
        Me.accounttype.Items.AddRange(New Object() {"checking", "savings"})
        Me.accounttype.Location = New System.Drawing.Point(539, 45)
        Me.accounttype.Name = "accounttype"
        Me.accounttype.Size = New System.Drawing.Size(121, 21)
        Me.accounttype.TabIndex = 13
        '
        'seccode
        '
        Me.seccode.FormattingEnabled = True
        Me.seccode.Items.AddRange(New Object() {"PPD", "WEB", "TEL", "CCD"})
        Me.seccode.Location = New System.Drawing.Point(539, 71)
        Me.seccode.Name = "seccode"
        Me.seccode.Size = New System.Drawing.Size(121, 21)
        Me.seccode.TabIndex = 15
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.merchantdefinedfield)
        Me.GroupBox4.Controls.Add(Me.descriptorphone)
        Me.GroupBox4.Controls.Add(Me.descriptor)
        Me.GroupBox4.Controls.Add(Me.Label22)
        Me.GroupBox4.Controls.Add(Me.Label21)
        Me.GroupBox4.Controls.Add(Me.Label20)
        Me.GroupBox4.Controls.Add(Me.processorid)
        Me.GroupBox4.Controls.Add(Me.ponumber)
        Me.GroupBox4.Controls.Add(Me.orderid)
        Me.GroupBox4.Controls.Add(Me.Label19)
        Me.GroupBox4.Controls.Add(Me.Label18)
        Me.GroupBox4.Controls.Add(Me.Label17)
        Me.GroupBox4.Controls.Add(Me.shipping)
        Me.GroupBox4.Controls.Add(Me.Label16)
        Me.GroupBox4.Controls.Add(Me.tax)
        Me.GroupBox4.Controls.Add(Me.Label15)
        Me.GroupBox4.Controls.Add(Me.orderdescription)
        Me.GroupBox4.Controls.Add(Me.Label14)
        Me.GroupBox4.Location = New System.Drawing.Point(14, 432)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(801, 115)
        Me.GroupBox4.TabIndex = 5
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Transaction Info"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(11, 24)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(92, 13)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "Order Description:"
        '
        'orderdescription
        '
        Me.orderdescription.Location = New System.Drawing.Point(108, 21)
        Me.orderdescription.Name = "orderdescription"
        Me.orderdescription.Size = New System.Drawing.Size(204, 20)
        Me.orderdescription.TabIndex = 16
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(72, 51)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(28, 13)
        Me.Label15.TabIndex = 17
        Me.Label15.Text = "Tax:"
        '
        'tax
        '
        Me.tax.Location = New System.Drawing.Point(108, 48)
        Me.tax.Name = "tax"
        Me.tax.Size = New System.Drawing.Size(100, 20)
        Me.tax.TabIndex = 19
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(49, 74)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(51, 13)
        Me.Label16.TabIndex = 19
        Me.Label16.Text = "Shipping:"
        '
        'shipping
        '
        Me.shipping.Location = New System.Drawing.Point(106, 74)
        Me.shipping.Name = "shipping"
        Me.shipping.Size = New System.Drawing.Size(100, 20)
        Me.shipping.TabIndex = 22
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(336, 24)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(50, 13)
        Me.Label17.TabIndex = 21
        Me.Label17.Text = "Order ID:"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(321, 51)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(65, 13)
        Me.Label18.TabIndex = 22
        Me.Label18.Text = "PO Number:"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(318, 74)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(71, 13)
        Me.Label19.TabIndex = 23
        Me.Label19.Text = "Processor ID:"
        '
        'orderid
        '
        Me.orderid.Location = New System.Drawing.Point(395, 21)
        Me.orderid.Name = "orderid"
        Me.orderid.Size = New System.Drawing.Size(104, 20)
        Me.orderid.TabIndex = 17
        '
        'ponumber
        '
        Me.ponumber.Location = New System.Drawing.Point(395, 46)
        Me.ponumber.Name = "ponumber"
        Me.ponumber.Size = New System.Drawing.Size(104, 20)
        Me.ponumber.TabIndex = 20
        '
        'processorid
        '
        Me.processorid.Location = New System.Drawing.Point(395, 71)
        Me.processorid.Name = "processorid"
        Me.processorid.Size = New System.Drawing.Size(104, 20)
        Me.processorid.TabIndex = 23
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(576, 25)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(58, 13)
        Me.Label20.TabIndex = 27
        Me.Label20.Text = "Descriptor:"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(544, 50)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(92, 13)
        Me.Label21.TabIndex = 28
        Me.Label21.Text = "Descriptor Phone:"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(517, 74)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(120, 13)
        Me.Label22.TabIndex = 29
        Me.Label22.Text = "Merchant Defined Field:"
        '
        'descriptor
        '
        Me.descriptor.Location = New System.Drawing.Point(652, 21)
        Me.descriptor.Name = "descriptor"
        Me.descriptor.Size = New System.Drawing.Size(133, 20)
        Me.descriptor.TabIndex = 18
        '
        'descriptorphone
        '
        Me.descriptorphone.Location = New System.Drawing.Point(652, 47)
        Me.descriptorphone.Name = "descriptorphone"
        Me.descriptorphone.Size = New System.Drawing.Size(133, 20)
        Me.descriptorphone.TabIndex = 21
        '
        'merchantdefinedfield
        '
        Me.merchantdefinedfield.Location = New System.Drawing.Point(652, 72)
        Me.merchantdefinedfield.Name = "merchantdefinedfield"
        Me.merchantdefinedfield.Size = New System.Drawing.Size(133, 20)
        Me.merchantdefinedfield.TabIndex = 24
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(9, 22)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(114, 13)
        Me.Label23.TabIndex = 33
        Me.Label23.Text = "Customer Vault Action:"
        '
        'customervaultaction
        '
        Me.customervaultaction.FormattingEnabled = True
        Me.customervaultaction.Items.AddRange(New Object() {"add_customer", "delete_customer", "update_customer"})
        Me.customervaultaction.Location = New System.Drawing.Point(124, 18)
        Me.customervaultaction.Name = "customervaultaction"
        Me.customervaultaction.Size = New System.Drawing.Size(121, 21)
        Me.customervaultaction.TabIndex = 25
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(275, 23)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(95, 13)
        Me.Label24.TabIndex = 35
        Me.Label24.Text = "Customer Vault ID:"
        '
        'customervaultid
        '
        Me.customervaultid.Location = New System.Drawing.Point(374, 19)
        Me.customervaultid.Name = "customervaultid"
        Me.customervaultid.Size = New System.Drawing.Size(142, 20)
        Me.customervaultid.TabIndex = 26
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(541, 22)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(100, 13)
        Me.Label25.TabIndex = 37
        Me.Label25.Text = "Payment Plan SKU:"
        '
        'paymentplansku
        '
        Me.paymentplansku.Location = New System.Drawing.Point(650, 18)
        Me.paymentplansku.Name = "paymentplansku"
        Me.paymentplansku.Size = New System.Drawing.Size(133, 20)
        Me.paymentplansku.TabIndex = 27
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label23)
        Me.GroupBox5.Controls.Add(Me.paymentplansku)
        Me.GroupBox5.Controls.Add(Me.customervaultaction)
        Me.GroupBox5.Controls.Add(Me.Label24)
        Me.GroupBox5.Controls.Add(Me.Label25)
        Me.GroupBox5.Controls.Add(Me.customervaultid)
        Me.GroupBox5.Location = New System.Drawing.Point(13, 553)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(800, 51)
        Me.GroupBox5.TabIndex = 38
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Customer Vault Info"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.customervaultidresponse)
        Me.GroupBox6.Controls.Add(Me.customervaultidlbl)
        Me.GroupBox6.Controls.Add(Me.cvv2msg)
        Me.GroupBox6.Controls.Add(Me.cvv2msglbl)
        Me.GroupBox6.Controls.Add(Me.cvv2code)
        Me.GroupBox6.Controls.Add(Me.cvv2codelbl)
        Me.GroupBox6.Controls.Add(Me.avsmsg)
        Me.GroupBox6.Controls.Add(Me.avsmsglbl)
        Me.GroupBox6.Controls.Add(Me.avscode)
        Me.GroupBox6.Controls.Add(Me.avscodelbl)
        Me.GroupBox6.Controls.Add(Me.authcode)
        Me.GroupBox6.Controls.Add(Me.authcodelbl)
        Me.GroupBox6.Controls.Add(Me.transid)
        Me.GroupBox6.Controls.Add(Me.transidlbl)
        Me.GroupBox6.Controls.Add(Me.statusmsg)
        Me.GroupBox6.Controls.Add(Me.statusmsglbl)
        Me.GroupBox6.Controls.Add(Me.statuscode)
        Me.GroupBox6.Controls.Add(Me.statuscodelbl)
        Me.GroupBox6.Location = New System.Drawing.Point(320, 3)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(492, 145)
        Me.GroupBox6.TabIndex = 39
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Response"
        '
        'submit
        '
        Me.submit.BackColor = System.Drawing.SystemColors.Control
        Me.submit.Location = New System.Drawing.Point(692, 774)
        Me.submit.Name = "submit"
        Me.submit.Size = New System.Drawing.Size(119, 27)
        Me.submit.TabIndex = 40
        Me.submit.Text = "Submit Transaction"
        Me.submit.UseVisualStyleBackColor = False
        '
        'website
        '
        Me.website.Controls.Add(Me.site)
        Me.website.Controls.Add(Me.email)
        Me.website.Controls.Add(Me.fax)
        Me.website.Controls.Add(Me.phone)
        Me.website.Controls.Add(Me.Label38)
        Me.website.Controls.Add(Me.Label37)
        Me.website.Controls.Add(Me.Label36)
        Me.website.Controls.Add(Me.Label35)
        Me.website.Controls.Add(Me.country)
        Me.website.Controls.Add(Me.zip)
        Me.website.Controls.Add(Me.state)
        Me.website.Controls.Add(Me.city)
        Me.website.Controls.Add(Me.Label34)
        Me.website.Controls.Add(Me.Label33)
        Me.website.Controls.Add(Me.Label32)
        Me.website.Controls.Add(Me.Label31)
        Me.website.Controls.Add(Me.address2)
        Me.website.Controls.Add(Me.Label30)
        Me.website.Controls.Add(Me.address1)
        Me.website.Controls.Add(Me.Label29)
        Me.website.Controls.Add(Me.company)
        Me.website.Controls.Add(Me.Label28)
        Me.website.Controls.Add(Me.lastname)
        Me.website.Controls.Add(Me.Label27)
        Me.website.Controls.Add(Me.firstname)
        Me.website.Controls.Add(Me.Label26)
        Me.website.Location = New System.Drawing.Point(13, 610)
        Me.website.Name = "website"
        Me.website.Size = New System.Drawing.Size(798, 158)
        Me.website.TabIndex = 42
        Me.website.TabStop = False
        Me.website.Text = "Person Information"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(10, 26)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(60, 13)
        Me.Label26.TabIndex = 0
        Me.Label26.Text = "First Name:"
        '
        'firstname
        '
        Me.firstname.Location = New System.Drawing.Point(74, 23)
        Me.firstname.Name = "firstname"
        Me.firstname.Size = New System.Drawing.Size(140, 20)
        Me.firstname.TabIndex = 28
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(9, 51)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(61, 13)
        Me.Label27.TabIndex = 2
        Me.Label27.Text = "Last Name:"
        '
        'lastname
        '
        Me.lastname.Location = New System.Drawing.Point(74, 51)
        Me.lastname.Name = "lastname"
        Me.lastname.Size = New System.Drawing.Size(140, 20)
        Me.lastname.TabIndex = 31
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(15, 75)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(54, 13)
        Me.Label28.TabIndex = 4
        Me.Label28.Text = "Company:"
        '
        'company
        '
        Me.company.Location = New System.Drawing.Point(74, 75)
        Me.company.Name = "company"
        Me.company.Size = New System.Drawing.Size(140, 20)
        Me.company.TabIndex = 34
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(11, 100)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(57, 13)
        Me.Label29.TabIndex = 6
        Me.Label29.Text = "Address 1:"
        '
        'address1
        '
        Me.address1.Location = New System.Drawing.Point(74, 100)
        Me.address1.Name = "address1"
        Me.address1.Size = New System.Drawing.Size(140, 20)
        Me.address1.TabIndex = 37
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(10, 126)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(57, 13)
        Me.Label30.TabIndex = 8
        Me.Label30.Text = "Address 2:"
        '
        'address2
        '
        Me.address2.Location = New System.Drawing.Point(73, 126)
        Me.address2.Name = "address2"
        Me.address2.Size = New System.Drawing.Size(141, 20)
        Me.address2.TabIndex = 40
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(269, 27)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(27, 13)
        Me.Label31.TabIndex = 10
        Me.Label31.Text = "City:"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(263, 53)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(35, 13)
        Me.Label32.TabIndex = 11
        Me.Label32.Text = "State:"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(273, 79)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(25, 13)
        Me.Label33.TabIndex = 12
        Me.Label33.Text = "Zip:"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(253, 106)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(46, 13)
        Me.Label34.TabIndex = 13
        Me.Label34.Text = "Country:"
        '
        'city
        '
        Me.city.Location = New System.Drawing.Point(298, 23)
        Me.city.Name = "city"
        Me.city.Size = New System.Drawing.Size(145, 20)
        Me.city.TabIndex = 29
        '
        'state
        '
        Me.state.Location = New System.Drawing.Point(298, 49)
        Me.state.Name = "state"
        Me.state.Size = New System.Drawing.Size(145, 20)
        Me.state.TabIndex = 32
        '
        'zip
        '
        Me.zip.Location = New System.Drawing.Point(298, 76)
        Me.zip.Name = "zip"
        Me.zip.Size = New System.Drawing.Size(145, 20)
        Me.zip.TabIndex = 35
        '
        'country
        '
        Me.country.Location = New System.Drawing.Point(298, 103)
        Me.country.Name = "country"
        Me.country.Size = New System.Drawing.Size(145, 20)
        Me.country.TabIndex = 38
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(507, 28)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(41, 13)
        Me.Label35.TabIndex = 18
        Me.Label35.Text = "Phone:"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(522, 53)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(27, 13)
        Me.Label36.TabIndex = 19
        Me.Label36.Text = "Fax:"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(516, 79)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(35, 13)
        Me.Label37.TabIndex = 20
        Me.Label37.Text = "Email:"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(504, 106)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(49, 13)
        Me.Label38.TabIndex = 21
        Me.Label38.Text = "Website:"
        '
        'phone
        '
        Me.phone.Location = New System.Drawing.Point(559, 26)
        Me.phone.Name = "phone"
        Me.phone.Size = New System.Drawing.Size(163, 20)
        Me.phone.TabIndex = 30
        '
        'fax
        '
        Me.fax.Location = New System.Drawing.Point(559, 53)
        Me.fax.Name = "fax"
        Me.fax.Size = New System.Drawing.Size(163, 20)
        Me.fax.TabIndex = 33
        '
        'email
        '
        Me.email.Location = New System.Drawing.Point(559, 80)
        Me.email.Name = "email"
        Me.email.Size = New System.Drawing.Size(163, 20)
        Me.email.TabIndex = 36
        '
        'site
        '
        Me.site.Location = New System.Drawing.Point(559, 106)
        Me.site.Name = "site"
        Me.site.Size = New System.Drawing.Size(162, 20)
        Me.site.TabIndex = 39
        '
        'statuscodelbl
        '
        Me.statuscodelbl.AutoSize = True
        Me.statuscodelbl.Location = New System.Drawing.Point(7, 14)
        Me.statuscodelbl.Name = "statuscodelbl"
        Me.statuscodelbl.Size = New System.Drawing.Size(68, 13)
        Me.statuscodelbl.TabIndex = 1
        Me.statuscodelbl.Text = "Status Code:"
        Me.statuscodelbl.Visible = False
        '
        'statuscode
        '
        Me.statuscode.AutoSize = True
        Me.statuscode.Location = New System.Drawing.Point(79, 15)
        Me.statuscode.Name = "statuscode"
        Me.statuscode.Size = New System.Drawing.Size(0, 13)
        Me.statuscode.TabIndex = 2
        '
        'statusmsglbl
        '
        Me.statusmsglbl.AutoSize = True
        Me.statusmsglbl.Location = New System.Drawing.Point(11, 29)
        Me.statusmsglbl.Name = "statusmsglbl"
        Me.statusmsglbl.Size = New System.Drawing.Size(63, 13)
        Me.statusmsglbl.TabIndex = 3
        Me.statusmsglbl.Text = "Status Msg:"
        Me.statusmsglbl.Visible = False
        '
        'statusmsg
        '
        Me.statusmsg.AutoSize = True
        Me.statusmsg.Location = New System.Drawing.Point(78, 31)
        Me.statusmsg.Name = "statusmsg"
        Me.statusmsg.Size = New System.Drawing.Size(0, 13)
        Me.statusmsg.TabIndex = 4
        '
        'transidlbl
        '
        Me.transidlbl.AutoSize = True
        Me.transidlbl.Location = New System.Drawing.Point(23, 46)
        Me.transidlbl.Name = "transidlbl"
        Me.transidlbl.Size = New System.Drawing.Size(51, 13)
        Me.transidlbl.TabIndex = 5
        Me.transidlbl.Text = "Trans ID:"
        Me.transidlbl.Visible = False
        '
        'transid
        '
        Me.transid.AutoSize = True
        Me.transid.Location = New System.Drawing.Point(78, 47)
        Me.transid.Name = "transid"
        Me.transid.Size = New System.Drawing.Size(0, 13)
        Me.transid.TabIndex = 6
        '
        'authcodelbl
        '
        Me.authcodelbl.AutoSize = True
        Me.authcodelbl.Location = New System.Drawing.Point(14, 62)
        Me.authcodelbl.Name = "authcodelbl"
        Me.authcodelbl.Size = New System.Drawing.Size(60, 13)
        Me.authcodelbl.TabIndex = 7
        Me.authcodelbl.Text = "Auth Code:"
        Me.authcodelbl.Visible = False
        '
        'authcode
        '
        Me.authcode.AutoSize = True
        Me.authcode.Location = New System.Drawing.Point(80, 63)
        Me.authcode.Name = "authcode"
        Me.authcode.Size = New System.Drawing.Size(0, 13)
        Me.authcode.TabIndex = 8
        '
        'avscodelbl
        '
        Me.avscodelbl.AutoSize = True
        Me.avscodelbl.Location = New System.Drawing.Point(14, 79)
        Me.avscodelbl.Name = "avscodelbl"
        Me.avscodelbl.Size = New System.Drawing.Size(59, 13)
        Me.avscodelbl.TabIndex = 9
        Me.avscodelbl.Text = "AVS Code:"
        Me.avscodelbl.Visible = False
        '
        'avscode
        '
        Me.avscode.AutoSize = True
        Me.avscode.Location = New System.Drawing.Point(75, 79)
        Me.avscode.Name = "avscode"
        Me.avscode.Size = New System.Drawing.Size(0, 13)
        Me.avscode.TabIndex = 10
        '
        'avsmsglbl
        '
        Me.avsmsglbl.AutoSize = True
        Me.avsmsglbl.Location = New System.Drawing.Point(270, 79)
        Me.avsmsglbl.Name = "avsmsglbl"
        Me.avsmsglbl.Size = New System.Drawing.Size(54, 13)
        Me.avsmsglbl.TabIndex = 11
        Me.avsmsglbl.Text = "AVS Msg:"
        Me.avsmsglbl.Visible = False
        '
        'avsmsg
        '
        Me.avsmsg.AutoSize = True
        Me.avsmsg.Location = New System.Drawing.Point(325, 80)
        Me.avsmsg.Name = "avsmsg"
        Me.avsmsg.Size = New System.Drawing.Size(0, 13)
        Me.avsmsg.TabIndex = 12
        '
        'cvv2codelbl
        '
        Me.cvv2codelbl.AutoSize = True
        Me.cvv2codelbl.Location = New System.Drawing.Point(8, 96)
        Me.cvv2codelbl.Name = "cvv2codelbl"
        Me.cvv2codelbl.Size = New System.Drawing.Size(65, 13)
        Me.cvv2codelbl.TabIndex = 13
        Me.cvv2codelbl.Text = "CVV2 Code:"
        Me.cvv2codelbl.Visible = False
        '
        'cvv2code
        '
        Me.cvv2code.AutoSize = True
        Me.cvv2code.Location = New System.Drawing.Point(74, 96)
        Me.cvv2code.Name = "cvv2code"
        Me.cvv2code.Size = New System.Drawing.Size(0, 13)
        Me.cvv2code.TabIndex = 14
        '
        'cvv2msglbl
        '
        Me.cvv2msglbl.AutoSize = True
        Me.cvv2msglbl.Location = New System.Drawing.Point(264, 96)
        Me.cvv2msglbl.Name = "cvv2msglbl"
        Me.cvv2msglbl.Size = New System.Drawing.Size(60, 13)
        Me.cvv2msglbl.TabIndex = 15
        Me.cvv2msglbl.Text = "CVV2 Msg:"
        Me.cvv2msglbl.Visible = False
        '
        'cvv2msg
        '
        Me.cvv2msg.AutoSize = True
        Me.cvv2msg.Location = New System.Drawing.Point(328, 96)
        Me.cvv2msg.Name = "cvv2msg"
        Me.cvv2msg.Size = New System.Drawing.Size(0, 13)
        Me.cvv2msg.TabIndex = 16
        '
        'customervaultidlbl
        '
        Me.customervaultidlbl.AutoSize = True
        Me.customervaultidlbl.Location = New System.Drawing.Point(8, 112)
        Me.customervaultidlbl.Name = "customervaultidlbl"
        Me.customervaultidlbl.Size = New System.Drawing.Size(95, 13)
        Me.customervaultidlbl.TabIndex = 17
        Me.customervaultidlbl.Text = "Customer Vault ID:"
        Me.customervaultidlbl.Visible = False
        '
        'customervaultidresponse
        '
        Me.customervaultidresponse.AutoSize = True
        Me.customervaultidresponse.Location = New System.Drawing.Point(103, 112)
        Me.customervaultidresponse.Name = "customervaultidresponse"
        Me.customervaultidresponse.Size = New System.Drawing.Size(0, 13)
        Me.customervaultidresponse.TabIndex = 18
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(837, 802)
        Me.Controls.Add(Me.website)
        Me.Controls.Add(Me.submit)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Name = "Form1"
        Me.Text = "Cylerel Gateway Web Service Demo"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.website.ResumeLayout(False)
        Me.website.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents gatewaypassword As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents gatewayusername As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents transactiontype As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents paymenttype As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents amount As System.Windows.Forms.TextBox
    Friend WithEvents amountlbl As System.Windows.Forms.Label
    Friend WithEvents transactionid As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents creditcardnumber As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents expirationdate As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cvv As System.Windows.Forms.TextBox
    Friend WithEvents cvv2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents checkname As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents checkabalbl As System.Windows.Forms.Label
    Friend WithEvents checkaccount As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents checkaba As System.Windows.Forms.TextBox
    Friend WithEvents accountholdertype As System.Windows.Forms.ComboBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents seccode As System.Windows.Forms.ComboBox
    Friend WithEvents accounttype As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents shipping As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents tax As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents orderdescription As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents processorid As System.Windows.Forms.TextBox
    Friend WithEvents ponumber As System.Windows.Forms.TextBox
    Friend WithEvents orderid As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents merchantdefinedfield As System.Windows.Forms.TextBox
    Friend WithEvents descriptorphone As System.Windows.Forms.TextBox
    Friend WithEvents descriptor As System.Windows.Forms.TextBox
    Friend WithEvents customervaultid As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents customervaultaction As System.Windows.Forms.ComboBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents paymentplansku As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents submit As System.Windows.Forms.Button
    Friend WithEvents website As System.Windows.Forms.GroupBox
    Friend WithEvents firstname As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents lastname As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents company As System.Windows.Forms.TextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents address1 As System.Windows.Forms.TextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents address2 As System.Windows.Forms.TextBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents country As System.Windows.Forms.TextBox
    Friend WithEvents zip As System.Windows.Forms.TextBox
    Friend WithEvents state As System.Windows.Forms.TextBox
    Friend WithEvents city As System.Windows.Forms.TextBox
    Friend WithEvents site As System.Windows.Forms.TextBox
    Friend WithEvents email As System.Windows.Forms.TextBox
    Friend WithEvents fax As System.Windows.Forms.TextBox
    Friend WithEvents phone As System.Windows.Forms.TextBox
    Friend WithEvents statuscodelbl As System.Windows.Forms.Label
    Friend WithEvents statuscode As System.Windows.Forms.Label
    Friend WithEvents statusmsg As System.Windows.Forms.Label
    Friend WithEvents statusmsglbl As System.Windows.Forms.Label
    Friend WithEvents transidlbl As System.Windows.Forms.Label
    Friend WithEvents transid As System.Windows.Forms.Label
    Friend WithEvents authcode As System.Windows.Forms.Label
    Friend WithEvents authcodelbl As System.Windows.Forms.Label
    Friend WithEvents avscode As System.Windows.Forms.Label
    Friend WithEvents avscodelbl As System.Windows.Forms.Label
    Friend WithEvents avsmsglbl As System.Windows.Forms.Label
    Friend WithEvents avsmsg As System.Windows.Forms.Label
    Friend WithEvents cvv2code As System.Windows.Forms.Label
    Friend WithEvents cvv2codelbl As System.Windows.Forms.Label
    Friend WithEvents cvv2msg As System.Windows.Forms.Label
    Friend WithEvents cvv2msglbl As System.Windows.Forms.Label
    Friend WithEvents customervaultidresponse As System.Windows.Forms.Label
    Friend WithEvents customervaultidlbl As System.Windows.Forms.Label

End Class
