' Carries the outcome of a payment-style web service call as a set of string properties that the
' XML serializer fills from the response. It also defines event-argument types that deliver the
' asynchronous results of two operations, ProcessTransaction and ReturnPaymentHash. Each
' completed-event object stores the raw result array handed over on completion. Its Result getter
' first rethrows any recorded error or cancellation and only then casts the first array element to
' the expected type. Callers should check Error and Cancelled before reading Result, or be ready
' to catch the exception it raises.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

    
    ''' <summary>
    ''' The XmlType attribute binds this type to a fixed XML namespace, and the serializer matches
    ''' elements to the public property names. Renaming a property, or changing the namespace, would
    ''' leave the matching property empty on deserialization instead of causing an error.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3082"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www.obsatro.com/prilafen/")>  _
    Public Class Responses
        
        ''' <summary>
        ''' Every property below is a bare get/set over one of these fields with no checks or
        ''' conversion. Values stay exactly as received, and a field stays Nothing when its element
        ''' is absent from the response.
        ''' </summary>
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
        
        '''<remarks/>
        Public Property STATUS_CODE() As String
            Get
                Return Me.sTATUS_CODEField
            End Get
            Set
                Me.sTATUS_CODEField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property STATUS_MSG() As String
            Get
                Return Me.sTATUS_MSGField
            End Get
            Set
                Me.sTATUS_MSGField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property TRANS_ID() As String
            Get
                Return Me.tRANS_IDField
            End Get
            Set
                Me.tRANS_IDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property AUTH_CODE() As String
            Get
                Return Me.aUTH_CODEField
            End Get
            Set
                Me.aUTH_CODEField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property AVS_CODE() As String
            Get
                Return Me.aVS_CODEField
            End Get
            Set
                Me.aVS_CODEField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property AVS_MSG() As String
            Get
                Return Me.aVS_MSGField
            End Get
            Set
                Me.aVS_MSGField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CVV2_CODE() As String
            Get
                Return Me.cVV2_CODEField
            End Get
            Set
                Me.cVV2_CODEField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CVV2_MSG() As String
            Get
                Return Me.cVV2_MSGField
            End Get
            Set
                Me.cVV2_MSGField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ORDERID() As String
            Get
                Return Me.oRDERIDField
            End Get
            Set
                Me.oRDERIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CUSTOMER_VAULT_ID() As String
            Get
                Return Me.cUSTOMER_VAULT_IDField
            End Get
            Set
                Me.cUSTOMER_VAULT_IDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property FULLRESPONSE() As String
            Get
                Return Me.fULLRESPONSEField
            End Get
            Set
                Me.fULLRESPONSEField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property POSTSTRING() As String
            Get
                Return Me.pOSTSTRINGField
            End Get
            Set
                Me.pOSTSTRINGField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class ProcessTransactionCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the operation's return values as untyped objects. Only index 0 is ever read, so an
        ''' empty array would make Result throw IndexOutOfRangeException.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend limits construction to code in this assembly. The exception, cancelled flag and
        ''' user state go to the base class, which exposes them as Error, Cancelled and UserState.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Responses
            Get
                ' Reading Result after a failed call throws a TargetInvocationException wrapping
                ' Error, and after a cancelled call it throws InvalidOperationException, so no
                ' partial result is ever returned.
                Me.RaiseExceptionIfNecessary
                ' A first element of any other type causes an InvalidCastException here, while a
                ' Nothing element simply returns Nothing.
                Return CType(Me.results(0),Responses)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ReturnPaymentHashCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Same construction as the ProcessTransaction args; only the type of the result read from
        ''' index 0 differs.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' As above, an error or cancellation surfaces as an exception here rather than as
                ' an empty string.
                Me.RaiseExceptionIfNecessary
                ' The string is returned unchanged. If the first element is Nothing, the result is
                ' Nothing rather than an empty string.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
