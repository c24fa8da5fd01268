Option Strict Off
Option Explicit On

Imports System
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


''' <summary>
''' Handlers with this signature receive the outcome of an asynchronous VerificaLicenza call
''' through e.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3761.0")>  _
Public Delegate Sub VerificaLicenzaCompletedEventHandler(ByVal sender As Object, ByVal e As VerificaLicenzaCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3761.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Web.Services.WebServiceBindingAttribute(Name:="ServizioAttivazioniIntra2022Soap", [Namespace]:="http://tempuri.org/")>  _
Partial Public Class ServizioAttivazioniIntra2022
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

    Private VerificaLicenzaOperationCompleted As System.Threading.SendOrPostCallback

    '''<remarks>The address comes from the settings; its default is the stand-in on this machine.</remarks>
    Public Sub New()
        MyBase.New
        Me.Url = Microsoft.VisualBasic.GetSetting("Intrastat2022", "Costanti", "ServizioAttivazioni", "http://localhost:8722/ServizioAttivazioniIntra2022.asmx")
    End Sub

    '''<remarks/>
    Public Event VerificaLicenzaCompleted As VerificaLicenzaCompletedEventHandler

    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/VerificaLicenza", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function VerificaLicenza(ByVal CodiceLicenza As String, ByVal NomeComputer As String) As Boolean
        ' The call blocks until the SOAP reply arrives, and a fault from the service surfaces as
        ' an exception here; element 0 of the returned array holds the Boolean response.
        Dim results() As Object = Me.Invoke("VerificaLicenza", New Object() {CodiceLicenza, NomeComputer})
        Return CType(results(0),Boolean)
    End Function

    '''<remarks/>
    Public Overloads Sub VerificaLicenzaAsync(ByVal CodiceLicenza As String, ByVal NomeComputer As String)
        ' Passing Nothing as the user state means handlers of VerificaLicenzaCompleted cannot tell
        ' overlapping calls apart by their state.
        Me.VerificaLicenzaAsync(CodiceLicenza, NomeComputer, Nothing)
    End Sub

    '''<remarks/>
    Public Overloads Sub VerificaLicenzaAsync(ByVal CodiceLicenza As String, ByVal NomeComputer As String, ByVal userState As Object)
        ' The callback is created on the first asynchronous call and reused by every later one, so
        ' all completions go through OnVerificaLicenzaOperationCompleted.
        If (Me.VerificaLicenzaOperationCompleted Is Nothing) Then
            Me.VerificaLicenzaOperationCompleted = AddressOf Me.OnVerificaLicenzaOperationCompleted
        End If
        ' InvokeAsync returns at once; when the reply, an error or a cancellation comes in, the
        ' stored callback receives an InvokeCompletedEventArgs as its argument.
        Me.InvokeAsync("VerificaLicenza", New Object() {CodiceLicenza, NomeComputer}, Me.VerificaLicenzaOperationCompleted, userState)
    End Sub

    Private Sub OnVerificaLicenzaOperationCompleted(ByVal arg As Object)
        ' VerificaLicenzaCompletedEvent is the event's hidden backing field, so the outcome is
        ' wrapped and raised only when at least one handler is attached; otherwise it is dropped.
        If (Not (Me.VerificaLicenzaCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results, error, cancellation flag and user state are passed unchanged into the typed
            ' arguments, so Result can read them later.
            RaiseEvent VerificaLicenzaCompleted(Me, New VerificaLicenzaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3761.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class VerificaLicenzaCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' This holds the values returned by the call; it is read only through Result.
    ''' </summary>
    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    '''<remarks/>
    Public ReadOnly Property Result() As Boolean
        Get
            ' RaiseExceptionIfNecessary throws when the call failed or was cancelled, so
            ' results(0) is read only after a successful call.
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),Boolean)
        End Get
    End Property
End Class
