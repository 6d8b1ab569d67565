' Gathers payment-transaction inputs from a Windows form, sends them for processing and displays
' the reply. On submit, the selected transaction type and customer vault action decide which
' controls are copied into a fresh Params object. One ProcessTransaction call on a new PrilaFen
' then returns a Responses object, and its fields fill the result area. No state is kept between
' clicks, because each submit builds new objects.
Imports WindowsApplication1.com.obsatro.www

Public Class Cylerel

    Private Sub Cylerel_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub GroupBox2_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox2.Enter

    End Sub

    ''' <summary>
    ''' The If blocks below are not exclusive: a vault action check runs after the transaction-type
    ''' checks, so a vault delete can be combined with any type. For example, "void" with
    ''' "delete_customer" sends the transaction ID, the payment type, the vault action and the vault
    ''' ID.
    ''' </summary>
    Private Sub submit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles submit.Click
        Dim RoxObj As PrilaFen
        Dim Params As New Params
        Dim Response As New Responses
        RoxObj = New PrilaFen

        ' Type, gateway credentials and the merchant field are copied for every submit, whatever
        ' the type.
        Params.TransactionType = transactiontype.SelectedItem
        Params.GatewayUserName = gatewayusername.Text
        Params.GatewayPassword = gatewaypassword.Text
        Params.Merchant_Defined_Field_1 = merchantdefinedfield.Text

        If transactiontype.SelectedItem = "void" Then
            Params.TransactionID = transactionid.Text
            Params.PaymentType = paymenttype.SelectedItem
        End If
        If transactiontype.SelectedItem = "refund" Then
            Params.Amount = amount.Text
            Params.TransactionID = transactionid.Text
            Params.PaymentType = paymenttype.SelectedItem
        End If

        ' Capture is the only follow-up type that also sends the order ID.
        If transactiontype.SelectedItem = "capture" Then
            Params.Amount = amount.Text
            Params.TransactionID = transactionid.Text
            Params.OrderID = orderid.Text
            Params.PaymentType = paymenttype.SelectedItem
        End If

        If transactiontype.SelectedItem = "update" Then
            Params.TransactionID = transactionid.Text
            Params.PaymentType = paymenttype.SelectedItem
        End If

        ' This branch sets the vault fields for deletion without reading any payment or billing
        ' fields.
        If customervaultaction.SelectedItem = "delete_customer" Then
            Params.Customer_Vault_Action = customervaultaction.SelectedItem
            Params.Customer_Vault_ID = customervaultid.Text
        End If

        ' This uses Or rather than OrElse, so all four comparisons are evaluated. The full billing
        ' block runs for sale or auth, or for any add/update vault action. For example, "refund"
        ' with "add_customer" enters here too and also sends the billing details.
        If transactiontype.SelectedItem = "sale" Or _
        transactiontype.SelectedItem = "auth" Or _
        customervaultaction.SelectedItem = "add_customer" Or _
        customervaultaction.SelectedItem = "update_customer" Then

            Params.PaymentType = paymenttype.SelectedItem

            ' For sale or auth with no add/update action, the vault action stays unset, but the
            ' vault ID is still copied on the next line.
            If customervaultaction.SelectedItem = "add_customer" Or _
                customervaultaction.SelectedItem = "update_customer" Then
                Params.Customer_Vault_Action = customervaultaction.SelectedItem
            End If

            Params.Customer_Vault_ID = customervaultid.Text

            ' The payment type picks either the card fields or the check fields; any other value
            ' sends neither set.
            If Params.PaymentType = "creditcard" Then
                Params.CCNumber = creditcardnumber.Text
                Params.CCExpDate = expirationdate.Text
                Params.CVV = cvv.Text
            End If

            If Params.PaymentType = "check" Then
                Params.CheckName = checkname.Text
                Params.CheckABA = checkaba.Text
                Params.CheckAccount = checkaccount.Text
                Params.AccountHolderType = accountholdertype.SelectedItem
                Params.AccountType = accounttype.SelectedItem
                Params.SecCode = seccode.SelectedItem
            End If

            Params.Payment_Plan_SKU = paymentplansku.Text
            Params.Amount = amount.Text
            Params.Tax = tax.Text
            Params.Shipping = shipping.Text
            Params.OrderDescription = orderdescription.Text
            Params.OrderID = orderid.Text
            Params.PONumber = ponumber.Text
            Params.FirstName = firstname.Text
            Params.LastName = lastname.Text
            Params.Company = company.Text
            Params.Address1 = address1.Text
            Params.Address2 = address2.Text
            Params.City = city.Text
            Params.State = state.Text
            Params.Zip = zip.Text
            Params.Country = country.Text
            Params.Phone = phone.Text
            Params.Fax = fax.Text
            Params.EMail = email.Text
            Params.Website = site.Text
            Params.ProcessorID = processorid.Text
            Params.Descriptor = descriptor.Text
            Params.DescriptorPhone = descriptorphone.Text

        End If

        ' The returned object replaces the Responses instance created above.
        Response = RoxObj.ProcessTransaction(Params)

        ' Each label becomes visible only after a reply arrives, and each is paired with the
        ' matching response field.
        statuscodelbl.Visible = True
        statuscode.Text = Response.STATUS_CODE
        statusmsglbl.Visible = True
        statusmsg.Text = Response.STATUS_MSG
        transidlbl.Visible = True
        transid.Text = Response.TRANS_ID
        authcodelbl.Visible = True
        authcode.Text = Response.AUTH_CODE
        avscodelbl.Visible = True
        avscode.Text = Response.AVS_CODE
        avsmsglbl.Visible = True
        avsmsg.Text = Response.AVS_MSG
        cvv2codelbl.Visible = True
        cvv2code.Text = Response.CVV2_CODE
        cvv2msglbl.Visible = True
        cvv2msg.Text = Response.CVV2_MSG
        customervaultidlbl.Visible = True
        customervaultidresponse.Text = Response.CUSTOMER_VAULT_ID

    End Sub
End Class
