' Client proxy for a SOAP web service with seven remote operations. Six of them have a "...Result"
' twin that takes a QueryResultInParameter and returns the same output type as its partner. Each
' operation can be called three ways: blocking through Invoke, the Begin/End IAsyncResult pair, or
' the event-based XxxAsync overloads. Each Async overload hands a lazily created
' SendOrPostCallback to the base class, which calls a private handler that raises the matching
' XxxCompleted event. The constructor reads the endpoint from settings, and the shadowing Url and
' UseDefaultCredentials properties share one flag to decide when automatically enabled default
' credentials are switched off again.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace MELLATRA
    
    ''' <summary>
    ''' The binding attribute names the SOAP binding and namespace that every operation below is
    ''' sent under. The two XmlInclude entries make OutParameterBasis and InParameterBasis known to
    ''' the XML serializer, so it can write and read them when they appear in messages.
    ''' DebuggerStepThrough makes the debugger step over these members rather than into them.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="CrmServiceSoap", [Namespace]:="http://www.pelrarel.com/Zima/Webservices"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(OutParameterBasis)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(InParameterBasis))>  _
    Public Class CrmService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Each operation has one callback field like this. It stays Nothing until the first
        ''' XxxAsync call of that operation, which stores a delegate to the matching
        ''' OnXxxOperationCompleted method and reuses it for every later call.
        ''' </summary>
        Private HelloOperationCompleted As System.Threading.SendOrPostCallback
        
        Private BelegSchickenOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Each Result twin has its own callback, separate from its partner's, so its completions
        ''' raise BelegSchickenResultCompleted and never BelegSchickenCompleted, even though both
        ''' return the same output type.
        ''' </summary>
        Private BelegSchickenResultOperationCompleted As System.Threading.SendOrPostCallback
        
        Private OpAbfrageImagenummerOperationCompleted As System.Threading.SendOrPostCallback
        
        Private OpAbfrageImagenummerResultOperationCompleted As System.Threading.SendOrPostCallback
        
        Private OpAbfrageAusgangsrechnungOperationCompleted As System.Threading.SendOrPostCallback
        
        Private OpAbfrageAusgangsrechnungResultOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AusgangsrechnungBuchenOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AusgangsrechnungBuchenResultOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AbfrageIstwerteOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AbfrageIstwerteResultOperationCompleted As System.Threading.SendOrPostCallback
        
        Private PlanwertSetzenOperationCompleted As System.Threading.SendOrPostCallback
        
        Private PlanwertSetzenResultOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' False only when the constructor switched default credentials on by itself for a local
        ''' URL. It becomes True as soon as the caller assigns UseDefaultCredentials, or when the
        ''' constructor sees a non-local URL. The Url setter reads it to decide whether to undo the
        ''' automatic choice.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        ''' <summary>
        ''' A settings value that is neither empty nor an absolute URI makes New Uri inside
        ''' IsLocalFileSystemWebService throw, and then the whole constructor fails.
        ''' </summary>
        Public Sub New()
            MyBase.New
            ' The endpoint comes from the application setting GUI_MELLATRA_CrmService. Assigning
            ' through Me.Url runs the shadowing setter, but the base URL is still unset at this
            ' point, so that setter does not touch the credentials.
            Me.Url = My.MySettings.Default.GUI_MELLATRA_CrmService
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' For every other URL, including an empty setting, the flag is True, so later Url
                ' changes never touch the credentials.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Because this property is declared Shadows, the credential logic runs only when callers
        ''' hold a CrmService reference. Code that holds a SoapHttpClientProtocol reference sets the
        ''' base Url directly and skips this logic.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Written through MyBase rather than the shadowing property, so the flag stays
                    ' False and this step does not count as the caller's own choice.
                    MyBase.UseDefaultCredentials = false
                End If
                ' Stored only after the check, because the condition above must still see the old
                ' URL in MyBase.Url.
                MyBase.Url = value
            End Set
        End Property
        
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                ' Once the caller has set this explicitly, the Url setter never overrides the
                ' value, whatever URLs are assigned later.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        ''' <summary>
        ''' Each XxxCompleted event is raised only for calls started through the XxxAsync overloads.
        ''' Calls made through Begin/End or the blocking methods never raise these events.
        ''' </summary>
        Public Event HelloCompleted As HelloCompletedEventHandler
        
        Public Event BelegSchickenCompleted As BelegSchickenCompletedEventHandler
        
        Public Event BelegSchickenResultCompleted As BelegSchickenResultCompletedEventHandler
        
        Public Event OpAbfrageImagenummerCompleted As OpAbfrageImagenummerCompletedEventHandler
        
        Public Event OpAbfrageImagenummerResultCompleted As OpAbfrageImagenummerResultCompletedEventHandler
        
        Public Event OpAbfrageAusgangsrechnungCompleted As OpAbfrageAusgangsrechnungCompletedEventHandler
        
        Public Event OpAbfrageAusgangsrechnungResultCompleted As OpAbfrageAusgangsrechnungResultCompletedEventHandler
        
        Public Event AusgangsrechnungBuchenCompleted As AusgangsrechnungBuchenCompletedEventHandler
        
        Public Event AusgangsrechnungBuchenResultCompleted As AusgangsrechnungBuchenResultCompletedEventHandler
        
        Public Event AbfrageIstwerteCompleted As AbfrageIstwerteCompletedEventHandler
        
        Public Event AbfrageIstwerteResultCompleted As AbfrageIstwerteResultCompletedEventHandler
        
        Public Event PlanwertSetzenCompleted As PlanwertSetzenCompletedEventHandler
        
        Public Event PlanwertSetzenResultCompleted As PlanwertSetzenResultCompletedEventHandler
        
        ''' <summary>
        ''' The operation is sent document/literal and wrapped: the request and response are each
        ''' wrapped in an element named after the operation in the service namespace, and the SOAP
        ''' action identifies the operation to the server.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.pelrarel.com/Zima/Webservices/Hello", RequestNamespace:="http://www.pelrarel.com/Zima/Webservices", ResponseNamespace:="http://www.pelrarel.com/Zima/Webservices", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Hello() As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> String
            ' The name passed to Invoke must match the name of this method, because the base class
            ' uses it to find the attribute metadata above. The empty array means the request
            ' carries no parameters. results(0) holds the deserialized return value.
            Dim results() As Object = Me.Invoke("Hello", New Object(-1) {})
            ' IsNullable on the return allows a nil response element, which arrives here as
            ' Nothing rather than an empty string.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Returns at once. The callback runs when the response arrives, and asyncState comes back
        ''' through the IAsyncResult's AsyncState property.
        ''' </summary>
        Public Function BeginHello(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("Hello", New Object(-1) {}, callback, asyncState)
        End Function
        
        Public Function EndHello(ByVal asyncResult As System.IAsyncResult) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> String
            ' Must receive the IAsyncResult from BeginHello. It blocks until the call finishes,
            ' and any failure from the call is thrown here rather than in BeginHello.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as the state, so a completion handler cannot tell calls made through this
        ''' overload apart by UserState.
        ''' </summary>
        Public Overloads Sub HelloAsync()
            Me.HelloAsync(Nothing)
        End Sub
        
        Public Overloads Sub HelloAsync(ByVal userState As Object)
            ' Creating the delegate only once keeps one reusable callback per operation instead of
            ' a new delegate for every call.
            If (Me.HelloOperationCompleted Is Nothing) Then
                Me.HelloOperationCompleted = AddressOf Me.OnHelloOperationCompleted
            End If
            ' InvokeAsync returns immediately. The base class later calls the stored delegate with
            ' an InvokeCompletedEventArgs.
            Me.InvokeAsync("Hello", New Object(-1) {}, Me.HelloOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' If no handler is attached to HelloCompleted, the result is dropped, including any error
        ''' it carries. HelloCompletedEvent is the backing field that Visual Basic creates for the
        ''' event.
        ''' </summary>
        Private Sub OnHelloOperationCompleted(ByVal arg As Object)
            If (Not (Me.HelloCompletedEvent) Is Nothing) Then
                ' The argument is typed Object because SendOrPostCallback is. The base class
                ' passes InvokeCompletedEventArgs, so this cast holds for calls started through
                ' HelloAsync.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' In this async path, failures are not thrown. They are handed to handlers through
                ' Error, together with Cancelled, the raw Results array and the caller's
                ' UserState.
                RaiseEvent HelloCompleted(Me, New HelloCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes one BelegSchickenInParameter and returns the server's BelegSchickenOutParameter.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.pelrarel.com/Zima/Webservices/BelegSchicken", RequestNamespace:="http://www.pelrarel.com/Zima/Webservices", ResponseNamespace:="http://www.pelrarel.com/Zima/Webservices", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BelegSchicken(ByVal inParameter As BelegSchickenInParameter) As BelegSchickenOutParameter
            ' The single argument is wrapped in a one-element array. Its position must match the
            ' parameter order of this method, because the base class serializes the array in that
            ' order.
            Dim results() As Object = Me.Invoke("BelegSchicken", New Object() {inParameter})
            Return CType(results(0),BelegSchickenOutParameter)
        End Function
        
        ''' <summary>
        ''' The asyncState given here is independent of the userState of the event-based overloads.
        ''' It is only carried back on the IAsyncResult.
        ''' </summary>
        Public Function BeginBelegSchicken(ByVal inParameter As BelegSchickenInParameter, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("BelegSchicken", New Object() {inParameter}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Converts results(0) to BelegSchickenOutParameter. If the response carries no element,
        ''' the value is Nothing and the cast passes that on.
        ''' </summary>
        Public Function EndBelegSchicken(ByVal asyncResult As System.IAsyncResult) As BelegSchickenOutParameter
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),BelegSchickenOutParameter)
        End Function
        
        ''' <summary>
        ''' Convenience overload that starts the call with no user state.
        ''' </summary>
        Public Overloads Sub BelegSchickenAsync(ByVal inParameter As BelegSchickenInParameter)
            Me.BelegSchickenAsync(inParameter, Nothing)
        End Sub
        
        Public Overloads Sub BelegSchickenAsync(ByVal inParameter As BelegSchickenInParameter, ByVal userState As Object)
            ' Same lazy setup as the other Async overloads. The field is checked and assigned
            ' without a lock, so the delegate may be created twice under concurrent first calls,
            ' with the same effect either way.
            If (Me.BelegSchickenOperationCompleted Is Nothing) Then
                Me.BelegSchickenOperationCompleted = AddressOf Me.OnBelegSchickenOperationCompleted
            End If
            ' The userState passed in comes back unchanged as UserState in
            ' BelegSchickenCompletedEventArgs. That is how one handler can match results to
            ' several concurrent calls.
            Me.InvokeAsync("BelegSchicken", New Object() {inParameter}, Me.BelegSchickenOperationCompleted, userState)
        End Sub
        
        Private Sub OnBelegSchickenOperationCompleted(ByVal arg As Object)
            ' Without subscribers, no event args object is built at all.
            If (Not (Me.BelegSchickenCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent BelegSchickenCompleted(Me, New BelegSchickenCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Shares its output type with BelegSchicken but sends a QueryResultInParameter under its
        ''' own SOAP action, so the server can tell the two operations apart.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.pelrarel.com/Zima/Webservices/BelegSchickenResult", RequestNamespace:="http://www.pelrarel.com/Zima/Webservices", ResponseNamespace:="http://www.pelrarel.com/Zima/Webservices", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BelegSchickenResult(ByVal inParameter As QueryResultInParameter) As BelegSchickenOutParameter
            ' Uses the operation name "BelegSchickenResult", not "BelegSchicken"; swapping the two
            ' would send the request under the other operation's metadata.
            Dim results() As Object = Me.Invoke("BelegSchickenResult", New Object() {inParameter})
            Return CType(results(0),BelegSchickenOutParameter)
        End Function
        
        Public Function BeginBelegSchickenResult(ByVal inParameter As QueryResultInParameter, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("BelegSchickenResult", New Object() {inParameter}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Converts the result to the same type as EndBelegSchicken, so callers can handle
        ''' responses from both operations with one code path.
        ''' </summary>
        Public Function EndBelegSchickenResult(ByVal asyncResult As System.IAsyncResult) As BelegSchickenOutParameter
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),BelegSchickenOutParameter)
        End Function
        
        Public Overloads Sub BelegSchickenResultAsync(ByVal inParameter As QueryResultInParameter)
            Me.BelegSchickenResultAsync(inParameter, Nothing)
        End Sub
        
        ''' <summary>
        ''' The same QueryResultInParameter type feeds all six Result operations. Which operation
        ''' runs depends only on the method chosen here.
        ''' </summary>
        Public Overloads Sub BelegSchickenResultAsync(ByVal inParameter As QueryResultInParameter, ByVal userState As Object)
            If (Me.BelegSchickenResultOperationCompleted Is Nothing) Then
                Me.BelegSchickenResultOperationCompleted = AddressOf Me.OnBelegSchickenResultOperationCompleted
            End If
            Me.InvokeAsync("BelegSchickenResult", New Object() {inParameter}, Me.BelegSchickenResultOperationCompleted, userState)
        End Sub
        
        Private Sub OnBelegSchickenResultOperationCompleted(ByVal arg As Object)
            ' Raises BelegSchickenResultCompleted, which is separate from BelegSchickenCompleted.
            ' Handlers attached to one event never see completions from the other.
            If (Not (Me.BelegSchickenResultCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent BelegSchickenResultCompleted(Me, New BelegSchickenResultCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes an OpAbfrageImagenummerInParameter and returns an
        ''' OpAbfrageImagenummerOutParameter, read from results(0) as in the other operations.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.pelrarel.com/Zima/Webservices/OpAbfrageImagenummer", RequestNamespace:="http://www.pelrarel.com/Zima/Webservices", ResponseNamespace:="http://www.pelrarel.com/Zima/Webservices", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function OpAbfrageImagenummer(ByVal inParameter As OpAbfrageImagenummerInParameter) As OpAbfrageImagenummerOutParameter
            Dim results() As Object = Me.Invoke("OpAbfrageImagenummer", New Object() {inParameter})
            Return CType(results(0),OpAbfrageImagenummerOutParameter)
        End Function
        
        ''' <summary>
        ''' The callback may run on a thread other than the caller's. Anything it touches must allow
        ''' that.
        ''' </summary>
        Public Function BeginOpAbfrageImagenummer(ByVal inParameter As OpAbfrageImagenummerInParameter, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("OpAbfrageImagenummer", New Object() {inParameter}, callback, asyncState)
        End Function
        
        Public Function EndOpAbfrageImagenummer(ByVal asyncResult As System.IAsyncResult) As OpAbfrageImagenummerOutParameter
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),OpAbfrageImagenummerOutParameter)
        End Function
        
        Public Overloads Sub OpAbfrageImagenummerAsync(ByVal inParameter As OpAbfrageImagenummerInParameter)
            Me.OpAbfrageImagenummerAsync(inParameter, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the call without blocking. Completion is delivered through
        ''' OnOpAbfrageImagenummerOperationCompleted and then the OpAbfrageImagenummerCompleted
        ''' event.
        ''' </summary>
        Public Overloads Sub OpAbfrageImagenummerAsync(ByVal inParameter As OpAbfrageImagenummerInParameter, ByVal userState As Object)
            If (Me.OpAbfrageImagenummerOperationCompleted Is Nothing) Then
                Me.OpAbfrageImagenummerOperationCompleted = AddressOf Me.OnOpAbfrageImagenummerOperationCompleted
            End If
            Me.InvokeAsync("OpAbfrageImagenummer", New Object() {inParameter}, Me.OpAbfrageImagenummerOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Builds OpAbfrageImagenummerCompletedEventArgs from the four values of the generic
        ''' completion arguments and raises the event with this proxy as sender.
        ''' </summary>
        Private Sub OnOpAbfrageImagenummerOperationCompleted(ByVal arg As Object)
            If (Not (Me.OpAbfrageImagenummerCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent OpAbfrageImagenummerCompleted(Me, New OpAbfrageImagenummerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The Result twin of OpAbfrageImagenummer. It takes a QueryResultInParameter and answers
        ''' with an OpAbfrageImagenummerOutParameter.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.pelrarel.com/Zima/Webservices/OpAbfrageImagenummerResult", RequestNamespace:="http://www.pelrarel.com/Zima/Webservices", ResponseNamespace:="http://www.pelrarel.com/Zima/Webservices", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function OpAbfrageImagenummerResult(ByVal inParameter As QueryResultInParameter) As OpAbfrageImagenummerOutParameter
            Dim results() As Object = Me.Invoke("OpAbfrageImagenummerResult", New Object() {inParameter})
            Return CType(results(0),OpAbfrageImagenummerOutParameter)
        End Function
        
        Public Function BeginOpAbfrageImagenummerResult(ByVal inParameter As QueryResultInParameter, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("OpAbfrageImagenummerResult", New Object() {inParameter}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' A call to EndOpAbfrageImagenummerResult must use the IAsyncResult from
        ''' BeginOpAbfrageImagenummerResult, not the one from BeginOpAbfrageImagenummer.
        ''' </summary>
        Public Function EndOpAbfrageImagenummerResult(ByVal asyncResult As System.IAsyncResult) As OpAbfrageImagenummerOutParameter
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),OpAbfrageImagenummerOutParameter)
        End Function
        
        Public Overloads Sub OpAbfrageImagenummerResultAsync(ByVal inParameter As QueryResultInParameter)
            Me.OpAbfrageImagenummerResultAsync(inParameter, Nothing)
        End Sub
        
        ''' <summary>
        ''' Has its own callback field, separate from OpAbfrageImagenummerAsync, so the two
        ''' completion events stay apart.
        ''' </summary>
        Public Overloads Sub OpAbfrageImagenummerResultAsync(ByVal inParameter As QueryResultInParameter, ByVal userState As Object)
            If (Me.OpAbfrageImagenummerResultOperationCompleted Is Nothing) Then
                Me.OpAbfrageImagenummerResultOperationCompleted = AddressOf Me.OnOpAbfrageImagenummerResultOperationCompleted
            End If
            Me.InvokeAsync("OpAbfrageImagenummerResult", New Object() {inParameter}, Me.OpAbfrageImagenummerResultOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' An empty invocation list leaves the result unobserved, so subscribe before calling
        ''' OpAbfrageImagenummerResultAsync if the answer matters.
        ''' </summary>
        Private Sub OnOpAbfrageImagenummerResultOperationCompleted(ByVal arg As Object)
            If (Not (Me.OpAbfrageImagenummerResultCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent OpAbfrageImagenummerResultCompleted(Me, New OpAbfrageImagenummerResultCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes an OpAbfrageAusgangsrechnungInParameter and returns an
        ''' OpAbfrageAusgangsrechnungOutParameter. Like every blocking method here, it holds the
        ''' calling thread until the response arrives or the call fails.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.pelrarel.com/Zima/Webservices/OpAbfrageAusgangsrechnung", RequestNamespace:="http://www.pelrarel.com/Zima/Webservices", ResponseNamespace:="http://www.pelrarel.com/Zima/Webservices", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function OpAbfrageAusgangsrechnung(ByVal inParameter As OpAbfrageAusgangsrechnungInParameter) As OpAbfrageAusgangsrechnungOutParameter
            Dim results() As Object = Me.Invoke("OpAbfrageAusgangsrechnung", New Object() {inParameter})
            Return CType(results(0),OpAbfrageAusgangsrechnungOutParameter)
        End Function
        
        ''' <summary>
        ''' Begin/End form of OpAbfrageAusgangsrechnung. It carries the same single argument, packed
        ''' into a one-element array.
        ''' </summary>
        Public Function BeginOpAbfrageAusgangsrechnung(ByVal inParameter As OpAbfrageAusgangsrechnungInParameter, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("OpAbfrageAusgangsrechnung", New Object() {inParameter}, callback, asyncState)
        End Function
        
        Public Function EndOpAbfrageAusgangsrechnung(ByVal asyncResult As System.IAsyncResult) As OpAbfrageAusgangsrechnungOutParameter
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),OpAbfrageAusgangsrechnungOutParameter)
        End Function
        
        Public Overloads Sub OpAbfrageAusgangsrechnungAsync(ByVal inParameter As OpAbfrageAusgangsrechnungInParameter)
            Me.OpAbfrageAusgangsrechnungAsync(inParameter, Nothing)
        End Sub
        
        ''' <summary>
        ''' userState may be any object. It is stored with the pending call and returned in
        ''' OpAbfrageAusgangsrechnungCompletedEventArgs.
        ''' </summary>
        Public Overloads Sub OpAbfrageAusgangsrechnungAsync(ByVal inParameter As OpAbfrageAusgangsrechnungInParameter, ByVal userState As Object)
            If (Me.OpAbfrageAusgangsrechnungOperationCompleted Is Nothing) Then
                Me.OpAbfrageAusgangsrechnungOperationCompleted = AddressOf Me.OnOpAbfrageAusgangsrechnungOperationCompleted
            End If
            Me.InvokeAsync("OpAbfrageAusgangsrechnung", New Object() {inParameter}, Me.OpAbfrageAusgangsrechnungOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Forwards Cancelled as received, so a call ended through CancelAsync still reaches
        ''' subscribers, who can check that flag.
        ''' </summary>
        Private Sub OnOpAbfrageAusgangsrechnungOperationCompleted(ByVal arg As Object)
            If (Not (Me.OpAbfrageAusgangsrechnungCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent OpAbfrageAusgangsrechnungCompleted(Me, New OpAbfrageAusgangsrechnungCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The Result twin of OpAbfrageAusgangsrechnung, with the same output type and a
        ''' QueryResultInParameter as input.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.pelrarel.com/Zima/Webservices/OpAbfrageAusgangsrechnungResult", RequestNamespace:="http://www.pelrarel.com/Zima/Webservices", ResponseNamespace:="http://www.pelrarel.com/Zima/Webservices", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function OpAbfrageAusgangsrechnungResult(ByVal inParameter As QueryResultInParameter) As OpAbfrageAusgangsrechnungOutParameter
            Dim results() As Object = Me.Invoke("OpAbfrageAusgangsrechnungResult", New Object() {inParameter})
            Return CType(results(0),OpAbfrageAusgangsrechnungOutParameter)
        End Function
        
        Public Function BeginOpAbfrageAusgangsrechnungResult(ByVal inParameter As QueryResultInParameter, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("OpAbfrageAusgangsrechnungResult", New Object() {inParameter}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Throws here any failure of the matching Begin call, instead of returning a result.
        ''' </summary>
        Public Function EndOpAbfrageAusgangsrechnungResult(ByVal asyncResult As System.IAsyncResult) As OpAbfrageAusgangsrechnungOutParameter
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),OpAbfrageAusgangsrechnungOutParameter)
        End Function
        
        Public Overloads Sub OpAbfrageAusgangsrechnungResultAsync(ByVal inParameter As QueryResultInParameter)
            Me.OpAbfrageAusgangsrechnungResultAsync(inParameter, Nothing)
        End Sub
        
        ''' <summary>
        ''' Completion goes to OnOpAbfrageAusgangsrechnungResultOperationCompleted through its own
        ''' cached delegate.
        ''' </summary>
        Public Overloads Sub OpAbfrageAusgangsrechnungResultAsync(ByVal inParameter As QueryResultInParameter, ByVal userState As Object)
            If (Me.OpAbfrageAusgangsrechnungResultOperationCompleted Is Nothing) Then
                Me.OpAbfrageAusgangsrechnungResultOperationCompleted = AddressOf Me.OnOpAbfrageAusgangsrechnungResultOperationCompleted
            End If
            Me.InvokeAsync("OpAbfrageAusgangsrechnungResult", New Object() {inParameter}, Me.OpAbfrageAusgangsrechnungResultOperationCompleted, userState)
        End Sub
        
        Private Sub OnOpAbfrageAusgangsrechnungResultOperationCompleted(ByVal arg As Object)
            If (Not (Me.OpAbfrageAusgangsrechnungResultCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent OpAbfrageAusgangsrechnungResultCompleted(Me, New OpAbfrageAusgangsrechnungResultCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes an AusgangsrechnungBuchenInParameter and returns an
        ''' AusgangsrechnungBuchenOutParameter. The SOAP action and both wrapper namespaces are the
        ''' same service namespace used throughout the class.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.pelrarel.com/Zima/Webservices/AusgangsrechnungBuchen", RequestNamespace:="http://www.pelrarel.com/Zima/Webservices", ResponseNamespace:="http://www.pelrarel.com/Zima/Webservices", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AusgangsrechnungBuchen(ByVal inParameter As AusgangsrechnungBuchenInParameter) As AusgangsrechnungBuchenOutParameter
            Dim results() As Object = Me.Invoke("AusgangsrechnungBuchen", New Object() {inParameter})
            Return CType(results(0),AusgangsrechnungBuchenOutParameter)
        End Function
        
        ''' <summary>
        ''' The callback receives the IAsyncResult. It or any other code must still call
        ''' EndAusgangsrechnungBuchen with it to get the result.
        ''' </summary>
        Public Function BeginAusgangsrechnungBuchen(ByVal inParameter As AusgangsrechnungBuchenInParameter, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("AusgangsrechnungBuchen", New Object() {inParameter}, callback, asyncState)
        End Function
        
        Public Function EndAusgangsrechnungBuchen(ByVal asyncResult As System.IAsyncResult) As AusgangsrechnungBuchenOutParameter
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),AusgangsrechnungBuchenOutParameter)
        End Function
        
        Public Overloads Sub AusgangsrechnungBuchenAsync(ByVal inParameter As AusgangsrechnungBuchenInParameter)
            Me.AusgangsrechnungBuchenAsync(inParameter, Nothing)
        End Sub
        
        ''' <summary>
        ''' Each call reuses AusgangsrechnungBuchenOperationCompleted once it has been set, so every
        ''' call of this operation ends in the same handler.
        ''' </summary>
        Public Overloads Sub AusgangsrechnungBuchenAsync(ByVal inParameter As AusgangsrechnungBuchenInParameter, ByVal userState As Object)
            If (Me.AusgangsrechnungBuchenOperationCompleted Is Nothing) Then
                Me.AusgangsrechnungBuchenOperationCompleted = AddressOf Me.OnAusgangsrechnungBuchenOperationCompleted
            End If
            Me.InvokeAsync("AusgangsrechnungBuchen", New Object() {inParameter}, Me.AusgangsrechnungBuchenOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Errors from the call arrive in invokeArgs.Error and are handed to handlers; this method
        ''' does not throw them.
        ''' </summary>
        Private Sub OnAusgangsrechnungBuchenOperationCompleted(ByVal arg As Object)
            If (Not (Me.AusgangsrechnungBuchenCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AusgangsrechnungBuchenCompleted(Me, New AusgangsrechnungBuchenCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The Result twin of AusgangsrechnungBuchen, returning the same
        ''' AusgangsrechnungBuchenOutParameter type.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.pelrarel.com/Zima/Webservices/AusgangsrechnungBuchenResult", RequestNamespace:="http://www.pelrarel.com/Zima/Webservices", ResponseNamespace:="http://www.pelrarel.com/Zima/Webservices", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AusgangsrechnungBuchenResult(ByVal inParameter As QueryResultInParameter) As AusgangsrechnungBuchenOutParameter
            Dim results() As Object = Me.Invoke("AusgangsrechnungBuchenResult", New Object() {inParameter})
            Return CType(results(0),AusgangsrechnungBuchenOutParameter)
        End Function
        
        Public Function BeginAusgangsrechnungBuchenResult(ByVal inParameter As QueryResultInParameter, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("AusgangsrechnungBuchenResult", New Object() {inParameter}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Uses the same cast as EndAusgangsrechnungBuchen, so both return paths give callers one
        ''' result type.
        ''' </summary>
        Public Function EndAusgangsrechnungBuchenResult(ByVal asyncResult As System.IAsyncResult) As AusgangsrechnungBuchenOutParameter
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),AusgangsrechnungBuchenOutParameter)
        End Function
        
        Public Overloads Sub AusgangsrechnungBuchenResultAsync(ByVal inParameter As QueryResultInParameter)
            Me.AusgangsrechnungBuchenResultAsync(inParameter, Nothing)
        End Sub
        
        ''' <summary>
        ''' Caches its own delegate and raises AusgangsrechnungBuchenResultCompleted rather than the
        ''' event of the base operation.
        ''' </summary>
        Public Overloads Sub AusgangsrechnungBuchenResultAsync(ByVal inParameter As QueryResultInParameter, ByVal userState As Object)
            If (Me.AusgangsrechnungBuchenResultOperationCompleted Is Nothing) Then
                Me.AusgangsrechnungBuchenResultOperationCompleted = AddressOf Me.OnAusgangsrechnungBuchenResultOperationCompleted
            End If
            Me.InvokeAsync("AusgangsrechnungBuchenResult", New Object() {inParameter}, Me.AusgangsrechnungBuchenResultOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Wraps the completion in AusgangsrechnungBuchenResultCompletedEventArgs only when at
        ''' least one handler is attached.
        ''' </summary>
        Private Sub OnAusgangsrechnungBuchenResultOperationCompleted(ByVal arg As Object)
            If (Not (Me.AusgangsrechnungBuchenResultCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AusgangsrechnungBuchenResultCompleted(Me, New AusgangsrechnungBuchenResultCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes an AbfrageIstwerteInParameter and returns an AbfrageIstwerteOutParameter from
        ''' results(0).
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.pelrarel.com/Zima/Webservices/AbfrageIstwerte", RequestNamespace:="http://www.pelrarel.com/Zima/Webservices", ResponseNamespace:="http://www.pelrarel.com/Zima/Webservices", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AbfrageIstwerte(ByVal inParameter As AbfrageIstwerteInParameter) As AbfrageIstwerteOutParameter
            Dim results() As Object = Me.Invoke("AbfrageIstwerte", New Object() {inParameter})
            Return CType(results(0),AbfrageIstwerteOutParameter)
        End Function
        
        ''' <summary>
        ''' The operation name given to BeginInvoke must equal the name of the attributed method
        ''' AbfrageIstwerte, just as in the blocking form.
        ''' </summary>
        Public Function BeginAbfrageIstwerte(ByVal inParameter As AbfrageIstwerteInParameter, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("AbfrageIstwerte", New Object() {inParameter}, callback, asyncState)
        End Function
        
        Public Function EndAbfrageIstwerte(ByVal asyncResult As System.IAsyncResult) As AbfrageIstwerteOutParameter
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),AbfrageIstwerteOutParameter)
        End Function
        
        Public Overloads Sub AbfrageIstwerteAsync(ByVal inParameter As AbfrageIstwerteInParameter)
            Me.AbfrageIstwerteAsync(inParameter, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts AbfrageIstwerte in the background. The result reaches AbfrageIstwerteCompleted
        ''' subscribers through OnAbfrageIstwerteOperationCompleted.
        ''' </summary>
        Public Overloads Sub AbfrageIstwerteAsync(ByVal inParameter As AbfrageIstwerteInParameter, ByVal userState As Object)
            If (Me.AbfrageIstwerteOperationCompleted Is Nothing) Then
                Me.AbfrageIstwerteOperationCompleted = AddressOf Me.OnAbfrageIstwerteOperationCompleted
            End If
            Me.InvokeAsync("AbfrageIstwerte", New Object() {inParameter}, Me.AbfrageIstwerteOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The sender passed to handlers is this proxy instance, so one handler can serve several
        ''' proxies and still tell them apart.
        ''' </summary>
        Private Sub OnAbfrageIstwerteOperationCompleted(ByVal arg As Object)
            If (Not (Me.AbfrageIstwerteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AbfrageIstwerteCompleted(Me, New AbfrageIstwerteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The Result twin of AbfrageIstwerte, with a QueryResultInParameter as input and the same
        ''' output type.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.pelrarel.com/Zima/Webservices/AbfrageIstwerteResult", RequestNamespace:="http://www.pelrarel.com/Zima/Webservices", ResponseNamespace:="http://www.pelrarel.com/Zima/Webservices", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AbfrageIstwerteResult(ByVal inParameter As QueryResultInParameter) As AbfrageIstwerteOutParameter
            Dim results() As Object = Me.Invoke("AbfrageIstwerteResult", New Object() {inParameter})
            Return CType(results(0),AbfrageIstwerteOutParameter)
        End Function
        
        Public Function BeginAbfrageIstwerteResult(ByVal inParameter As QueryResultInParameter, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("AbfrageIstwerteResult", New Object() {inParameter}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Blocks until the call started by BeginAbfrageIstwerteResult has finished.
        ''' </summary>
        Public Function EndAbfrageIstwerteResult(ByVal asyncResult As System.IAsyncResult) As AbfrageIstwerteOutParameter
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),AbfrageIstwerteOutParameter)
        End Function
        
        Public Overloads Sub AbfrageIstwerteResultAsync(ByVal inParameter As QueryResultInParameter)
            Me.AbfrageIstwerteResultAsync(inParameter, Nothing)
        End Sub
        
        ''' <summary>
        ''' Has its own cached delegate, so completions of this Result call stay separate from those
        ''' of AbfrageIstwerteAsync.
        ''' </summary>
        Public Overloads Sub AbfrageIstwerteResultAsync(ByVal inParameter As QueryResultInParameter, ByVal userState As Object)
            If (Me.AbfrageIstwerteResultOperationCompleted Is Nothing) Then
                Me.AbfrageIstwerteResultOperationCompleted = AddressOf Me.OnAbfrageIstwerteResultOperationCompleted
            End If
            Me.InvokeAsync("AbfrageIstwerteResult", New Object() {inParameter}, Me.AbfrageIstwerteResultOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises AbfrageIstwerteResultCompleted with the caller's userState, the error, the cancel
        ''' flag and the raw results.
        ''' </summary>
        Private Sub OnAbfrageIstwerteResultOperationCompleted(ByVal arg As Object)
            If (Not (Me.AbfrageIstwerteResultCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AbfrageIstwerteResultCompleted(Me, New AbfrageIstwerteResultCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes a PlanwertSetzenInParameter and returns a PlanwertSetzenOutParameter, following
        ''' the same pattern as the other operations.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.pelrarel.com/Zima/Webservices/PlanwertSetzen", RequestNamespace:="http://www.pelrarel.com/Zima/Webservices", ResponseNamespace:="http://www.pelrarel.com/Zima/Webservices", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function PlanwertSetzen(ByVal inParameter As PlanwertSetzenInParameter) As PlanwertSetzenOutParameter
            Dim results() As Object = Me.Invoke("PlanwertSetzen", New Object() {inParameter})
            Return CType(results(0),PlanwertSetzenOutParameter)
        End Function
        
        ''' <summary>
        ''' Begin/End form of PlanwertSetzen. The argument array holds only inParameter.
        ''' </summary>
        Public Function BeginPlanwertSetzen(ByVal inParameter As PlanwertSetzenInParameter, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("PlanwertSetzen", New Object() {inParameter}, callback, asyncState)
        End Function
        
        Public Function EndPlanwertSetzen(ByVal asyncResult As System.IAsyncResult) As PlanwertSetzenOutParameter
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),PlanwertSetzenOutParameter)
        End Function
        
        Public Overloads Sub PlanwertSetzenAsync(ByVal inParameter As PlanwertSetzenInParameter)
            Me.PlanwertSetzenAsync(inParameter, Nothing)
        End Sub
        
        ''' <summary>
        ''' Completion reaches PlanwertSetzenCompleted subscribers together with the userState
        ''' passed here.
        ''' </summary>
        Public Overloads Sub PlanwertSetzenAsync(ByVal inParameter As PlanwertSetzenInParameter, ByVal userState As Object)
            If (Me.PlanwertSetzenOperationCompleted Is Nothing) Then
                Me.PlanwertSetzenOperationCompleted = AddressOf Me.OnPlanwertSetzenOperationCompleted
            End If
            Me.InvokeAsync("PlanwertSetzen", New Object() {inParameter}, Me.PlanwertSetzenOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Without PlanwertSetzenCompleted subscribers, the completion, including any error, is
        ''' discarded.
        ''' </summary>
        Private Sub OnPlanwertSetzenOperationCompleted(ByVal arg As Object)
            If (Not (Me.PlanwertSetzenCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent PlanwertSetzenCompleted(Me, New PlanwertSetzenCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The Result twin of PlanwertSetzen, using the shared QueryResultInParameter input and the
        ''' PlanwertSetzenOutParameter output.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.pelrarel.com/Zima/Webservices/PlanwertSetzenResult", RequestNamespace:="http://www.pelrarel.com/Zima/Webservices", ResponseNamespace:="http://www.pelrarel.com/Zima/Webservices", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function PlanwertSetzenResult(ByVal inParameter As QueryResultInParameter) As PlanwertSetzenOutParameter
            Dim results() As Object = Me.Invoke("PlanwertSetzenResult", New Object() {inParameter})
            Return CType(results(0),PlanwertSetzenOutParameter)
        End Function
        
        Public Function BeginPlanwertSetzenResult(ByVal inParameter As QueryResultInParameter, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("PlanwertSetzenResult", New Object() {inParameter}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Converts the result to PlanwertSetzenOutParameter, the same type EndPlanwertSetzen
        ''' returns.
        ''' </summary>
        Public Function EndPlanwertSetzenResult(ByVal asyncResult As System.IAsyncResult) As PlanwertSetzenOutParameter
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),PlanwertSetzenOutParameter)
        End Function
        
        Public Overloads Sub PlanwertSetzenResultAsync(ByVal inParameter As QueryResultInParameter)
            Me.PlanwertSetzenResultAsync(inParameter, Nothing)
        End Sub
        
        ''' <summary>
        ''' Its own callback field keeps PlanwertSetzenResultCompleted separate from
        ''' PlanwertSetzenCompleted.
        ''' </summary>
        Public Overloads Sub PlanwertSetzenResultAsync(ByVal inParameter As QueryResultInParameter, ByVal userState As Object)
            If (Me.PlanwertSetzenResultOperationCompleted Is Nothing) Then
                Me.PlanwertSetzenResultOperationCompleted = AddressOf Me.OnPlanwertSetzenResultOperationCompleted
            End If
            Me.InvokeAsync("PlanwertSetzenResult", New Object() {inParameter}, Me.PlanwertSetzenResultOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Builds PlanwertSetzenResultCompletedEventArgs and raises the event only when someone is
        ''' listening.
        ''' </summary>
        Private Sub OnPlanwertSetzenResultOperationCompleted(ByVal arg As Object)
            If (Not (Me.PlanwertSetzenResultCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent PlanwertSetzenResultCompleted(Me, New PlanwertSetzenResultCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Forwards to the base class, which looks up the pending XxxAsync call by the same
        ''' userState object that started it. Cancellation then reaches handlers as Cancelled in the
        ''' event args built by each OnXxxOperationCompleted method.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' Nothing and empty input return False before parsing. This is the path the
            ' constructor takes when the setting is blank.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' A relative or malformed URL makes New Uri throw, and the exception propagates to the
            ' constructor or the Url setter.
            Dim wsUri As System.Uri = New System.Uri(url)
            ' When the URL names no port, Port takes the scheme's default, for example 80 for http
            ' and 443 for https, so neither counts as local here.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
End Namespace
