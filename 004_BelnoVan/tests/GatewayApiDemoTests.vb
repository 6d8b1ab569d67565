Imports System.Collections.Specialized
Imports System.Net
Imports System.Text
Imports System.Text.RegularExpressions
Imports Xunit

''' <summary>gatewayapi_demo.aspx as a browser uses it: the form loaded, filled and posted by its image button.</summary>
Public Class GatewayApiDemoTests

    Private Const Page As String = StandIn.Host & "/belnoVan/gatewayapi_demo.aspx"

    ''' <summary>Loads the page, posts it back with the given fields and returns the MSG label's markup.</summary>
    Private Shared Function PostWithContinue(ByVal fields As NameValueCollection) As String
        ' The GET comes first: its hidden fields are posted back together with the filled fields,
        ' as a browser would do.
        Using browser As New WebClient()
            Dim form As String = browser.DownloadString(Page)
            Dim post As New NameValueCollection()
            ' Only hidden inputs whose names start with two underscores, and whose attributes come
            ' in exactly type, name, id, value order, are caught. Any other markup drops them
            ' silently.
            For Each hidden As Match In Regex.Matches(form, "<input type=""hidden"" name=""(__\w+)"" id=""\w+"" value=""([^""]*)""")
                post(hidden.Groups(1).Value) = hidden.Groups(2).Value
            Next
            ' Add appends, so a field sharing a name with a hidden input would be sent twice.
            post.Add(fields)
            ' An image button posts its click point as name.x and name.y. Their presence marks
            ' ContinueButton as clicked; the values 7 and 9 are arbitrary.
            post("ContinueButton.x") = "7"
            post("ContinueButton.y") = "9"
            Dim answer As String = Encoding.UTF8.GetString(browser.UploadValues(Page, post))
            ' Singleline lets the dot cross line breaks, and the lazy match stops at the first
            ' closing span. If there is no MSG span, the result is an empty string.
            Return Regex.Match(answer, "<span id=""MSG"">(.*?)</span>", RegexOptions.Singleline).Groups(1).Value
        End Using
    End Function

    ''' <summary>
    ''' Every field is filled for every type, so each test can show which ones the page drops. An
    ''' empty vaultAction means no vault action.
    ''' </summary>
    Private Shared Function Fields(ByVal user As String, ByVal transactionType As String, Optional ByVal vaultAction As String = "") As NameValueCollection
        Return New NameValueCollection From {
            {"TransactionType", transactionType}, {"GatewayUserName", user}, {"GatewayPassword", "secret"},
            {"PaymentType", "creditcard"}, {"CCNumber", "4111111111111111"}, {"CCExpDate", "1030"},
            {"Amount", "8.25"}, {"OrderID", "order-4"}, {"TransactionID", "901"}, {"FirstName", "Ann"},
            {"Tracking_Number", "1Z999"}, {"Shipping_Carrier", "ups"}, {"Merchant_Defined_Field_1", "a>b"},
            {"Customer_Vault_Action", vaultAction}, {"Customer_Vault_ID", "vault-4"}}
    End Function

    <Fact>
    Public Sub CardSaleShowsTheReplyDeclinedThenApproved()
        Dim user As String = StandIn.NewUser()
        ' The fresh user is not approved yet, so the first post is declined with status 2.
        Assert.StartsWith("DECLINE<br>STATUS_CODE: 2<br>", PostWithContinue(Fields(user, "sale")))
        StandIn.Approve(user)
        Dim shown As String = PostWithContinue(Fields(user, "sale"))
        ' The reply is shown HTML-encoded: each & in FULLRESPONSE appears as &amp;, and the empty
        ' AVS and CVV2 values still get their labels.
        Assert.Matches("^SUCCESS!<br>STATUS_CODE: 1<br>STATUS_MSG: Approved<br>TRANS_ID: \d+<br>AUTH_CODE: \d+<br>" &
            "AVS_CODE: <br>AVS_MSG: <br>CVV2_CODE: <br>CVV2_MSG: <br>ORDERID: order-4<br>CUSTOMER_VAULT_ID: vault-4<br>" &
            "FULLRESPONSE: STATUS_CODE=1&amp;STATUS_MSG=Approved&amp;.*<br>POSTSTRING: .*<br>$", shown)
        ' The > typed into the merchant field comes back as &gt; inside the echoed POSTSTRING.
        Assert.Contains("Merchant_Defined_Field_1=a&gt;b", shown)
        Dim sent = StandIn.LastRequest(user)
        Assert.Equal("4111111111111111", sent("CCNumber"))
        Assert.Equal("Ann", sent("FirstName"))
        ' The page sends the client's address, which over localhost is loopback in either IPv4 or
        ' IPv6 form.
        Assert.Contains(sent("IPAddress"), {"127.0.0.1", "::1"})
    End Sub

    <Fact>
    Public Sub CaptureSendsTrackingCarrierAndOrderId()
        Dim user As String = StandIn.NewUser()
        PostWithContinue(Fields(user, "capture"))
        Dim sent = StandIn.LastRequest(user)
        ' A capture sends the shipping, order, transaction ID and amount fields, but no billing or
        ' card fields.
        Assert.Equal("1Z999", sent("Tracking_Number"))
        Assert.Equal("ups", sent("Shipping_Carrier"))
        Assert.Equal("order-4", sent("OrderID"))
        Assert.Equal("901", sent("TransactionID"))
        Assert.Equal("8.25", sent("Amount"))
        Assert.False(sent.ContainsKey("FirstName"))
        Assert.False(sent.ContainsKey("CCNumber"))
    End Sub

    <Fact>
    Public Sub DeleteCustomerSendsOnlyTheVaultFields()
        Dim user As String = StandIn.NewUser()
        PostWithContinue(Fields(user, "", "delete_customer"))
        Dim sent = StandIn.LastRequest(user)
        Assert.Equal("delete_customer", sent("Customer_Vault_Action"))
        Assert.Equal("vault-4", sent("Customer_Vault_ID"))
        ' The empty transaction type is still posted, as a key with an empty value, because Fields
        ' keeps pairs whose value is empty.
        Assert.Equal("", sent("TransactionType"))
        For Each billingOrPayment As String In {"TransactionID", "PaymentType", "CCNumber", "Amount", "FirstName", "OrderID", "Tracking_Number"}
            ' The field name is the failure message, so a failure shows which field leaked.
            Assert.False(sent.ContainsKey(billingOrPayment), billingOrPayment)
        Next
    End Sub

    <Fact>
    Public Sub EmptyCredentialsShowError()
        ' With an empty user name the reply is an error with status 3 that names the field.
        Dim shown As String = PostWithContinue(Fields("", "sale"))
        Assert.StartsWith("ERROR<br>STATUS_CODE: 3<br>STATUS_MSG: GatewayUserName is empty<br>", shown)
    End Sub

End Class
