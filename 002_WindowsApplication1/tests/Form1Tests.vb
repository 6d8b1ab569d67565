Imports Xunit

''' <summary>Form1 as a user runs it: fields filled, Submit Transaction clicked.</summary>
Public Class Form1Tests

    ''' <summary>
    ''' Runs once, before the first test. It copies the applicationSettings values for this settings
    ''' class from the test project's config into Form1's assembly, so the form gets its shipped
    ''' setting values even though the test host has no config of its own.
    ''' </summary>
    Shared Sub New()
        StandIn.ApplySettings(GetType(Form1).Assembly, "WindowsApplication1.My.MySettings")
    End Sub

    ''' <summary>A form with credentials and every payment and billing box filled.</summary>
    Private Shared Function FilledForm(ByVal user As String) As FormDriver
        ' FormDriver shows the form now and closes it on Dispose. Each name used below must match
        ' exactly one control, searched through nested containers, or Find throws.
        Dim form As New FormDriver(New Form1())
        ' Every box is filled whatever the transaction, so each test can prove which fields the
        ' form leaves out for its choice.
        form.Type("gatewayusername", user)
        form.Type("gatewaypassword", "secret")
        form.Type("creditcardnumber", "4111111111111111")
        form.Type("expirationdate", "1030")
        form.Type("cvv", "123")
        form.Type("checkname", "Jane Doe")
        form.Type("checkaba", "123123123")
        form.Type("checkaccount", "987654")
        form.Choose("accountholdertype", "personal")
        form.Choose("accounttype", "savings")
        form.Choose("seccode", "WEB")
        form.Type("amount", "19.99")
        form.Type("orderid", "order-9")
        form.Type("transactionid", "555")
        form.Type("firstname", "Jane")
        form.Type("city", "Springfield")
        form.Type("customervaultid", "vault-1")
        Return form
    End Function

    <Fact>
    Public Sub CardSaleSendsTheCardFieldsAndShowsTheReply()
        Dim user As String = StandIn.NewUser()
        ' Switches this fresh user to approve. Without this the reply is status 2, as in the other
        ' tests.
        StandIn.Approve(user)
        Using form As FormDriver = FilledForm(user)
            form.Choose("transactiontype", "sale")
            form.Choose("paymenttype", "creditcard")
            ' The status label stays hidden until a reply has been shown.
            Assert.False(form.IsVisible("statuscodelbl"))
            form.Submit()
            Assert.True(form.IsVisible("statuscodelbl"))
            Assert.Equal("1", form.Shown("statuscode"))
            Assert.Equal("Approved", form.Shown("statusmsg"))
            Assert.NotEqual("", form.Shown("transid"))
            Assert.NotEqual("", form.Shown("authcode"))
            ' The vault ID shown in the reply is the value typed into customervaultid.
            Assert.Equal("vault-1", form.Shown("customervaultidresponse"))
        End Using
        ' Read after the form is closed. StandIn keeps the last request per user, and the fresh
        ' user makes that request this test's own.
        Dim sent = StandIn.LastRequest(user)
        Assert.Equal("sale", sent("TransactionType"))
        Assert.Equal("4111111111111111", sent("CCNumber"))
        Assert.Equal("1030", sent("CCExpDate"))
        Assert.Equal("123", sent("CVV"))
        Assert.Equal("19.99", sent("Amount"))
        Assert.Equal("Springfield", sent("City"))
        ' No vault action was chosen, so a card sale sends neither the check fields nor
        ' Customer_Vault_Action.
        Assert.False(sent.ContainsKey("CheckName"))
        Assert.False(sent.ContainsKey("Customer_Vault_Action"))
    End Sub

    <Fact>
    Public Sub CheckSaleSendsTheCheckFieldsAndNotTheCard()
        Dim user As String = StandIn.NewUser()
        Using form As FormDriver = FilledForm(user)
            form.Choose("transactiontype", "sale")
            form.Choose("paymenttype", "check")
            form.Submit()
            Assert.Equal("2", form.Shown("statuscode"))
        End Using
        Dim sent = StandIn.LastRequest(user)
        Assert.Equal("Jane Doe", sent("CheckName"))
        Assert.Equal("123123123", sent("CheckABA"))
        Assert.Equal("987654", sent("CheckAccount"))
        Assert.Equal("personal", sent("AccountHolderType"))
        Assert.Equal("savings", sent("AccountType"))
        Assert.Equal("WEB", sent("SecCode"))
        ' Choosing check swaps the card fields for the check block, even though both were filled.
        Assert.False(sent.ContainsKey("CCNumber"))
        Assert.False(sent.ContainsKey("CVV"))
    End Sub

    <Fact>
    Public Sub VoidSendsTheTransactionIdAndNoBillingFields()
        Dim user As String = StandIn.NewUser()
        Using form As FormDriver = FilledForm(user)
            form.Choose("transactiontype", "void")
            form.Choose("paymenttype", "creditcard")
            form.Submit()
        End Using
        Dim sent = StandIn.LastRequest(user)
        ' A void carries the earlier transaction's ID and the payment type, with no amount,
        ' billing or card fields.
        Assert.Equal("555", sent("TransactionID"))
        Assert.Equal("creditcard", sent("PaymentType"))
        Assert.False(sent.ContainsKey("Amount"))
        Assert.False(sent.ContainsKey("FirstName"))
        Assert.False(sent.ContainsKey("CCNumber"))
    End Sub

    <Fact>
    Public Sub DeleteCustomerSendsOnlyTheVaultActionAndId()
        Dim user As String = StandIn.NewUser()
        Using form As FormDriver = FilledForm(user)
            ' Only the vault action is chosen; the transaction type is left as the form starts it.
            form.Choose("customervaultaction", "delete_customer")
            form.Submit()
            Assert.Equal("2", form.Shown("statuscode"))
        End Using
        Dim sent = StandIn.LastRequest(user)
        ' Assert.Equal compares the arrays element by element, so the request must carry exactly
        ' these five keys in this order.
        Assert.Equal({"Merchant_Defined_Field_1", "GatewayUserName", "GatewayPassword", "Customer_Vault_Action", "Customer_Vault_ID"}, sent.Keys.ToArray())
        Assert.Equal("delete_customer", sent("Customer_Vault_Action"))
        Assert.Equal("vault-1", sent("Customer_Vault_ID"))
    End Sub

End Class
