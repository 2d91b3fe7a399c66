' Calls operations of a remote SOAP service; every operation except getAPIVersion takes a session
' number as its first argument. Each operation has three parts. A blocking function sends a
' wrapped document/literal request through the inherited Invoke and casts the first reply value.
' Two asynchronous overloads pass the same argument array to InvokeAsync. Per operation, a
' callback delegate is created on first use and cached in a class field. When the reply arrives,
' that callback wraps the library's completion data in an operation-specific event, raising it
' only when a handler is attached.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace BelsaNixWSDL
    
    Partial Public Class BelsaNix
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://www.dalravik.com/BelsaNix.xsd", ResponseNamespace:="http://www.dalravik.com/BelsaNix.xsd", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function closeRelay(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As Long, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal relayID As RelayID) As <System.Xml.Serialization.XmlElementAttribute("status")> String
            ' Invoke writes the two values as unqualified child elements of a closeRelay wrapper
            ' element, sends the request to the proxy's Url and blocks until the reply is read. A
            ' SOAP fault from the server is thrown here as an exception, not returned. The
            ' serializer pairs array entries with the function's parameters by position, so the
            ' array order must follow the parameter list.
            Dim results() As Object = Me.Invoke("closeRelay", New Object() {sessionID, relayID})
            ' Index 0 holds the text of the reply element named status. The cast does no parsing,
            ' so what the string means is left entirely to the caller.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub closeRelayAsync(ByVal sessionID As Long, ByVal relayID As RelayID)
            ' Passing Nothing as userState leaves the completed event no way to tell this call
            ' apart from other pending calls that also used Nothing.
            Me.closeRelayAsync(sessionID, relayID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub closeRelayAsync(ByVal sessionID As Long, ByVal relayID As RelayID, ByVal userState As Object)
            ' The delegate is built on the first asynchronous closeRelay and reused by every later
            ' one. All pending closeRelay calls therefore share one callback.
            If (Me.closeRelayOperationCompleted Is Nothing) Then
                Me.closeRelayOperationCompleted = AddressOf Me.OncloseRelayOperationCompleted
            End If
            ' InvokeAsync returns at once. The reply, a fault or a cancellation is later handed to
            ' the cached callback along with userState. Errors are never thrown at this point;
            ' they travel in the Error property of the completion arguments.
            Me.InvokeAsync("closeRelay", New Object() {sessionID, relayID}, Me.closeRelayOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives the library's completion object, typed as Object because the callback
        ''' delegate's signature requires it.
        ''' </summary>
        Private Sub OncloseRelayOperationCompleted(ByVal arg As Object)
            ' closeRelayCompletedEvent is the hidden field Visual Basic creates for the
            ' closeRelayCompleted event. It is Nothing when no handler is attached, and then the
            ' outcome, including any error, is dropped without notice.
            If (Not (Me.closeRelayCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The whole Results array is passed on, so handlers find the status at index 0
                ' together with the Error, Cancelled and UserState values the library reported.
                RaiseEvent closeRelayCompleted(Me, New closeRelayCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://www.dalravik.com/BelsaNix.xsd", ResponseNamespace:="http://www.dalravik.com/BelsaNix.xsd", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function registerAgent(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As Long, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true)> ByVal ip As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal port As Integer, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true)> ByVal agentVersion As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true)> ByVal magic As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true)> ByVal registrationID As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal initSync As Boolean) As <System.Xml.Serialization.XmlElementAttribute("status")> String
            ' Seven values are sent in parameter order: session, ip, port, agentVersion, magic,
            ' registrationID, initSync. The four strings are marked nullable, so Nothing for any
            ' of them becomes an explicit nil element rather than a missing one. The port, session
            ' and flag are value types and are always written.
            Dim results() As Object = Me.Invoke("registerAgent", New Object() {sessionID, ip, port, agentVersion, magic, registrationID, initSync})
            ' The reply carries a single status string. Any success or failure meaning it has is
            ' not checked here.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub registerAgentAsync(ByVal sessionID As Long, ByVal ip As String, ByVal port As Integer, ByVal agentVersion As String, ByVal magic As String, ByVal registrationID As String, ByVal initSync As Boolean)
            ' Forwards all seven values unchanged and adds only Nothing as the userState.
            Me.registerAgentAsync(sessionID, ip, port, agentVersion, magic, registrationID, initSync, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub registerAgentAsync(ByVal sessionID As Long, ByVal ip As String, ByVal port As Integer, ByVal agentVersion As String, ByVal magic As String, ByVal registrationID As String, ByVal initSync As Boolean, ByVal userState As Object)
            ' registerAgent has its own cached delegate and field, so its completions never reach
            ' a handler of another operation.
            If (Me.registerAgentOperationCompleted Is Nothing) Then
                Me.registerAgentOperationCompleted = AddressOf Me.OnregisterAgentOperationCompleted
            End If
            ' InvokeAsync finds the serialization settings through the name registerAgent, which
            ' points at the blocking function's declaration. This separately built array must
            ' therefore keep exactly the same order as the one in the blocking call.
            Me.InvokeAsync("registerAgent", New Object() {sessionID, ip, port, agentVersion, magic, registrationID, initSync}, Me.registerAgentOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion target for asynchronous registerAgent calls; it does nothing but convert and
        ''' forward.
        ''' </summary>
        Private Sub OnregisterAgentOperationCompleted(ByVal arg As Object)
            ' Without a subscriber to registerAgentCompleted, the reply and any error are
            ' discarded here.
            If (Not (Me.registerAgentCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event arguments are built from the four parts of the library's completion
                ' data, in the order Results, Error, Cancelled, UserState.
                RaiseEvent registerAgentCompleted(Me, New registerAgentCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://www.dalravik.com/BelsaNix.xsd", ResponseNamespace:="http://www.dalravik.com/BelsaNix.xsd", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function unregisterAgent(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As Long, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true)> ByVal ip As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal port As Integer) As <System.Xml.Serialization.XmlElementAttribute("status")> String
            ' Only the session, ip and port are sent. The ip is nullable, so Nothing is written as
            ' a nil element; the port, as an Integer, is always present.
            Dim results() As Object = Me.Invoke("unregisterAgent", New Object() {sessionID, ip, port})
            ' The status string is returned as read from the reply.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub unregisterAgentAsync(ByVal sessionID As Long, ByVal ip As String, ByVal port As Integer)
            ' Short form of the asynchronous call, with Nothing as the userState.
            Me.unregisterAgentAsync(sessionID, ip, port, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub unregisterAgentAsync(ByVal sessionID As Long, ByVal ip As String, ByVal port As Integer, ByVal userState As Object)
            ' The delegate is created lazily, once, and then kept in the field for every later
            ' unregisterAgent call.
            If (Me.unregisterAgentOperationCompleted Is Nothing) Then
                Me.unregisterAgentOperationCompleted = AddressOf Me.OnunregisterAgentOperationCompleted
            End If
            ' The array must follow the parameter order of the blocking unregisterAgent (session,
            ' ip, port), because the name given here leads the library to that declaration.
            Me.InvokeAsync("unregisterAgent", New Object() {sessionID, ip, port}, Me.unregisterAgentOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion target for asynchronous unregisterAgent calls.
        ''' </summary>
        Private Sub OnunregisterAgentOperationCompleted(ByVal arg As Object)
            ' Raising is skipped when no handler is attached to unregisterAgentCompleted.
            If (Not (Me.unregisterAgentCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The library's Results array, error, cancel flag and user state are copied into
                ' the event arguments unchanged.
                RaiseEvent unregisterAgentCompleted(Me, New unregisterAgentCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://www.dalravik.com/BelsaNix.xsd", ResponseNamespace:="http://www.dalravik.com/BelsaNix.xsd", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getAPIVersion() As <System.Xml.Serialization.XmlElementAttribute("version")> String
            ' New Object(-1) {} has upper bound -1, which gives zero elements, so the wrapper
            ' element is sent with no children. This is the only operation that sends no session
            ' number.
            Dim results() As Object = Me.Invoke("getAPIVersion", New Object(-1) {})
            ' The value is read from the reply element named version.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub getAPIVersionAsync()
            ' Passes Nothing as userState to the full overload.
            Me.getAPIVersionAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getAPIVersionAsync(ByVal userState As Object)
            ' The callback field is filled on first use and reused afterwards.
            If (Me.getAPIVersionOperationCompleted Is Nothing) Then
                Me.getAPIVersionOperationCompleted = AddressOf Me.OngetAPIVersionOperationCompleted
            End If
            ' The argument array is empty for the same reason as in the blocking call, since this
            ' operation has no parameters.
            Me.InvokeAsync("getAPIVersion", New Object(-1) {}, Me.getAPIVersionOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion target for asynchronous getAPIVersion calls.
        ''' </summary>
        Private Sub OngetAPIVersionOperationCompleted(ByVal arg As Object)
            ' Nothing is raised when getAPIVersionCompleted has no subscribers.
            If (Not (Me.getAPIVersionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The version string stays inside the Results array at index 0 within the event
                ' arguments.
                RaiseEvent getAPIVersionCompleted(Me, New getAPIVersionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://www.dalravik.com/BelsaNix.xsd", ResponseNamespace:="http://www.dalravik.com/BelsaNix.xsd", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getTerminalStatus(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As Long) As <System.Xml.Serialization.XmlElementAttribute("terminalStatus")> TerminalStatus
            ' Only the session number is sent; the reply element is named terminalStatus.
            Dim results() As Object = Me.Invoke("getTerminalStatus", New Object() {sessionID})
            ' The serializer has already built a TerminalStatus from the reply, so the cast only
            ' gives the object its static type.
            Return CType(results(0),TerminalStatus)
        End Function
        
        '''<remarks/>
        Public Overloads Sub getTerminalStatusAsync(ByVal sessionID As Long)
            ' Short overload that supplies Nothing as userState.
            Me.getTerminalStatusAsync(sessionID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getTerminalStatusAsync(ByVal sessionID As Long, ByVal userState As Object)
            ' Lazy, one-time creation of the getTerminalStatus callback delegate.
            If (Me.getTerminalStatusOperationCompleted Is Nothing) Then
                Me.getTerminalStatusOperationCompleted = AddressOf Me.OngetTerminalStatusOperationCompleted
            End If
            ' The single-element array must match the blocking function's single parameter.
            Me.InvokeAsync("getTerminalStatus", New Object() {sessionID}, Me.getTerminalStatusOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion target for asynchronous getTerminalStatus calls.
        ''' </summary>
        Private Sub OngetTerminalStatusOperationCompleted(ByVal arg As Object)
            ' With no handler on getTerminalStatusCompleted, the result is dropped.
            If (Not (Me.getTerminalStatusCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The result object and completion flags are wrapped in the operation-specific
                ' event arguments.
                RaiseEvent getTerminalStatusCompleted(Me, New getTerminalStatusCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://www.dalravik.com/BelsaNix.xsd", ResponseNamespace:="http://www.dalravik.com/BelsaNix.xsd", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getTerminalList(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As Long) As <System.Xml.Serialization.XmlArrayAttribute("terminalList"), System.Xml.Serialization.XmlArrayItemAttribute("terminal", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> Terminal()
            ' The reply is an array element named terminalList whose items are repeated terminal
            ' elements, and the serializer turns it directly into a Terminal array.
            Dim results() As Object = Me.Invoke("getTerminalList", New Object() {sessionID})
            ' Callers should be ready for both Nothing and a zero-length array, depending on
            ' whether the list element is absent or present but empty.
            Return CType(results(0),Terminal())
        End Function
        
        '''<remarks/>
        Public Overloads Sub getTerminalListAsync(ByVal sessionID As Long)
            ' Forwards with Nothing as the userState.
            Me.getTerminalListAsync(sessionID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getTerminalListAsync(ByVal sessionID As Long, ByVal userState As Object)
            ' The callback delegate is built once and cached in its own field.
            If (Me.getTerminalListOperationCompleted Is Nothing) Then
                Me.getTerminalListOperationCompleted = AddressOf Me.OngetTerminalListOperationCompleted
            End If
            ' Sends the same one-value array as the blocking call.
            Me.InvokeAsync("getTerminalList", New Object() {sessionID}, Me.getTerminalListOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion target for asynchronous getTerminalList calls.
        ''' </summary>
        Private Sub OngetTerminalListOperationCompleted(ByVal arg As Object)
            ' No subscriber on getTerminalListCompleted means the list is discarded.
            If (Not (Me.getTerminalListCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Terminal array stays inside Results at index 0 when passed to the event
                ' arguments.
                RaiseEvent getTerminalListCompleted(Me, New getTerminalListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://www.dalravik.com/BelsaNix.xsd", ResponseNamespace:="http://www.dalravik.com/BelsaNix.xsd", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function nop(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As Long) As <System.Xml.Serialization.XmlElementAttribute("nopConstant")> String
            ' Sends only the session number, and the reply element is named nopConstant. The call
            ' has no other inputs, so it mainly shows whether the service answers for that
            ' session.
            Dim results() As Object = Me.Invoke("nop", New Object() {sessionID})
            ' The returned string is passed through unchecked.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub nopAsync(ByVal sessionID As Long)
            ' Short overload that supplies Nothing as userState.
            Me.nopAsync(sessionID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub nopAsync(ByVal sessionID As Long, ByVal userState As Object)
            ' Creates the nop callback delegate on first use.
            If (Me.nopOperationCompleted Is Nothing) Then
                Me.nopOperationCompleted = AddressOf Me.OnnopOperationCompleted
            End If
            ' The one-value array matches the parameters of the blocking nop.
            Me.InvokeAsync("nop", New Object() {sessionID}, Me.nopOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion target for asynchronous nop calls.
        ''' </summary>
        Private Sub OnnopOperationCompleted(ByVal arg As Object)
            ' The reply is dropped when nopCompleted has no handler.
            If (Not (Me.nopCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Completion data is forwarded unchanged in the typed event arguments.
                RaiseEvent nopCompleted(Me, New nopCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://www.dalravik.com/BelsaNix.xsd", ResponseNamespace:="http://www.dalravik.com/BelsaNix.xsd", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getLogPhoto(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As Long, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true)> ByVal terminalSN As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal timestamp As Date) As <System.Xml.Serialization.XmlElementAttribute("jpegPhoto", DataType:="base64Binary")> Byte()
            ' The session, terminalSN and timestamp are sent in that order. terminalSN is
            ' nullable, so Nothing becomes a nil element, while the Date is always written.
            Dim results() As Object = Me.Invoke("getLogPhoto", New Object() {sessionID, terminalSN, timestamp})
            ' The reply element jpegPhoto is declared base64Binary, so the serializer has already
            ' decoded the text into raw bytes before this cast.
            Return CType(results(0),Byte())
        End Function
        
        '''<remarks/>
        Public Overloads Sub getLogPhotoAsync(ByVal sessionID As Long, ByVal terminalSN As String, ByVal timestamp As Date)
            ' Forwards the three values plus Nothing as the userState.
            Me.getLogPhotoAsync(sessionID, terminalSN, timestamp, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getLogPhotoAsync(ByVal sessionID As Long, ByVal terminalSN As String, ByVal timestamp As Date, ByVal userState As Object)
            ' The getLogPhoto callback delegate is created once and reused.
            If (Me.getLogPhotoOperationCompleted Is Nothing) Then
                Me.getLogPhotoOperationCompleted = AddressOf Me.OngetLogPhotoOperationCompleted
            End If
            ' The array order must stay in step with the blocking getLogPhoto's parameters.
            Me.InvokeAsync("getLogPhoto", New Object() {sessionID, terminalSN, timestamp}, Me.getLogPhotoOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion target for asynchronous getLogPhoto calls.
        ''' </summary>
        Private Sub OngetLogPhotoOperationCompleted(ByVal arg As Object)
            ' The image bytes are discarded when nobody listens to getLogPhotoCompleted.
            If (Not (Me.getLogPhotoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The byte array stays in Results at index 0 inside the event arguments.
                RaiseEvent getLogPhotoCompleted(Me, New getLogPhotoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://www.dalravik.com/BelsaNix.xsd", ResponseNamespace:="http://www.dalravik.com/BelsaNix.xsd", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function registerFPUser(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As Long, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true)> ByVal userID As String, ByRef status As String) As <System.Xml.Serialization.XmlElementAttribute("fingerprint")> Fingerprint
            ' Only sessionID and userID go into the request. status is not sent, whatever the
            ' caller passed in it.
            Dim results() As Object = Me.Invoke("registerFPUser", New Object() {sessionID, userID})
            ' Reply values follow the function result, so index 1 holds the status. It is assigned
            ' before the return, overwriting the caller's variable.
            status = CType(results(1),String)
            ' Index 0 is the fingerprint element, already built by the serializer as a Fingerprint
            ' object.
            Return CType(results(0),Fingerprint)
        End Function
        
        '''<remarks/>
        Public Overloads Sub registerFPUserAsync(ByVal sessionID As Long, ByVal userID As String)
            ' Short overload that supplies Nothing as userState.
            Me.registerFPUserAsync(sessionID, userID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub registerFPUserAsync(ByVal sessionID As Long, ByVal userID As String, ByVal userState As Object)
            ' The registerFPUser callback delegate is created once on first use.
            If (Me.registerFPUserOperationCompleted Is Nothing) Then
                Me.registerFPUserOperationCompleted = AddressOf Me.OnregisterFPUserOperationCompleted
            End If
            ' The asynchronous form has no status parameter. Handlers find the status only at
            ' index 1 of the Results array, after the fingerprint at index 0.
            Me.InvokeAsync("registerFPUser", New Object() {sessionID, userID}, Me.registerFPUserOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion target for asynchronous registerFPUser calls.
        ''' </summary>
        Private Sub OnregisterFPUserOperationCompleted(ByVal arg As Object)
            ' With no handler on registerFPUserCompleted, both the fingerprint and the status are
            ' lost.
            If (Not (Me.registerFPUserCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The full two-value Results array is forwarded so the event arguments can expose
                ' both reply values.
                RaiseEvent registerFPUserCompleted(Me, New registerFPUserCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://www.dalravik.com/BelsaNix.xsd", ResponseNamespace:="http://www.dalravik.com/BelsaNix.xsd", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getFullLogs(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As Long, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true)> ByVal getLogsCriteria As getLogsCriteria, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true)> ByVal limit As System.Nullable(Of Integer), <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true), System.Xml.Serialization.XmlIgnoreAttribute()> ByVal limitSpecified As Boolean) As <System.Xml.Serialization.XmlArrayItemAttribute("logDetail", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified), System.Xml.Serialization.XmlArrayAttribute("detailLogs", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true)> LogDetail()
            ' Four values are sent in parameter order: session, criteria, limit, limitSpecified.
            ' getLogsCriteria and limit are marked nullable, so Nothing for either becomes a nil
            ' element.
            Dim results() As Object = Me.Invoke("getFullLogs", New Object() {sessionID, getLogsCriteria, limit, limitSpecified})
            ' The reply is a detailLogs array of logDetail items. Because the array is declared
            ' nullable, a nil detailLogs element comes back as Nothing rather than an empty array.
            Return CType(results(0),LogDetail())
        End Function
        
        '''<remarks/>
        Public Overloads Sub getFullLogsAsync(ByVal sessionID As Long, ByVal getLogsCriteria As getLogsCriteria, ByVal limit As System.Nullable(Of Integer), ByVal limitSpecified As Boolean)
            ' Forwards all four values with Nothing as the userState.
            Me.getFullLogsAsync(sessionID, getLogsCriteria, limit, limitSpecified, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getFullLogsAsync(ByVal sessionID As Long, ByVal getLogsCriteria As getLogsCriteria, ByVal limit As System.Nullable(Of Integer), ByVal limitSpecified As Boolean, ByVal userState As Object)
            ' The getFullLogs callback delegate is created once and kept.
            If (Me.getFullLogsOperationCompleted Is Nothing) Then
                Me.getFullLogsOperationCompleted = AddressOf Me.OngetFullLogsOperationCompleted
            End If
            ' The same four values go in the same order as in the blocking call, because
            ' InvokeAsync reads the parameter layout from that declaration.
            Me.InvokeAsync("getFullLogs", New Object() {sessionID, getLogsCriteria, limit, limitSpecified}, Me.getFullLogsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion target for asynchronous getFullLogs calls.
        ''' </summary>
        Private Sub OngetFullLogsOperationCompleted(ByVal arg As Object)
            ' The log details are dropped when getFullLogsCompleted has no subscriber.
            If (Not (Me.getFullLogsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The LogDetail array stays at index 0 of the Results array passed to the event
                ' arguments.
                RaiseEvent getFullLogsCompleted(Me, New getFullLogsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://www.dalravik.com/BelsaNix.xsd", ResponseNamespace:="http://www.dalravik.com/BelsaNix.xsd", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function resetLog(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As Long) As <System.Xml.Serialization.XmlElementAttribute("status")> String
            ' Only the session number is sent; the reply is a status string.
            Dim results() As Object = Me.Invoke("resetLog", New Object() {sessionID})
            ' The status is returned without interpretation.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub resetLogAsync(ByVal sessionID As Long)
            ' Supplies Nothing as the userState.
            Me.resetLogAsync(sessionID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub resetLogAsync(ByVal sessionID As Long, ByVal userState As Object)
            ' Creates the resetLog callback delegate once.
            If (Me.resetLogOperationCompleted Is Nothing) Then
                Me.resetLogOperationCompleted = AddressOf Me.OnresetLogOperationCompleted
            End If
            ' Sends the one-value array that matches the blocking resetLog.
            Me.InvokeAsync("resetLog", New Object() {sessionID}, Me.resetLogOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion target for asynchronous resetLog calls.
        ''' </summary>
        Private Sub OnresetLogOperationCompleted(ByVal arg As Object)
            ' Errors from an asynchronous reset go unseen unless a handler is attached to
            ' resetLogCompleted.
            If (Not (Me.resetLogCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The status, error, cancel flag and user state are forwarded to the typed event
                ' arguments.
                RaiseEvent resetLogCompleted(Me, New resetLogCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://www.dalravik.com/BelsaNix.xsd", ResponseNamespace:="http://www.dalravik.com/BelsaNix.xsd", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getFpSecurityLevel(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As Long) As <System.Xml.Serialization.XmlElementAttribute("fpSecurityLevel")> FingerprintSecurityLevel
            ' Only the session number is sent; the reply element is named fpSecurityLevel.
            Dim results() As Object = Me.Invoke("getFpSecurityLevel", New Object() {sessionID})
            ' The serializer builds a FingerprintSecurityLevel from the reply, and the cast
            ' restores the static type.
            Return CType(results(0),FingerprintSecurityLevel)
        End Function
        
        '''<remarks/>
        Public Overloads Sub getFpSecurityLevelAsync(ByVal sessionID As Long)
            ' Short overload that supplies Nothing as userState.
            Me.getFpSecurityLevelAsync(sessionID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getFpSecurityLevelAsync(ByVal sessionID As Long, ByVal userState As Object)
            ' The getFpSecurityLevel callback delegate is created once on first use.
            If (Me.getFpSecurityLevelOperationCompleted Is Nothing) Then
                Me.getFpSecurityLevelOperationCompleted = AddressOf Me.OngetFpSecurityLevelOperationCompleted
            End If
            ' The one-value array matches the blocking call's parameters.
            Me.InvokeAsync("getFpSecurityLevel", New Object() {sessionID}, Me.getFpSecurityLevelOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion target for asynchronous getFpSecurityLevel calls.
        ''' </summary>
        Private Sub OngetFpSecurityLevelOperationCompleted(ByVal arg As Object)
            ' The level is dropped when getFpSecurityLevelCompleted has no handler.
            If (Not (Me.getFpSecurityLevelCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The level stays inside Results at index 0 of the event arguments.
                RaiseEvent getFpSecurityLevelCompleted(Me, New getFpSecurityLevelCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://www.dalravik.com/BelsaNix.xsd", ResponseNamespace:="http://www.dalravik.com/BelsaNix.xsd", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function setFpSecurityLevel(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As Long, ByVal fpSecurityLevel As FingerprintSecurityLevel) As <System.Xml.Serialization.XmlElementAttribute("status")> String
            ' Unlike the other parameters in this class, fpSecurityLevel carries no element
            ' attribute, so the serializer writes it with its default element settings rather than
            ' as an explicitly unqualified element.
            Dim results() As Object = Me.Invoke("setFpSecurityLevel", New Object() {sessionID, fpSecurityLevel})
            ' The reply is a status string returned as read.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub setFpSecurityLevelAsync(ByVal sessionID As Long, ByVal fpSecurityLevel As FingerprintSecurityLevel)
            ' Forwards the level with Nothing as the userState.
            Me.setFpSecurityLevelAsync(sessionID, fpSecurityLevel, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub setFpSecurityLevelAsync(ByVal sessionID As Long, ByVal fpSecurityLevel As FingerprintSecurityLevel, ByVal userState As Object)
            ' The setFpSecurityLevel callback delegate is created once and reused.
            If (Me.setFpSecurityLevelOperationCompleted Is Nothing) Then
                Me.setFpSecurityLevelOperationCompleted = AddressOf Me.OnsetFpSecurityLevelOperationCompleted
            End If
            ' The session and level are sent in the same order as in the blocking
            ' setFpSecurityLevel.
            Me.InvokeAsync("setFpSecurityLevel", New Object() {sessionID, fpSecurityLevel}, Me.setFpSecurityLevelOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion target for asynchronous setFpSecurityLevel calls.
        ''' </summary>
        Private Sub OnsetFpSecurityLevelOperationCompleted(ByVal arg As Object)
            ' Without a subscriber to setFpSecurityLevelCompleted, the outcome of the change is
            ' never reported.
            If (Not (Me.setFpSecurityLevelCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The status and completion flags are wrapped in the operation-specific event
                ' arguments and raised.
                RaiseEvent setFpSecurityLevelCompleted(Me, New setFpSecurityLevelCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
    End Class
    
End Namespace
