' Exposes a SOAP client for one remote licence operation that takes Aplikacija, Kljuc and Firma
' and returns a string result, either by a blocking call or by an async call that reports back
' through the ReturnLicenceCompleted event. The client class tracks whether the caller set
' UseDefaultCredentials, so the Url setter and constructor can switch default credentials on or
' off for a localhost endpoint. The event-args class holds the raw results array and exposes the
' first element as the typed result.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace lorneTraOnLineLicence

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="lorneTraOnLineLicencingSoap", [Namespace]:="http://www.licensing.example/WebKeyGen/OnLineLicencingService"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class lorneTraOnLineLicencing
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        ''' <summary>
        ''' Built once, on the first async call, then reused for later calls.
        ''' </summary>
        Private ReturnLicenceOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' False only while default credentials are in the state the constructor chose
        ''' automatically for a local endpoint; any assignment through the shadowed property sets it
        ''' to true.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean

        Public Sub New()
            MyBase.New
            Me.Url = My.MySettings.Default.CalnoVex_lorneTraOnLineLicence_lorneTraOnLineLicencing
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' This assignment goes through the shadowed setter, which sets the flag to true,
                ' so the next line must run after it to mark the choice as automatic.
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
                ' MyBase.Url is read before the assignment below, so this compares the old
                ' endpoint with the new one. For example, moving from a localhost port-8080
                ' address to a remote host turns default credentials off, unless the caller had
                ' set them explicitly.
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
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property

        Public Event ReturnLicenceCompleted As ReturnLicenceCompletedEventHandler

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.licensing.example/WebKeyGen/OnLineLicencingService/OnLineLicencing", RequestElementName:="OnLineLicencing", RequestNamespace:="http://www.licensing.example/WebKeyGen/OnLineLicencingService", ResponseElementName:="OnLineLicencingResponse", ResponseNamespace:="http://www.licensing.example/WebKeyGen/OnLineLicencingService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ReturnLicence(ByVal Aplikacija As Integer, ByVal Kljuc As String, ByVal Firma As String) As <System.Xml.Serialization.XmlElementAttribute("OnLineLicencingResult")> String
            ' The operation's single return value is the first element of the results array.
            Dim results() As Object = Me.Invoke("ReturnLicence", New Object() {Aplikacija, Kljuc, Firma})
            Return CType(results(0),String)
        End Function

        Public Overloads Sub ReturnLicenceAsync(ByVal Aplikacija As Integer, ByVal Kljuc As String, ByVal Firma As String)
            Me.ReturnLicenceAsync(Aplikacija, Kljuc, Firma, Nothing)
        End Sub

        Public Overloads Sub ReturnLicenceAsync(ByVal Aplikacija As Integer, ByVal Kljuc As String, ByVal Firma As String, ByVal userState As Object)
            ' Creating the callback lazily avoids allocating a new delegate on every call.
            If (Me.ReturnLicenceOperationCompleted Is Nothing) Then
                Me.ReturnLicenceOperationCompleted = AddressOf Me.OnReturnLicenceOperationCompleted
            End If
            Me.InvokeAsync("ReturnLicence", New Object() {Aplikacija, Kljuc, Firma}, Me.ReturnLicenceOperationCompleted, userState)
        End Sub

        Private Sub OnReturnLicenceOperationCompleted(ByVal arg As Object)
            ' Checks the event's backing field so the event args are only built when at least one
            ' handler is attached.
            If (Not (Me.ReturnLicenceCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ReturnLicenceCompleted(Me, New ReturnLicenceCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub

        ''' <summary>
        ''' Returns true only for host "localhost", in any letter case, on port 1024 or higher. Port
        ''' 8080 gives true, while the default port 80 gives false. A null URL returns false, and a
        ''' string that is not an absolute URI makes the Uri constructor throw.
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

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ReturnLicenceCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Holds the array passed in by the completion callback; Result reads its first element.
        ''' </summary>
        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As String
            Get
                ' Throws if the call failed or was cancelled, so the results array is only read
                ' after a successful call.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub ReturnLicenceCompletedEventHandler(ByVal sender As Object, ByVal e As ReturnLicenceCompletedEventArgs)
End Namespace
