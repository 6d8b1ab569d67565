' Handles the page's Continue click by copying form inputs into a PrilaFen.Params object, choosing
' which inputs to copy from the selected transaction type and customer vault action. The filled
' Params goes to PrilaFen.ProcessTransaction, and the returned Responses object supplies every
' value the page then shows. Each response field is HTML-encoded into the MSG label, and a
' SUCCESS, DECLINE or ERROR heading is then prepended based on the status code. Each click builds
' fresh gateway, parameter and response objects, so nothing carries over between postbacks.
Imports BelnoVan.PrilaFen

Public Class GatewayAPI_Demo
    Inherits System.Web.UI.Page
    ''' <summary>
    ''' These fields have no As clause, so each is typed Object.
    ''' </summary>
    Public connStr, vSQL, vID, vMode, vMSG

    Protected Sub ContinueButton_Click(ByVal sender As Object, ByVal e As System.Web.UI.ImageClickEventArgs) Handles ContinueButton.Click

        Dim Gateway As New PrilaFen.PrilaFen
        Dim Params As New PrilaFen.Params
        ' This instance is replaced by the result of ProcessTransaction before any of its fields
        ' are read.
        Dim Response As New PrilaFen.Responses

        ' The transaction type, gateway credentials, client IP and both merchant-defined fields
        ' are sent for every request, whatever type is chosen.
        Params.TransactionType = TransactionType.SelectedValue
        Params.GatewayUserName = GatewayUserName.Text
        Params.GatewayPassword = GatewayPassword.Text
        ' REMOTE_ADDR is the address of the connection as seen by this server.
        Params.IPAddress = Web.HttpContext.Current.Request.ServerVariables("REMOTE_ADDR")
        Params.Merchant_Defined_Field_1 = Merchant_Defined_Field_1.Text
        Params.Merchant_Defined_Field_2 = Merchant_Defined_Field_2.Text

        ' Each type test is a separate If on the same single SelectedValue, so at most one of the
        ' void, refund, capture and update blocks runs. A void sends no Amount, while a refund
        ' adds one.
        If TransactionType.SelectedValue = "void" Then
            Params.TransactionID = TransactionID.Text
            Params.PaymentType = PaymentType.SelectedValue
        End If

        If TransactionType.SelectedValue = "refund" Then
            Params.Amount = Amount.Text
            Params.TransactionID = TransactionID.Text
            Params.PaymentType = PaymentType.SelectedValue
        End If

        ' Among these four types, only capture also sends the order ID, tracking number and
        ' shipping carrier.
        If TransactionType.SelectedValue = "capture" Then
            Params.Amount = Amount.Text
            Params.TransactionID = TransactionID.Text
            Params.OrderID = OrderID.Text
            Params.Tracking_Number = Tracking_Number.Text
            Params.Shipping_Carrier = Shipping_Carrier.Text
            Params.PaymentType = PaymentType.SelectedValue
        End If

        ' An update refers to an existing TransactionID and sends tracking details but no Amount.
        If TransactionType.SelectedValue = "update" Then
            Params.TransactionID = TransactionID.Text
            Params.Tracking_Number = Tracking_Number.Text
            Params.Shipping_Carrier = Shipping_Carrier.Text
            Params.PaymentType = PaymentType.SelectedValue
        End If

        ' This test does not depend on the transaction type, so a delete combined with, for
        ' example, "void" sets the fields from both blocks.
        If Customer_Vault_Action.SelectedValue = "delete_customer" Then
            Params.Customer_Vault_Action = Customer_Vault_Action.SelectedValue
            Params.Customer_Vault_ID = Customer_Vault_ID.Text
        End If

        ' The block runs for sale or auth, or for a vault add or update under any transaction
        ' type. For example, "refund" with "add_customer" runs both the refund block and this one,
        ' and Amount is assigned again from the same textbox.
        If TransactionType.SelectedValue = "sale" Or TransactionType.SelectedValue = "auth" Or Customer_Vault_Action.SelectedValue = "add_customer" Or Customer_Vault_Action.SelectedValue = "update_customer" Then

            Params.PaymentType = PaymentType.SelectedValue

            ' delete_customer was already handled above, so only add and update are copied here.
            ' For a plain sale or auth the vault action stays unset, but Customer_Vault_ID is
            ' still copied.
            If Customer_Vault_Action.SelectedValue = "add_customer" Or Customer_Vault_Action.SelectedValue = "update_customer" Then
                Params.Customer_Vault_Action = Customer_Vault_Action.SelectedValue
            End If
            Params.Customer_Vault_ID = Customer_Vault_ID.Text

            ' This tests the value just copied from the dropdown. Any other payment type sends
            ' neither card nor check details.
            If Params.PaymentType = "creditcard" Then
                Params.CCNumber = CCNumber.Text
                Params.CCExpDate = CCExpDate.Text
                Params.CVV = CVV.Text
            End If

            If Params.PaymentType = "check" Then
                Params.CheckName = CheckName.Text
                Params.CheckABA = CheckABA.Text
                Params.CheckAccount = CheckAccount.Text
                Params.AccountHolderType = AccountHolderType.SelectedValue
                Params.AccountType = AccountType.SelectedValue
                Params.SecCode = SecCode.SelectedValue
            End If

            Params.Payment_Plan_SKU = Payment_Plan_SKU.Text
            Params.Amount = Amount.Text
            Params.Tax = Tax.Text
            Params.Shipping = Shipping.Text
            Params.OrderDescription = OrderDescription.Text
            Params.OrderID = OrderID.Text
            Params.PONumber = PONumber.Text

            Params.FirstName = FirstName.Text
            Params.LastName = LastName.Text
            Params.Company = Company.Text
            Params.Address1 = Address1.Text
            Params.Address2 = Address2.Text
            Params.City = City.Text
            Params.State = State.Text
            Params.Zip = Zip.Text
            Params.Country = Country.Text
            Params.Phone = Phone.Text
            Params.Fax = Fax.Text
            Params.EMail = EMail.Text
            Params.Website = Website.Text

            Params.ShippingFirstName = ShippingFirstName.Text
            Params.ShippingLastName = ShippingLastName.Text
            Params.ShippingCompany = ShippingCompany.Text
            Params.ShippingAddress1 = ShippingAddress1.Text
            Params.ShippingAddress2 = ShippingAddress2.Text
            Params.ShippingCity = ShippingCity.Text
            Params.ShippingState = ShippingState.Text
            Params.ShippingZip = ShippingZip.Text
            Params.ShippingCountry = ShippingCountry.Text
            Params.ShippingEmail = ShippingEmail.Text

            Params.ProcessorID = ProcessorID.Text
            Params.Descriptor = Descriptor.Text
            Params.DescriptorPhone = DescriptorPhone.Text

        End If

        ' PROCESS AND MANAGE RESPONSE
        Response = Gateway.ProcessTransaction(Params)
        ' The first assignment uses "=" to clear text from an earlier click. Each value is
        ' HTML-encoded because the label's text is rendered as markup, while the "<br>" literals
        ' stay raw so they produce line breaks.
        MSG.Text = "STATUS_CODE: " & Web.HttpUtility.HtmlEncode(Response.STATUS_CODE) & "<br>"
        MSG.Text &= "STATUS_MSG: " & Web.HttpUtility.HtmlEncode(Response.STATUS_MSG) & "<br>"
        MSG.Text &= "TRANS_ID: " & Web.HttpUtility.HtmlEncode(Response.TRANS_ID) & "<br>"
        MSG.Text &= "AUTH_CODE: " & Web.HttpUtility.HtmlEncode(Response.AUTH_CODE) & "<br>"
        MSG.Text &= "AVS_CODE: " & Web.HttpUtility.HtmlEncode(Response.AVS_CODE) & "<br>"
        MSG.Text &= "AVS_MSG: " & Web.HttpUtility.HtmlEncode(Response.AVS_MSG) & "<br>"
        MSG.Text &= "CVV2_CODE: " & Web.HttpUtility.HtmlEncode(Response.CVV2_CODE) & "<br>"
        MSG.Text &= "CVV2_MSG: " & Web.HttpUtility.HtmlEncode(Response.CVV2_MSG) & "<br>"
        MSG.Text &= "ORDERID: " & Web.HttpUtility.HtmlEncode(Response.ORDERID) & "<br>"
        MSG.Text &= "CUSTOMER_VAULT_ID: " & Web.HttpUtility.HtmlEncode(Response.CUSTOMER_VAULT_ID) & "<br>"
        MSG.Text &= "FULLRESPONSE: " & Web.HttpUtility.HtmlEncode(Response.FULLRESPONSE) & "<br>"
        MSG.Text &= "POSTSTRING: " & Web.HttpUtility.HtmlEncode(Response.POSTSTRING) & "<br>"

        ' The heading is prepended after the list is built. "1" gives SUCCESS, "2" gives DECLINE,
        ' and any other code, including an empty one, gives ERROR.
        If Response.STATUS_CODE = "1" Then
            MSG.Text = "SUCCESS!<br>" & MSG.Text
        ElseIf Response.STATUS_CODE = "2" Then
            MSG.Text = "DECLINE<br>" & MSG.Text
        Else
            MSG.Text = "ERROR<br>" & MSG.Text
        End If

    End Sub

End Class
