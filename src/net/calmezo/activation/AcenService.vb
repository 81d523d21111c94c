Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace net.calmezo.activation
    
    ''' <summary>
    ''' Client for the licensing SOAP service. Every operation has a blocking method that returns
    ''' Result and a pair of Async overloads that report through a matching Completed event. The
    ''' nine licence, client and order maintenance calls carry the authentication header; the six
    ''' web-licence calls do not.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="AcenServiceSoap", [Namespace]:="http://www.yoursite.com/acen")>  _
    Public Class AcenService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Each completion delegate stays Nothing until its operation is first started
        ''' asynchronously. It is then created once and shared by all later async calls of that
        ''' operation.
        ''' </summary>
        Private AddWebLicenseOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Filled by RemoveWebLicenseAsync with a delegate to OnRemoveWebLicenseOperationCompleted
        ''' and handed to InvokeAsync as the callback for every RemoveWebLicense request started
        ''' asynchronously.
        ''' </summary>
        Private RemoveWebLicenseOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Backs ReactivateWebLicenseAsync in the same way. Each operation needs its own field
        ''' because each callback raises a different Completed event with a different event-args
        ''' type.
        ''' </summary>
        Private ReactivateWebLicenseOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The callback slot for TransferWebLicenseAsync. A blocking TransferWebLicense call never
        ''' reads or sets it.
        ''' </summary>
        Private TransferWebLicenseOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The callback slot for GetWebLicenseAsync. It stays separate from WebLicenseAlive's slot
        ''' even though the two operations take identical arguments.
        ''' </summary>
        Private GetWebLicenseOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The callback slot for WebLicenseAliveAsync. It is the last of the six web-licence slots;
        ''' the remaining slots belong to the operations that send the authentication header.
        ''' </summary>
        Private WebLicenseAliveOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Sent as a SOAP header only by methods marked
        ''' SoapHeaderAttribute("ServiceAuthHeaderValue"): RemoveLicense, UpdateLicense, AddLicense,
        ''' AddClient, UpdateClient, DeleteClient, AddOrder, UpdateOrder and DeleteOrder.
        ''' </summary>
        Private serviceAuthHeaderValueField As ServiceAuthHeader
        
        ''' <summary>
        ''' This is the first of nine callback slots for the authenticated operations. They are
        ''' filled lazily exactly like the web-licence slots, and the header itself never passes
        ''' through them.
        ''' </summary>
        Private RemoveLicenseOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The callback slot for UpdateLicenseAsync, set on its first asynchronous call.
        ''' </summary>
        Private UpdateLicenseOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The callback slot for AddLicenseAsync, set on its first asynchronous call.
        ''' </summary>
        Private AddLicenseOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The callback slot for AddClientAsync. Client operations follow the same delegate and
        ''' event pattern as licence operations.
        ''' </summary>
        Private AddClientOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The callback slot for UpdateClientAsync, set on its first asynchronous call.
        ''' </summary>
        Private UpdateClientOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The callback slot for DeleteClientAsync, set on its first asynchronous call.
        ''' </summary>
        Private DeleteClientOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The callback slot for AddOrderAsync, set on its first asynchronous call.
        ''' </summary>
        Private AddOrderOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The callback slot for UpdateOrderAsync, set on its first asynchronous call.
        ''' </summary>
        Private UpdateOrderOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The callback slot for DeleteOrderAsync. It is the last of the fifteen completion
        ''' delegates, one per operation.
        ''' </summary>
        Private DeleteOrderOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' True once the credential choice must be kept as it is. The constructor sets it for
        ''' non-local addresses, and every assignment to UseDefaultCredentials sets it. It stays
        ''' false only while default credentials were switched on automatically for a local address.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        ''' <summary>
        ''' Construction has two steps in a fixed order: store the configured address, then record
        ''' whether the credential choice is automatic. Later Url assignments depend on the flag
        ''' that this second step leaves behind.
        ''' </summary>
        Public Sub New()
            ' The base constructor must run first so that MyBase.Url and
            ' MyBase.UseDefaultCredentials exist before the shadowing Url setter below reads them.
            MyBase.New
            ' The address comes from application settings. This assignment goes through the
            ' shadowing Url setter, so the credential test there also runs during construction,
            ' before the flag below is set.
            Me.Url = Global.Activation.My.MySettings.Default.Activation_net_calmezo_activation_AcenService
            ' A local address turns default credentials on but leaves the flag false, which marks
            ' the value as automatic so the Url setter may undo it. Any other address marks the
            ' credentials as explicitly chosen, so a later Url change never touches them.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' This goes through the shadowing setter, which sets the flag to true. The next
                ' line then sets it back to false. Swapping the two lines would leave the flag
                ' true and stop the Url setter from ever dropping these credentials.
                Me.UseDefaultCredentials = true
                ' False here is the only way the flag can end up false after construction, because
                ' every later UseDefaultCredentials assignment sets it to true.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' When the address is not local, the base default for UseDefaultCredentials is
                ' kept, and marking it explicit means no later address change will alter it.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' The header attributes name this property by string, so renaming it means changing every
        ''' SoapHeaderAttribute argument to match. Set it before calling any authenticated method.
        ''' The same instance keeps sending the value until it is replaced.
        ''' </summary>
        Public Property ServiceAuthHeaderValue() As ServiceAuthHeader
            Get
                ' Returns whatever was last assigned, or Nothing if nothing has been assigned yet.
                Return Me.serviceAuthHeaderValueField
            End Get
            Set
                ' No check runs here. The base class reads this property by its name when an
                ' authenticated method builds its request, not at the time of assignment.
                Me.serviceAuthHeaderValueField = value
            End Set
        End Property
        
        ''' <summary>
        ''' This is also Shadows, so the credential adjustment only happens when Url is set through
        ''' an AcenService reference.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                ' Reads straight from the base property with no side effects, so it agrees with
                ' what base-typed callers see.
                Return MyBase.Url
            End Get
            Set
                ' MyBase.Url is read before the assignment below replaces it, so the test compares
                ' the old address with the new one. Default credentials are dropped only when all
                ' three hold: the old address was local, UseDefaultCredentials has not been
                ' assigned since construction, and the new address is not local. Moving from
                ' localhost on port 8080 to a remote host therefore stops sending the Windows
                ' logon credentials, while a value the caller chose on purpose survives any
                ' address change.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' This writes the base property directly. Going through
                    ' Me.UseDefaultCredentials would set useDefaultCredentialsSetExplicitly to
                    ' true and block later address changes from adjusting credentials.
                    MyBase.UseDefaultCredentials = false
                End If
                ' The assignment comes last. If one of the tests above throws, this line is never
                ' reached and the old address stays. Because AndAlso stops at the first false
                ' test, a malformed new address only throws when the old address was local and the
                ' flag is false; in every other case it is stored here unchecked.
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' This property is Shadows, not Overrides. Code holding this object through a
        ''' SoapHttpClientProtocol or other base-typed reference reaches the base property and skips
        ''' the tracking below.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                ' Reports the base value, so it also reflects a change the Url setter made
                ' directly through MyBase.
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                ' The base value is written first and the flag second. Both happen on every
                ' assignment, whether the value is true or false.
                MyBase.UseDefaultCredentials = value
                ' Any assignment marks the choice as explicit, even one that repeats the current
                ' value. From then on the Url setter leaves credentials alone.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        ''' <summary>
        ''' Visual Basic backs this event with a hidden field named AddWebLicenseCompletedEvent,
        ''' which OnAddWebLicenseOperationCompleted tests for Nothing before raising. The blocking
        ''' AddWebLicense never raises it.
        ''' </summary>
        Public Event AddWebLicenseCompleted As AddWebLicenseCompletedEventHandler
        
        ''' <summary>
        ''' Raised only from OnRemoveWebLicenseOperationCompleted, after RemoveWebLicenseAsync
        ''' finishes, fails or is cancelled.
        ''' </summary>
        Public Event RemoveWebLicenseCompleted As RemoveWebLicenseCompletedEventHandler
        
        ''' <summary>
        ''' Raised only from OnReactivateWebLicenseOperationCompleted. Handlers receive the result
        ''' through ReactivateWebLicenseCompletedEventArgs.
        ''' </summary>
        Public Event ReactivateWebLicenseCompleted As ReactivateWebLicenseCompletedEventHandler
        
        ''' <summary>
        ''' Raised only from OnTransferWebLicenseOperationCompleted, once for each asynchronous
        ''' TransferWebLicense call that completes while a handler is attached.
        ''' </summary>
        Public Event TransferWebLicenseCompleted As TransferWebLicenseCompletedEventHandler
        
        ''' <summary>
        ''' Raised only from OnGetWebLicenseOperationCompleted, after GetWebLicenseAsync.
        ''' </summary>
        Public Event GetWebLicenseCompleted As GetWebLicenseCompletedEventHandler
        
        ''' <summary>
        ''' Raised only from OnWebLicenseAliveOperationCompleted, after WebLicenseAliveAsync.
        ''' </summary>
        Public Event WebLicenseAliveCompleted As WebLicenseAliveCompletedEventHandler
        
        ''' <summary>
        ''' This is the first of the nine events for authenticated operations. It is raised only
        ''' from OnRemoveLicenseOperationCompleted.
        ''' </summary>
        Public Event RemoveLicenseCompleted As RemoveLicenseCompletedEventHandler
        
        Public Event UpdateLicenseCompleted As UpdateLicenseCompletedEventHandler
        
        Public Event AddLicenseCompleted As AddLicenseCompletedEventHandler
        
        ''' <summary>
        ''' Raised only from OnAddClientOperationCompleted. The client events mirror the licence
        ''' events one to one.
        ''' </summary>
        Public Event AddClientCompleted As AddClientCompletedEventHandler
        
        Public Event UpdateClientCompleted As UpdateClientCompletedEventHandler
        
        Public Event DeleteClientCompleted As DeleteClientCompletedEventHandler
        
        ''' <summary>
        ''' Raised only from OnAddOrderOperationCompleted. The order events likewise mirror their
        ''' operations one to one.
        ''' </summary>
        Public Event AddOrderCompleted As AddOrderCompletedEventHandler
        
        Public Event UpdateOrderCompleted As UpdateOrderCompletedEventHandler
        
        Public Event DeleteOrderCompleted As DeleteOrderCompletedEventHandler
        
        ''' <summary>
        ''' Document/literal wrapped style: the request element is named after the operation and
        ''' holds one child element per parameter, named as the parameter. The first argument
        ''' becomes the SOAPAction value. With no SoapHeaderAttribute here, the authentication
        ''' header is not sent.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.yoursite.com/acen/AddWebLicense", RequestNamespace:="http://www.yoursite.com/acen", ResponseNamespace:="http://www.yoursite.com/acen", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddWebLicense(ByVal ProgramID As Integer, ByVal SerialNumber As String, ByVal SiteCode As String, ByVal MID As String, ByVal Note As String) As Result
            ' Invoke locates this method's SOAP metadata by the name "AddWebLicense", so the
            ' string must match the method name exactly. Arguments must appear in declared
            ' parameter order because they map to request elements by position. A SOAP fault or
            ' transport error comes out of this call as an exception, not as a Result.
            Dim results() As Object = Me.Invoke("AddWebLicense", New Object() {ProgramID, SerialNumber, SiteCode, MID, Note})
            ' The response holds a single return value, so results(0) is the Result.
            Return CType(results(0),Result)
        End Function
        
        ''' <summary>
        ''' The short overload passes Nothing as userState. Use the longer overload to tell
        ''' concurrent calls apart in the Completed handler or to cancel a particular call.
        ''' </summary>
        Public Overloads Sub AddWebLicenseAsync(ByVal ProgramID As Integer, ByVal SerialNumber As String, ByVal SiteCode As String, ByVal MID As String, ByVal Note As String)
            ' Forwards to the overload with userState so that both share the lazy callback setup;
            ' the only difference is the Nothing userState.
            Me.AddWebLicenseAsync(ProgramID, SerialNumber, SiteCode, MID, Note, Nothing)
        End Sub
        
        ''' <summary>
        ''' userState passes unchanged to the Completed event arguments and is the key CancelAsync
        ''' matches on. Reusing a userState whose call is still in flight makes the base class throw
        ''' InvalidOperationException.
        ''' </summary>
        Public Overloads Sub AddWebLicenseAsync(ByVal ProgramID As Integer, ByVal SerialNumber As String, ByVal SiteCode As String, ByVal MID As String, ByVal Note As String, ByVal userState As Object)
            ' The delegate is created only on the first asynchronous call, so a client used only
            ' through blocking methods never allocates it.
            If (Me.AddWebLicenseOperationCompleted Is Nothing) Then
                ' AddressOf binds the delegate to this instance, so the completion runs against
                ' this same client and raises this client's event.
                Me.AddWebLicenseOperationCompleted = AddressOf Me.OnAddWebLicenseOperationCompleted
            End If
            ' Returns at once while the request runs in the background; the callback later
            ' receives an InvokeCompletedEventArgs. The five values use the same order as the
            ' blocking AddWebLicense, because both look up the same operation by name.
            Me.InvokeAsync("AddWebLicense", New Object() {ProgramID, SerialNumber, SiteCode, MID, Note}, Me.AddWebLicenseOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This is posted through the SynchronizationContext captured when the call started. In a
        ''' Windows Forms app, a call started on the UI thread raises its event on that thread. If
        ''' no handler is attached at that moment, the outcome is discarded; handlers added later
        ''' never see it.
        ''' </summary>
        Private Sub OnAddWebLicenseOperationCompleted(ByVal arg As Object)
            ' Tests the hidden event field. A non-Nothing value means at least one handler is
            ' attached at this moment.
            If (Not (Me.AddWebLicenseCompletedEvent) Is Nothing) Then
                ' The cast holds because InvokeAsync passes the callback an
                ' InvokeCompletedEventArgs. Any other argument would make it throw
                ' InvalidCastException.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are forwarded unchanged. A handler
                ' should check Error and Cancelled before using the results.
                RaiseEvent AddWebLicenseCompleted(Me, New AddWebLicenseCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' No authentication header is sent. The request carries only ProgramID, SerialNumber and
        ''' RemovalCode, with no SiteCode or MID.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.yoursite.com/acen/RemoveWebLicense", RequestNamespace:="http://www.yoursite.com/acen", ResponseNamespace:="http://www.yoursite.com/acen", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RemoveWebLicense(ByVal ProgramID As Integer, ByVal SerialNumber As String, ByVal RemovalCode As String) As Result
            ' The name string and the three-element array must match the operation's parameters.
            ' Adding a parameter means changing this array, the array in RemoveWebLicenseAsync and
            ' both Async signatures together.
            Dim results() As Object = Me.Invoke("RemoveWebLicense", New Object() {ProgramID, SerialNumber, RemovalCode})
            ' Results holds one element for this operation, so index zero is the only value to
            ' read.
            Return CType(results(0),Result)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing userState. Two calls started this way cannot be told apart in
        ''' the Completed handler.
        ''' </summary>
        Public Overloads Sub RemoveWebLicenseAsync(ByVal ProgramID As Integer, ByVal SerialNumber As String, ByVal RemovalCode As String)
            Me.RemoveWebLicenseAsync(ProgramID, SerialNumber, RemovalCode, Nothing)
        End Sub
        
        ''' <summary>
        ''' userState is passed through to InvokeAsync unchanged and returns in
        ''' RemoveWebLicenseCompletedEventArgs.UserState.
        ''' </summary>
        Public Overloads Sub RemoveWebLicenseAsync(ByVal ProgramID As Integer, ByVal SerialNumber As String, ByVal RemovalCode As String, ByVal userState As Object)
            If (Me.RemoveWebLicenseOperationCompleted Is Nothing) Then
                Me.RemoveWebLicenseOperationCompleted = AddressOf Me.OnRemoveWebLicenseOperationCompleted
            End If
            ' The values are in the same order as in RemoveWebLicense, and the name string matches
            ' the method name so the base class can find the SOAP metadata.
            Me.InvokeAsync("RemoveWebLicense", New Object() {ProgramID, SerialNumber, RemovalCode}, Me.RemoveWebLicenseOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Same dispatch pattern as OnAddWebLicenseOperationCompleted, differing only in the event
        ''' and event-args type.
        ''' </summary>
        Private Sub OnRemoveWebLicenseOperationCompleted(ByVal arg As Object)
            If (Not (Me.RemoveWebLicenseCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled are passed through next to Results, so a handler should
                ' check both before reading the result.
                RaiseEvent RemoveWebLicenseCompleted(Me, New RemoveWebLicenseCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' No authentication header is sent. WebLicenseID is an Integer that sits between
        ''' SerialNumber and SiteCode in the request.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.yoursite.com/acen/ReactivateWebLicense", RequestNamespace:="http://www.yoursite.com/acen", ResponseNamespace:="http://www.yoursite.com/acen", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ReactivateWebLicense(ByVal ProgramID As Integer, ByVal SerialNumber As String, ByVal WebLicenseID As Integer, ByVal SiteCode As String, ByVal MID As String, ByVal Note As String) As Result
            ' There are six values and WebLicenseID is third. Moving it would send it under a
            ' different element name.
            Dim results() As Object = Me.Invoke("ReactivateWebLicense", New Object() {ProgramID, SerialNumber, WebLicenseID, SiteCode, MID, Note})
            Return CType(results(0),Result)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing userState to the seven-argument overload.
        ''' </summary>
        Public Overloads Sub ReactivateWebLicenseAsync(ByVal ProgramID As Integer, ByVal SerialNumber As String, ByVal WebLicenseID As Integer, ByVal SiteCode As String, ByVal MID As String, ByVal Note As String)
            Me.ReactivateWebLicenseAsync(ProgramID, SerialNumber, WebLicenseID, SiteCode, MID, Note, Nothing)
        End Sub
        
        ''' <summary>
        ''' Sets up the lazy delegate and then starts the request. The argument order matches
        ''' ReactivateWebLicense.
        ''' </summary>
        Public Overloads Sub ReactivateWebLicenseAsync(ByVal ProgramID As Integer, ByVal SerialNumber As String, ByVal WebLicenseID As Integer, ByVal SiteCode As String, ByVal MID As String, ByVal Note As String, ByVal userState As Object)
            If (Me.ReactivateWebLicenseOperationCompleted Is Nothing) Then
                Me.ReactivateWebLicenseOperationCompleted = AddressOf Me.OnReactivateWebLicenseOperationCompleted
            End If
            ' Uses the same operation name and value order as the blocking call, because both
            ' resolve the operation from the method metadata by that name.
            Me.InvokeAsync("ReactivateWebLicense", New Object() {ProgramID, SerialNumber, WebLicenseID, SiteCode, MID, Note}, Me.ReactivateWebLicenseOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises ReactivateWebLicenseCompleted only if a handler is attached; otherwise the
        ''' outcome is dropped.
        ''' </summary>
        Private Sub OnReactivateWebLicenseOperationCompleted(ByVal arg As Object)
            If (Not (Me.ReactivateWebLicenseCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' All four values from the base event args are passed on unchanged.
                RaiseEvent ReactivateWebLicenseCompleted(Me, New ReactivateWebLicenseCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' No authentication header is sent. The request pairs a RemovalCode, as in
        ''' RemoveWebLicense, with SiteCode, MID and Note, as in AddWebLicense.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.yoursite.com/acen/TransferWebLicense", RequestNamespace:="http://www.yoursite.com/acen", ResponseNamespace:="http://www.yoursite.com/acen", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function TransferWebLicense(ByVal ProgramID As Integer, ByVal SerialNumber As String, ByVal RemovalCode As String, ByVal SiteCode As String, ByVal MID As String, ByVal Note As String) As Result
            ' Six values in declared order. RemovalCode and SiteCode are both strings, so swapping
            ' them would still compile.
            Dim results() As Object = Me.Invoke("TransferWebLicense", New Object() {ProgramID, SerialNumber, RemovalCode, SiteCode, MID, Note})
            Return CType(results(0),Result)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing userState.
        ''' </summary>
        Public Overloads Sub TransferWebLicenseAsync(ByVal ProgramID As Integer, ByVal SerialNumber As String, ByVal RemovalCode As String, ByVal SiteCode As String, ByVal MID As String, ByVal Note As String)
            Me.TransferWebLicenseAsync(ProgramID, SerialNumber, RemovalCode, SiteCode, MID, Note, Nothing)
        End Sub
        
        ''' <summary>
        ''' Creates the delegate on first use, then starts the request with the caller's userState.
        ''' </summary>
        Public Overloads Sub TransferWebLicenseAsync(ByVal ProgramID As Integer, ByVal SerialNumber As String, ByVal RemovalCode As String, ByVal SiteCode As String, ByVal MID As String, ByVal Note As String, ByVal userState As Object)
            If (Me.TransferWebLicenseOperationCompleted Is Nothing) Then
                Me.TransferWebLicenseOperationCompleted = AddressOf Me.OnTransferWebLicenseOperationCompleted
            End If
            ' Its value order matches TransferWebLicense.
            Me.InvokeAsync("TransferWebLicense", New Object() {ProgramID, SerialNumber, RemovalCode, SiteCode, MID, Note}, Me.TransferWebLicenseOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Converts the base completion arguments into TransferWebLicenseCompletedEventArgs and
        ''' raises the event, if a handler is attached.
        ''' </summary>
        Private Sub OnTransferWebLicenseOperationCompleted(ByVal arg As Object)
            If (Not (Me.TransferWebLicenseCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent TransferWebLicenseCompleted(Me, New TransferWebLicenseCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' GetWebLicense and WebLicenseAlive take identical parameters. Only the operation name in
        ''' the attribute, Invoke and InvokeAsync tells them apart, so copying code between them
        ''' must change all three.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.yoursite.com/acen/GetWebLicense", RequestNamespace:="http://www.yoursite.com/acen", ResponseNamespace:="http://www.yoursite.com/acen", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetWebLicense(ByVal ProgramID As Integer, ByVal SerialNumber As String, ByVal SiteCode As String, ByVal MID As String) As Result
            ' Four values, with no Note, unlike AddWebLicense.
            Dim results() As Object = Me.Invoke("GetWebLicense", New Object() {ProgramID, SerialNumber, SiteCode, MID})
            Return CType(results(0),Result)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing userState.
        ''' </summary>
        Public Overloads Sub GetWebLicenseAsync(ByVal ProgramID As Integer, ByVal SerialNumber As String, ByVal SiteCode As String, ByVal MID As String)
            Me.GetWebLicenseAsync(ProgramID, SerialNumber, SiteCode, MID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Lazy delegate setup, then the asynchronous start with userState.
        ''' </summary>
        Public Overloads Sub GetWebLicenseAsync(ByVal ProgramID As Integer, ByVal SerialNumber As String, ByVal SiteCode As String, ByVal MID As String, ByVal userState As Object)
            If (Me.GetWebLicenseOperationCompleted Is Nothing) Then
                Me.GetWebLicenseOperationCompleted = AddressOf Me.OnGetWebLicenseOperationCompleted
            End If
            ' Sent under the name GetWebLicense, not WebLicenseAlive, even though the values are
            ' the same.
            Me.InvokeAsync("GetWebLicense", New Object() {ProgramID, SerialNumber, SiteCode, MID}, Me.GetWebLicenseOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises GetWebLicenseCompleted only when a handler is attached at completion time.
        ''' </summary>
        Private Sub OnGetWebLicenseOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetWebLicenseCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetWebLicenseCompleted(Me, New GetWebLicenseCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same four parameters as GetWebLicense, no authentication header, and a separate
        ''' operation name and SOAP action.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.yoursite.com/acen/WebLicenseAlive", RequestNamespace:="http://www.yoursite.com/acen", ResponseNamespace:="http://www.yoursite.com/acen", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function WebLicenseAlive(ByVal ProgramID As Integer, ByVal SerialNumber As String, ByVal SiteCode As String, ByVal MID As String) As Result
            ' Four values in the same order as GetWebLicense.
            Dim results() As Object = Me.Invoke("WebLicenseAlive", New Object() {ProgramID, SerialNumber, SiteCode, MID})
            Return CType(results(0),Result)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing userState.
        ''' </summary>
        Public Overloads Sub WebLicenseAliveAsync(ByVal ProgramID As Integer, ByVal SerialNumber As String, ByVal SiteCode As String, ByVal MID As String)
            Me.WebLicenseAliveAsync(ProgramID, SerialNumber, SiteCode, MID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Lazy delegate setup, then the asynchronous start.
        ''' </summary>
        Public Overloads Sub WebLicenseAliveAsync(ByVal ProgramID As Integer, ByVal SerialNumber As String, ByVal SiteCode As String, ByVal MID As String, ByVal userState As Object)
            If (Me.WebLicenseAliveOperationCompleted Is Nothing) Then
                Me.WebLicenseAliveOperationCompleted = AddressOf Me.OnWebLicenseAliveOperationCompleted
            End If
            ' The name string here must stay WebLicenseAlive for the base class to match the
            ' attribute on the method.
            Me.InvokeAsync("WebLicenseAlive", New Object() {ProgramID, SerialNumber, SiteCode, MID}, Me.WebLicenseAliveOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises WebLicenseAliveCompleted only if a handler is attached.
        ''' </summary>
        Private Sub OnWebLicenseAliveOperationCompleted(ByVal arg As Object)
            If (Not (Me.WebLicenseAliveCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent WebLicenseAliveCompleted(Me, New WebLicenseAliveCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This is the first operation that sends ServiceAuthHeaderValue. It is keyed by OrderID
        ''' instead of ProgramID and SerialNumber.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.yoursite.com/acen/RemoveLicense", RequestNamespace:="http://www.yoursite.com/acen", ResponseNamespace:="http://www.yoursite.com/acen", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("ServiceAuthHeaderValue")>  _
        Public Function RemoveLicense(ByVal OrderID As Integer, ByVal RemovalCode As String) As Result
            ' Two values: the Integer OrderID and the RemovalCode string.
            Dim results() As Object = Me.Invoke("RemoveLicense", New Object() {OrderID, RemovalCode})
            Return CType(results(0),Result)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing userState.
        ''' </summary>
        Public Overloads Sub RemoveLicenseAsync(ByVal OrderID As Integer, ByVal RemovalCode As String)
            Me.RemoveLicenseAsync(OrderID, RemovalCode, Nothing)
        End Sub
        
        ''' <summary>
        ''' The asynchronous call also carries the header, because the header attribute sits on the
        ''' RemoveLicense method that InvokeAsync resolves by name.
        ''' </summary>
        Public Overloads Sub RemoveLicenseAsync(ByVal OrderID As Integer, ByVal RemovalCode As String, ByVal userState As Object)
            If (Me.RemoveLicenseOperationCompleted Is Nothing) Then
                Me.RemoveLicenseOperationCompleted = AddressOf Me.OnRemoveLicenseOperationCompleted
            End If
            ' Sent under the operation name RemoveLicense, so the header rule from that method
            ' applies.
            Me.InvokeAsync("RemoveLicense", New Object() {OrderID, RemovalCode}, Me.RemoveLicenseOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises RemoveLicenseCompleted only if a handler is attached.
        ''' </summary>
        Private Sub OnRemoveLicenseOperationCompleted(ByVal arg As Object)
            If (Not (Me.RemoveLicenseCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes the base event args through, including any SOAP fault as Error.
                RaiseEvent RemoveLicenseCompleted(Me, New RemoveLicenseCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Authenticated. It takes the two codes RemovalCode and OriginalActivationCode along with
        ''' the site details and an Integer Features value.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.yoursite.com/acen/UpdateLicense", RequestNamespace:="http://www.yoursite.com/acen", ResponseNamespace:="http://www.yoursite.com/acen", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("ServiceAuthHeaderValue")>  _
        Public Function UpdateLicense(ByVal OrderID As Integer, ByVal RemovalCode As String, ByVal OriginalActivationCode As String, ByVal SiteCode As String, ByVal MID As String, ByVal Note As String, ByVal Features As Integer) As Result
            ' The seven values must stay in this exact order. RemovalCode, OriginalActivationCode,
            ' SiteCode, MID and Note are all strings, so a transposition compiles and reaches the
            ' service unnoticed.
            Dim results() As Object = Me.Invoke("UpdateLicense", New Object() {OrderID, RemovalCode, OriginalActivationCode, SiteCode, MID, Note, Features})
            ' The single return value is cast to Result.
            Return CType(results(0),Result)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing userState to the eight-argument overload.
        ''' </summary>
        Public Overloads Sub UpdateLicenseAsync(ByVal OrderID As Integer, ByVal RemovalCode As String, ByVal OriginalActivationCode As String, ByVal SiteCode As String, ByVal MID As String, ByVal Note As String, ByVal Features As Integer)
            Me.UpdateLicenseAsync(OrderID, RemovalCode, OriginalActivationCode, SiteCode, MID, Note, Features, Nothing)
        End Sub
        
        ''' <summary>
        ''' Creates the delegate on first use, then starts the request.
        ''' </summary>
        Public Overloads Sub UpdateLicenseAsync(ByVal OrderID As Integer, ByVal RemovalCode As String, ByVal OriginalActivationCode As String, ByVal SiteCode As String, ByVal MID As String, ByVal Note As String, ByVal Features As Integer, ByVal userState As Object)
            If (Me.UpdateLicenseOperationCompleted Is Nothing) Then
                Me.UpdateLicenseOperationCompleted = AddressOf Me.OnUpdateLicenseOperationCompleted
            End If
            ' Seven values in the same order as UpdateLicense. Features stays last.
            Me.InvokeAsync("UpdateLicense", New Object() {OrderID, RemovalCode, OriginalActivationCode, SiteCode, MID, Note, Features}, Me.UpdateLicenseOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises UpdateLicenseCompleted only if a handler is attached.
        ''' </summary>
        Private Sub OnUpdateLicenseOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateLicenseCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateLicenseCompleted(Me, New UpdateLicenseCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The two attributes may appear in either order; only their presence matters.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ServiceAuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.yoursite.com/acen/AddLicense", RequestNamespace:="http://www.yoursite.com/acen", ResponseNamespace:="http://www.yoursite.com/acen", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddLicense(ByVal OrderID As Integer, ByVal SiteCode As String, ByVal MID As String, ByVal Note As String, ByVal Features As Integer) As Result
            ' Five values: the UpdateLicense list without RemovalCode and OriginalActivationCode.
            Dim results() As Object = Me.Invoke("AddLicense", New Object() {OrderID, SiteCode, MID, Note, Features})
            Return CType(results(0),Result)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing userState.
        ''' </summary>
        Public Overloads Sub AddLicenseAsync(ByVal OrderID As Integer, ByVal SiteCode As String, ByVal MID As String, ByVal Note As String, ByVal Features As Integer)
            Me.AddLicenseAsync(OrderID, SiteCode, MID, Note, Features, Nothing)
        End Sub
        
        ''' <summary>
        ''' Lazy delegate setup, then the asynchronous start.
        ''' </summary>
        Public Overloads Sub AddLicenseAsync(ByVal OrderID As Integer, ByVal SiteCode As String, ByVal MID As String, ByVal Note As String, ByVal Features As Integer, ByVal userState As Object)
            If (Me.AddLicenseOperationCompleted Is Nothing) Then
                Me.AddLicenseOperationCompleted = AddressOf Me.OnAddLicenseOperationCompleted
            End If
            ' The value order matches AddLicense, with Features last.
            Me.InvokeAsync("AddLicense", New Object() {OrderID, SiteCode, MID, Note, Features}, Me.AddLicenseOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises AddLicenseCompleted only if a handler is attached.
        ''' </summary>
        Private Sub OnAddLicenseOperationCompleted(ByVal arg As Object)
            If (Not (Me.AddLicenseCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AddLicenseCompleted(Me, New AddLicenseCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Authenticated. It carries client account details, including a Password string that goes
        ''' into the request body as a normal element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.yoursite.com/acen/AddClient", RequestNamespace:="http://www.yoursite.com/acen", ResponseNamespace:="http://www.yoursite.com/acen", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("ServiceAuthHeaderValue")>  _
        Public Function AddClient(ByVal CustomerID As String, ByVal Password As String, ByVal FirstName As String, ByVal LastName As String, ByVal RegistrationName As String, ByVal Company As String, ByVal Address As String, ByVal City As String, ByVal ZIP As String, ByVal State As String, ByVal Country As String, ByVal PhoneNumber As String, ByVal FaxNumber As String, ByVal Email As String, ByVal Email2 As String, ByVal Note As String, ByVal Disabled As Boolean) As Result
            ' Sixteen of the seventeen values are strings, and only Disabled is typed, so the
            ' positional order is the sole guard against fields landing in the wrong element.
            ' UpdateClient uses the same order.
            Dim results() As Object = Me.Invoke("AddClient", New Object() {CustomerID, Password, FirstName, LastName, RegistrationName, Company, Address, City, ZIP, State, Country, PhoneNumber, FaxNumber, Email, Email2, Note, Disabled})
            ' The single return value is cast to Result.
            Return CType(results(0),Result)
        End Function
        
        ''' <summary>
        ''' Forwards the seventeen values with a Nothing userState.
        ''' </summary>
        Public Overloads Sub AddClientAsync(ByVal CustomerID As String, ByVal Password As String, ByVal FirstName As String, ByVal LastName As String, ByVal RegistrationName As String, ByVal Company As String, ByVal Address As String, ByVal City As String, ByVal ZIP As String, ByVal State As String, ByVal Country As String, ByVal PhoneNumber As String, ByVal FaxNumber As String, ByVal Email As String, ByVal Email2 As String, ByVal Note As String, ByVal Disabled As Boolean)
            Me.AddClientAsync(CustomerID, Password, FirstName, LastName, RegistrationName, Company, Address, City, ZIP, State, Country, PhoneNumber, FaxNumber, Email, Email2, Note, Disabled, Nothing)
        End Sub
        
        ''' <summary>
        ''' Lazy delegate setup, then the asynchronous start with the same seventeen values.
        ''' </summary>
        Public Overloads Sub AddClientAsync(ByVal CustomerID As String, ByVal Password As String, ByVal FirstName As String, ByVal LastName As String, ByVal RegistrationName As String, ByVal Company As String, ByVal Address As String, ByVal City As String, ByVal ZIP As String, ByVal State As String, ByVal Country As String, ByVal PhoneNumber As String, ByVal FaxNumber As String, ByVal Email As String, ByVal Email2 As String, ByVal Note As String, ByVal Disabled As Boolean, ByVal userState As Object)
            If (Me.AddClientOperationCompleted Is Nothing) Then
                Me.AddClientOperationCompleted = AddressOf Me.OnAddClientOperationCompleted
            End If
            ' Uses the same order as AddClient. A mistake here would only show up on the
            ' asynchronous path.
            Me.InvokeAsync("AddClient", New Object() {CustomerID, Password, FirstName, LastName, RegistrationName, Company, Address, City, ZIP, State, Country, PhoneNumber, FaxNumber, Email, Email2, Note, Disabled}, Me.AddClientOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises AddClientCompleted only if a handler is attached.
        ''' </summary>
        Private Sub OnAddClientOperationCompleted(ByVal arg As Object)
            If (Not (Me.AddClientCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AddClientCompleted(Me, New AddClientCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Authenticated, with the same parameter list as AddClient under a different operation
        ''' name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ServiceAuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.yoursite.com/acen/UpdateClient", RequestNamespace:="http://www.yoursite.com/acen", ResponseNamespace:="http://www.yoursite.com/acen", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateClient(ByVal CustomerID As String, ByVal Password As String, ByVal FirstName As String, ByVal LastName As String, ByVal RegistrationName As String, ByVal Company As String, ByVal Address As String, ByVal City As String, ByVal ZIP As String, ByVal State As String, ByVal Country As String, ByVal PhoneNumber As String, ByVal FaxNumber As String, ByVal Email As String, ByVal Email2 As String, ByVal Note As String, ByVal Disabled As Boolean) As Result
            ' Same argument list as AddClient; CustomerID picks the account to change.
            Dim results() As Object = Me.Invoke("UpdateClient", New Object() {CustomerID, Password, FirstName, LastName, RegistrationName, Company, Address, City, ZIP, State, Country, PhoneNumber, FaxNumber, Email, Email2, Note, Disabled})
            ' The single return value is cast to Result.
            Return CType(results(0),Result)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing userState.
        ''' </summary>
        Public Overloads Sub UpdateClientAsync(ByVal CustomerID As String, ByVal Password As String, ByVal FirstName As String, ByVal LastName As String, ByVal RegistrationName As String, ByVal Company As String, ByVal Address As String, ByVal City As String, ByVal ZIP As String, ByVal State As String, ByVal Country As String, ByVal PhoneNumber As String, ByVal FaxNumber As String, ByVal Email As String, ByVal Email2 As String, ByVal Note As String, ByVal Disabled As Boolean)
            Me.UpdateClientAsync(CustomerID, Password, FirstName, LastName, RegistrationName, Company, Address, City, ZIP, State, Country, PhoneNumber, FaxNumber, Email, Email2, Note, Disabled, Nothing)
        End Sub
        
        ''' <summary>
        ''' Lazy delegate setup, then the asynchronous start.
        ''' </summary>
        Public Overloads Sub UpdateClientAsync(ByVal CustomerID As String, ByVal Password As String, ByVal FirstName As String, ByVal LastName As String, ByVal RegistrationName As String, ByVal Company As String, ByVal Address As String, ByVal City As String, ByVal ZIP As String, ByVal State As String, ByVal Country As String, ByVal PhoneNumber As String, ByVal FaxNumber As String, ByVal Email As String, ByVal Email2 As String, ByVal Note As String, ByVal Disabled As Boolean, ByVal userState As Object)
            If (Me.UpdateClientOperationCompleted Is Nothing) Then
                Me.UpdateClientOperationCompleted = AddressOf Me.OnUpdateClientOperationCompleted
            End If
            ' Keep this order identical to UpdateClient and AddClient.
            Me.InvokeAsync("UpdateClient", New Object() {CustomerID, Password, FirstName, LastName, RegistrationName, Company, Address, City, ZIP, State, Country, PhoneNumber, FaxNumber, Email, Email2, Note, Disabled}, Me.UpdateClientOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises UpdateClientCompleted only if a handler is attached.
        ''' </summary>
        Private Sub OnUpdateClientOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateClientCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateClientCompleted(Me, New UpdateClientCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Authenticated. Takes the single CustomerID string.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.yoursite.com/acen/DeleteClient", RequestNamespace:="http://www.yoursite.com/acen", ResponseNamespace:="http://www.yoursite.com/acen", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("ServiceAuthHeaderValue")>  _
        Public Function DeleteClient(ByVal CustomerID As String) As Result
            ' Only CustomerID is sent, so the other client fields play no part in deletion.
            Dim results() As Object = Me.Invoke("DeleteClient", New Object() {CustomerID})
            ' The single return value is cast to Result.
            Return CType(results(0),Result)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing userState.
        ''' </summary>
        Public Overloads Sub DeleteClientAsync(ByVal CustomerID As String)
            Me.DeleteClientAsync(CustomerID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Lazy delegate setup, then the asynchronous start.
        ''' </summary>
        Public Overloads Sub DeleteClientAsync(ByVal CustomerID As String, ByVal userState As Object)
            If (Me.DeleteClientOperationCompleted Is Nothing) Then
                Me.DeleteClientOperationCompleted = AddressOf Me.OnDeleteClientOperationCompleted
            End If
            ' A one-element array holding only CustomerID.
            Me.InvokeAsync("DeleteClient", New Object() {CustomerID}, Me.DeleteClientOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises DeleteClientCompleted only if a handler is attached.
        ''' </summary>
        Private Sub OnDeleteClientOperationCompleted(ByVal arg As Object)
            If (Not (Me.DeleteClientCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DeleteClientCompleted(Me, New DeleteClientCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Authenticated. Its twenty-one parameters mix Integer counts, Decimal amounts, Boolean
        ''' flags and date strings.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ServiceAuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.yoursite.com/acen/AddOrder", RequestNamespace:="http://www.yoursite.com/acen", ResponseNamespace:="http://www.yoursite.com/acen", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddOrder(ByVal OrderID As Integer, ByVal CustomerID As String, ByVal ProgramID As String, ByVal OrderDate As String, ByVal NetSales As Decimal, ByVal NetDiscount As Decimal, ByVal ServiceFee As Decimal, ByVal TotalSales As Decimal, ByVal NumberOfLicenses As Integer, ByVal GrantedLicenses As Integer, ByVal SerialNumber As String, ByVal PaymentType As String, ByVal Note As String, ByVal Refunded As Boolean, ByVal RefundDate As String, ByVal RefundedAmount As Decimal, ByVal ChargedBack As Boolean, ByVal ChargebackDate As String, ByVal ChargedBackAmount As Decimal, ByVal Features As Integer, ByVal Active As Boolean) As Result
            ' There are twenty-one values in declared order. The dates go as strings with no
            ' parsing or formatting here, and the Decimal amounts keep their precision.
            Dim results() As Object = Me.Invoke("AddOrder", New Object() {OrderID, CustomerID, ProgramID, OrderDate, NetSales, NetDiscount, ServiceFee, TotalSales, NumberOfLicenses, GrantedLicenses, SerialNumber, PaymentType, Note, Refunded, RefundDate, RefundedAmount, ChargedBack, ChargebackDate, ChargedBackAmount, Features, Active})
            ' The single return value is cast to Result.
            Return CType(results(0),Result)
        End Function
        
        ''' <summary>
        ''' Forwards all twenty-one values with a Nothing userState.
        ''' </summary>
        Public Overloads Sub AddOrderAsync(ByVal OrderID As Integer, ByVal CustomerID As String, ByVal ProgramID As String, ByVal OrderDate As String, ByVal NetSales As Decimal, ByVal NetDiscount As Decimal, ByVal ServiceFee As Decimal, ByVal TotalSales As Decimal, ByVal NumberOfLicenses As Integer, ByVal GrantedLicenses As Integer, ByVal SerialNumber As String, ByVal PaymentType As String, ByVal Note As String, ByVal Refunded As Boolean, ByVal RefundDate As String, ByVal RefundedAmount As Decimal, ByVal ChargedBack As Boolean, ByVal ChargebackDate As String, ByVal ChargedBackAmount As Decimal, ByVal Features As Integer, ByVal Active As Boolean)
            Me.AddOrderAsync(OrderID, CustomerID, ProgramID, OrderDate, NetSales, NetDiscount, ServiceFee, TotalSales, NumberOfLicenses, GrantedLicenses, SerialNumber, PaymentType, Note, Refunded, RefundDate, RefundedAmount, ChargedBack, ChargebackDate, ChargedBackAmount, Features, Active, Nothing)
        End Sub
        
        ''' <summary>
        ''' Lazy delegate setup, then the asynchronous start.
        ''' </summary>
        Public Overloads Sub AddOrderAsync(ByVal OrderID As Integer, ByVal CustomerID As String, ByVal ProgramID As String, ByVal OrderDate As String, ByVal NetSales As Decimal, ByVal NetDiscount As Decimal, ByVal ServiceFee As Decimal, ByVal TotalSales As Decimal, ByVal NumberOfLicenses As Integer, ByVal GrantedLicenses As Integer, ByVal SerialNumber As String, ByVal PaymentType As String, ByVal Note As String, ByVal Refunded As Boolean, ByVal RefundDate As String, ByVal RefundedAmount As Decimal, ByVal ChargedBack As Boolean, ByVal ChargebackDate As String, ByVal ChargedBackAmount As Decimal, ByVal Features As Integer, ByVal Active As Boolean, ByVal userState As Object)
            If (Me.AddOrderOperationCompleted Is Nothing) Then
                Me.AddOrderOperationCompleted = AddressOf Me.OnAddOrderOperationCompleted
            End If
            ' Twenty-one values in the same order as AddOrder, running from OrderID to Active.
            Me.InvokeAsync("AddOrder", New Object() {OrderID, CustomerID, ProgramID, OrderDate, NetSales, NetDiscount, ServiceFee, TotalSales, NumberOfLicenses, GrantedLicenses, SerialNumber, PaymentType, Note, Refunded, RefundDate, RefundedAmount, ChargedBack, ChargebackDate, ChargedBackAmount, Features, Active}, Me.AddOrderOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises AddOrderCompleted only if a handler is attached.
        ''' </summary>
        Private Sub OnAddOrderOperationCompleted(ByVal arg As Object)
            If (Not (Me.AddOrderCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AddOrderCompleted(Me, New AddOrderCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Authenticated, with the same twenty-one parameter names as AddOrder under the operation
        ''' name UpdateOrder.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.yoursite.com/acen/UpdateOrder", RequestNamespace:="http://www.yoursite.com/acen", ResponseNamespace:="http://www.yoursite.com/acen", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("ServiceAuthHeaderValue")>  _
        Public Function UpdateOrder(ByVal OrderID As Integer, ByVal CustomerID As String, ByVal ProgramID As Integer, ByVal OrderDate As String, ByVal NetSales As Decimal, ByVal NetDiscount As Decimal, ByVal ServiceFee As Decimal, ByVal TotalSales As Decimal, ByVal NumberOfLicenses As Integer, ByVal GrantedLicenses As Integer, ByVal SerialNumber As String, ByVal PaymentType As String, ByVal Note As String, ByVal Refunded As Boolean, ByVal RefundDate As String, ByVal RefundedAmount As Decimal, ByVal ChargedBack As Boolean, ByVal ChargebackDate As String, ByVal ChargedBackAmount As Decimal, ByVal Features As Integer, ByVal Active As Boolean) As Result
            ' Twenty-one values in declared order. OrderID leads and picks the order to change.
            Dim results() As Object = Me.Invoke("UpdateOrder", New Object() {OrderID, CustomerID, ProgramID, OrderDate, NetSales, NetDiscount, ServiceFee, TotalSales, NumberOfLicenses, GrantedLicenses, SerialNumber, PaymentType, Note, Refunded, RefundDate, RefundedAmount, ChargedBack, ChargebackDate, ChargedBackAmount, Features, Active})
            Return CType(results(0),Result)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing userState.
        ''' </summary>
        Public Overloads Sub UpdateOrderAsync(ByVal OrderID As Integer, ByVal CustomerID As String, ByVal ProgramID As Integer, ByVal OrderDate As String, ByVal NetSales As Decimal, ByVal NetDiscount As Decimal, ByVal ServiceFee As Decimal, ByVal TotalSales As Decimal, ByVal NumberOfLicenses As Integer, ByVal GrantedLicenses As Integer, ByVal SerialNumber As String, ByVal PaymentType As String, ByVal Note As String, ByVal Refunded As Boolean, ByVal RefundDate As String, ByVal RefundedAmount As Decimal, ByVal ChargedBack As Boolean, ByVal ChargebackDate As String, ByVal ChargedBackAmount As Decimal, ByVal Features As Integer, ByVal Active As Boolean)
            Me.UpdateOrderAsync(OrderID, CustomerID, ProgramID, OrderDate, NetSales, NetDiscount, ServiceFee, TotalSales, NumberOfLicenses, GrantedLicenses, SerialNumber, PaymentType, Note, Refunded, RefundDate, RefundedAmount, ChargedBack, ChargebackDate, ChargedBackAmount, Features, Active, Nothing)
        End Sub
        
        ''' <summary>
        ''' Lazy delegate setup, then the asynchronous start.
        ''' </summary>
        Public Overloads Sub UpdateOrderAsync(ByVal OrderID As Integer, ByVal CustomerID As String, ByVal ProgramID As Integer, ByVal OrderDate As String, ByVal NetSales As Decimal, ByVal NetDiscount As Decimal, ByVal ServiceFee As Decimal, ByVal TotalSales As Decimal, ByVal NumberOfLicenses As Integer, ByVal GrantedLicenses As Integer, ByVal SerialNumber As String, ByVal PaymentType As String, ByVal Note As String, ByVal Refunded As Boolean, ByVal RefundDate As String, ByVal RefundedAmount As Decimal, ByVal ChargedBack As Boolean, ByVal ChargebackDate As String, ByVal ChargedBackAmount As Decimal, ByVal Features As Integer, ByVal Active As Boolean, ByVal userState As Object)
            If (Me.UpdateOrderOperationCompleted Is Nothing) Then
                Me.UpdateOrderOperationCompleted = AddressOf Me.OnUpdateOrderOperationCompleted
            End If
            ' Keep this order identical to UpdateOrder.
            Me.InvokeAsync("UpdateOrder", New Object() {OrderID, CustomerID, ProgramID, OrderDate, NetSales, NetDiscount, ServiceFee, TotalSales, NumberOfLicenses, GrantedLicenses, SerialNumber, PaymentType, Note, Refunded, RefundDate, RefundedAmount, ChargedBack, ChargebackDate, ChargedBackAmount, Features, Active}, Me.UpdateOrderOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises UpdateOrderCompleted only if a handler is attached.
        ''' </summary>
        Private Sub OnUpdateOrderOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateOrderCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateOrderCompleted(Me, New UpdateOrderCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Authenticated. Takes a single OrderID value.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.yoursite.com/acen/DeleteOrder", RequestNamespace:="http://www.yoursite.com/acen", ResponseNamespace:="http://www.yoursite.com/acen", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("ServiceAuthHeaderValue")>  _
        Public Function DeleteOrder(ByVal OrderID As String) As Result
            ' A one-element array holding only OrderID.
            Dim results() As Object = Me.Invoke("DeleteOrder", New Object() {OrderID})
            Return CType(results(0),Result)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing userState.
        ''' </summary>
        Public Overloads Sub DeleteOrderAsync(ByVal OrderID As String)
            Me.DeleteOrderAsync(OrderID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Lazy delegate setup, then the asynchronous start.
        ''' </summary>
        Public Overloads Sub DeleteOrderAsync(ByVal OrderID As String, ByVal userState As Object)
            If (Me.DeleteOrderOperationCompleted Is Nothing) Then
                Me.DeleteOrderOperationCompleted = AddressOf Me.OnDeleteOrderOperationCompleted
            End If
            ' Sent under the operation name DeleteOrder, so the authentication header rule from
            ' that method applies.
            Me.InvokeAsync("DeleteOrder", New Object() {OrderID}, Me.DeleteOrderOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises DeleteOrderCompleted only if a handler is attached. It is the last of the fifteen
        ''' dispatch methods.
        ''' </summary>
        Private Sub OnDeleteOrderOperationCompleted(ByVal arg As Object)
            If (Not (Me.DeleteOrderCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DeleteOrderCompleted(Me, New DeleteOrderCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This forwards to the base class. The userState given here must be the one passed to the
        ''' async call being stopped.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' Forwards without adding anything, so a call through a base-typed reference reaches
            ' the same base method and behaves the same.
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Local here means the host name is localhost and the port is 1024 or above. Only the
        ''' constructor and the Url setter call this, to decide whether default credentials were
        ''' switched on automatically.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' Nothing and the empty string count as not local, so an unset address never switches
            ' default credentials on.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                ' An unset address returns early, before New Uri, so that case never throws.
                Return false
            End If
            ' New Uri throws UriFormatException when the text is not an absolute URI. A relative
            ' or malformed address therefore fails here, in the constructor or in the Url setter,
            ' instead of returning False.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                ' True only when both tests hold, which is the case where the constructor turns
                ' default credentials on.
                Return true
            End If
            ' Any other absolute address, including localhost on a port below 1024, counts as not
            ' local.
            Return false
        End Function
    End Class
    
End Namespace
