' Declares the message types a client uses with a SOAP web service. There is a SOAP header that
' carries a username and password, a Result record that every listed operation returns, and
' fifteen pairs of AsyncCompletedEventArgs subclasses and handler delegates, one pair per
' operation. Whoever completes an asynchronous call builds the event args from the deserialized
' response array, any exception, the cancellation flag and the caller's user state, then invokes
' the matching delegate. A handler reads Result, which first rethrows a recorded error or
' cancellation and only then casts the first response element to Result. Handlers should therefore
' check Error and Cancelled before touching Result, or be prepared to catch what it throws.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace net.calmezo.activation
    
    ''' <summary>
    ''' Credentials header sent with service calls. Because it inherits SoapHeader, the SOAP stack
    ''' can place an instance in the message header instead of the body. XmlRoot and XmlType pin the
    ''' element to the service's XML namespace, so changing that namespace breaks matching on the
    ''' other side. IsNullable false means a null header is never written as an xsi:nil element.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8745"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.yoursite.com/acen"),  _
     System.Xml.Serialization.XmlRootAttribute([Namespace]:="http://www.yoursite.com/acen", IsNullable:=false)>  _
    Public Class ServiceAuthHeader
        Inherits System.Web.Services.Protocols.SoapHeader
        
        ''' <summary>
        ''' Backing store for Username. It stays Nothing until it is set, and XmlSerializer leaves a
        ''' Nothing string out of the output.
        ''' </summary>
        Private usernameField As String
        
        ''' <summary>
        ''' Backing store for Password. It is held and serialized as plain text with no
        ''' transformation anywhere in this type, so protection depends entirely on the transport.
        ''' </summary>
        Private passwordField As String
        
        ''' <summary>
        ''' Holds any XML attributes on the header element that match no other member. It stays
        ''' Nothing when the incoming element has no such attributes.
        ''' </summary>
        Private anyAttrField() As System.Xml.XmlAttribute
        
        ''' <summary>
        ''' With no XML attribute applied, XmlSerializer maps this public read/write property to a
        ''' child element named Username inside the header.
        ''' </summary>
        Public Property Username() As String
            Get
                Return Me.usernameField
            End Get
            Set
                Me.usernameField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Serialized as a child element named Password in the same way as Username. Both values
        ''' reach the wire exactly as assigned.
        ''' </summary>
        Public Property Password() As String
            Get
                Return Me.passwordField
            End Get
            Set
                Me.passwordField = value
            End Set
        End Property
        
        ''' <summary>
        ''' XmlAnyAttribute tells XmlSerializer to gather unmatched attributes into this array on
        ''' read and write them back on output. Unknown attributes therefore survive a
        ''' read-modify-write round trip instead of being dropped.
        ''' </summary>
        <System.Xml.Serialization.XmlAnyAttributeAttribute()>  _
        Public Property AnyAttr() As System.Xml.XmlAttribute()
            Get
                Return Me.anyAttrField
            End Get
            Set
                Me.anyAttrField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Common reply record for every operation in this file. Each completed-event class casts its
    ''' first response element to this type. It has only an XmlType and no XmlRoot, so its element
    ''' name comes from the enclosing message.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8745"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.yoursite.com/acen")>  _
    Public Class Result
        
        ''' <summary>
        ''' Integer fields start at 0. XmlSerializer leaves them untouched when the element is
        ''' absent, so a missing value and a real 0 look the same to callers.
        ''' </summary>
        Private webLicenseIDField As Integer
        
        Private orderIDField As Integer
        
        ''' <summary>
        ''' Status is a plain Integer with no enumeration or range check here. Callers must
        ''' interpret its values themselves.
        ''' </summary>
        Private statusField As Integer
        
        ''' <summary>
        ''' The string fields are Nothing when the reply omits them. Callers should test for Nothing
        ''' before using string members.
        ''' </summary>
        Private descriptionField As String
        
        Private activationCodeField As String
        
        ''' <summary>
        ''' Each of these properties is a direct pass-through to its backing field, with no
        ''' validation or conversion. Any value, including negatives, is stored as given.
        ''' </summary>
        Public Property WebLicenseID() As Integer
            Get
                Return Me.webLicenseIDField
            End Get
            Set
                Me.webLicenseIDField = value
            End Set
        End Property
        
        Public Property OrderID() As Integer
            Get
                Return Me.orderIDField
            End Get
            Set
                Me.orderIDField = value
            End Set
        End Property
        
        Public Property Status() As Integer
            Get
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
            End Set
        End Property
        
        Public Property Description() As String
            Get
                Return Me.descriptionField
            End Get
            Set
                Me.descriptionField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Exposed as a String exactly as received from the reply. Nothing in this type checks or
        ''' changes its content.
        ''' </summary>
        Public Property ActivationCode() As String
            Get
                Return Me.activationCodeField
            End Get
            Set
                Me.activationCodeField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Completion data for the asynchronous AddWebLicense call. The other fourteen event-args
    ''' classes below follow this exact pattern, differing only in name.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class AddWebLicenseCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Stores the raw response array by reference, without copying. Only element 0 is ever
        ''' read.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend limits construction to code in the same assembly. The base constructor records
        ''' the exception, the cancellation flag and the user state that RaiseExceptionIfNecessary
        ''' later inspects.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Result follows a fixed sequence: it validates first, then casts. For example, a
        ''' cancelled call makes this getter throw before results is touched, even when results is
        ''' Nothing.
        ''' </summary>
        Public ReadOnly Property Result() As Result
            Get
                ' Throws InvalidOperationException if Cancelled is True, or a
                ' TargetInvocationException wrapping Error if an exception was recorded. Removing
                ' this call would hand back stale or empty data for failed calls.
                Me.RaiseExceptionIfNecessary
                ' CType of a Nothing element yields Nothing. An element of any type other than
                ' Result raises InvalidCastException.
                Return CType(Me.results(0),Result)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion data for RemoveWebLicense, built and read the same way as
    ''' AddWebLicenseCompletedEventArgs.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class RemoveWebLicenseCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Result
            Get
                ' Same guard as in the other classes: error or cancellation is raised before any
                ' cast.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Result)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion data for ReactivateWebLicense. Result validates state first and then returns
    ''' element 0 cast to Result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ReactivateWebLicenseCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Result
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Result)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion data for TransferWebLicense. Only the first response element is exposed, and any
    ''' later elements are ignored.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class TransferWebLicenseCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Result
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Result)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion data for GetWebLicense. Its reply type is the same shared Result as every other
    ''' operation here.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetWebLicenseCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Result
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Result)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion data for WebLicenseAlive. Reading Result rethrows a recorded failure, so handlers
    ''' should check Error first.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class WebLicenseAliveCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Result
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Result)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion data for RemoveLicense. It stores the response array by reference, like the
    ''' classes above.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class RemoveLicenseCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Result
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Result)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion data for UpdateLicense. Construction is limited to the same assembly by the
    ''' Friend constructor.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UpdateLicenseCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Result
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Result)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion data for AddLicense. Result throws on cancellation rather than returning Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class AddLicenseCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Result
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Result)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion data for AddClient. It casts element 0 to Result after the base-class state
    ''' check.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class AddClientCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Result
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Result)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion data for UpdateClient, following the same validate-then-cast order.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UpdateClientCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Result
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Result)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion data for DeleteClient. UserState from the base class lets a handler match this
    ''' completion to its originating call.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class DeleteClientCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Result
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Result)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion data for AddOrder. A Nothing first element surfaces as a Nothing Result, not an
    ''' exception.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class AddOrderCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Result
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Result)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion data for UpdateOrder, identical in behaviour to the other event-args classes.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UpdateOrderCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Result
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Result)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion data for DeleteOrder, the last operation in this set. Like the others, it exposes
    ''' only a checked Result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class DeleteOrderCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Result
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Result)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Handler signature for AddWebLicense completion. Sender is the object that raised the event,
    ''' and e carries the outcome described above.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745")>  _
    Public Delegate Sub AddWebLicenseCompletedEventHandler(ByVal sender As Object, ByVal e As AddWebLicenseCompletedEventArgs)
    
    ''' <summary>
    ''' Handler signature for RemoveWebLicense completion.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745")>  _
    Public Delegate Sub RemoveWebLicenseCompletedEventHandler(ByVal sender As Object, ByVal e As RemoveWebLicenseCompletedEventArgs)
    
    ''' <summary>
    ''' Handler signature for ReactivateWebLicense completion.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745")>  _
    Public Delegate Sub ReactivateWebLicenseCompletedEventHandler(ByVal sender As Object, ByVal e As ReactivateWebLicenseCompletedEventArgs)
    
    ''' <summary>
    ''' Handler signature for TransferWebLicense completion.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745")>  _
    Public Delegate Sub TransferWebLicenseCompletedEventHandler(ByVal sender As Object, ByVal e As TransferWebLicenseCompletedEventArgs)
    
    ''' <summary>
    ''' Handler signature for GetWebLicense completion.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745")>  _
    Public Delegate Sub GetWebLicenseCompletedEventHandler(ByVal sender As Object, ByVal e As GetWebLicenseCompletedEventArgs)
    
    ''' <summary>
    ''' Handler signature for WebLicenseAlive completion.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745")>  _
    Public Delegate Sub WebLicenseAliveCompletedEventHandler(ByVal sender As Object, ByVal e As WebLicenseAliveCompletedEventArgs)
    
    ''' <summary>
    ''' Handler signature for RemoveLicense completion.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745")>  _
    Public Delegate Sub RemoveLicenseCompletedEventHandler(ByVal sender As Object, ByVal e As RemoveLicenseCompletedEventArgs)
    
    ''' <summary>
    ''' Handler signature for UpdateLicense completion.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745")>  _
    Public Delegate Sub UpdateLicenseCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateLicenseCompletedEventArgs)
    
    ''' <summary>
    ''' Handler signature for AddLicense completion.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745")>  _
    Public Delegate Sub AddLicenseCompletedEventHandler(ByVal sender As Object, ByVal e As AddLicenseCompletedEventArgs)
    
    ''' <summary>
    ''' Handler signature for AddClient completion.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745")>  _
    Public Delegate Sub AddClientCompletedEventHandler(ByVal sender As Object, ByVal e As AddClientCompletedEventArgs)
    
    ''' <summary>
    ''' Handler signature for UpdateClient completion.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745")>  _
    Public Delegate Sub UpdateClientCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateClientCompletedEventArgs)
    
    ''' <summary>
    ''' Handler signature for DeleteClient completion.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745")>  _
    Public Delegate Sub DeleteClientCompletedEventHandler(ByVal sender As Object, ByVal e As DeleteClientCompletedEventArgs)
    
    ''' <summary>
    ''' Handler signature for AddOrder completion.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745")>  _
    Public Delegate Sub AddOrderCompletedEventHandler(ByVal sender As Object, ByVal e As AddOrderCompletedEventArgs)
    
    ''' <summary>
    ''' Handler signature for UpdateOrder completion.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745")>  _
    Public Delegate Sub UpdateOrderCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateOrderCompletedEventArgs)
    
    ''' <summary>
    ''' Handler signature for DeleteOrder completion. Each delegate pairs one-to-one with its
    ''' event-args class of the same prefix.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745")>  _
    Public Delegate Sub DeleteOrderCompletedEventHandler(ByVal sender As Object, ByVal e As DeleteOrderCompletedEventArgs)

End Namespace
