' Wraps the SOAP operation dienstgeberAbfragen in a client proxy built on SoapHttpClientProtocol,
' together with the XML-serialized classes it sends and receives. A caller fills a
' dtoDienstgeberAbfrageInput, which holds identifier strings, a reference date and an array of
' dtoAuftragnehmerRqDetail entries. The caller then runs the operation in one of three ways:
' synchronously, through the Begin/End pair, or through the event-based Async overloads. Every
' path sends the input as the single body element and casts the first returned part to an array of
' dtoAuftragnehmerRsDetail. The constructor, Url and UseDefaultCredentials share one flag, so
' default credentials turned on for a localhost endpoint are turned off again when the URL moves
' elsewhere, unless a caller set them.
Option Strict On
Option Explicit On


Namespace AGH2
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="DienstgeberAbfrageWSSoapBinding", [Namespace]:="http://AGHExternWS_3_0.extern_3_0.ws.agh.noegkk.sozvers.at/")>  _
    Public Class DienstgeberAbfrageWS
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Delegate handed to InvokeAsync. It is created on the first async call and reused
        ''' afterwards, so later calls allocate no new delegate.
        ''' </summary>
        Private dienstgeberAbfragenOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' True once a caller has assigned UseDefaultCredentials, or when the constructor found a
        ''' non-local URL. While it is false, the Url setter may clear the default credentials that
        ''' the constructor turned on.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        '''<remarks/>
        Public Sub New()
            MyBase.New
            ' Assigning through Me.Url runs the shadowing setter. At this point the base URL is
            ' still unset, so IsLocalFileSystemWebService of the old URL returns false and the
            ' setter only stores the value.
            Me.Url = My.MySettings.Default.GUI_AGH2_DienstgeberAbfrageWS
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                ' Me.UseDefaultCredentials goes through the shadowing setter, which sets the flag
                ' to true. This line must therefore come after it, to record that the choice was
                ' automatic.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Declared Shadows, not Overrides, so this setter runs only when the property is reached
        ''' through a DienstgeberAbfrageWS-typed reference. An assignment through a
        ''' SoapHttpClientProtocol reference skips the credential reset.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' Clears default credentials only when the URL moves from localhost to a non-local
                ' address and no caller set the credentials. Example: localhost:8080 to a remote
                ' host turns them off, while remote to remote, or localhost to localhost, leaves
                ' them unchanged.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    MyBase.UseDefaultCredentials = false
                End If
                ' Stored after the check, because the check has to read the old URL from
                ' MyBase.Url.
                MyBase.Url = value
            End Set
        End Property
        
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                ' Any assignment, even of the current value, marks the setting as explicit, so
                ' later Url changes no longer touch it.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        '''<remarks/>
        Public Event dienstgeberAbfragenCompleted As dienstgeberAbfragenCompletedEventHandler
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function dienstgeberAbfragen(<System.Xml.Serialization.XmlElementAttribute("dienstgeberAbfragen", [Namespace]:="http://AGHExternWS_3_0.extern_3_0.ws.agh.noegkk.sozvers.at/")> ByVal dienstgeberAbfragen1 As dtoDienstgeberAbfrageInput) As <System.Xml.Serialization.XmlArrayAttribute("dienstgeberAbfragenResponse", [Namespace]:="http://AGHExternWS_3_0.extern_3_0.ws.agh.noegkk.sozvers.at/"), System.Xml.Serialization.XmlArrayItemAttribute("auftragnehmerRS", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> dtoAuftragnehmerRsDetail()
            ' Invoke serializes the argument as the one bare body element, sends it to Url and
            ' returns the deserialized response parts. Element 0 holds the array built from the
            ' repeated auftragnehmerRS items.
            Dim results() As Object = Me.Invoke("dienstgeberAbfragen", New Object() {dienstgeberAbfragen1})
            ' Option Strict requires the explicit CType from Object to the typed array.
            Return CType(results(0),dtoAuftragnehmerRsDetail())
        End Function
        
        '''<remarks/>
        Public Function BegindienstgeberAbfragen(ByVal dienstgeberAbfragen1 As dtoDienstgeberAbfrageInput, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Starts the same operation without blocking. The returned IAsyncResult must be passed
            ' to EnddienstgeberAbfragen to get the result.
            Return Me.BeginInvoke("dienstgeberAbfragen", New Object() {dienstgeberAbfragen1}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EnddienstgeberAbfragen(ByVal asyncResult As System.IAsyncResult) As dtoAuftragnehmerRsDetail()
            ' Collects the outcome of BegindienstgeberAbfragen, and any failure of the call is
            ' raised from EndInvoke.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),dtoAuftragnehmerRsDetail())
        End Function
        
        '''<remarks/>
        Public Overloads Sub dienstgeberAbfragenAsync(ByVal dienstgeberAbfragen1 As dtoDienstgeberAbfrageInput)
            ' Overload without user state, so completion handlers cannot tell apart concurrent
            ' calls by their state.
            Me.dienstgeberAbfragenAsync(dienstgeberAbfragen1, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub dienstgeberAbfragenAsync(ByVal dienstgeberAbfragen1 As dtoDienstgeberAbfrageInput, ByVal userState As Object)
            ' Lazily creates the shared completion delegate, so all async calls route through one
            ' method.
            If (Me.dienstgeberAbfragenOperationCompleted Is Nothing) Then
                Me.dienstgeberAbfragenOperationCompleted = AddressOf Me.OndienstgeberAbfragenOperationCompleted
            End If
            ' The base class calls back through the SendOrPostCallback with an
            ' InvokeCompletedEventArgs once the call finishes, fails or is cancelled.
            Me.InvokeAsync("dienstgeberAbfragen", New Object() {dienstgeberAbfragen1}, Me.dienstgeberAbfragenOperationCompleted, userState)
        End Sub
        
        Private Sub OndienstgeberAbfragenOperationCompleted(ByVal arg As Object)
            ' dienstgeberAbfragenCompletedEvent is the backing field that Visual Basic creates for
            ' the event. When no handler is attached, the outcome is dropped without building
            ' event args.
            If (Not (Me.dienstgeberAbfragenCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Copies results, error, cancel flag and user state into the typed args without
                ' reading the results. A failed or cancelled call therefore only surfaces when a
                ' handler reads Result.
                RaiseEvent dienstgeberAbfragenCompleted(Me, New dienstgeberAbfragenCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' Cancels a pending async call whose userState matches the given object.
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Decides by host and port only. It returns true when the host is localhost in any letter
        ''' case and the port is 1024 or higher.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                ' Nothing or an empty URL counts as not local, and the method returns before
                ' parsing.
                Return false
            End If
            ' Parses the URL so that its host and port can be compared.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9221.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="AGHExternWS_3_0.extern_3_0.ws.agh.noegkk.sozvers.at")>  _
    Public Class dtoDienstgeberAbfrageInput
        
        ''' <summary>
        ''' Each string property is omitted from the request XML when it is Nothing, because none is
        ''' marked nullable.
        ''' </summary>
        Private dgnrAuftraggeberField As String
        
        Private vsnrAuftraggeberField As String
        
        Private uidAuftraggeberField As String
        
        ''' <summary>
        ''' Serialized with DataType date, so only the calendar date is written and any time portion
        ''' is not sent.
        ''' </summary>
        Private stichtagField As Date
        
        ''' <summary>
        ''' Each array entry becomes one repeated auftragnehmerRQ element. IsNullable lets a Nothing
        ''' entry go out as a nil element, while a Nothing array produces no elements at all.
        ''' </summary>
        Private auftragnehmerRQField() As dtoAuftragnehmerRqDetail
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property dgnrAuftraggeber() As String
            Get
                Return Me.dgnrAuftraggeberField
            End Get
            Set
                Me.dgnrAuftraggeberField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property vsnrAuftraggeber() As String
            Get
                Return Me.vsnrAuftraggeberField
            End Get
            Set
                Me.vsnrAuftraggeberField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property uidAuftraggeber() As String
            Get
                Return Me.uidAuftraggeberField
            End Get
            Set
                Me.uidAuftraggeberField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, DataType:="date")>  _
        Public Property stichtag() As Date
            Get
                Return Me.stichtagField
            End Get
            Set
                Me.stichtagField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("auftragnehmerRQ", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true)>  _
        Public Property auftragnehmerRQ() As dtoAuftragnehmerRqDetail()
            Get
                Return Me.auftragnehmerRQField
            End Get
            Set
                Me.auftragnehmerRQField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9221.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="AGHExternWS_3_0.extern_3_0.ws.agh.noegkk.sozvers.at")>  _
    Public Class dtoAuftragnehmerRqDetail
        
        ''' <summary>
        ''' One requested entry of the input array. Its three identifier strings are sent as
        ''' unqualified child elements, and each one is left out when Nothing.
        ''' </summary>
        Private dgnrAuftragnehmerField As String
        
        Private vsnrAuftragnehmerField As String
        
        Private uidAuftragnehmerField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property dgnrAuftragnehmer() As String
            Get
                Return Me.dgnrAuftragnehmerField
            End Get
            Set
                Me.dgnrAuftragnehmerField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property vsnrAuftragnehmer() As String
            Get
                Return Me.vsnrAuftragnehmerField
            End Get
            Set
                Me.vsnrAuftragnehmerField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property uidAuftragnehmer() As String
            Get
                Return Me.uidAuftragnehmerField
            End Get
            Set
                Me.uidAuftragnehmerField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9221.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="AGHExternWS_3_0.extern_3_0.ws.agh.noegkk.sozvers.at")>  _
    Public Class dtoEinzelunternehmen
        
        ''' <summary>
        ''' Nested item of a response entry, read from the einzelunternehmen elements.
        ''' </summary>
        Private nameField As String
        
        Private firmenbuchnummerField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property name() As String
            Get
                Return Me.nameField
            End Get
            Set
                Me.nameField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property firmenbuchnummer() As String
            Get
                Return Me.firmenbuchnummerField
            End Get
            Set
                Me.firmenbuchnummerField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9221.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="AGHExternWS_3_0.extern_3_0.ws.agh.noegkk.sozvers.at")>  _
    Public Class dtoAuftragnehmerRsDetail
        
        ''' <summary>
        ''' Holds one returned item. XmlSerializer fills the properties from the matching child
        ''' elements, so any element absent from the response leaves its property as Nothing.
        ''' </summary>
        Private dgnrAuftragnehmerField As String
        
        Private vsnrAuftragnehmerField As String
        
        Private auftragnehmerHauptanschriftField As String
        
        Private auftragnehmerNameField As String
        
        Private firmenbuchnummerField As String
        
        Private uidField As String
        
        ''' <summary>
        ''' Filled from repeated einzelunternehmen elements. IsNullable means a nil element yields a
        ''' Nothing entry, and no such elements leaves the array Nothing.
        ''' </summary>
        Private einzelunternehmenField() As dtoEinzelunternehmen
        
        ''' <summary>
        ''' Kept as the string received, and the code does no conversion to Boolean on it.
        ''' </summary>
        Private hfuListeDgJNField As String
        
        ''' <summary>
        ''' Also kept as the raw string from the response.
        ''' </summary>
        Private hfuListeEpuJNField As String
        
        Private hinweisField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property dgnrAuftragnehmer() As String
            Get
                Return Me.dgnrAuftragnehmerField
            End Get
            Set
                Me.dgnrAuftragnehmerField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property vsnrAuftragnehmer() As String
            Get
                Return Me.vsnrAuftragnehmerField
            End Get
            Set
                Me.vsnrAuftragnehmerField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property auftragnehmerHauptanschrift() As String
            Get
                Return Me.auftragnehmerHauptanschriftField
            End Get
            Set
                Me.auftragnehmerHauptanschriftField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property auftragnehmerName() As String
            Get
                Return Me.auftragnehmerNameField
            End Get
            Set
                Me.auftragnehmerNameField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property firmenbuchnummer() As String
            Get
                Return Me.firmenbuchnummerField
            End Get
            Set
                Me.firmenbuchnummerField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property uid() As String
            Get
                Return Me.uidField
            End Get
            Set
                Me.uidField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("einzelunternehmen", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true)>  _
        Public Property einzelunternehmen() As dtoEinzelunternehmen()
            Get
                Return Me.einzelunternehmenField
            End Get
            Set
                Me.einzelunternehmenField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property hfuListeDgJN() As String
            Get
                Return Me.hfuListeDgJNField
            End Get
            Set
                Me.hfuListeDgJNField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property hfuListeEpuJN() As String
            Get
                Return Me.hfuListeEpuJNField
            End Get
            Set
                Me.hfuListeEpuJNField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property hinweis() As String
            Get
                Return Me.hinweisField
            End Get
            Set
                Me.hinweisField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class dienstgeberAbfragenCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Raw response parts from the base class, in which element 0 is the result array.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend, so only code in this assembly, such as the completion callback above, creates
        ''' these args.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As dtoAuftragnehmerRsDetail()
            Get
                ' RaiseExceptionIfNecessary throws an InvalidOperationException if the call was
                ' cancelled. If the call failed, it throws a TargetInvocationException that wraps
                ' Error. Result therefore returns data only for a successful call.
                Me.RaiseExceptionIfNecessary
                ' The same cast as the synchronous path, applied to the first response part.
                Return CType(Me.results(0),dtoAuftragnehmerRsDetail())
            End Get
        End Property
    End Class
    
End Namespace
