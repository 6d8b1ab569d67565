Imports Xunit

''' <summary>The Cylerel form as a user runs it: fields filled, Submit Transaction clicked.</summary>
Public Class CylerelTests

    Shared Sub New()
        ' The Cylerel form calls the PrilaFen proxy from this assembly, so that assembly's
        ' settings are the ones filled from the shipped config.
        StandIn.ApplySettings(GetType(WindowsApplication1.com.obsatro.www.PrilaFen).Assembly, "WindowsApplication1.com.obsatro.www.My.MySettings")
    End Sub

    ''' <summary>A form with credentials and the payment and billing boxes filled.</summary>
    Private Shared Function FilledForm(ByVal user As String) As FormDriver
        ' Global makes Cylerel.Cylerel resolve from the root namespace.
        Dim form As New FormDriver(New Global.Cylerel.Cylerel())
        form.Type("gatewayusername", user)
        form.Type("gatewaypassword", "secret")
        ' Unlike Form1's helper, this one chooses the payment type and fills no check fields, so
        ' every test below sends a card payment.
        form.Choose("paymenttype", "creditcard")
        form.Type("creditcardnumber", "4111111111111111")
        form.Type("expirationdate", "1030")
        form.Type("amount", "42.00")
        form.Type("transactionid", "777")
        form.Type("firstname", "John")
        form.Type("address1", "1 Main St")
        form.Type("customervaultid", "vault-2")
        Return form
    End Function

    <Fact>
    Public Sub CardSaleShowsTheReply()
        Dim user As String = StandIn.NewUser()
        ' The user is approved before submitting, so status 1 and an auth code come back.
        StandIn.Approve(user)
        Using form As FormDriver = FilledForm(user)
            form.Choose("transactiontype", "sale")
            form.Submit()
            Assert.Equal("1", form.Shown("statuscode"))
            Assert.Equal("Approved", form.Shown("statusmsg"))
            Assert.NotEqual("", form.Shown("authcode"))
        End Using
        Dim sent = StandIn.LastRequest(user)
        Assert.Equal("4111111111111111", sent("CCNumber"))
        Assert.Equal("42.00", sent("Amount"))
        Assert.Equal("1 Main St", sent("Address1"))
    End Sub

    <Fact>
    Public Sub RefundSendsAmountTransactionIdAndPaymentTypeOnly()
        Dim user As String = StandIn.NewUser()
        Using form As FormDriver = FilledForm(user)
            ' The user is not approved, so the reply is status 2; what this test checks is the
            ' request below.
            form.Choose("transactiontype", "refund")
            form.Submit()
            Assert.Equal("2", form.Shown("statuscode"))
        End Using
        Dim sent = StandIn.LastRequest(user)
        ' A refund sends the amount, the earlier transaction ID and the payment type, but drops
        ' the billing and card fields.
        Assert.Equal("42.00", sent("Amount"))
        Assert.Equal("777", sent("TransactionID"))
        Assert.Equal("creditcard", sent("PaymentType"))
        Assert.False(sent.ContainsKey("FirstName"))
        Assert.False(sent.ContainsKey("Address1"))
        Assert.False(sent.ContainsKey("CCNumber"))
    End Sub

    <Fact>
    Public Sub AddCustomerSendsTheVaultActionWithThePaymentAndBillingBlock()
        Dim user As String = StandIn.NewUser()
        Using form As FormDriver = FilledForm(user)
            ' Only a vault action is chosen, with no transaction type.
            form.Choose("customervaultaction", "add_customer")
            form.Submit()
            Assert.Equal("vault-2", form.Shown("customervaultidresponse"))
        End Using
        Dim sent = StandIn.LastRequest(user)
        ' Here the TransactionType key is absent altogether, unlike the vault action posted from
        ' the web page, where it is sent empty.
        Assert.False(sent.ContainsKey("TransactionType"))
        Assert.Equal("add_customer", sent("Customer_Vault_Action"))
        Assert.Equal("vault-2", sent("Customer_Vault_ID"))
        ' add_customer keeps the card and billing blocks that delete_customer leaves out.
        Assert.Equal("4111111111111111", sent("CCNumber"))
        Assert.Equal("John", sent("FirstName"))
        Assert.Equal("1 Main St", sent("Address1"))
    End Sub

End Class
