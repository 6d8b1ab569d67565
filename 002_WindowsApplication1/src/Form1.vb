Imports WindowsApplication1.com.obsatro.www
Public Class Form1

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub GroupBox2_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox2.Enter

        'Not applicable

    End Sub

    ''' <summary>
    ''' Which fields reach the gateway depends on the selected transaction type and, separately, on
    ''' the vault action. Fields not copied for that combination are left as the new Params holds
    ''' them.
    ''' </summary>
    Private Sub submit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles submit.Click

        'This will initialize the Web Service and Command objects
        'Then ProcessTransaction will send values to the Web Service
        'and return Response values

        Dim PrilaFen As com.obsatro.www.PrilaFen
        Dim Params As com.obsatro.www.Params = New com.obsatro.www.Params
        Dim Responses As com.obsatro.www.Responses = New com.obsatro.www.Responses

        ' A new proxy is made on each click. The call below blocks the UI thread until the service
        ' answers.
        PrilaFen = New com.obsatro.www.PrilaFen

        'General Information

        Params.TransactionType = transactiontype.SelectedItem
        Params.GatewayUserName = gatewayusername.Text
        Params.GatewayPassword = gatewaypassword.Text
        Params.Merchant_Defined_Field_1 = merchantdefinedfield.Text

        'The following shows a few of the required fields to obtain 
        'different transaction types.  These are just examples and
        'there are probably better ways to check for these fields
        'depending on the language you are working in
        'This is just to get you thinking in the right way to organize your code

        'Void
        If transactiontype.SelectedItem = "void" Then
            Params.TransactionID = transactionid.Text
            Params.PaymentType = paymenttype.SelectedItem
        End If

        'Refund
        If transactiontype.SelectedItem = "refund" Then
            Params.Amount = amount.Text
            Params.TransactionID = transactionid.Text
            Params.PaymentType = paymenttype.SelectedItem
        End If

        'Capture
        If transactiontype.SelectedItem = "capture" Then
            Params.Amount = amount.Text
            Params.TransactionID = transactionid.Text
            Params.OrderID = orderid.Text
            Params.PaymentType = paymenttype.SelectedItem
        End If

        'Update
        If transactiontype.SelectedItem = "update" Then
            Params.TransactionID = transactionid.Text
            Params.PaymentType = paymenttype.SelectedItem
        End If

        'Customer Vault Delete
        If customervaultaction.SelectedItem = "delete_customer" Then
            Params.Customer_Vault_Action = customervaultaction.SelectedItem
            Params.Customer_Vault_ID = customervaultid.Text
        End If

        'Sale, Auth, Customer Vault, and Reocurring Billing
        If transactiontype.SelectedItem = "sale" Or _
            transactiontype.SelectedItem = "auth" Or _
            customervaultaction.SelectedItem = "add_customer" Or _
            customervaultaction.SelectedItem = "update_customer" Then

            'General Information
            Params.PaymentType = paymenttype.SelectedItem

            'Customer Vault Add or Customer Vault Update
            If customervaultaction.SelectedItem = "add_customer" Or _
                customervaultaction.SelectedItem = "update_customer" Then
                ' With delete_customer the action set earlier is kept, because only add and update
                ' overwrite it here.
                Params.Customer_Vault_Action = customervaultaction.SelectedItem
            End If
            ' The vault ID is copied whenever this block runs, even when no vault action is
            ' chosen.
            Params.Customer_Vault_ID = customervaultid.Text

            'Credit Card
            If Params.PaymentType = "creditcard" Then
                Params.CCNumber = creditcardnumber.Text
                ' The box limits typing to 4 characters, and the text is sent without any check.
                Params.CCExpDate = expirationdate.Text
                Params.CVV = cvv.Text
            End If

            'Check
            If Params.PaymentType = "check" Then
                Params.CheckName = checkname.Text
                Params.CheckABA = checkaba.Text
                Params.CheckAccount = checkaccount.Text
                Params.AccountHolderType = accountholdertype.SelectedItem
                Params.AccountType = accounttype.SelectedItem
                Params.SecCode = seccode.SelectedItem
            End If

            'Recurring Billing
            Params.Payment_Plan_SKU = paymentplansku.Text

            'Transaction Information
            Params.Amount = amount.Text
            ' Amounts go out as typed text, and nothing here checks that they are numeric.
            Params.Tax = tax.Text
            Params.Shipping = shipping.Text
            Params.OrderDescription = orderdescription.Text
            Params.OrderID = orderid.Text
            Params.PONumber = ponumber.Text

            'Billing Information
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

            'Other
            Params.ProcessorID = processorid.Text
            Params.Descriptor = descriptor.Text
            Params.DescriptorPhone = descriptorphone.Text
            
        End If

        'Process Transaction
        Responses = PrilaFen.ProcessTransaction(Params)

        'Display Results
        statuscodelbl.Visible = True
        ' The labels start hidden in the designer and are shown on the first reply. If
        ' ProcessTransaction throws, this point is never reached and the previous reply stays on
        ' screen.
        statuscode.Text = Responses.STATUS_CODE
        statusmsglbl.Visible = True
        statusmsg.Text = Responses.STATUS_MSG
        transidlbl.Visible = True
        transid.Text = Responses.TRANS_ID
        authcodelbl.Visible = True
        authcode.Text = Responses.AUTH_CODE
        avscodelbl.Visible = True
        avscode.Text = Responses.AVS_CODE
        avsmsglbl.Visible = True
        avsmsg.Text = Responses.AVS_MSG
        cvv2codelbl.Visible = True
        cvv2code.Text = Responses.CVV2_CODE
        cvv2msglbl.Visible = True
        cvv2msg.Text = Responses.CVV2_MSG
        customervaultidlbl.Visible = True
        customervaultidresponse.Text = Responses.CUSTOMER_VAULT_ID


    End Sub

End Class
