Imports System.IO
Imports System.Net
Imports VelteRa._1.PrilaFen
Imports Xunit

Public Class VelteRa1Tests

    ''' <summary>
    ''' Sets Url explicitly to StandIn.Url, so these calls reach the local gateway on port 8642
    ''' whatever address the proxy was built with; unlike the other test classes, this one applies
    ''' no settings.
    ''' </summary>
    Private Shared Function NewProxy() As PrilaFen.PrilaFen
        Return New PrilaFen.PrilaFen With {.Url = StandIn.Url}
    End Function

    ''' <summary>
    ''' No check fields are set, which is why the reply's POSTSTRING must lack CheckName. The user
    ''' is never approved, so status 2 is expected.
    ''' </summary>
    Private Shared Function Sale(ByVal user As String) As Params
        Return New Params With {.TransactionType = "sale", .GatewayUserName = user, .GatewayPassword = "secret",
            .PaymentType = "creditcard", .Amount = "12.50", .CCNumber = "4111111111111111", .OrderID = "order-7"}
    End Function

    <Fact>
    Public Sub HostServesTheApplicationFromGlobalAsax()
        Dim body As String
        Dim response As HttpWebResponse
        ' GetResponse throws a WebException for an error status. The filter takes that response so
        ' the body can still be checked, while a failure with no response at all is not caught and
        ' fails the test.
        Try
            response = CType(WebRequest.Create(StandIn.Host & "/velteRa1/").GetResponse(), HttpWebResponse)
        Catch ex As WebException When ex.Response IsNot Nothing
            response = CType(ex.Response, HttpWebResponse)
        End Try
        Using reader As New StreamReader(response.GetResponseStream())
            body = reader.ReadToEnd()
        End Using
        Assert.NotNull(response.Headers("X-AspNet-Version"))
        Assert.DoesNotContain("Parser Error", body)
        Assert.DoesNotContain("Compilation Error", body)
    End Sub

    <Fact>
    Public Sub ProcessTransactionReturnsTheAnswerComputedFromTheRequest()
        Dim user As String = StandIn.NewUser()
        Dim reply As Responses = NewProxy().ProcessTransaction(Sale(user))
        Assert.Equal("2", reply.STATUS_CODE)
        Assert.Equal("order-7", reply.ORDERID)
        Assert.False(String.IsNullOrEmpty(reply.TRANS_ID))
        ' Fields splits POSTSTRING on & and at each pair's first =, skipping pairs with no key.
        ' Values stay raw, and a repeated name keeps its last value.
        Dim sent = StandIn.Fields(reply.POSTSTRING)
        Assert.Equal(user, sent("GatewayUserName"))
        Assert.Equal("12.50", sent("Amount"))
        Assert.Equal("4111111111111111", sent("CCNumber"))
        Assert.False(sent.ContainsKey("CheckName"))
        Assert.Equal(reply.TRANS_ID, StandIn.Fields(reply.FULLRESPONSE)("TRANS_ID"))
    End Sub

    <Fact>
    Public Sub BeginAndEndProcessTransactionReturnTheSameAnswer()
        Dim proxy As PrilaFen.PrilaFen = NewProxy()
        ' Nothing is passed for both callback and state; EndProcessTransaction then blocks until
        ' the reply arrives.
        Dim pending As IAsyncResult = proxy.BeginProcessTransaction(Sale(StandIn.NewUser()), Nothing, Nothing)
        Dim reply As Responses = proxy.EndProcessTransaction(pending)
        Assert.Equal("2", reply.STATUS_CODE)
        Assert.Equal("order-7", reply.ORDERID)
    End Sub

End Class
