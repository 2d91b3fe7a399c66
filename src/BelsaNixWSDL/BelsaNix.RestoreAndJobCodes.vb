' Client-side SOAP operations for a remote service covering restore sessions, chunked file upload,
' users and job codes, all sent over HTTP through the inherited SoapHttpClientProtocol. Each
' operation has a blocking function that passes its arguments to Invoke and casts the first
' element of the returned array. It also has two Async overloads that pass the same argument array
' to InvokeAsync. Async results reach a private On...OperationCompleted handler through a delegate
' field that is created on first use. That handler repackages the InvokeCompletedEventArgs into an
' operation-specific argument type and raises the matching event. Every call carries the caller's
' sessionID, and the proxy keeps no session or sequencing state, so any order between calls is
' enforced only by the server.
Imports System
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace BelsaNixWSDL
    
    Partial Public Class BelsaNix
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Completion callback for an asynchronous RemoteBackupEnd call. InvokeAsync delivers an
        ''' InvokeCompletedEventArgs boxed as Object, which is why the cast below is needed.
        ''' InvokeAsync posts completions through the caller's synchronization context, so the event
        ''' normally fires on the thread that started the call, such as a UI thread.
        ''' </summary>
        Private Sub OnRemoteBackupEndOperationCompleted(ByVal arg As Object)
            ' RemoteBackupEndCompletedEvent is the event's backing delegate and stays Nothing
            ' while no handler is attached. In that case the result, any fault and the cancelled
            ' flag are dropped without notice, so subscribe before starting the call.
            If (Not (Me.RemoteBackupEndCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results holds the deserialized return values, with index 0 as the operation's
                ' result, and Error holds any exception from the call. UserState is the caller's
                ' token, which lets one handler tell apart several calls in flight.
                RaiseEvent RemoteBackupEndCompleted(Me, New RemoteBackupEndCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' An empty SOAPAction is sent. Document/literal with the Wrapped style puts sessionID as
        ''' an unqualified child inside one request element named after the method, in the service
        ''' namespace.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://www.dalravik.com/BelsaNix.xsd", ResponseNamespace:="http://www.dalravik.com/BelsaNix.xsd", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RemoteRestoreCheck(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As Long) As <System.Xml.Serialization.XmlElementAttribute("termstatus", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true)> TerminalStatus2
            ' Invoke blocks until the response arrives and serializes the array in parameter
            ' order, so the array order must match the signature. A server fault surfaces here as
            ' a SoapException rather than as a return value.
            Dim results() As Object = Me.Invoke("RemoteRestoreCheck", New Object() {sessionID})
            ' The termstatus element is nillable, so a nil reply becomes Nothing; check before
            ' using the TerminalStatus2.
            Return CType(results(0),TerminalStatus2)
        End Function
        
        ''' <summary>
        ''' With no token, handlers see Nothing in UserState, and CancelAsync cannot single out this
        ''' call.
        ''' </summary>
        Public Overloads Sub RemoteRestoreCheckAsync(ByVal sessionID As Long)
            Me.RemoteRestoreCheckAsync(sessionID, Nothing)
        End Sub
        
        Public Overloads Sub RemoteRestoreCheckAsync(ByVal sessionID As Long, ByVal userState As Object)
            ' The callback delegate is built once per proxy instance and then reused for every
            ' later asynchronous RemoteRestoreCheck.
            If (Me.RemoteRestoreCheckOperationCompleted Is Nothing) Then
                Me.RemoteRestoreCheckOperationCompleted = AddressOf Me.OnRemoteRestoreCheckOperationCompleted
            End If
            ' Returns at once while the request runs in the background, and the handler below runs
            ' on success, failure or cancellation. A non-Nothing userState identifies the call to
            ' CancelAsync and should be unique among calls still pending on this proxy.
            Me.InvokeAsync("RemoteRestoreCheck", New Object() {sessionID}, Me.RemoteRestoreCheckOperationCompleted, userState)
        End Sub
        
        Private Sub OnRemoteRestoreCheckOperationCompleted(ByVal arg As Object)
            ' Without a subscriber, the TerminalStatus2 result and any error from the asynchronous
            ' check are discarded.
            If (Not (Me.RemoteRestoreCheckCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' RemoteRestoreCheckCompletedEventArgs receives the raw Results array, and its
                ' constructor decides how the first element is exposed.
                RaiseEvent RemoteRestoreCheckCompleted(Me, New RemoteRestoreCheckCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The server's reply is a plain status string that this proxy does not interpret. Success
        ''' or failure must be judged by the caller from the text, or from an exception thrown by
        ''' Invoke.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://www.dalravik.com/BelsaNix.xsd", ResponseNamespace:="http://www.dalravik.com/BelsaNix.xsd", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RemoteRestoreStart(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As Long) As <System.Xml.Serialization.XmlElementAttribute("status")> String
            ' The argument array holds only the session identifier, boxed as Long, which is the
            ' only thing tying this call to earlier ones.
            Dim results() As Object = Me.Invoke("RemoteRestoreStart", New Object() {sessionID})
            ' If the status element is absent or nil, the cast yields Nothing rather than an empty
            ' string.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Delegates to the two-argument overload with a Nothing token.
        ''' </summary>
        Public Overloads Sub RemoteRestoreStartAsync(ByVal sessionID As Long)
            Me.RemoteRestoreStartAsync(sessionID, Nothing)
        End Sub
        
        Public Overloads Sub RemoteRestoreStartAsync(ByVal sessionID As Long, ByVal userState As Object)
            ' The delegate is created lazily, so the first asynchronous start on a proxy allocates
            ' it and later starts reuse it.
            If (Me.RemoteRestoreStartOperationCompleted Is Nothing) Then
                Me.RemoteRestoreStartOperationCompleted = AddressOf Me.OnRemoteRestoreStartOperationCompleted
            End If
            ' Any exception during the background exchange is not thrown here. It arrives later in
            ' the Error property of the completion arguments.
            Me.InvokeAsync("RemoteRestoreStart", New Object() {sessionID}, Me.RemoteRestoreStartOperationCompleted, userState)
        End Sub
        
        Private Sub OnRemoteRestoreStartOperationCompleted(ByVal arg As Object)
            ' The status text from an asynchronous start is lost if no handler is attached when
            ' the call completes.
            If (Not (Me.RemoteRestoreStartCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Cancelled is true when the call was stopped through CancelAsync with this call's
                ' token; Results should not be relied on then.
                RaiseEvent RemoteRestoreStartCompleted(Me, New RemoteRestoreStartCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Uploads one block of file data, with systemData sent as base64 text inside the XML body.
        ''' The encoded form grows to about four thirds of the byte count; for example, a 3,000-byte
        ''' chunk becomes 4,000 characters. chunkoffset is an Integer, which caps offsets at
        ''' 2,147,483,647, and filename is nillable, so Nothing is sent as a nil element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://www.dalravik.com/BelsaNix.xsd", ResponseNamespace:="http://www.dalravik.com/BelsaNix.xsd", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SendChunk(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As Long, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true)> ByVal filename As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal chunkoffset As Integer, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, DataType:="base64Binary")> ByVal systemData() As Byte) As <System.Xml.Serialization.XmlElementAttribute("status")> String
            ' The whole chunk is held in memory and sent as one request, so larger arrays mean
            ' larger single requests and a longer block on this thread.
            Dim results() As Object = Me.Invoke("SendChunk", New Object() {sessionID, filename, chunkoffset, systemData})
            ' The reply is returned as raw status text. Resending after a failure is left to the
            ' caller, who still holds the same offset and data.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Chunks started this way carry no token, so a handler cannot tell which offset a given
        ''' completion belongs to.
        ''' </summary>
        Public Overloads Sub SendChunkAsync(ByVal sessionID As Long, ByVal filename As String, ByVal chunkoffset As Integer, ByVal systemData() As Byte)
            Me.SendChunkAsync(sessionID, filename, chunkoffset, systemData, Nothing)
        End Sub
        
        ''' <summary>
        ''' Passing the chunk offset or filename as userState lets the completion handler match each
        ''' reply to the block it acknowledges.
        ''' </summary>
        Public Overloads Sub SendChunkAsync(ByVal sessionID As Long, ByVal filename As String, ByVal chunkoffset As Integer, ByVal systemData() As Byte, ByVal userState As Object)
            ' The delegate is created on the first asynchronous chunk and shared by all later ones
            ' on this proxy.
            If (Me.SendChunkOperationCompleted Is Nothing) Then
                Me.SendChunkOperationCompleted = AddressOf Me.OnSendChunkOperationCompleted
            End If
            ' The argument array holds a reference to systemData, not a copy. Keep that buffer
            ' unchanged until the completion event fires, and do not reuse it for the next chunk
            ' before then.
            Me.InvokeAsync("SendChunk", New Object() {sessionID, filename, chunkoffset, systemData}, Me.SendChunkOperationCompleted, userState)
        End Sub
        
        Private Sub OnSendChunkOperationCompleted(ByVal arg As Object)
            ' With no subscriber, per-chunk status and upload errors from the asynchronous path go
            ' unreported.
            If (Not (Me.SendChunkCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Each chunk raises its own event, so several uploads in flight produce several
                ' events in completion order, which need not match start order.
                RaiseEvent SendChunkCompleted(Me, New SendChunkCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' dbsize and othersize are 64-bit values, so they can report totals beyond the Integer
        ''' range used by SendChunk offsets.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://www.dalravik.com/BelsaNix.xsd", ResponseNamespace:="http://www.dalravik.com/BelsaNix.xsd", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RemoteRestoreEnd(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As Long, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal dbsize As Long, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal othersize As Long) As <System.Xml.Serialization.XmlElementAttribute("status")> String
            ' The three values are packed in signature order, and swapping dbsize and othersize
            ' here would silently send them under each other's element names.
            Dim results() As Object = Me.Invoke("RemoteRestoreEnd", New Object() {sessionID, dbsize, othersize})
            ' The status text is returned unchanged; any size mismatch detected by the server
            ' shows up only in that text or as a fault.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Token-less form; handlers see Nothing in UserState.
        ''' </summary>
        Public Overloads Sub RemoteRestoreEndAsync(ByVal sessionID As Long, ByVal dbsize As Long, ByVal othersize As Long)
            Me.RemoteRestoreEndAsync(sessionID, dbsize, othersize, Nothing)
        End Sub
        
        Public Overloads Sub RemoteRestoreEndAsync(ByVal sessionID As Long, ByVal dbsize As Long, ByVal othersize As Long, ByVal userState As Object)
            ' This delegate is separate from the others, so a pending end call and a pending chunk
            ' upload report through different events.
            If (Me.RemoteRestoreEndOperationCompleted Is Nothing) Then
                Me.RemoteRestoreEndOperationCompleted = AddressOf Me.OnRemoteRestoreEndOperationCompleted
            End If
            ' The sizes are captured in the argument array when this line runs, and changing the
            ' caller's variables afterwards has no effect on the request.
            Me.InvokeAsync("RemoteRestoreEnd", New Object() {sessionID, dbsize, othersize}, Me.RemoteRestoreEndOperationCompleted, userState)
        End Sub
        
        Private Sub OnRemoteRestoreEndOperationCompleted(ByVal arg As Object)
            ' Nothing is raised without a subscriber, and the final status of the asynchronous end
            ' call is then lost.
            If (Not (Me.RemoteRestoreEndCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent RemoteRestoreEndCompleted(Me, New RemoteRestoreEndCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes only the session identifier. Whatever server-side state the session holds is
        ''' released or kept by the server, and this proxy clears nothing locally.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://www.dalravik.com/BelsaNix.xsd", ResponseNamespace:="http://www.dalravik.com/BelsaNix.xsd", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CancelRestore(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As Long) As <System.Xml.Serialization.XmlElementAttribute("status")> String
            ' Like the other blocking calls, this waits for the full reply and throws on transport
            ' errors or SOAP faults.
            Dim results() As Object = Me.Invoke("CancelRestore", New Object() {sessionID})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub CancelRestoreAsync(ByVal sessionID As Long)
            Me.CancelRestoreAsync(sessionID, Nothing)
        End Sub
        
        ''' <summary>
        ''' A cancel request sent this way is an ordinary web request. It is not CancelAsync, and it
        ''' does not stop other asynchronous calls already pending on this proxy.
        ''' </summary>
        Public Overloads Sub CancelRestoreAsync(ByVal sessionID As Long, ByVal userState As Object)
            If (Me.CancelRestoreOperationCompleted Is Nothing) Then
                Me.CancelRestoreOperationCompleted = AddressOf Me.OnCancelRestoreOperationCompleted
            End If
            ' The cancel request itself runs in the background, and its outcome arrives through
            ' CancelRestoreCompleted.
            Me.InvokeAsync("CancelRestore", New Object() {sessionID}, Me.CancelRestoreOperationCompleted, userState)
        End Sub
        
        Private Sub OnCancelRestoreOperationCompleted(ByVal arg As Object)
            ' Without a handler, the caller never learns whether the server accepted the cancel.
            If (Not (Me.CancelRestoreCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CancelRestoreCompleted(Me, New CancelRestoreCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Each element of the users array is written as an item named user. Because the array is
        ''' nillable, passing Nothing sends a nil element rather than an empty list. The reply is a
        ''' nillable uids array of userID items, so the result can be Nothing.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://www.dalravik.com/BelsaNix.xsd", ResponseNamespace:="http://www.dalravik.com/BelsaNix.xsd", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function addUsers(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As Long, <System.Xml.Serialization.XmlArrayItemAttribute("user", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified),  _
                    System.Xml.Serialization.XmlArrayAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true)> ByVal users() As User) As <System.Xml.Serialization.XmlArrayItemAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified),  _
                System.Xml.Serialization.XmlArrayAttribute("uids", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true)> userID()
            ' The users array is serialized with every public member the User type exposes to
            ' XmlSerializer.
            Dim results() As Object = Me.Invoke("addUsers", New Object() {sessionID, users})
            ' Any pairing between the returned identifiers and the submitted users, such as same
            ' order or same count, is defined by the server and is not checked here.
            Return CType(results(0),userID())
        End Function
        
        Public Overloads Sub addUsersAsync(ByVal sessionID As Long, ByVal users() As User)
            ' No token is attached, so concurrent add requests cannot be told apart in the
            ' completion handler.
            Me.addUsersAsync(sessionID, users, Nothing)
        End Sub
        
        Public Overloads Sub addUsersAsync(ByVal sessionID As Long, ByVal users() As User, ByVal userState As Object)
            ' The delegate for add completions is created on first use and reused afterwards.
            If (Me.addUsersOperationCompleted Is Nothing) Then
                Me.addUsersOperationCompleted = AddressOf Me.OnaddUsersOperationCompleted
            End If
            ' The users array reference is stored in the argument array, so edits to its elements
            ' before the send completes may be reflected in the request.
            Me.InvokeAsync("addUsers", New Object() {sessionID, users}, Me.addUsersOperationCompleted, userState)
        End Sub
        
        Private Sub OnaddUsersOperationCompleted(ByVal arg As Object)
            ' The returned identifiers from an asynchronous add are discarded when no handler is
            ' attached.
            If (Not (Me.addUsersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent addUsersCompleted(Me, New addUsersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' uids and users are sent as two separate arrays. uids items take the default name, while
        ''' users items are named user. The proxy does not check that the arrays have the same
        ''' length or line up, so any pairing between them is up to the server.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://www.dalravik.com/BelsaNix.xsd", ResponseNamespace:="http://www.dalravik.com/BelsaNix.xsd", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function updateUsers(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As Long, <System.Xml.Serialization.XmlArrayItemAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified),  _
                    System.Xml.Serialization.XmlArrayAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true)> ByVal uids() As userID, <System.Xml.Serialization.XmlArrayAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true),  _
                    System.Xml.Serialization.XmlArrayItemAttribute("user", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal users() As User) As <System.Xml.Serialization.XmlElementAttribute("status", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true)> String
            ' The argument order, session then identifiers then users, must match the signature
            ' for the wrapped element order to be correct.
            Dim results() As Object = Me.Invoke("updateUsers", New Object() {sessionID, uids, users})
            ' The status element is nillable, so this can return Nothing.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub updateUsersAsync(ByVal sessionID As Long, ByVal uids() As userID, ByVal users() As User)
            Me.updateUsersAsync(sessionID, uids, users, Nothing)
        End Sub
        
        Public Overloads Sub updateUsersAsync(ByVal sessionID As Long, ByVal uids() As userID, ByVal users() As User, ByVal userState As Object)
            ' Lazily created once, like the other completion delegates, and reused by later update
            ' calls.
            If (Me.updateUsersOperationCompleted Is Nothing) Then
                Me.updateUsersOperationCompleted = AddressOf Me.OnupdateUsersOperationCompleted
            End If
            ' Both arrays are referenced, not copied, into the argument array, so keep them
            ' unchanged until completion.
            Me.InvokeAsync("updateUsers", New Object() {sessionID, uids, users}, Me.updateUsersOperationCompleted, userState)
        End Sub
        
        Private Sub OnupdateUsersOperationCompleted(ByVal arg As Object)
            ' Without a subscriber, the update status and any fault are dropped.
            If (Not (Me.updateUsersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent updateUsersCompleted(Me, New updateUsersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' In the reply, both the wrapping array element and each item are named jobcodesettings.
        ''' For example, one jobcodesettings element containing two jobcodesettings children
        ''' deserializes to a two-element array.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://www.dalravik.com/BelsaNix.xsd", ResponseNamespace:="http://www.dalravik.com/BelsaNix.xsd", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getJobCodeSettings(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As Long) As <System.Xml.Serialization.XmlArrayItemAttribute("jobcodesettings", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified),  _
                System.Xml.Serialization.XmlArrayAttribute("jobcodesettings", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true)> JobCodeSettings()
            ' Only the session identifier is sent; the server chooses which settings to return.
            Dim results() As Object = Me.Invoke("getJobCodeSettings", New Object() {sessionID})
            ' A nil wrapper yields Nothing, so test before iterating the result.
            Return CType(results(0),JobCodeSettings())
        End Function
        
        Public Overloads Sub getJobCodeSettingsAsync(ByVal sessionID As Long)
            Me.getJobCodeSettingsAsync(sessionID, Nothing)
        End Sub
        
        ''' <summary>
        ''' A userState here lets a refresh handler tell one pending settings request from another.
        ''' </summary>
        Public Overloads Sub getJobCodeSettingsAsync(ByVal sessionID As Long, ByVal userState As Object)
            If (Me.getJobCodeSettingsOperationCompleted Is Nothing) Then
                Me.getJobCodeSettingsOperationCompleted = AddressOf Me.OngetJobCodeSettingsOperationCompleted
            End If
            ' The settings array arrives later through getJobCodeSettingsCompleted, not from this
            ' call.
            Me.InvokeAsync("getJobCodeSettings", New Object() {sessionID}, Me.getJobCodeSettingsOperationCompleted, userState)
        End Sub
        
        Private Sub OngetJobCodeSettingsOperationCompleted(ByVal arg As Object)
            ' A settings fetch whose completion has no subscriber leaves the caller with no data
            ' and no error.
            If (Not (Me.getJobCodeSettingsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getJobCodeSettingsCompleted(Me, New getJobCodeSettingsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Uses the same jobcodesettings item name as the getJobCodeSettings reply, so an array
        ''' read from that call can be edited and passed here without renaming. Passing Nothing
        ''' sends a nil element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://www.dalravik.com/BelsaNix.xsd", ResponseNamespace:="http://www.dalravik.com/BelsaNix.xsd", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function updateJobCodeSettings(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As Long, <System.Xml.Serialization.XmlArrayAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true),  _
                    System.Xml.Serialization.XmlArrayItemAttribute("jobcodesettings", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal jobcodesettings() As JobCodeSettings) As <System.Xml.Serialization.XmlElementAttribute("status", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true)> String
            ' The whole array is serialized in one request, so every element passed is sent, not
            ' only the changed ones.
            Dim results() As Object = Me.Invoke("updateJobCodeSettings", New Object() {sessionID, jobcodesettings})
            ' The status is nillable, so this may return Nothing.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub updateJobCodeSettingsAsync(ByVal sessionID As Long, ByVal jobcodesettings() As JobCodeSettings)
            Me.updateJobCodeSettingsAsync(sessionID, jobcodesettings, Nothing)
        End Sub
        
        Public Overloads Sub updateJobCodeSettingsAsync(ByVal sessionID As Long, ByVal jobcodesettings() As JobCodeSettings, ByVal userState As Object)
            ' The delegate is created on first use for this operation only.
            If (Me.updateJobCodeSettingsOperationCompleted Is Nothing) Then
                Me.updateJobCodeSettingsOperationCompleted = AddressOf Me.OnupdateJobCodeSettingsOperationCompleted
            End If
            ' Completion is reported through updateJobCodeSettingsCompleted, carrying the status
            ' text.
            Me.InvokeAsync("updateJobCodeSettings", New Object() {sessionID, jobcodesettings}, Me.updateJobCodeSettingsOperationCompleted, userState)
        End Sub
        
        Private Sub OnupdateJobCodeSettingsOperationCompleted(ByVal arg As Object)
            ' No subscriber means the outcome of the asynchronous settings update is never seen.
            If (Not (Me.updateJobCodeSettingsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent updateJobCodeSettingsCompleted(Me, New updateJobCodeSettingsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Each JobCode is written as an item named jobcodes inside a nillable array element. The
        ''' order in which the XmlArray and XmlArrayItem attributes are listed does not affect the
        ''' XML produced.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://www.dalravik.com/BelsaNix.xsd", ResponseNamespace:="http://www.dalravik.com/BelsaNix.xsd", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function addJobCodes(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As Long, <System.Xml.Serialization.XmlArrayAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true),  _
                    System.Xml.Serialization.XmlArrayItemAttribute("jobcodes", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal jobcodes() As JobCode) As <System.Xml.Serialization.XmlElementAttribute("status", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true)> String
            ' The array goes out in one request, so a large batch is one large message and one
            ' blocking wait.
            Dim results() As Object = Me.Invoke("addJobCodes", New Object() {sessionID, jobcodes})
            ' A single status string covers the whole batch; no per-item result is returned.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub addJobCodesAsync(ByVal sessionID As Long, ByVal jobcodes() As JobCode)
            Me.addJobCodesAsync(sessionID, jobcodes, Nothing)
        End Sub
        
        Public Overloads Sub addJobCodesAsync(ByVal sessionID As Long, ByVal jobcodes() As JobCode, ByVal userState As Object)
            ' Add completions use their own delegate and event, separate from update and delete.
            If (Me.addJobCodesOperationCompleted Is Nothing) Then
                Me.addJobCodesOperationCompleted = AddressOf Me.OnaddJobCodesOperationCompleted
            End If
            ' Keep the jobcodes array unchanged until addJobCodesCompleted fires, because it is
            ' referenced, not copied, here.
            Me.InvokeAsync("addJobCodes", New Object() {sessionID, jobcodes}, Me.addJobCodesOperationCompleted, userState)
        End Sub
        
        Private Sub OnaddJobCodesOperationCompleted(ByVal arg As Object)
            ' The batch status is lost if no handler is attached.
            If (Not (Me.addJobCodesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent addJobCodesCompleted(Me, New addJobCodesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same item naming as addJobCodes, so the XML shape of the payload is identical; only the
        ''' operation element name in the wrapped body differs.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://www.dalravik.com/BelsaNix.xsd", ResponseNamespace:="http://www.dalravik.com/BelsaNix.xsd", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function updateJobCodes(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As Long, <System.Xml.Serialization.XmlArrayItemAttribute("jobcodes", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified),  _
                    System.Xml.Serialization.XmlArrayAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true)> ByVal jobcodes() As JobCode) As <System.Xml.Serialization.XmlElementAttribute("status", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true)> String
            ' The full JobCode objects are sent, not just their changed fields.
            Dim results() As Object = Me.Invoke("updateJobCodes", New Object() {sessionID, jobcodes})
            ' As with the add call, a single status string covers the whole batch, and it may be
            ' Nothing.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub updateJobCodesAsync(ByVal sessionID As Long, ByVal jobcodes() As JobCode)
            Me.updateJobCodesAsync(sessionID, jobcodes, Nothing)
        End Sub
        
        Public Overloads Sub updateJobCodesAsync(ByVal sessionID As Long, ByVal jobcodes() As JobCode, ByVal userState As Object)
            ' Lazily assigned on the first asynchronous update and reused afterwards.
            If (Me.updateJobCodesOperationCompleted Is Nothing) Then
                Me.updateJobCodesOperationCompleted = AddressOf Me.OnupdateJobCodesOperationCompleted
            End If
            ' The outcome is delivered through updateJobCodesCompleted once the background
            ' exchange ends.
            Me.InvokeAsync("updateJobCodes", New Object() {sessionID, jobcodes}, Me.updateJobCodesOperationCompleted, userState)
        End Sub
        
        Private Sub OnupdateJobCodesOperationCompleted(ByVal arg As Object)
            ' An asynchronous update whose completion has no subscriber reports nothing back.
            If (Not (Me.updateJobCodesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent updateJobCodesCompleted(Me, New updateJobCodesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Deletion is requested by sending whole JobCode objects, serialized exactly as for add
        ''' and update. Which fields identify the entries to remove is decided by the server.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://www.dalravik.com/BelsaNix.xsd", ResponseNamespace:="http://www.dalravik.com/BelsaNix.xsd", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function deleteJobCodes(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As Long, <System.Xml.Serialization.XmlArrayItemAttribute("jobcodes", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified),  _
                    System.Xml.Serialization.XmlArrayAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true)> ByVal jobcodes() As JobCode) As <System.Xml.Serialization.XmlElementAttribute("status", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true)> String
            ' The whole array is serialized into one request, and a server fault aborts the call
            ' with an exception.
            Dim results() As Object = Me.Invoke("deleteJobCodes", New Object() {sessionID, jobcodes})
            ' A nil status comes back as Nothing.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub deleteJobCodesAsync(ByVal sessionID As Long, ByVal jobcodes() As JobCode)
            Me.deleteJobCodesAsync(sessionID, jobcodes, Nothing)
        End Sub
        
        Public Overloads Sub deleteJobCodesAsync(ByVal sessionID As Long, ByVal jobcodes() As JobCode, ByVal userState As Object)
            ' Delete completions get their own delegate, created on the first asynchronous delete.
            If (Me.deleteJobCodesOperationCompleted Is Nothing) Then
                Me.deleteJobCodesOperationCompleted = AddressOf Me.OndeleteJobCodesOperationCompleted
            End If
            ' Keep the jobcodes array unchanged until deleteJobCodesCompleted fires, because only
            ' its reference is stored here.
            Me.InvokeAsync("deleteJobCodes", New Object() {sessionID, jobcodes}, Me.deleteJobCodesOperationCompleted, userState)
        End Sub
        
        Private Sub OndeleteJobCodesOperationCompleted(ByVal arg As Object)
            ' If no handler is attached, the delete outcome, including any fault, is dropped.
            If (Not (Me.deleteJobCodesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' deleteJobCodesCompletedEventArgs receives the raw Results array, and the caller
                ' reads the status and any fault from it.
                RaiseEvent deleteJobCodesCompleted(Me, New deleteJobCodesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
