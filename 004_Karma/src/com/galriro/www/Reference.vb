Namespace com.galriro.www

    ''' <summary>
    ''' Handlers receive e carrying the result or error of the asynchronous key check.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub KeyCheckV3CompletedEventHandler(ByVal sender As Object, ByVal e As KeyCheckV3CompletedEventArgs)

    ''' <summary>
    ''' Same shape for the version check's completion event.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub VersionCheckCompletedEventHandler(ByVal sender As Object, ByVal e As VersionCheckCompletedEventArgs)

    ''' <summary>
    ''' The SOAP client of the licence and version services. Its address is the application setting
    ''' Karma_com_galriro_www_WebServices.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Web.Services.WebServiceBindingAttribute(Name:="WebServicesSoap", [Namespace]:="http://www.galriro.com/")> _
    Partial Public Class WebServices
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        ''' <summary>
        ''' Created on the first KeyCheckV3Async call and reused by every later one, so all
        ''' asynchronous key checks share one completion callback.
        ''' </summary>
        Private KeyCheckV3OperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Created on the first VersionCheckAsync call and reused by every later one, just like the
        ''' key-check callback.
        ''' </summary>
        Private VersionCheckOperationCompleted As System.Threading.SendOrPostCallback

        Public Sub New()
            MyBase.New()
            ' Each new instance reads the setting again, and Url can still be reassigned before
            ' the first call to point one client elsewhere.
            Me.Url = Global.Karma.My.MySettings.Default.Karma_com_galriro_www_WebServices
        End Sub

        ''' <summary>
        ''' Raised once for each KeyCheckV3Async call, whether it succeeded, failed or was
        ''' cancelled, so handlers should check e.Error or e.Cancelled before reading e.Result.
        ''' </summary>
        Public Event KeyCheckV3Completed As KeyCheckV3CompletedEventHandler

        Public Event VersionCheckCompleted As VersionCheckCompletedEventHandler

        ''' <summary>
        ''' Checks a licence; the result is its expiry as DateTime.ToBinary.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.galriro.com/KeyCheckV3", RequestNamespace:="http://www.galriro.com/", ResponseNamespace:="http://www.galriro.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function KeyCheckV3(ByVal oAL As objActivateLicenseV3) As Long
            ' Invoke serialises oAL as the one wrapped parameter and blocks until the reply
            ' arrives; SOAP faults and network failures surface here as exceptions rather than as
            ' a return value.
            Dim results() As Object = Me.Invoke("KeyCheckV3", New Object() {oAL})
            ' The reply carries one return element, so index 0 holds the boxed Long that CType
            ' unboxes.
            Return CType(results(0), Long)
        End Function

        ''' <summary>
        ''' Returns at once; the answer arrives through KeyCheckV3Completed, and because Nothing is
        ''' passed as user state, e.UserState is Nothing for calls made here.
        ''' </summary>
        Public Overloads Sub KeyCheckV3Async(ByVal oAL As objActivateLicenseV3)
            ' Creating the delegate only when it is missing avoids allocating a new one on every
            ' asynchronous call.
            If (Me.KeyCheckV3OperationCompleted Is Nothing) Then
                Me.KeyCheckV3OperationCompleted = AddressOf Me.OnKeyCheckV3OperationCompleted
            End If
            Me.InvokeAsync("KeyCheckV3", New Object() {oAL}, Me.KeyCheckV3OperationCompleted, Nothing)
        End Sub

        ''' <summary>
        ''' Receives the InvokeCompletedEventArgs that InvokeAsync hands its callback, which is why
        ''' arg can be cast without a check.
        ''' </summary>
        Private Sub OnKeyCheckV3OperationCompleted(ByVal arg As Object)
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results may be Nothing after an error or cancellation; the event args accept that
            ' because their Result getter throws before indexing in those cases.
            RaiseEvent KeyCheckV3Completed(Me, New KeyCheckV3CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End Sub

        ''' <summary>
        ''' The newest version of a product and where to get it.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.galriro.com/VersionCheck", RequestNamespace:="http://www.galriro.com/", ResponseNamespace:="http://www.galriro.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function VersionCheck(ByVal ProductID As String) As VersionInfo
            ' Blocking call with the same error behaviour as KeyCheckV3; ProductID is sent as the
            ' single wrapped parameter.
            Dim results() As Object = Me.Invoke("VersionCheck", New Object() {ProductID})
            Return CType(results(0), VersionInfo)
        End Function

        ''' <summary>
        ''' Non-blocking variant whose answer arrives through VersionCheckCompleted, again with
        ''' Nothing as user state.
        ''' </summary>
        Public Overloads Sub VersionCheckAsync(ByVal ProductID As String)
            If (Me.VersionCheckOperationCompleted Is Nothing) Then
                Me.VersionCheckOperationCompleted = AddressOf Me.OnVersionCheckOperationCompleted
            End If
            Me.InvokeAsync("VersionCheck", New Object() {ProductID}, Me.VersionCheckOperationCompleted, Nothing)
        End Sub

        Private Sub OnVersionCheckOperationCompleted(ByVal arg As Object)
            ' The cast relies on InvokeAsync always passing InvokeCompletedEventArgs to its
            ' callback.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent VersionCheckCompleted(Me, New VersionCheckCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End Sub
    End Class

    ''' <summary>
    ''' What the licence check sends about this computer and its licence.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"), _
     System.SerializableAttribute(), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.galriro.com/")> _
    Partial Public Class objActivateLicenseV3
        Public Property ComputerName() As String
        Public Property KeyName() As String
        Public Property OSFullName() As String
        Public Property OSPlatform() As String
        Public Property OSVersion() As String
        Public Property ProductID() As String
        ''' <summary>
        ''' A whole number of megabytes, so 8 GiB of memory is sent as 8192.
        ''' </summary>
        Public Property TotalPhysicalMemoryMB() As Long
    End Class

    ''' <summary>
    ''' The version check's answer.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"), _
     System.SerializableAttribute(), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.galriro.com/")> _
    Partial Public Class VersionInfo
        ''' <summary>
        ''' Plain text, so it must be parsed before it can be compared as a version number; compared
        ''' as strings, "1.10" sorts before "1.9".
        ''' </summary>
        Public Property VersionString() As String
        Public Property DownloadURL() As String
        Public Property ProductPageURL() As String
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")> _
    Partial Public Class KeyCheckV3CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Holds the deserialised reply; index 0 is the Long return value when the call succeeded.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' Friend, so only code in this assembly, in practice the completion callback, builds these
        ''' args.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As Long
            Get
                ' Throws a TargetInvocationException wrapping Error if the call failed, or an
                ' InvalidOperationException if it was cancelled, so the index below is only
                ' reached after success.
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), Long)
            End Get
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")> _
    Partial Public Class VersionCheckCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Holds the deserialised reply; index 0 is the VersionInfo when the call succeeded.
        ''' </summary>
        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As VersionInfo
            Get
                ' Same guard as the key check: a failed or cancelled call throws here instead of
                ' returning a missing VersionInfo.
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), VersionInfo)
            End Get
        End Property
    End Class

End Namespace
