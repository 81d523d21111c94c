' Carries the outcome of an asynchronous UpdateWebLicense call to its completion handler. The
' constructor keeps the raw response array along with the error, the cancellation flag and the
' caller's state. Reading Result first checks the error and cancellation, then casts the first
' response element. The delegate gives handlers their signature.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace net.calmezo.activation
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class UpdateWebLicenseCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Response values in order; only element 0 is read.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Result
            Get
                ' Throws if the call failed or was cancelled, so a missing response is never cast.
                Me.RaiseExceptionIfNecessary
                ' Needs at least one element; that element must be a Result.
                Return CType(Me.results(0),Result)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub UpdateWebLicenseCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateWebLicenseCompletedEventArgs)
    
End Namespace
