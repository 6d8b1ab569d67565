Imports WindowsApplication1.com.obsatro.www

''' <summary>
''' Uses the proxy library as a program would: one sale through PrilaFen, then a payment hash,
''' printing both replies. The gateway URL comes from app.config.
''' </summary>
Module Example

    Sub Main()
        Dim gateway As New PrilaFen()
        Dim sale As New Params()
        sale.TransactionType = "sale"
        sale.GatewayUserName = "demo"
        sale.GatewayPassword = "password"
        sale.PaymentType = "creditcard"
        sale.CCNumber = "4111111111111111"
        sale.CCExpDate = "1030"
        sale.Amount = "10.00"
        sale.OrderID = "example-1"

        Dim reply As Responses = gateway.ProcessTransaction(sale)
        Console.WriteLine("ProcessTransaction")
        Console.WriteLine("  STATUS_CODE: " & reply.STATUS_CODE)
        Console.WriteLine("  STATUS_MSG: " & reply.STATUS_MSG)
        Console.WriteLine("  TRANS_ID: " & reply.TRANS_ID)
        Console.WriteLine("  ORDERID: " & reply.ORDERID)
        Console.WriteLine("  FULLRESPONSE: " & reply.FULLRESPONSE)
        Console.WriteLine("ReturnPaymentHash: " & gateway.ReturnPaymentHash(New HashParams()))
    End Sub

End Module
