Imports WindowsApplication1.com.obsatro.www
Imports Xunit

Public Class PrilaFenTests

    ''' <summary>
    ''' Copies the shipped setting values into the proxy assembly's settings, so New PrilaFen()
    ''' without a Url reaches the gateway that the setting names.
    ''' </summary>
    Shared Sub New()
        StandIn.ApplySettings(GetType(PrilaFen).Assembly, "WindowsApplication1.com.obsatro.www.My.MySettings")
    End Sub

    Private Shared Function Sale(ByVal user As String) As Params
        Return New Params With {.TransactionType = "sale", .GatewayUserName = user, .GatewayPassword = "secret",
            .PaymentType = "creditcard", .Amount = "5.00", .CCNumber = "4111111111111111", .OrderID = "order-3"}
    End Function

    <Fact>
    Public Sub ProcessTransactionReachesTheGatewayOfTheSetting()
        Dim user As String = StandIn.NewUser()
        Dim reply As Responses = New PrilaFen().ProcessTransaction(Sale(user))
        Assert.Equal("2", reply.STATUS_CODE)
        Assert.Equal("order-3", reply.ORDERID)
        Dim sent = StandIn.LastRequest(user)
        Assert.Equal("5.00", sent("Amount"))
        Assert.Equal("4111111111111111", sent("CCNumber"))
    End Sub

    <Fact>
    Public Async Function ProcessTransactionAsyncRaisesCompletedWithTheReply() As Task
        Dim gateway As New PrilaFen()
        Dim completed As New TaskCompletionSource(Of ProcessTransactionCompletedEventArgs)
        ' SetResult may run only once; the handler hands the event's arguments to the awaiting
        ' test.
        AddHandler gateway.ProcessTransactionCompleted, Sub(sender, e) completed.SetResult(e)
        ' The state object comes back unchanged as args.UserState.
        gateway.ProcessTransactionAsync(Sale(StandIn.NewUser()), "state")
        Dim args As ProcessTransactionCompletedEventArgs = Await completed.Task
        ' Result throws if the call failed or was cancelled, so Error is checked before Result is
        ' read.
        Assert.Null(args.Error)
        Assert.Equal("state", args.UserState)
        Assert.Equal("2", args.Result.STATUS_CODE)
        Assert.Equal("order-3", args.Result.ORDERID)
    End Function

    <Fact>
    Public Sub ReturnPaymentHashReturnsAHexDigest()
        ' Even an empty HashParams must yield exactly 64 lowercase hex characters.
        Assert.Matches("^[0-9a-f]{64}$", New PrilaFen().ReturnPaymentHash(New HashParams()))
    End Sub

End Class
