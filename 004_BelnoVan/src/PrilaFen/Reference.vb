' Sends one remote ProcessTransaction operation over SOAP and defines the request and response
' types it exchanges. Callers fill a [Params] object and pass it to ProcessTransaction for a
' blocking call, or to ProcessTransactionAsync for a non-blocking one. The result is a Responses
' object, returned directly or read from ProcessTransactionCompletedEventArgs.Result inside the
' ProcessTransactionCompleted event. The client's constructor, Url setter and
' UseDefaultCredentials setter share one flag. Through it, default credentials that were switched
' on for a localhost endpoint are dropped when the endpoint moves elsewhere, unless the caller set
' them. [Params] and Responses only hold strings for XmlSerializer to write and read.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace PrilaFen
    
    ''' <summary>
    ''' The binding name and namespace, together with the SoapDocumentMethodAttribute on
    ''' ProcessTransaction, set the SOAP action and element namespaces sent on the wire, so they
    ''' must match what the service expects. Inheriting SoapHttpClientProtocol supplies Invoke,
    ''' InvokeAsync, timeouts, credentials and proxy handling.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="PrilaFenSoap", [Namespace]:="https://www.obsatro.com/prilafen/")>  _
    Public Class PrilaFen
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Completion delegate handed to InvokeAsync. It is created on the first async call and
        ''' reused afterwards, so every pending call reports back through the same
        ''' OnProcessTransactionOperationCompleted.
        ''' </summary>
        Private ProcessTransactionOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Only the constructor sets this to False, and only after it has switched default
        ''' credentials on for a localhost endpoint. Any assignment through the shadowed
        ''' UseDefaultCredentials property sets it to True. From then on the Url setter never
        ''' touches credentials again.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        ''' <summary>
        ''' Reads the endpoint from application settings. It switches on default credentials only
        ''' when that endpoint is localhost on port 1024 or above, and marks that choice as
        ''' automatic.
        ''' </summary>
        Public Sub New()
            MyBase.New
            ' Assigns through the shadowed Url setter rather than MyBase.Url, so the setter's
            ' credential check runs here as well.
            Me.Url = My.MySettings.Default.BelnoVan_com_obsatro_www_PrilaFen
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                ' Must come after the line above, because the shadowed UseDefaultCredentials
                ' setter has just set the flag to True. Resetting it marks the choice as
                ' automatic, so a later Url change can undo it. If these two lines were swapped,
                ' the flag would stay True and default credentials would follow the client to any
                ' host.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' For any other endpoint, credentials stay at the base default and count as
                ' already decided, so the Url setter never alters them on this instance.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' This property uses Shadows, not Overrides, so the credential rule applies only when Url
        ''' is set through a PrilaFen-typed reference. Setting Url through a SoapHttpClientProtocol
        ''' variable goes straight to the base property and skips the check.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' All three conditions must hold: the current endpoint is local, the credentials
                ' were switched on automatically, and the new endpoint is not local. Example: an
                ' instance built for localhost:8080 is then given a remote address, so all three
                ' are True and default credentials are switched off before the new address is
                ' stored. Moving to another localhost address on a high port keeps them.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Writes the base property directly so the flag stays False. Going through the
                    ' shadowed setter would mark the choice as explicit.
                    MyBase.UseDefaultCredentials = false
                End If
                ' Stored only after the check, because the check reads the old address from
                ' MyBase.Url.
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Any assignment through a PrilaFen reference counts as the caller's choice, even one that
        ''' repeats the current value. It permanently stops the Url setter from changing
        ''' credentials.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        ''' <summary>
        ''' Raised once for each ProcessTransactionAsync call that completes. Success, failure and
        ''' cancellation all arrive here. It is delivered on the synchronization context captured
        ''' when InvokeAsync started the call.
        ''' </summary>
        Public Event ProcessTransactionCompleted As ProcessTransactionCompletedEventHandler
        
        ''' <summary>
        ''' Sets the SOAP action and the request and response namespaces. With Literal use and
        ''' Wrapped style, the request body is a ProcessTransaction element holding one
        ''' objparameters element serialized from [Params]. The reply is unwrapped into a single
        ''' return value.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://www.obsatro.com/prilafen/ProcessTransaction", RequestNamespace:="https://www.obsatro.com/prilafen/", ResponseNamespace:="https://www.obsatro.com/prilafen/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ProcessTransaction(ByVal objparameters As [Params]) As Responses
            ' Invoke finds this method by the name string in order to read its SOAP attributes, so
            ' the string must change whenever the method is renamed. It blocks until the reply
            ' arrives. It throws a SoapException when the service returns a fault, and a
            ' WebException when the transport fails.
            Dim results() As Object = Me.Invoke("ProcessTransaction", New Object() {objparameters})
            ' With the wrapped style, the reply's single return value sits at index 0 of the
            ' results array.
            Return CType(results(0),Responses)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as the user state, so the completion event cannot tell this call apart
        ''' from others started the same way.
        ''' </summary>
        Public Overloads Sub ProcessTransactionAsync(ByVal objparameters As [Params])
            Me.ProcessTransactionAsync(objparameters, Nothing)
        End Sub
        
        ''' <summary>
        ''' The userState value comes back unchanged in the event args and is the key CancelAsync
        ''' uses. Calls running at the same time each need a distinct object to be told apart.
        ''' </summary>
        Public Overloads Sub ProcessTransactionAsync(ByVal objparameters As [Params], ByVal userState As Object)
            ' Creates the callback once per client instance instead of allocating a new delegate
            ' for every call.
            If (Me.ProcessTransactionOperationCompleted Is Nothing) Then
                Me.ProcessTransactionOperationCompleted = AddressOf Me.OnProcessTransactionOperationCompleted
            End If
            ' Returns at once. The request runs in the background, and the cached callback
            ' receives an InvokeCompletedEventArgs when it ends.
            Me.InvokeAsync("ProcessTransaction", New Object() {objparameters}, Me.ProcessTransactionOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Bridges the untyped base callback to the typed event. The incoming arg is the
        ''' InvokeCompletedEventArgs built by the base class; on success its Results array holds the
        ''' Responses at index 0.
        ''' </summary>
        Private Sub OnProcessTransactionOperationCompleted(ByVal arg As Object)
            ' ProcessTransactionCompletedEvent is the event's hidden backing delegate, and it is
            ' Nothing when no handler is attached. In that case the outcome is dropped silently,
            ' including any error.
            If (Not (Me.ProcessTransactionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState pass through unchanged.
                ' ProcessTransactionCompletedEventArgs.Result later decides whether to throw or to
                ' return the Responses.
                RaiseEvent ProcessTransactionCompleted(Me, New ProcessTransactionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Targets the pending call that was started with the same userState. If the completion
        ''' event then fires with Cancelled set, reading Result throws.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Checks only two things: the host is localhost and the port is 1024 or higher. Nothing or
        ''' an empty string returns False. A non-empty string that is not an absolute URI makes the
        ''' Uri constructor throw, and that exception leaves the constructor or the Url setter
        ''' before the address is stored.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    ''' <summary>
    ''' Request body for ProcessTransaction: a bag of public string properties that XmlSerializer
    ''' writes as child elements named after each property, in the namespace set below. No property
    ''' validates, trims or converts its value, so amounts, dates and codes reach the service
    ''' exactly as assigned. Properties left as Nothing are omitted from the XML.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www.obsatro.com/prilafen/")>  _
    Public Class [Params]
        
        ''' <summary>
        ''' Private backing fields, one per public property. XmlSerializer reads the public
        ''' properties, not these fields, so renaming a field leaves the wire format alone, while
        ''' renaming a property changes its element name.
        ''' </summary>
        Private transactionTypeField As String
        
        Private gatewayUserNameField As String
        
        Private gatewayPasswordField As String
        
        Private paymentTypeField As String
        
        Private amountField As String
        
        Private taxField As String
        
        Private shippingField As String
        
        Private orderDescriptionField As String
        
        Private orderIDField As String
        
        Private pONumberField As String
        
        ''' <summary>
        ''' Card data is kept as plain strings, as are CVV and the track fields further down.
        ''' Whatever is assigned is serialized into the request as written.
        ''' </summary>
        Private cCNumberField As String
        
        Private cCExpDateField As String
        
        Private cVVField As String
        
        ''' <summary>
        ''' The check fields sit beside the card fields, and nothing in this class enforces that
        ''' only one of the two sets is filled.
        ''' </summary>
        Private checkNameField As String
        
        Private checkABAField As String
        
        Private checkAccountField As String
        
        Private accountHolderTypeField As String
        
        Private accountTypeField As String
        
        Private secCodeField As String
        
        ''' <summary>
        ''' Billing contact and address. The Shipping* fields below repeat the same shape and are
        ''' independent: nothing copies billing values into shipping.
        ''' </summary>
        Private firstNameField As String
        
        Private lastNameField As String
        
        Private companyField As String
        
        Private address1Field As String
        
        Private address2Field As String
        
        Private cityField As String
        
        Private stateField As String
        
        Private zipField As String
        
        Private countryField As String
        
        Private phoneField As String
        
        Private faxField As String
        
        Private eMailField As String
        
        Private websiteField As String
        
        Private shippingFirstNameField As String
        
        Private shippingLastNameField As String
        
        Private shippingCompanyField As String
        
        Private shippingAddress1Field As String
        
        Private shippingAddress2Field As String
        
        Private shippingCityField As String
        
        Private shippingStateField As String
        
        Private shippingZipField As String
        
        Private shippingCountryField As String
        
        Private shippingEmailField As String
        
        Private processorIDField As String
        
        Private descriptorField As String
        
        Private descriptorPhoneField As String
        
        Private transactionIDField As String
        
        Private tracking_NumberField As String
        
        Private shipping_CarrierField As String
        
        Private iPAddressField As String
        
        Private track1Field As String
        
        Private track2Field As String
        
        Private track3Field As String
        
        ''' <summary>
        ''' Twenty numbered free-text fields, each serialized as its own element. Adding another one
        ''' means a new field and property that the service must also accept.
        ''' </summary>
        Private merchant_Defined_Field_1Field As String
        
        Private merchant_Defined_Field_2Field As String
        
        Private merchant_Defined_Field_3Field As String
        
        Private merchant_Defined_Field_4Field As String
        
        Private merchant_Defined_Field_5Field As String
        
        Private merchant_Defined_Field_6Field As String
        
        Private merchant_Defined_Field_7Field As String
        
        Private merchant_Defined_Field_8Field As String
        
        Private merchant_Defined_Field_9Field As String
        
        Private merchant_Defined_Field_10Field As String
        
        Private merchant_Defined_Field_11Field As String
        
        Private merchant_Defined_Field_12Field As String
        
        Private merchant_Defined_Field_13Field As String
        
        Private merchant_Defined_Field_14Field As String
        
        Private merchant_Defined_Field_15Field As String
        
        Private merchant_Defined_Field_16Field As String
        
        Private merchant_Defined_Field_17Field As String
        
        Private merchant_Defined_Field_18Field As String
        
        Private merchant_Defined_Field_19Field As String
        
        Private merchant_Defined_Field_20Field As String
        
        ''' <summary>
        ''' Vault-related request fields. Responses has a CUSTOMER_VAULT_ID property of its own for
        ''' the reply side.
        ''' </summary>
        Private customer_Vault_ActionField As String
        
        Private customer_Vault_IDField As String
        
        Private payment_Plan_SKUField As String
        
        ''' <summary>
        ''' Free text with no list of allowed values enforced here, so an unexpected value can only
        ''' be caught by the service.
        ''' </summary>
        Public Property TransactionType() As String
            Get
                Return Me.transactionTypeField
            End Get
            Set
                Me.transactionTypeField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Gateway credentials travel inside the SOAP body. They are separate from the HTTP-level
        ''' credentials that the client's UseDefaultCredentials controls.
        ''' </summary>
        Public Property GatewayUserName() As String
            Get
                Return Me.gatewayUserNameField
            End Get
            Set
                Me.gatewayUserNameField = value
            End Set
        End Property
        
        Public Property GatewayPassword() As String
            Get
                Return Me.gatewayPasswordField
            End Get
            Set
                Me.gatewayPasswordField = value
            End Set
        End Property
        
        Public Property PaymentType() As String
            Get
                Return Me.paymentTypeField
            End Get
            Set
                Me.paymentTypeField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Held as a string, not a number, and sent exactly as assigned, for example "10.00". No
        ''' rounding or culture-specific formatting happens here.
        ''' </summary>
        Public Property Amount() As String
            Get
                Return Me.amountField
            End Get
            Set
                Me.amountField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Same as Amount: text passed through unchanged, with no check against Amount or Shipping.
        ''' </summary>
        Public Property Tax() As String
            Get
                Return Me.taxField
            End Get
            Set
                Me.taxField = value
            End Set
        End Property
        
        Public Property Shipping() As String
            Get
                Return Me.shippingField
            End Get
            Set
                Me.shippingField = value
            End Set
        End Property
        
        Public Property OrderDescription() As String
            Get
                Return Me.orderDescriptionField
            End Get
            Set
                Me.orderDescriptionField = value
            End Set
        End Property
        
        Public Property OrderID() As String
            Get
                Return Me.orderIDField
            End Get
            Set
                Me.orderIDField = value
            End Set
        End Property
        
        Public Property PONumber() As String
            Get
                Return Me.pONumberField
            End Get
            Set
                Me.pONumberField = value
            End Set
        End Property
        
        Public Property CCNumber() As String
            Get
                Return Me.cCNumberField
            End Get
            Set
                Me.cCNumberField = value
            End Set
        End Property
        
        ''' <summary>
        ''' No date format is imposed; the string is serialized exactly as given.
        ''' </summary>
        Public Property CCExpDate() As String
            Get
                Return Me.cCExpDateField
            End Get
            Set
                Me.cCExpDateField = value
            End Set
        End Property
        
        Public Property CVV() As String
            Get
                Return Me.cVVField
            End Get
            Set
                Me.cVVField = value
            End Set
        End Property
        
        Public Property CheckName() As String
            Get
                Return Me.checkNameField
            End Get
            Set
                Me.checkNameField = value
            End Set
        End Property
        
        Public Property CheckABA() As String
            Get
                Return Me.checkABAField
            End Get
            Set
                Me.checkABAField = value
            End Set
        End Property
        
        Public Property CheckAccount() As String
            Get
                Return Me.checkAccountField
            End Get
            Set
                Me.checkAccountField = value
            End Set
        End Property
        
        Public Property AccountHolderType() As String
            Get
                Return Me.accountHolderTypeField
            End Get
            Set
                Me.accountHolderTypeField = value
            End Set
        End Property
        
        Public Property AccountType() As String
            Get
                Return Me.accountTypeField
            End Get
            Set
                Me.accountTypeField = value
            End Set
        End Property
        
        Public Property SecCode() As String
            Get
                Return Me.secCodeField
            End Get
            Set
                Me.secCodeField = value
            End Set
        End Property
        
        Public Property FirstName() As String
            Get
                Return Me.firstNameField
            End Get
            Set
                Me.firstNameField = value
            End Set
        End Property
        
        Public Property LastName() As String
            Get
                Return Me.lastNameField
            End Get
            Set
                Me.lastNameField = value
            End Set
        End Property
        
        Public Property Company() As String
            Get
                Return Me.companyField
            End Get
            Set
                Me.companyField = value
            End Set
        End Property
        
        Public Property Address1() As String
            Get
                Return Me.address1Field
            End Get
            Set
                Me.address1Field = value
            End Set
        End Property
        
        Public Property Address2() As String
            Get
                Return Me.address2Field
            End Get
            Set
                Me.address2Field = value
            End Set
        End Property
        
        Public Property City() As String
            Get
                Return Me.cityField
            End Get
            Set
                Me.cityField = value
            End Set
        End Property
        
        Public Property State() As String
            Get
                Return Me.stateField
            End Get
            Set
                Me.stateField = value
            End Set
        End Property
        
        Public Property Zip() As String
            Get
                Return Me.zipField
            End Get
            Set
                Me.zipField = value
            End Set
        End Property
        
        Public Property Country() As String
            Get
                Return Me.countryField
            End Get
            Set
                Me.countryField = value
            End Set
        End Property
        
        Public Property Phone() As String
            Get
                Return Me.phoneField
            End Get
            Set
                Me.phoneField = value
            End Set
        End Property
        
        Public Property Fax() As String
            Get
                Return Me.faxField
            End Get
            Set
                Me.faxField = value
            End Set
        End Property
        
        Public Property EMail() As String
            Get
                Return Me.eMailField
            End Get
            Set
                Me.eMailField = value
            End Set
        End Property
        
        Public Property Website() As String
            Get
                Return Me.websiteField
            End Get
            Set
                Me.websiteField = value
            End Set
        End Property
        
        Public Property ShippingFirstName() As String
            Get
                Return Me.shippingFirstNameField
            End Get
            Set
                Me.shippingFirstNameField = value
            End Set
        End Property
        
        Public Property ShippingLastName() As String
            Get
                Return Me.shippingLastNameField
            End Get
            Set
                Me.shippingLastNameField = value
            End Set
        End Property
        
        Public Property ShippingCompany() As String
            Get
                Return Me.shippingCompanyField
            End Get
            Set
                Me.shippingCompanyField = value
            End Set
        End Property
        
        Public Property ShippingAddress1() As String
            Get
                Return Me.shippingAddress1Field
            End Get
            Set
                Me.shippingAddress1Field = value
            End Set
        End Property
        
        Public Property ShippingAddress2() As String
            Get
                Return Me.shippingAddress2Field
            End Get
            Set
                Me.shippingAddress2Field = value
            End Set
        End Property
        
        Public Property ShippingCity() As String
            Get
                Return Me.shippingCityField
            End Get
            Set
                Me.shippingCityField = value
            End Set
        End Property
        
        Public Property ShippingState() As String
            Get
                Return Me.shippingStateField
            End Get
            Set
                Me.shippingStateField = value
            End Set
        End Property
        
        Public Property ShippingZip() As String
            Get
                Return Me.shippingZipField
            End Get
            Set
                Me.shippingZipField = value
            End Set
        End Property
        
        Public Property ShippingCountry() As String
            Get
                Return Me.shippingCountryField
            End Get
            Set
                Me.shippingCountryField = value
            End Set
        End Property
        
        Public Property ShippingEmail() As String
            Get
                Return Me.shippingEmailField
            End Get
            Set
                Me.shippingEmailField = value
            End Set
        End Property
        
        Public Property ProcessorID() As String
            Get
                Return Me.processorIDField
            End Get
            Set
                Me.processorIDField = value
            End Set
        End Property
        
        Public Property Descriptor() As String
            Get
                Return Me.descriptorField
            End Get
            Set
                Me.descriptorField = value
            End Set
        End Property
        
        Public Property DescriptorPhone() As String
            Get
                Return Me.descriptorPhoneField
            End Get
            Set
                Me.descriptorPhoneField = value
            End Set
        End Property
        
        Public Property TransactionID() As String
            Get
                Return Me.transactionIDField
            End Get
            Set
                Me.transactionIDField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Underscores in property names appear literally in the XML element names, so
        ''' Tracking_Number is sent as an element of that exact name.
        ''' </summary>
        Public Property Tracking_Number() As String
            Get
                Return Me.tracking_NumberField
            End Get
            Set
                Me.tracking_NumberField = value
            End Set
        End Property
        
        Public Property Shipping_Carrier() As String
            Get
                Return Me.shipping_CarrierField
            End Get
            Set
                Me.shipping_CarrierField = value
            End Set
        End Property
        
        Public Property IPAddress() As String
            Get
                Return Me.iPAddressField
            End Get
            Set
                Me.iPAddressField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Raw track text passed through unchanged, like every other property here.
        ''' </summary>
        Public Property Track1() As String
            Get
                Return Me.track1Field
            End Get
            Set
                Me.track1Field = value
            End Set
        End Property
        
        Public Property Track2() As String
            Get
                Return Me.track2Field
            End Get
            Set
                Me.track2Field = value
            End Set
        End Property
        
        Public Property Track3() As String
            Get
                Return Me.track3Field
            End Get
            Set
                Me.track3Field = value
            End Set
        End Property
        
        ''' <summary>
        ''' Each numbered merchant field is independent; leaving one as Nothing omits only that
        ''' element.
        ''' </summary>
        Public Property Merchant_Defined_Field_1() As String
            Get
                Return Me.merchant_Defined_Field_1Field
            End Get
            Set
                Me.merchant_Defined_Field_1Field = value
            End Set
        End Property
        
        Public Property Merchant_Defined_Field_2() As String
            Get
                Return Me.merchant_Defined_Field_2Field
            End Get
            Set
                Me.merchant_Defined_Field_2Field = value
            End Set
        End Property
        
        Public Property Merchant_Defined_Field_3() As String
            Get
                Return Me.merchant_Defined_Field_3Field
            End Get
            Set
                Me.merchant_Defined_Field_3Field = value
            End Set
        End Property
        
        Public Property Merchant_Defined_Field_4() As String
            Get
                Return Me.merchant_Defined_Field_4Field
            End Get
            Set
                Me.merchant_Defined_Field_4Field = value
            End Set
        End Property
        
        Public Property Merchant_Defined_Field_5() As String
            Get
                Return Me.merchant_Defined_Field_5Field
            End Get
            Set
                Me.merchant_Defined_Field_5Field = value
            End Set
        End Property
        
        Public Property Merchant_Defined_Field_6() As String
            Get
                Return Me.merchant_Defined_Field_6Field
            End Get
            Set
                Me.merchant_Defined_Field_6Field = value
            End Set
        End Property
        
        Public Property Merchant_Defined_Field_7() As String
            Get
                Return Me.merchant_Defined_Field_7Field
            End Get
            Set
                Me.merchant_Defined_Field_7Field = value
            End Set
        End Property
        
        Public Property Merchant_Defined_Field_8() As String
            Get
                Return Me.merchant_Defined_Field_8Field
            End Get
            Set
                Me.merchant_Defined_Field_8Field = value
            End Set
        End Property
        
        Public Property Merchant_Defined_Field_9() As String
            Get
                Return Me.merchant_Defined_Field_9Field
            End Get
            Set
                Me.merchant_Defined_Field_9Field = value
            End Set
        End Property
        
        Public Property Merchant_Defined_Field_10() As String
            Get
                Return Me.merchant_Defined_Field_10Field
            End Get
            Set
                Me.merchant_Defined_Field_10Field = value
            End Set
        End Property
        
        Public Property Merchant_Defined_Field_11() As String
            Get
                Return Me.merchant_Defined_Field_11Field
            End Get
            Set
                Me.merchant_Defined_Field_11Field = value
            End Set
        End Property
        
        Public Property Merchant_Defined_Field_12() As String
            Get
                Return Me.merchant_Defined_Field_12Field
            End Get
            Set
                Me.merchant_Defined_Field_12Field = value
            End Set
        End Property
        
        Public Property Merchant_Defined_Field_13() As String
            Get
                Return Me.merchant_Defined_Field_13Field
            End Get
            Set
                Me.merchant_Defined_Field_13Field = value
            End Set
        End Property
        
        Public Property Merchant_Defined_Field_14() As String
            Get
                Return Me.merchant_Defined_Field_14Field
            End Get
            Set
                Me.merchant_Defined_Field_14Field = value
            End Set
        End Property
        
        Public Property Merchant_Defined_Field_15() As String
            Get
                Return Me.merchant_Defined_Field_15Field
            End Get
            Set
                Me.merchant_Defined_Field_15Field = value
            End Set
        End Property
        
        Public Property Merchant_Defined_Field_16() As String
            Get
                Return Me.merchant_Defined_Field_16Field
            End Get
            Set
                Me.merchant_Defined_Field_16Field = value
            End Set
        End Property
        
        Public Property Merchant_Defined_Field_17() As String
            Get
                Return Me.merchant_Defined_Field_17Field
            End Get
            Set
                Me.merchant_Defined_Field_17Field = value
            End Set
        End Property
        
        Public Property Merchant_Defined_Field_18() As String
            Get
                Return Me.merchant_Defined_Field_18Field
            End Get
            Set
                Me.merchant_Defined_Field_18Field = value
            End Set
        End Property
        
        Public Property Merchant_Defined_Field_19() As String
            Get
                Return Me.merchant_Defined_Field_19Field
            End Get
            Set
                Me.merchant_Defined_Field_19Field = value
            End Set
        End Property
        
        Public Property Merchant_Defined_Field_20() As String
            Get
                Return Me.merchant_Defined_Field_20Field
            End Get
            Set
                Me.merchant_Defined_Field_20Field = value
            End Set
        End Property
        
        ''' <summary>
        ''' Plain text with no allowed values enforced in this class.
        ''' </summary>
        Public Property Customer_Vault_Action() As String
            Get
                Return Me.customer_Vault_ActionField
            End Get
            Set
                Me.customer_Vault_ActionField = value
            End Set
        End Property
        
        Public Property Customer_Vault_ID() As String
            Get
                Return Me.customer_Vault_IDField
            End Get
            Set
                Me.customer_Vault_IDField = value
            End Set
        End Property
        
        Public Property Payment_Plan_SKU() As String
            Get
                Return Me.payment_Plan_SKUField
            End Get
            Set
                Me.payment_Plan_SKUField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Filled by XmlSerializer from the ProcessTransaction reply. Each property is set from the
    ''' element of the same name; any element the reply lacks leaves its property as Nothing, so
    ''' callers should check before parsing. All values stay text, STATUS_CODE included.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www.obsatro.com/prilafen/")>  _
    Public Class Responses
        
        Private sTATUS_CODEField As String
        
        Private sTATUS_MSGField As String
        
        Private tRANS_IDField As String
        
        Private aUTH_CODEField As String
        
        Private aVS_CODEField As String
        
        Private aVS_MSGField As String
        
        Private cVV2_CODEField As String
        
        Private cVV2_MSGField As String
        
        Private oRDERIDField As String
        
        Private cUSTOMER_VAULT_IDField As String
        
        Private fULLRESPONSEField As String
        
        Private pOSTSTRINGField As String
        
        ''' <summary>
        ''' Text, not a number, so compare it as a string or convert it explicitly.
        ''' </summary>
        Public Property STATUS_CODE() As String
            Get
                Return Me.sTATUS_CODEField
            End Get
            Set
                Me.sTATUS_CODEField = value
            End Set
        End Property
        
        Public Property STATUS_MSG() As String
            Get
                Return Me.sTATUS_MSGField
            End Get
            Set
                Me.sTATUS_MSGField = value
            End Set
        End Property
        
        Public Property TRANS_ID() As String
            Get
                Return Me.tRANS_IDField
            End Get
            Set
                Me.tRANS_IDField = value
            End Set
        End Property
        
        Public Property AUTH_CODE() As String
            Get
                Return Me.aUTH_CODEField
            End Get
            Set
                Me.aUTH_CODEField = value
            End Set
        End Property
        
        Public Property AVS_CODE() As String
            Get
                Return Me.aVS_CODEField
            End Get
            Set
                Me.aVS_CODEField = value
            End Set
        End Property
        
        Public Property AVS_MSG() As String
            Get
                Return Me.aVS_MSGField
            End Get
            Set
                Me.aVS_MSGField = value
            End Set
        End Property
        
        Public Property CVV2_CODE() As String
            Get
                Return Me.cVV2_CODEField
            End Get
            Set
                Me.cVV2_CODEField = value
            End Set
        End Property
        
        Public Property CVV2_MSG() As String
            Get
                Return Me.cVV2_MSGField
            End Get
            Set
                Me.cVV2_MSGField = value
            End Set
        End Property
        
        Public Property ORDERID() As String
            Get
                Return Me.oRDERIDField
            End Get
            Set
                Me.oRDERIDField = value
            End Set
        End Property
        
        Public Property CUSTOMER_VAULT_ID() As String
            Get
                Return Me.cUSTOMER_VAULT_IDField
            End Get
            Set
                Me.cUSTOMER_VAULT_IDField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Arrives as one string; this class does not parse any structure inside it.
        ''' </summary>
        Public Property FULLRESPONSE() As String
            Get
                Return Me.fULLRESPONSEField
            End Get
            Set
                Me.fULLRESPONSEField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Like FULLRESPONSE, a single unparsed string read from the reply element of the same
        ''' name.
        ''' </summary>
        Public Property POSTSTRING() As String
            Get
                Return Me.pOSTSTRINGField
            End Get
            Set
                Me.pOSTSTRINGField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Carries the outcome of one async call. The base AsyncCompletedEventArgs holds Error,
    ''' Cancelled and UserState, and this class adds the results array taken from
    ''' InvokeCompletedEventArgs.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ProcessTransactionCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Read only by Result, and only after the error and cancellation checks have passed.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend, so only code in this assembly can create instances; in this file that is
        ''' OnProcessTransactionOperationCompleted.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' RaiseExceptionIfNecessary throws a TargetInvocationException wrapping Error if the call
        ''' failed, or an InvalidOperationException if it was cancelled. Only after those checks
        ''' pass is results(0) read. Handlers that check Error and Cancelled first avoid the throw.
        ''' </summary>
        Public ReadOnly Property Result() As Responses
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Responses)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Handler signature for ProcessTransactionCompleted. The sender is the PrilaFen client that
    ''' ran the call, and e carries the outcome.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433")>  _
    Public Delegate Sub ProcessTransactionCompletedEventHandler(ByVal sender As Object, ByVal e As ProcessTransactionCompletedEventArgs)
    
End Namespace
