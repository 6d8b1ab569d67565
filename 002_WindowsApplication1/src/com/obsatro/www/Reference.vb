' Wraps a SOAP web service with two operations, ProcessTransaction and ReturnPaymentHash, behind
' typed methods. Blocking calls pass the operation name and a one-element argument array to Invoke
' and cast the first result. Async calls hand a lazily created callback to InvokeAsync, and that
' callback raises a public event with operation-specific arguments. The endpoint comes from
' application settings. A private flag lets default credentials that were switched on
' automatically for a localhost endpoint be switched off when the URL moves elsewhere.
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
        ''' Created on the first async ProcessTransaction call and reused for every later one, so
        ''' each call shares the same completion handler.
        ''' </summary>
        Private ProcessTransactionOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ReturnPaymentHashOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' True once the caller assigns UseDefaultCredentials, or when the starting endpoint is not
        ''' local; it is False only while the constructor's automatic choice stands.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        Public Sub New()
            MyBase.New
            ' This assignment runs the shadowed setter below, but the base Url is not yet set, so
            ' the old-URL check returns False and the credentials are left alone.
            Me.Url = Global.WindowsApplication1.My.MySettings.Default.WindowsApplication1_com_obsatro_www_PrilaFen
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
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
                ' All three conditions must hold. Moving from localhost:8080 to a remote host
                ' clears the credentials, while moving from localhost:8080 to localhost:9090 keeps
                ' them.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Writes through MyBase so the explicit flag stays False.
                    MyBase.UseDefaultCredentials = false
                End If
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
                ' From here on, the Url setter never resets the credentials.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        Public Event ProcessTransactionCompleted As ProcessTransactionCompletedEventHandler
        
        Public Event ReturnPaymentHashCompleted As ReturnPaymentHashCompletedEventHandler
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://www.obsatro.com/prilafen/ProcessTransaction", RequestNamespace:="https://www.obsatro.com/prilafen/", ResponseNamespace:="https://www.obsatro.com/prilafen/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ProcessTransaction(ByVal objparameters As [Params]) As Responses
            ' Invoke serializes the array by position into the wrapped request, and element 0 of
            ' the response holds the operation's return value.
            Dim results() As Object = Me.Invoke("ProcessTransaction", New Object() {objparameters})
            ' CType throws if the result is some other type; Nothing passes through as Nothing.
            Return CType(results(0),Responses)
        End Function
        
        Public Overloads Sub ProcessTransactionAsync(ByVal objparameters As [Params])
            Me.ProcessTransactionAsync(objparameters, Nothing)
        End Sub
        
        Public Overloads Sub ProcessTransactionAsync(ByVal objparameters As [Params], ByVal userState As Object)
            If (Me.ProcessTransactionOperationCompleted Is Nothing) Then
                Me.ProcessTransactionOperationCompleted = AddressOf Me.OnProcessTransactionOperationCompleted
            End If
            ' The callback is scheduled when the call ends, whether it succeeded, failed or was
            ' cancelled.
            Me.InvokeAsync("ProcessTransaction", New Object() {objparameters}, Me.ProcessTransactionOperationCompleted, userState)
        End Sub
        
        Private Sub OnProcessTransactionOperationCompleted(ByVal arg As Object)
            ' ProcessTransactionCompletedEvent is the backing delegate Visual Basic creates for
            ' the event. When no handler is attached it is Nothing, and the completed result is
            ' dropped.
            If (Not (Me.ProcessTransactionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled are copied unchanged, so a handler must check them before
                ' reading the result.
                RaiseEvent ProcessTransactionCompleted(Me, New ProcessTransactionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://www.obsatro.com/prilafen/ReturnPaymentHash", RequestNamespace:="https://www.obsatro.com/prilafen/", ResponseNamespace:="https://www.obsatro.com/prilafen/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ReturnPaymentHash(ByVal objparameters As HashParams) As String
            ' Same path as ProcessTransaction, but the single response element is cast to String.
            Dim results() As Object = Me.Invoke("ReturnPaymentHash", New Object() {objparameters})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub ReturnPaymentHashAsync(ByVal objparameters As HashParams)
            Me.ReturnPaymentHashAsync(objparameters, Nothing)
        End Sub
        
        Public Overloads Sub ReturnPaymentHashAsync(ByVal objparameters As HashParams, ByVal userState As Object)
            If (Me.ReturnPaymentHashOperationCompleted Is Nothing) Then
                Me.ReturnPaymentHashOperationCompleted = AddressOf Me.OnReturnPaymentHashOperationCompleted
            End If
            ' Shares the lazily created callback above across all pending ReturnPaymentHash calls.
            Me.InvokeAsync("ReturnPaymentHash", New Object() {objparameters}, Me.ReturnPaymentHashOperationCompleted, userState)
        End Sub
        
        Private Sub OnReturnPaymentHashOperationCompleted(ByVal arg As Object)
            ' With no subscriber, the result is discarded.
            If (Not (Me.ReturnPaymentHashCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ReturnPaymentHashCompleted(Me, New ReturnPaymentHashCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Cancels the pending call that was started with this same userState object.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Returns True only when a URL is given, its host equals localhost in any letter case, and
        ''' its port is 1024 or higher.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' The Uri constructor throws for a relative or malformed string, so a bad setting
            ' fails here, either in the constructor or in the Url setter.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
End Namespace
