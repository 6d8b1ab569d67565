' A SOAP client for one remote transaction operation. A caller fills a Params object with gateway
' credentials, payment, billing and shipping values and passes it to ProcessTransaction, or to the
' BeginProcessTransaction and EndProcessTransaction pair. The reply comes back as a Responses
' object. The proxy class keeps the endpoint address set in its constructor and leaves XML
' serialization, the HTTP post and reply parsing to the inherited SoapHttpClientProtocol. Every
' field in Params and Responses is a string, so callers must format amounts, dates and codes as
' text themselves.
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
    ''' The binding attribute ties this proxy to the service namespace, and every operation below is
    ''' posted under that namespace.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="PrilaFenSoap", [Namespace]:="https://www.obsatro.com/prilafen/")>  _
    Public Class PrilaFen
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        Public Sub New()
            MyBase.New
            ' This is only the default endpoint; callers can assign Url before the first call to
            ' send requests elsewhere.
            Me.Url = "https://www.obsatro.com/prilafen/rox.asmx"
        End Sub
        
        ''' <summary>
        ''' Document/literal wrapped style sends one ProcessTransaction element whose child is named
        ''' after the objparameters parameter, so renaming that parameter changes the XML the
        ''' service receives.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://www.obsatro.com/prilafen/ProcessTransaction", RequestNamespace:="https://www.obsatro.com/prilafen/", ResponseNamespace:="https://www.obsatro.com/prilafen/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ProcessTransaction(ByVal objparameters As Params) As Responses
            ' Invoke returns the reply's values as an array whose first element is the return
            ' value; a SOAP fault or HTTP failure raises an exception instead of returning.
            Dim results() As Object = Me.Invoke("ProcessTransaction", New Object() {objparameters})
            Return CType(results(0),Responses)
        End Function
        
        Public Function BeginProcessTransaction(ByVal objparameters As Params, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' BeginInvoke finds the SOAP metadata by the method name "ProcessTransaction", so this
            ' method needs no attribute of its own, but the name must match the synchronous method
            ' exactly.
            Return Me.BeginInvoke("ProcessTransaction", New Object() {objparameters}, callback, asyncState)
        End Function
        
        Public Function EndProcessTransaction(ByVal asyncResult As System.IAsyncResult) As Responses
            ' EndInvoke must receive the IAsyncResult from the matching Begin call; it blocks
            ' until the reply arrives and rethrows any fault raised during the call.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Responses)
        End Function
    End Class
    
    ''' <summary>
    ''' The XML type namespace must match the service's, or the elements will not be recognized on
    ''' the server.
    ''' </summary>
    <System.Xml.Serialization.XmlType([Namespace]:="https://www.obsatro.com/prilafen/")>  _
    Public Class Params
        
        ''' <summary>
        ''' Each public field is serialized as a child element in declaration order; a field left as
        ''' Nothing is omitted from the request rather than sent empty.
        ''' </summary>
        Public TransactionType As String
        
        Public GatewayUserName As String
        
        Public GatewayPassword As String
        
        Public PaymentType As String
        
        ''' <summary>
        ''' Amount, Tax and Shipping are sent exactly as the caller writes them, with no numeric
        ''' check or rounding on this side.
        ''' </summary>
        Public Amount As String
        
        Public Tax As String
        
        Public Shipping As String
        
        Public OrderDescription As String
        
        Public OrderID As String
        
        Public PONumber As String
        
        Public CCNumber As String
        
        Public CCExpDate As String
        
        Public CVV As String
        
        Public CheckName As String
        
        Public CheckABA As String
        
        Public CheckAccount As String
        
        Public AccountHolderType As String
        
        Public AccountType As String
        
        Public SecCode As String
        
        Public FirstName As String
        
        Public LastName As String
        
        Public Company As String
        
        Public Address1 As String
        
        Public Address2 As String
        
        Public City As String
        
        Public State As String
        
        Public Zip As String
        
        Public Country As String
        
        Public Phone As String
        
        Public Fax As String
        
        Public EMail As String
        
        Public Website As String
        
        Public ShippingFirstName As String
        
        Public ShippingLastName As String
        
        Public ShippingCompany As String
        
        Public ShippingAddress1 As String
        
        Public ShippingAddress2 As String
        
        Public ShippingCity As String
        
        Public ShippingState As String
        
        Public ShippingZip As String
        
        Public ShippingCountry As String
        
        Public ShippingEmail As String
        
        Public ProcessorID As String
        
        Public Descriptor As String
        
        Public DescriptorPhone As String
        
        Public TransactionID As String
        
        Public Tracking_Number As String
        
        Public Shipping_Carrier As String
        
        Public IPAddress As String
        
        Public Track1 As String
        
        Public Track2 As String
        
        Public Track3 As String
        
        ''' <summary>
        ''' Each of the twenty numbered merchant fields maps to its own element, so an unused one
        ''' left as Nothing adds nothing to the message.
        ''' </summary>
        Public Merchant_Defined_Field_1 As String
        
        Public Merchant_Defined_Field_2 As String
        
        Public Merchant_Defined_Field_3 As String
        
        Public Merchant_Defined_Field_4 As String
        
        Public Merchant_Defined_Field_5 As String
        
        Public Merchant_Defined_Field_6 As String
        
        Public Merchant_Defined_Field_7 As String
        
        Public Merchant_Defined_Field_8 As String
        
        Public Merchant_Defined_Field_9 As String
        
        Public Merchant_Defined_Field_10 As String
        
        Public Merchant_Defined_Field_11 As String
        
        Public Merchant_Defined_Field_12 As String
        
        Public Merchant_Defined_Field_13 As String
        
        Public Merchant_Defined_Field_14 As String
        
        Public Merchant_Defined_Field_15 As String
        
        Public Merchant_Defined_Field_16 As String
        
        Public Merchant_Defined_Field_17 As String
        
        Public Merchant_Defined_Field_18 As String
        
        Public Merchant_Defined_Field_19 As String
        
        Public Merchant_Defined_Field_20 As String
        
        Public Customer_Vault_Action As String
        
        Public Customer_Vault_ID As String
        
        Public Payment_Plan_SKU As String
    End Class
    
    ''' <summary>
    ''' This is filled by the XML serializer from the reply body. Any element the service leaves out
    ''' stays Nothing, so callers should check for Nothing before reading a field.
    ''' </summary>
    <System.Xml.Serialization.XmlType([Namespace]:="https://www.obsatro.com/prilafen/")>  _
    Public Class Responses
        
        Public STATUS_CODE As String
        
        Public STATUS_MSG As String
        
        Public TRANS_ID As String
        
        Public AUTH_CODE As String
        
        Public AVS_CODE As String
        
        Public AVS_MSG As String
        
        Public CVV2_CODE As String
        
        Public CVV2_MSG As String
        
        Public ORDERID As String
        
        Public CUSTOMER_VAULT_ID As String
        
        Public FULLRESPONSE As String
        
        Public POSTSTRING As String
    End Class
End Namespace
