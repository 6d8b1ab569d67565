Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace com.obsatro.www
    
    ''' <summary>
    ''' Client proxy for the PrilaFen SOAP service. Each operation has a blocking form that waits for
    ''' the response and an Async form that returns at once and later raises a Completed event. One
    ''' instance can run several async calls, but each pending call needs its own userState.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="PrilaFenSoap", [Namespace]:="https://www.obsatro.com/prilafen/")>  _
    Public Class PrilaFen
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' The completion delegate is built on the first async call and reused for every later one,
        ''' so repeated calls don't allocate a new delegate.
        ''' </summary>
        Private ProcessTransactionOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ReturnPaymentHashOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' True once the credential choice no longer depends on the address. That happens when a
        ''' caller sets UseDefaultCredentials, or when the starting address is not local. While
        ''' false, the Url setter may switch default credentials off again.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        Public Sub New()
            MyBase.New
            ' This goes through the shadowed Url setter, not the base property, so the
            ' local-to-remote credential rule applies from the first assignment. Changing the
            ' address in application settings changes the endpoint without touching this code.
            Me.Url = Global.WindowsApplication1.My.MySettings.Default.WindowsApplication1_com_obsatro_www_PrilaFen
            ' Default Windows credentials are turned on only for a local service address. They are
            ' left open to change, so later moving to a remote address drops them automatically.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' For a remote starting address the credentials stay at the base default. The Url
                ' setter will never change them.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows hides the base member instead of overriding it. Code that holds this object
        ''' through a SoapHttpClientProtocol or WebClientProtocol reference calls the base Url and
        ''' skips the credential rule below.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' MyBase.Url is read before the assignment, so this compares the old address with
                ' the new one. Credentials are dropped only when moving from local to non-local
                ' and nobody chose them explicitly. For example, going from localhost:8080 to the
                ' remote service turns them off, but going from localhost:8080 to localhost:9090
                ' keeps them.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' This writes the base property directly so the explicit-choice flag stays
                    ' false. The shadowed setter would mark the choice as explicit and stop any
                    ' further automatic changes.
                    MyBase.UseDefaultCredentials = false
                End If
                ' This runs last because the check above must see the previous address.
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Like Url, this only takes effect through a PrilaFen-typed reference. Setting it through
        ''' the base type leaves the flag unchanged.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                ' Once a caller picks credentials, address changes never override that choice.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        ''' <summary>
        ''' These are raised from the async completion callbacks only, never by the blocking
        ''' methods. InvokeAsync captures the caller's synchronization context, so in a Windows
        ''' Forms app a call started on the UI thread raises its event on that thread.
        ''' </summary>
        Public Event ProcessTransactionCompleted As ProcessTransactionCompletedEventHandler
        
        Public Event ReturnPaymentHashCompleted As ReturnPaymentHashCompletedEventHandler
        
        ''' <summary>
        ''' The SOAP action, namespaces, literal use and wrapped style must match the service
        ''' description. If they differ, the request is not matched to the service method or the
        ''' response is not read back.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://www.obsatro.com/prilafen/ProcessTransaction", RequestNamespace:="https://www.obsatro.com/prilafen/", ResponseNamespace:="https://www.obsatro.com/prilafen/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ProcessTransaction(ByVal objparameters As [Params]) As Responses
            ' Invoke runs the call on the calling thread. A SOAP fault comes back as a
            ' SoapException, and transport failures come back as WebException, so nothing is
            ' returned in those cases.
            Dim results() As Object = Me.Invoke("ProcessTransaction", New Object() {objparameters})
            ' The wrapped response holds a single return value, which is always at index 0.
            Return CType(results(0),Responses)
        End Function
        
        Public Overloads Sub ProcessTransactionAsync(ByVal objparameters As [Params])
            Me.ProcessTransactionAsync(objparameters, Nothing)
        End Sub
        
        ''' <summary>
        ''' Omitting userState passes Nothing. The base class refuses a userState that is already in
        ''' use by a pending call, so concurrent calls need distinct state objects.
        ''' </summary>
        Public Overloads Sub ProcessTransactionAsync(ByVal objparameters As [Params], ByVal userState As Object)
            If (Me.ProcessTransactionOperationCompleted Is Nothing) Then
                Me.ProcessTransactionOperationCompleted = AddressOf Me.OnProcessTransactionOperationCompleted
            End If
            ' The method name string must match the name in the Invoke call and the SOAP attribute
            ' above, because the base class finds the method mapping by that name.
            Me.InvokeAsync("ProcessTransaction", New Object() {objparameters}, Me.ProcessTransactionOperationCompleted, userState)
        End Sub
        
        Private Sub OnProcessTransactionOperationCompleted(ByVal arg As Object)
            ' Checks the event's backing field so the event args are built only when a handler is
            ' attached. With no handler, the result and any error of the async call are discarded
            ' without notice.
            If (Not (Me.ProcessTransactionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error and Cancelled are passed on unchanged. On failure or cancellation
                ' the caller must check Error and Cancelled before using the result.
                RaiseEvent ProcessTransactionCompleted(Me, New ProcessTransactionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://www.obsatro.com/prilafen/ReturnPaymentHash", RequestNamespace:="https://www.obsatro.com/prilafen/", ResponseNamespace:="https://www.obsatro.com/prilafen/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ReturnPaymentHash(ByVal objparameters As HashParams) As String
            Dim results() As Object = Me.Invoke("ReturnPaymentHash", New Object() {objparameters})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub ReturnPaymentHashAsync(ByVal objparameters As HashParams)
            Me.ReturnPaymentHashAsync(objparameters, Nothing)
        End Sub
        
        ''' <summary>
        ''' Uses the same userState rules as ProcessTransactionAsync. The state must be unique among
        ''' pending calls on this instance.
        ''' </summary>
        Public Overloads Sub ReturnPaymentHashAsync(ByVal objparameters As HashParams, ByVal userState As Object)
            If (Me.ReturnPaymentHashOperationCompleted Is Nothing) Then
                Me.ReturnPaymentHashOperationCompleted = AddressOf Me.OnReturnPaymentHashOperationCompleted
            End If
            Me.InvokeAsync("ReturnPaymentHash", New Object() {objparameters}, Me.ReturnPaymentHashOperationCompleted, userState)
        End Sub
        
        Private Sub OnReturnPaymentHashOperationCompleted(ByVal arg As Object)
            If (Not (Me.ReturnPaymentHashCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ReturnPaymentHashCompleted(Me, New ReturnPaymentHashCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Public entry point for cancelling a pending async call. userState must be the same
        ''' object that was passed to the Async method. A cancelled call completes with Cancelled
        ''' set instead of a result.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' Nothing returns false before the Uri constructor runs, so an address that isn't set
            ' yet counts as not local.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' A non-empty string that is not an absolute URI makes the Uri constructor throw
            ' UriFormatException. That can escape from the constructor or from the Url setter.
            Dim wsUri As System.Uri = New System.Uri(url)
            ' Host is compared as text, so an IP address or machine name never counts as local
            ' even when it points at this computer.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    ''' <summary>
    ''' Request body for ProcessTransaction, written by XmlSerializer into the service namespace.
    ''' Each public property becomes one XML element named after the property, in declaration order.
    ''' Renaming or reordering properties therefore changes what the service receives.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3082"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www.obsatro.com/prilafen/")>  _
    Public Class [Params]
        
        ''' <summary>
        ''' Every field is a String and starts as Nothing. XmlSerializer leaves out elements whose
        ''' value is Nothing, so unset fields are not sent at all, while an empty string is sent as
        ''' an empty element.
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
        
        Private transactionTypeField As String
        
        Private gatewayUserNameField As String
        
        Private gatewayPasswordField As String
        
        Private paymentTypeField As String
        
        ''' <summary>
        ''' Amount, Tax and Shipping go out as text exactly as set, with no parsing or number
        ''' formatting here. For example, "12.50" is sent as 12.50, but a culture-formatted "12,50"
        ''' is also sent unchanged. The caller has to produce the format the gateway expects.
        ''' </summary>
        Private amountField As String
        
        Private taxField As String
        
        Private shippingField As String
        
        Private orderDescriptionField As String
        
        Private orderIDField As String
        
        Private pONumberField As String
        
        Private cCNumberField As String
        
        Private cCExpDateField As String
        
        Private cVVField As String
        
        Private checkNameField As String
        
        Private checkABAField As String
        
        Private checkAccountField As String
        
        Private accountHolderTypeField As String
        
        Private accountTypeField As String
        
        Private secCodeField As String
        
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
        
        Private magnesafe_MagnePrintField As String
        
        Private magnesafe_KsnField As String
        
        Private magnesafe_MagnePrint_StatusField As String
        
        Private customer_Vault_ActionField As String
        
        Private customer_Vault_IDField As String
        
        Private payment_Plan_SKUField As String
        
        Private recurring_Start_DateField As String
        
        Private forceCodeField As String
        
        Private engineCodeField As String
        
        Private mICRField As String
        
        Private mICRSymbolSetField As String
        
        Private checkFrontTIFFField As String
        
        Private checkBackTIFFField As String
        
        Private checkNumberField As String
        
        Private alternateUsageField As String
        
        Private alternateGatewayUsernameField As String
        
        Private alternateGatewayPasswordField As String
        
        Private percentageField As String
        
        Private alternateCustomerVaultIDField As String
        
        Private billing_CodeField As String
        
        ''' <summary>
        ''' The getters and setters store and return values with no checks. Required fields, lengths
        ''' and formats are enforced only by the service when the request arrives.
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
        
        Public Property TransactionType() As String
            Get
                Return Me.transactionTypeField
            End Get
            Set
                Me.transactionTypeField = value
            End Set
        End Property
        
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
        
        Public Property Amount() As String
            Get
                Return Me.amountField
            End Get
            Set
                Me.amountField = value
            End Set
        End Property
        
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
        
        Public Property Magnesafe_MagnePrint() As String
            Get
                Return Me.magnesafe_MagnePrintField
            End Get
            Set
                Me.magnesafe_MagnePrintField = value
            End Set
        End Property
        
        Public Property Magnesafe_Ksn() As String
            Get
                Return Me.magnesafe_KsnField
            End Get
            Set
                Me.magnesafe_KsnField = value
            End Set
        End Property
        
        Public Property Magnesafe_MagnePrint_Status() As String
            Get
                Return Me.magnesafe_MagnePrint_StatusField
            End Get
            Set
                Me.magnesafe_MagnePrint_StatusField = value
            End Set
        End Property
        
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
        
        Public Property Recurring_Start_Date() As String
            Get
                Return Me.recurring_Start_DateField
            End Get
            Set
                Me.recurring_Start_DateField = value
            End Set
        End Property
        
        Public Property ForceCode() As String
            Get
                Return Me.forceCodeField
            End Get
            Set
                Me.forceCodeField = value
            End Set
        End Property
        
        Public Property EngineCode() As String
            Get
                Return Me.engineCodeField
            End Get
            Set
                Me.engineCodeField = value
            End Set
        End Property
        
        Public Property MICR() As String
            Get
                Return Me.mICRField
            End Get
            Set
                Me.mICRField = value
            End Set
        End Property
        
        Public Property MICRSymbolSet() As String
            Get
                Return Me.mICRSymbolSetField
            End Get
            Set
                Me.mICRSymbolSetField = value
            End Set
        End Property
        
        Public Property CheckFrontTIFF() As String
            Get
                Return Me.checkFrontTIFFField
            End Get
            Set
                Me.checkFrontTIFFField = value
            End Set
        End Property
        
        Public Property CheckBackTIFF() As String
            Get
                Return Me.checkBackTIFFField
            End Get
            Set
                Me.checkBackTIFFField = value
            End Set
        End Property
        
        Public Property CheckNumber() As String
            Get
                Return Me.checkNumberField
            End Get
            Set
                Me.checkNumberField = value
            End Set
        End Property
        
        Public Property AlternateUsage() As String
            Get
                Return Me.alternateUsageField
            End Get
            Set
                Me.alternateUsageField = value
            End Set
        End Property
        
        Public Property AlternateGatewayUsername() As String
            Get
                Return Me.alternateGatewayUsernameField
            End Get
            Set
                Me.alternateGatewayUsernameField = value
            End Set
        End Property
        
        Public Property AlternateGatewayPassword() As String
            Get
                Return Me.alternateGatewayPasswordField
            End Get
            Set
                Me.alternateGatewayPasswordField = value
            End Set
        End Property
        
        Public Property Percentage() As String
            Get
                Return Me.percentageField
            End Get
            Set
                Me.percentageField = value
            End Set
        End Property
        
        Public Property AlternateCustomerVaultID() As String
            Get
                Return Me.alternateCustomerVaultIDField
            End Get
            Set
                Me.alternateCustomerVaultIDField = value
            End Set
        End Property
        
        Public Property Billing_Code() As String
            Get
                Return Me.billing_CodeField
            End Get
            Set
                Me.billing_CodeField = value
            End Set
        End Property
    End Class
    
End Namespace
