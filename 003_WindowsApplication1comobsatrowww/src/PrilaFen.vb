' Wraps two remote SOAP operations, ProcessTransaction and ReturnPaymentHash, in a client proxy
' built on SoapHttpClientProtocol. Each operation has a blocking form that calls Invoke and casts
' the first result. It also has Async forms that call InvokeAsync with a cached callback, which
' then raises the matching Completed event. The endpoint comes from application settings in the
' constructor. Url and UseDefaultCredentials shadow the base properties and share a flag recording
' whether credentials were chosen by the caller, so moving away from a local endpoint drops
' default credentials only when they were turned on automatically.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic
Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Web.Services.WebServiceBindingAttribute(Name:="PrilaFenSoap", [Namespace]:="https://www.obsatro.com/prilafen/")>  _
Public Class PrilaFen
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    ''' <summary>
    ''' Created on the first async call and reused for every later one.
    ''' </summary>
    Private ProcessTransactionOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ReturnPaymentHashOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' False only when default credentials were switched on automatically for a local endpoint; the
    ''' Url setter reads it to decide whether to undo that choice.
    ''' </summary>
    Private useDefaultCredentialsSetExplicitly As Boolean
    
    '''<remarks/>
    Public Sub New()
        MyBase.New
        Me.Url = Global.WindowsApplication1.com.obsatro.www.My.MySettings.Default.WindowsApplication1_com_obsatro_www_PrilaFen
        If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
            Me.UseDefaultCredentials = true
            ' Must follow the assignment above, because the shadowed UseDefaultCredentials setter
            ' has just set this flag to true.
            Me.useDefaultCredentialsSetExplicitly = false
        Else
            Me.useDefaultCredentialsSetExplicitly = true
        End If
    End Sub
    
    Public Shadows Property Url() As String
        Get
            Return MyBase.Url
        End Get
        Set
            If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                        AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                        AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                MyBase.UseDefaultCredentials = false
            End If
            MyBase.Url = value
        End Set
    End Property
    
    Public Shadows Property UseDefaultCredentials() As Boolean
        Get
            Return MyBase.UseDefaultCredentials
        End Get
        Set
            MyBase.UseDefaultCredentials = value
            ' Any assignment, even of the current value, counts as an explicit choice.
            Me.useDefaultCredentialsSetExplicitly = true
        End Set
    End Property
    
    '''<remarks/>
    Public Event ProcessTransactionCompleted As ProcessTransactionCompletedEventHandler
    
    '''<remarks/>
    Public Event ReturnPaymentHashCompleted As ReturnPaymentHashCompletedEventHandler
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://www.obsatro.com/prilafen/ProcessTransaction", RequestNamespace:="https://www.obsatro.com/prilafen/", ResponseNamespace:="https://www.obsatro.com/prilafen/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ProcessTransaction(ByVal objparameters As Params) As Responses
        ' The single argument is wrapped in the request element, and results(0) holds the
        ' deserialized return value.
        Dim results() As Object = Me.Invoke("ProcessTransaction", New Object() {objparameters})
        Return CType(results(0),Responses)
    End Function
    
    '''<remarks/>
    Public Overloads Sub ProcessTransactionAsync(ByVal objparameters As Params)
        Me.ProcessTransactionAsync(objparameters, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ProcessTransactionAsync(ByVal objparameters As Params, ByVal userState As Object)
        ' Lazily creating the delegate avoids a new allocation on every call.
        If (Me.ProcessTransactionOperationCompleted Is Nothing) Then
            Me.ProcessTransactionOperationCompleted = AddressOf Me.OnProcessTransactionOperationCompleted
        End If
        ' userState travels to the completion event and is also the key CancelAsync uses to find
        ' this call.
        Me.InvokeAsync("ProcessTransaction", New Object() {objparameters}, Me.ProcessTransactionOperationCompleted, userState)
    End Sub
    
    Private Sub OnProcessTransactionOperationCompleted(ByVal arg As Object)
        ' ProcessTransactionCompletedEvent is the backing field VB creates for the event; with no
        ' handlers attached, the outcome is dropped.
        If (Not (Me.ProcessTransactionCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' On failure, Error carries the exception, and reading Result in the handler is then
            ' expected to throw.
            RaiseEvent ProcessTransactionCompleted(Me, New ProcessTransactionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://www.obsatro.com/prilafen/ReturnPaymentHash", RequestNamespace:="https://www.obsatro.com/prilafen/", ResponseNamespace:="https://www.obsatro.com/prilafen/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ReturnPaymentHash(ByVal objparameters As HashParams) As String
        Dim results() As Object = Me.Invoke("ReturnPaymentHash", New Object() {objparameters})
        ' The service returns a single string, cast from the first result.
        Return CType(results(0),String)
    End Function
    
    '''<remarks/>
    Public Overloads Sub ReturnPaymentHashAsync(ByVal objparameters As HashParams)
        Me.ReturnPaymentHashAsync(objparameters, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ReturnPaymentHashAsync(ByVal objparameters As HashParams, ByVal userState As Object)
        If (Me.ReturnPaymentHashOperationCompleted Is Nothing) Then
            Me.ReturnPaymentHashOperationCompleted = AddressOf Me.OnReturnPaymentHashOperationCompleted
        End If
        Me.InvokeAsync("ReturnPaymentHash", New Object() {objparameters}, Me.ReturnPaymentHashOperationCompleted, userState)
    End Sub
    
    Private Sub OnReturnPaymentHashOperationCompleted(ByVal arg As Object)
        ' Same pattern as the ProcessTransaction callback: nothing is raised without subscribers.
        If (Not (Me.ReturnPaymentHashCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent ReturnPaymentHashCompleted(Me, New ReturnPaymentHashCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    Public Shadows Sub CancelAsync(ByVal userState As Object)
        ' Cancels only the pending call started with the same userState.
        MyBase.CancelAsync(userState)
    End Sub
    
    Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
        If ((url Is Nothing)  _
                    OrElse (url Is String.Empty)) Then
            ' Null or empty input is treated as not local, which also keeps the Uri constructor
            ' from receiving it.
            Return false
        End If
        ' A relative or malformed string makes this constructor throw, so callers must supply an
        ' absolute URL.
        Dim wsUri As System.Uri = New System.Uri(url)
        If ((wsUri.Port >= 1024)  _
                    AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
            Return true
        End If
        Return false
    End Function
End Class
