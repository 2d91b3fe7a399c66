Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace BelsaNixWSDL
    
    Partial Public Class BelsaNix
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://www.dalravik.com/BelsaNix.xsd", ResponseNamespace:="http://www.dalravik.com/BelsaNix.xsd", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function setTerminalDateTime(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As Long, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal terminalDate As Date) As <System.Xml.Serialization.XmlElementAttribute("status")> String
            ' Invoke wraps sessionID and terminalDate in a request element named after the
            ' operation and blocks until the response is read. It returns the deserialized reply
            ' parts in order, and a SOAP fault arrives as a SoapException rather than as a status
            ' value. terminalDate is written as xs:dateTime, so its Kind decides whether a local
            ' offset, a Z or no offset is sent.
            Dim results() As Object = Me.Invoke("setTerminalDateTime", New Object() {sessionID, terminalDate})
            ' Index 0 holds the one "status" element. A missing element casts to Nothing, so
            ' callers must handle a Nothing status as well as whatever text the service returns.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub setTerminalDateTimeAsync(ByVal sessionID As Long, ByVal terminalDate As Date)
            ' With Nothing as userState, the event args carry Nothing as UserState, so a handler
            ' that starts several of these calls at once cannot tell their completions apart by
            ' state.
            Me.setTerminalDateTimeAsync(sessionID, terminalDate, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub setTerminalDateTimeAsync(ByVal sessionID As Long, ByVal terminalDate As Date, ByVal userState As Object)
            ' The delegate is created on the first async call and reused after that, so every
            ' setTerminalDateTime completion on this proxy instance goes through the same handler.
            If (Me.setTerminalDateTimeOperationCompleted Is Nothing) Then
                Me.setTerminalDateTimeOperationCompleted = AddressOf Me.OnsetTerminalDateTimeOperationCompleted
            End If
            ' InvokeAsync returns immediately. The base class finds the synchronous method's SOAP
            ' attributes by this name string, so renaming setTerminalDateTime without updating the
            ' literal breaks the async path. A non-null userState must be unique among this
            ' proxy's outstanding calls, because the base class rejects a duplicate.
            Me.InvokeAsync("setTerminalDateTime", New Object() {sessionID, terminalDate}, Me.setTerminalDateTimeOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Called by the base class when the async call finishes, on the synchronization context
        ''' that was current when the call started, such as the UI thread in a forms application.
        ''' </summary>
        Private Sub OnsetTerminalDateTimeOperationCompleted(ByVal arg As Object)
            ' Not binds more loosely than Is, so the test means "the event has subscribers". When
            ' there are none, the completion is dropped, and any error with it.
            If (Not (Me.setTerminalDateTimeCompletedEvent) Is Nothing) Then
                ' The base class passes InvokeCompletedEventArgs here, so the cast recovers the
                ' results, error, cancel flag and user state from the untyped callback argument.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error, Cancelled and UserState are passed on as received. A failed or cancelled
                ' call therefore still raises the event, and the handler must check Error and
                ' Cancelled before using the result.
                RaiseEvent setTerminalDateTimeCompleted(Me, New setTerminalDateTimeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://www.dalravik.com/BelsaNix.xsd", ResponseNamespace:="http://www.dalravik.com/BelsaNix.xsd", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getTimeZone(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As Long) As <System.Xml.Serialization.XmlElementAttribute("timezone", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true)> String
            ' Same blocking round trip with one argument. The reply element is "timezone" and is
            ' declared nillable, so an xsi:nil reply arrives as Nothing instead of an empty
            ' string.
            Dim results() As Object = Me.Invoke("getTimeZone", New Object() {sessionID})
            ' The text is returned exactly as sent and is not parsed into any time zone type here,
            ' so its format is whatever the service uses.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub getTimeZoneAsync(ByVal sessionID As Long)
            ' Forwards to the stateful overload so that the delegate caching and the InvokeAsync
            ' call live in one place.
            Me.getTimeZoneAsync(sessionID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getTimeZoneAsync(ByVal sessionID As Long, ByVal userState As Object)
            ' Caching the delegate avoids allocating a new one per call. One field serves every
            ' getTimeZone request on this instance.
            If (Me.getTimeZoneOperationCompleted Is Nothing) Then
                Me.getTimeZoneOperationCompleted = AddressOf Me.OngetTimeZoneOperationCompleted
            End If
            ' The argument array must list values in the same order as getTimeZone's parameters,
            ' because the serializer maps positions to parameters.
            Me.InvokeAsync("getTimeZone", New Object() {sessionID}, Me.getTimeZoneOperationCompleted, userState)
        End Sub
        
        Private Sub OngetTimeZoneOperationCompleted(ByVal arg As Object)
            ' Without subscribers no getTimeZoneCompletedEventArgs is built at all.
            If (Not (Me.getTimeZoneCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results keeps the raw array, and the typed args class reads the time zone string
                ' from its first slot.
                RaiseEvent getTimeZoneCompleted(Me, New getTimeZoneCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://www.dalravik.com/BelsaNix.xsd", ResponseNamespace:="http://www.dalravik.com/BelsaNix.xsd", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function setTimeZone(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As Long, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true)> ByVal timezone As String) As <System.Xml.Serialization.XmlElementAttribute("status")> String
            ' timezone is declared nillable on the request side, so passing Nothing sends an
            ' explicit nil element instead of leaving it out. What nil means is up to the service.
            Dim results() As Object = Me.Invoke("setTimeZone", New Object() {sessionID, timezone})
            ' The reply is a separate "status" element, not an echo of the time zone that was
            ' sent.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub setTimeZoneAsync(ByVal sessionID As Long, ByVal timezone As String)
            ' Passing no state follows the same pattern as the other Async overloads.
            Me.setTimeZoneAsync(sessionID, timezone, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub setTimeZoneAsync(ByVal sessionID As Long, ByVal timezone As String, ByVal userState As Object)
            If (Me.setTimeZoneOperationCompleted Is Nothing) Then
                Me.setTimeZoneOperationCompleted = AddressOf Me.OnsetTimeZoneOperationCompleted
            End If
            ' The array order {sessionID, timezone} must match setTimeZone's parameter list.
            ' Swapping them would send the wrong values in the wrong elements without any compile
            ' error, since the array holds Object values.
            Me.InvokeAsync("setTimeZone", New Object() {sessionID, timezone}, Me.setTimeZoneOperationCompleted, userState)
        End Sub
        
        Private Sub OnsetTimeZoneOperationCompleted(ByVal arg As Object)
            If (Not (Me.setTimeZoneCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' This is the only place setTimeZoneCompleted is raised, so subscribers see one
                ' event per finished async call.
                RaiseEvent setTimeZoneCompleted(Me, New setTimeZoneCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://www.dalravik.com/BelsaNix.xsd", ResponseNamespace:="http://www.dalravik.com/BelsaNix.xsd", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getCaptureFingerprint(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As Long) As <System.Xml.Serialization.XmlElementAttribute("jpegPhoto", DataType:="base64Binary")> Byte()
            ' The "jpegPhoto" reply is base64 on the wire and arrives already decoded as bytes.
            ' Nothing here checks that those bytes form a JPEG image.
            Dim results() As Object = Me.Invoke("getCaptureFingerprint", New Object() {sessionID})
            ' A reply without the element gives Nothing, not an empty array, so check for Nothing
            ' before reading Length.
            Return CType(results(0),Byte())
        End Function
        
        '''<remarks/>
        Public Overloads Sub getCaptureFingerprintAsync(ByVal sessionID As Long)
            ' The async variant returns the same bytes later, through
            ' getCaptureFingerprintCompletedEventArgs.
            Me.getCaptureFingerprintAsync(sessionID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getCaptureFingerprintAsync(ByVal sessionID As Long, ByVal userState As Object)
            If (Me.getCaptureFingerprintOperationCompleted Is Nothing) Then
                Me.getCaptureFingerprintOperationCompleted = AddressOf Me.OngetCaptureFingerprintOperationCompleted
            End If
            ' Each call allocates a fresh argument array, so a sessionID boxed for one request is
            ' never shared with another.
            Me.InvokeAsync("getCaptureFingerprint", New Object() {sessionID}, Me.getCaptureFingerprintOperationCompleted, userState)
        End Sub
        
        Private Sub OngetCaptureFingerprintOperationCompleted(ByVal arg As Object)
            If (Not (Me.getCaptureFingerprintCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The byte array inside Results is passed along unchanged; no copy is made at this
                ' point.
                RaiseEvent getCaptureFingerprintCompleted(Me, New getCaptureFingerprintCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://www.dalravik.com/BelsaNix.xsd", ResponseNamespace:="http://www.dalravik.com/BelsaNix.xsd", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function initCaptureFP(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As Long, ByRef status As String) As <System.Xml.Serialization.XmlElementAttribute("jpegPhoto", DataType:="base64Binary")> Byte()
            ' Only sessionID is sent. status is an output-only part in this wrapped exchange, so
            ' any value the caller puts in it beforehand is ignored and overwritten.
            Dim results() As Object = Me.Invoke("initCaptureFP", New Object() {sessionID})
            ' Reply parts follow declaration order: the return value "jpegPhoto" comes first, then
            ' the output element. For a reply carrying image bytes and a status text, results(1)
            ' is that text and results(0) is the decoded bytes.
            status = CType(results(1),String)
            ' status is assigned before the return, so callers see it filled in even when the
            ' image part is Nothing.
            Return CType(results(0),Byte())
        End Function
        
        '''<remarks/>
        Public Overloads Sub initCaptureFPAsync(ByVal sessionID As Long)
            ' The async overloads have no status parameter. Async callers reach the status only
            ' through the completed event's args.
            Me.initCaptureFPAsync(sessionID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub initCaptureFPAsync(ByVal sessionID As Long, ByVal userState As Object)
            If (Me.initCaptureFPOperationCompleted Is Nothing) Then
                Me.initCaptureFPOperationCompleted = AddressOf Me.OninitCaptureFPOperationCompleted
            End If
            ' initCaptureFPCompletedEventArgs receives the whole Results array, so both the image
            ' at index 0 and the status at index 1 travel with it.
            Me.InvokeAsync("initCaptureFP", New Object() {sessionID}, Me.initCaptureFPOperationCompleted, userState)
        End Sub
        
        Private Sub OninitCaptureFPOperationCompleted(ByVal arg As Object)
            If (Not (Me.initCaptureFPCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' No special handling for the second reply part is done here; reading it is left
                ' to the typed args class.
                RaiseEvent initCaptureFPCompleted(Me, New initCaptureFPCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://www.dalravik.com/BelsaNix.xsd", ResponseNamespace:="http://www.dalravik.com/BelsaNix.xsd", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lock(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As Long, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true)> ByVal deviceNodeDbId As String) As <System.Xml.Serialization.XmlElementAttribute("status")> String
            ' deviceNodeDbId is a nillable string, so Nothing is sent as a nil element. Nothing
            ' here checks that the id names an existing device.
            Dim results() As Object = Me.Invoke("lock", New Object() {sessionID, deviceNodeDbId})
            ' The status text is returned without interpretation, so success or failure must be
            ' judged from its content or from a SoapException.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub lockAsync(ByVal sessionID As Long, ByVal deviceNodeDbId As String)
            Me.lockAsync(sessionID, deviceNodeDbId, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub lockAsync(ByVal sessionID As Long, ByVal deviceNodeDbId As String, ByVal userState As Object)
            If (Me.lockOperationCompleted Is Nothing) Then
                Me.lockOperationCompleted = AddressOf Me.OnlockOperationCompleted
            End If
            ' A unique userState per lock request lets a handler match each lockCompleted event to
            ' the device it asked about.
            Me.InvokeAsync("lock", New Object() {sessionID, deviceNodeDbId}, Me.lockOperationCompleted, userState)
        End Sub
        
        Private Sub OnlockOperationCompleted(ByVal arg As Object)
            If (Not (Me.lockCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are forwarded unchanged.
                RaiseEvent lockCompleted(Me, New lockCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://www.dalravik.com/BelsaNix.xsd", ResponseNamespace:="http://www.dalravik.com/BelsaNix.xsd", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function unlock(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As Long, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true)> ByVal deviceNodeDbId As String) As <System.Xml.Serialization.XmlElementAttribute("status")> String
            ' unlock mirrors lock in its parameters and reply, and only the operation name
            ' differs. Editing the literal to the wrong name would send the opposite command with
            ' no compile error.
            Dim results() As Object = Me.Invoke("unlock", New Object() {sessionID, deviceNodeDbId})
            ' As with lock, the string comes straight from the reply's "status" element.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub unlockAsync(ByVal sessionID As Long, ByVal deviceNodeDbId As String)
            Me.unlockAsync(sessionID, deviceNodeDbId, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub unlockAsync(ByVal sessionID As Long, ByVal deviceNodeDbId As String, ByVal userState As Object)
            If (Me.unlockOperationCompleted Is Nothing) Then
                Me.unlockOperationCompleted = AddressOf Me.OnunlockOperationCompleted
            End If
            ' The literal "unlock" ties this async call to the synchronous unlock method's SOAP
            ' metadata.
            Me.InvokeAsync("unlock", New Object() {sessionID, deviceNodeDbId}, Me.unlockOperationCompleted, userState)
        End Sub
        
        Private Sub OnunlockOperationCompleted(ByVal arg As Object)
            If (Not (Me.unlockCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' unlockCompleted is raised separately from lockCompleted, so a handler on one
                ' never sees the other's results.
                RaiseEvent unlockCompleted(Me, New unlockCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://www.dalravik.com/BelsaNix.xsd", ResponseNamespace:="http://www.dalravik.com/BelsaNix.xsd", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function systemBackup(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As Long) As <System.Xml.Serialization.XmlElementAttribute("systemData", DataType:="base64Binary")> Byte()
            ' The whole backup comes back in one response as base64 text. The full decoded array,
            ' and the text while it is parsed, are held in memory at once, whereas
            ' RemoteBackupStart and GetChunk below fetch data in pieces.
            Dim results() As Object = Me.Invoke("systemBackup", New Object() {sessionID})
            ' A missing "systemData" element casts to Nothing, so check the result before saving
            ' it.
            Return CType(results(0),Byte())
        End Function
        
        '''<remarks/>
        Public Overloads Sub systemBackupAsync(ByVal sessionID As Long)
            ' Large replies also apply to the async form, which simply receives the decoded bytes
            ' later.
            Me.systemBackupAsync(sessionID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub systemBackupAsync(ByVal sessionID As Long, ByVal userState As Object)
            If (Me.systemBackupOperationCompleted Is Nothing) Then
                Me.systemBackupOperationCompleted = AddressOf Me.OnsystemBackupOperationCompleted
            End If
            ' The call runs in the background, but the full response is still buffered before the
            ' completion handler runs.
            Me.InvokeAsync("systemBackup", New Object() {sessionID}, Me.systemBackupOperationCompleted, userState)
        End Sub
        
        Private Sub OnsystemBackupOperationCompleted(ByVal arg As Object)
            If (Not (Me.systemBackupCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent systemBackupCompleted(Me, New systemBackupCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://www.dalravik.com/BelsaNix.xsd", ResponseNamespace:="http://www.dalravik.com/BelsaNix.xsd", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function systemRestore(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As Long, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal systemData() As Byte) As <System.Xml.Serialization.XmlElementAttribute("status")> String
            ' systemData is sent as base64 in a single request. Its element has no IsNullable
            ' setting, so a Nothing array is left out of the request entirely rather than sent as
            ' nil.
            Dim results() As Object = Me.Invoke("systemRestore", New Object() {sessionID, systemData})
            ' Only a status string comes back; the restored data is not echoed.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub systemRestoreAsync(ByVal sessionID As Long, ByVal systemData() As Byte)
            ' The byte array is referenced, not copied, in the argument array, so changing it
            ' before serialization finishes could change what gets sent.
            Me.systemRestoreAsync(sessionID, systemData, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub systemRestoreAsync(ByVal sessionID As Long, ByVal systemData() As Byte, ByVal userState As Object)
            If (Me.systemRestoreOperationCompleted Is Nothing) Then
                Me.systemRestoreOperationCompleted = AddressOf Me.OnsystemRestoreOperationCompleted
            End If
            ' sessionID and systemData must stay in this order to match systemRestore's
            ' parameters.
            Me.InvokeAsync("systemRestore", New Object() {sessionID, systemData}, Me.systemRestoreOperationCompleted, userState)
        End Sub
        
        Private Sub OnsystemRestoreOperationCompleted(ByVal arg As Object)
            If (Not (Me.systemRestoreCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' A handler should check Error here before trusting any status, because a
                ' transport failure still raises the event.
                RaiseEvent systemRestoreCompleted(Me, New systemRestoreCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://www.dalravik.com/BelsaNix.xsd", ResponseNamespace:="http://www.dalravik.com/BelsaNix.xsd", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getUsersDb(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As Long) As <System.Xml.Serialization.XmlElementAttribute("status")> String
            ' Despite the operation name, the reply is read from a "status" element as a string;
            ' this method returns no byte data.
            Dim results() As Object = Me.Invoke("getUsersDb", New Object() {sessionID})
            ' The string is returned as is; any structure in it must be parsed by the caller.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub getUsersDbAsync(ByVal sessionID As Long)
            Me.getUsersDbAsync(sessionID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getUsersDbAsync(ByVal sessionID As Long, ByVal userState As Object)
            If (Me.getUsersDbOperationCompleted Is Nothing) Then
                Me.getUsersDbOperationCompleted = AddressOf Me.OngetUsersDbOperationCompleted
            End If
            ' One argument, so the array holds just the boxed sessionID.
            Me.InvokeAsync("getUsersDb", New Object() {sessionID}, Me.getUsersDbOperationCompleted, userState)
        End Sub
        
        Private Sub OngetUsersDbOperationCompleted(ByVal arg As Object)
            If (Not (Me.getUsersDbCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed args object exposes the same status string once the call has finished.
                RaiseEvent getUsersDbCompleted(Me, New getUsersDbCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://www.dalravik.com/BelsaNix.xsd", ResponseNamespace:="http://www.dalravik.com/BelsaNix.xsd", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function deleteLogs(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As Long, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal daysToKeep As Integer) As <System.Xml.Serialization.XmlElementAttribute("status")> String
            ' daysToKeep is sent as an xs:int exactly as given. Zero and negative values are not
            ' rejected here, and their effect depends on the service.
            Dim results() As Object = Me.Invoke("deleteLogs", New Object() {sessionID, daysToKeep})
            ' The status reply does not report how many entries were removed.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub deleteLogsAsync(ByVal sessionID As Long, ByVal daysToKeep As Integer)
            Me.deleteLogsAsync(sessionID, daysToKeep, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub deleteLogsAsync(ByVal sessionID As Long, ByVal daysToKeep As Integer, ByVal userState As Object)
            If (Me.deleteLogsOperationCompleted Is Nothing) Then
                Me.deleteLogsOperationCompleted = AddressOf Me.OndeleteLogsOperationCompleted
            End If
            ' Each async call boxes daysToKeep into the array, so later changes to the caller's
            ' variable do not affect a request already started.
            Me.InvokeAsync("deleteLogs", New Object() {sessionID, daysToKeep}, Me.deleteLogsOperationCompleted, userState)
        End Sub
        
        Private Sub OndeleteLogsOperationCompleted(ByVal arg As Object)
            If (Not (Me.deleteLogsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' A cancelled request still reaches subscribers, with Cancelled set to True.
                RaiseEvent deleteLogsCompleted(Me, New deleteLogsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://www.dalravik.com/BelsaNix.xsd", ResponseNamespace:="http://www.dalravik.com/BelsaNix.xsd", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RemoteBackupStart(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As Long) As <System.Xml.Serialization.XmlElementAttribute("filesize", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true)> String
            ' "filesize" is returned as a nillable string, not a number. Callers must parse it,
            ' for example with Long.TryParse, and treat Nothing as no size reported.
            Dim results() As Object = Me.Invoke("RemoteBackupStart", New Object() {sessionID})
            ' No numeric conversion happens here, so a non-numeric reply passes through untouched.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub RemoteBackupStartAsync(ByVal sessionID As Long)
            ' The async start request, like the others, needs only the session.
            Me.RemoteBackupStartAsync(sessionID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub RemoteBackupStartAsync(ByVal sessionID As Long, ByVal userState As Object)
            If (Me.RemoteBackupStartOperationCompleted Is Nothing) Then
                Me.RemoteBackupStartOperationCompleted = AddressOf Me.OnRemoteBackupStartOperationCompleted
            End If
            ' Nothing in this class ties RemoteBackupStart, GetChunk and RemoteBackupEnd together.
            ' They share only the sessionID the caller passes, so the caller decides their order.
            Me.InvokeAsync("RemoteBackupStart", New Object() {sessionID}, Me.RemoteBackupStartOperationCompleted, userState)
        End Sub
        
        Private Sub OnRemoteBackupStartOperationCompleted(ByVal arg As Object)
            If (Not (Me.RemoteBackupStartCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The file size reaches async callers inside RemoteBackupStartCompletedEventArgs,
                ' still as text.
                RaiseEvent RemoteBackupStartCompleted(Me, New RemoteBackupStartCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://www.dalravik.com/BelsaNix.xsd", ResponseNamespace:="http://www.dalravik.com/BelsaNix.xsd", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetChunk(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As Long, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true)> ByVal filename As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal chunkoffset As Integer, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal chunksize As Integer) As <System.Xml.Serialization.XmlElementAttribute("systemData", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, DataType:="base64Binary", IsNullable:=true)> Byte()
            ' Arguments go out in the order sessionID, filename, chunkoffset, chunksize.
            ' chunkoffset is an Integer, so offsets beyond 2,147,483,647 cannot be requested.
            ' Example: a 10000-byte file read in 4096-byte chunks needs offsets 0, 4096 and 8192,
            ' and the last request asks for 4096 bytes although only 1808 remain after that
            ' offset.
            Dim results() As Object = Me.Invoke("GetChunk", New Object() {sessionID, filename, chunkoffset, chunksize})
            ' The reply element is nillable, so an empty reply comes back as Nothing. A loop that
            ' appends chunks must stop or fail on Nothing instead of appending it, and should
            ' advance by the returned Length, which may be shorter than chunksize.
            Return CType(results(0),Byte())
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetChunkAsync(ByVal sessionID As Long, ByVal filename As String, ByVal chunkoffset As Integer, ByVal chunksize As Integer)
            ' All four chunk parameters are forwarded unchanged, with Nothing as the state.
            Me.GetChunkAsync(sessionID, filename, chunkoffset, chunksize, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetChunkAsync(ByVal sessionID As Long, ByVal filename As String, ByVal chunkoffset As Integer, ByVal chunksize As Integer, ByVal userState As Object)
            If (Me.GetChunkOperationCompleted Is Nothing) Then
                Me.GetChunkOperationCompleted = AddressOf Me.OnGetChunkOperationCompleted
            End If
            ' When several chunks are requested concurrently, a distinct userState per offset lets
            ' the handler place each chunk correctly, since completions need not arrive in request
            ' order.
            Me.InvokeAsync("GetChunk", New Object() {sessionID, filename, chunkoffset, chunksize}, Me.GetChunkOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetChunkOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetChunkCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The chunk bytes stay inside Results until GetChunkCompletedEventArgs reads them.
                RaiseEvent GetChunkCompleted(Me, New GetChunkCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://www.dalravik.com/BelsaNix.xsd", ResponseNamespace:="http://www.dalravik.com/BelsaNix.xsd", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RemoteBackupEnd(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As Long) As <System.Xml.Serialization.XmlElementAttribute("status")> String
            ' Only sessionID is sent, with no file name or offset, so the service has only the
            ' session to identify the transfer being ended.
            Dim results() As Object = Me.Invoke("RemoteBackupEnd", New Object() {sessionID})
            ' The "status" text is returned as is for the caller to interpret.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub RemoteBackupEndAsync(ByVal sessionID As Long)
            ' Forwards with Nothing as userState, as the other single-argument operations do.
            Me.RemoteBackupEndAsync(sessionID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub RemoteBackupEndAsync(ByVal sessionID As Long, ByVal userState As Object)
            ' The completion delegate is cached on first use in the same way as for every other
            ' operation here.
            If (Me.RemoteBackupEndOperationCompleted Is Nothing) Then
                Me.RemoteBackupEndOperationCompleted = AddressOf Me.OnRemoteBackupEndOperationCompleted
            End If
            ' The response reaches the cached completion delegate, and the status string is
            ' available only through the object that delegate receives.
            Me.InvokeAsync("RemoteBackupEnd", New Object() {sessionID}, Me.RemoteBackupEndOperationCompleted, userState)
        End Sub
        
    End Class
    
End Namespace
