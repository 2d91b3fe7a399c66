' Calls a SOAP web service over HTTP through the SoapHttpClientProtocol base class. Each operation
' has a blocking method that passes its arguments to Invoke and casts the first value returned,
' plus two Async overloads that start the same call through InvokeAsync. The async path builds one
' callback delegate per operation on first use and keeps it in a field. That callback wraps the
' framework's InvokeCompletedEventArgs in an operation-specific argument object and raises the
' matching Completed event. login returns a Long element named sessionID, the same type and name
' that logout, getRegisteredAgents and pollLog take as their first argument, so a session is
' opened before those calls and closed by logout.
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
        
        ''' <summary>
        ''' Completion events, one per service operation, each typed by its own handler delegate.
        ''' The completion callbacks below check for an attached handler and drop the outcome when
        ''' there is none, so a caller must subscribe before starting an asynchronous call.
        ''' </summary>
        Public Event getLogPhotoCompleted As getLogPhotoCompletedEventHandler
        
        Public Event registerFPUserCompleted As registerFPUserCompletedEventHandler
        
        Public Event getFullLogsCompleted As getFullLogsCompletedEventHandler
        
        Public Event resetLogCompleted As resetLogCompletedEventHandler
        
        Public Event getFpSecurityLevelCompleted As getFpSecurityLevelCompletedEventHandler
        
        Public Event setFpSecurityLevelCompleted As setFpSecurityLevelCompletedEventHandler
        
        Public Event getRelayDelayCompleted As getRelayDelayCompletedEventHandler
        
        Public Event setRelayDelayCompleted As setRelayDelayCompletedEventHandler
        
        Public Event getAutoInOutCompleted As getAutoInOutCompletedEventHandler
        
        Public Event setAutoInOutCompleted As setAutoInOutCompletedEventHandler
        
        Public Event getLogUnauthorizedEventCompleted As getLogUnauthorizedEventCompletedEventHandler
        
        Public Event setLogUnauthorizedEventCompleted As setLogUnauthorizedEventCompletedEventHandler
        
        Public Event setRelayOptionCompleted As setRelayOptionCompletedEventHandler
        
        Public Event getRelayOptionCompleted As getRelayOptionCompletedEventHandler
        
        Public Event setSNTPCompleted As setSNTPCompletedEventHandler
        
        Public Event getSNTPCompleted As getSNTPCompletedEventHandler
        
        Public Event setSNTPServerCompleted As setSNTPServerCompletedEventHandler
        
        Public Event getSNTPServerCompleted As getSNTPServerCompletedEventHandler
        
        Public Event getTerminalDateTimeCompleted As getTerminalDateTimeCompletedEventHandler
        
        Public Event setTerminalDateTimeCompleted As setTerminalDateTimeCompletedEventHandler
        
        Public Event getTimeZoneCompleted As getTimeZoneCompletedEventHandler
        
        Public Event setTimeZoneCompleted As setTimeZoneCompletedEventHandler
        
        Public Event getCaptureFingerprintCompleted As getCaptureFingerprintCompletedEventHandler
        
        Public Event initCaptureFPCompleted As initCaptureFPCompletedEventHandler
        
        Public Event lockCompleted As lockCompletedEventHandler
        
        Public Event unlockCompleted As unlockCompletedEventHandler
        
        Public Event systemBackupCompleted As systemBackupCompletedEventHandler
        
        Public Event systemRestoreCompleted As systemRestoreCompletedEventHandler
        
        Public Event getUsersDbCompleted As getUsersDbCompletedEventHandler
        
        Public Event deleteLogsCompleted As deleteLogsCompletedEventHandler
        
        Public Event RemoteBackupStartCompleted As RemoteBackupStartCompletedEventHandler
        
        Public Event GetChunkCompleted As GetChunkCompletedEventHandler
        
        Public Event RemoteBackupEndCompleted As RemoteBackupEndCompletedEventHandler
        
        Public Event RemoteRestoreCheckCompleted As RemoteRestoreCheckCompletedEventHandler
        
        Public Event RemoteRestoreStartCompleted As RemoteRestoreStartCompletedEventHandler
        
        Public Event SendChunkCompleted As SendChunkCompletedEventHandler
        
        Public Event RemoteRestoreEndCompleted As RemoteRestoreEndCompletedEventHandler
        
        Public Event CancelRestoreCompleted As CancelRestoreCompletedEventHandler
        
        Public Event addUsersCompleted As addUsersCompletedEventHandler
        
        Public Event updateUsersCompleted As updateUsersCompletedEventHandler
        
        Public Event getJobCodeSettingsCompleted As getJobCodeSettingsCompletedEventHandler
        
        Public Event updateJobCodeSettingsCompleted As updateJobCodeSettingsCompletedEventHandler
        
        Public Event addJobCodesCompleted As addJobCodesCompletedEventHandler
        
        Public Event updateJobCodesCompleted As updateJobCodesCompletedEventHandler
        
        Public Event deleteJobCodesCompleted As deleteJobCodesCompletedEventHandler
        
        Public Event getJobCodesCompleted As getJobCodesCompletedEventHandler
        
        Public Event getUserCountCompleted As getUserCountCompletedEventHandler
        
        Public Event getUserBatchCompleted As getUserBatchCompletedEventHandler
        
        ''' <summary>
        ''' Document/literal wrapped binding with an empty SOAPAction: the arguments travel inside
        ''' one element named after the operation in the BelsaNix.xsd namespace, and each child
        ''' element is unqualified.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://www.hectrix.com/BelsaNix.xsd", ResponseNamespace:="http://www.hectrix.com/BelsaNix.xsd", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function login(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true)> ByVal username As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true)> ByVal password As String) As <System.Xml.Serialization.XmlElementAttribute("sessionID")> Long
            ' Invoke finds the proxy method by this name and reads its SOAP and XML attributes to
            ' build the request. The name must therefore match the method exactly, and the array
            ' must list the arguments in parameter order. A SOAP fault from the service comes back
            ' as a thrown exception, not as a returned value.
            Dim results() As Object = Me.Invoke("login", New Object() {username, password})
            ' results(0) holds the deserialized return element (here the one named sessionID). Any
            ' further entries would be output parameters.
            Return CType(results(0),Long)
        End Function
        
        ''' <summary>
        ''' Convenience overload with no userState, so the completion handler cannot tell this call
        ''' apart from other pending login calls.
        ''' </summary>
        Public Overloads Sub loginAsync(ByVal username As String, ByVal password As String)
            Me.loginAsync(username, password, Nothing)
        End Sub
        
        Public Overloads Sub loginAsync(ByVal username As String, ByVal password As String, ByVal userState As Object)
            ' The delegate is created once and reused by every later call. Concurrent calls
            ' therefore share one callback and are told apart only by the userState they carry.
            If (Me.loginOperationCompleted Is Nothing) Then
                Me.loginOperationCompleted = AddressOf Me.OnloginOperationCompleted
            End If
            ' Returns at once. The base class runs the request and later posts the callback to the
            ' synchronization context captured here, for example the UI thread of a forms
            ' application.
            Me.InvokeAsync("login", New Object() {username, password}, Me.loginOperationCompleted, userState)
        End Sub
        
        Private Sub OnloginOperationCompleted(ByVal arg As Object)
            ' loginCompletedEvent is the backing delegate Visual Basic generates for the
            ' loginCompleted event. It is Nothing when no handler is attached, and in that case
            ' the result, any error and any cancellation are discarded silently.
            If (Not (Me.loginCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The raw Results array is passed along with Error, Cancelled and UserState. A
                ' handler should check Error and Cancelled before using the result, because a
                ' failed call still raises this event.
                RaiseEvent loginCompleted(Me, New loginCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://www.hectrix.com/BelsaNix.xsd", ResponseNamespace:="http://www.hectrix.com/BelsaNix.xsd", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function logout(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As Long) As <System.Xml.Serialization.XmlElementAttribute("status")> String
            ' sessionID is a value type, so it is always sent, and a zero is sent as an element
            ' like any other value. The reply's status element is returned as a string without
            ' further interpretation.
            Dim results() As Object = Me.Invoke("logout", New Object() {sessionID})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Same shape as loginAsync: no userState, so concurrent logout calls cannot be told apart
        ''' in the handler.
        ''' </summary>
        Public Overloads Sub logoutAsync(ByVal sessionID As Long)
            Me.logoutAsync(sessionID, Nothing)
        End Sub
        
        Public Overloads Sub logoutAsync(ByVal sessionID As Long, ByVal userState As Object)
            ' Lazily cached callback, shared by every asynchronous logout on this proxy instance.
            If (Me.logoutOperationCompleted Is Nothing) Then
                Me.logoutOperationCompleted = AddressOf Me.OnlogoutOperationCompleted
            End If
            Me.InvokeAsync("logout", New Object() {sessionID}, Me.logoutOperationCompleted, userState)
        End Sub
        
        Private Sub OnlogoutOperationCompleted(ByVal arg As Object)
            ' Without a subscriber, the logout outcome, including a failure, is dropped.
            If (Not (Me.logoutCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent logoutCompleted(Me, New logoutCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://www.hectrix.com/BelsaNix.xsd", ResponseNamespace:="http://www.hectrix.com/BelsaNix.xsd", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getRegisteredAgents(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As Long) As <System.Xml.Serialization.XmlArrayAttribute("agents"), System.Xml.Serialization.XmlArrayItemAttribute("agents", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> Agent()
            ' The reply carries an element named agents, which wraps repeated child elements also
            ' named agents. The serializer gathers these children into the Agent array that the
            ' cast below returns.
            Dim results() As Object = Me.Invoke("getRegisteredAgents", New Object() {sessionID})
            Return CType(results(0),Agent())
        End Function
        
        ''' <summary>
        ''' Delegates to the userState overload with Nothing.
        ''' </summary>
        Public Overloads Sub getRegisteredAgentsAsync(ByVal sessionID As Long)
            Me.getRegisteredAgentsAsync(sessionID, Nothing)
        End Sub
        
        Public Overloads Sub getRegisteredAgentsAsync(ByVal sessionID As Long, ByVal userState As Object)
            ' One cached callback per operation. It is built on the first asynchronous call and
            ' never replaced.
            If (Me.getRegisteredAgentsOperationCompleted Is Nothing) Then
                Me.getRegisteredAgentsOperationCompleted = AddressOf Me.OngetRegisteredAgentsOperationCompleted
            End If
            Me.InvokeAsync("getRegisteredAgents", New Object() {sessionID}, Me.getRegisteredAgentsOperationCompleted, userState)
        End Sub
        
        Private Sub OngetRegisteredAgentsOperationCompleted(ByVal arg As Object)
            ' Same guard as the other callbacks: the result is raised only to an attached handler
            ' and is otherwise lost.
            If (Not (Me.getRegisteredAgentsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getRegisteredAgentsCompleted(Me, New getRegisteredAgentsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://www.hectrix.com/BelsaNix.xsd", ResponseNamespace:="http://www.hectrix.com/BelsaNix.xsd", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function pollLog(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As Long, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true)> ByVal agent As Agent) As <System.Xml.Serialization.XmlElementAttribute("updatedAgent")> Agent
            ' agent is marked nullable, so passing Nothing sends an explicit nil element rather
            ' than leaving it out. The Agent returned is a new object deserialized from the
            ' updatedAgent element. The argument passed in is not changed in place, so a caller
            ' that polls repeatedly should keep the returned value.
            Dim results() As Object = Me.Invoke("pollLog", New Object() {sessionID, agent})
            Return CType(results(0),Agent)
        End Function
        
        ''' <summary>
        ''' Overload without userState. It forwards Nothing, as the other short Async overloads do.
        ''' </summary>
        Public Overloads Sub pollLogAsync(ByVal sessionID As Long, ByVal agent As Agent)
            Me.pollLogAsync(sessionID, agent, Nothing)
        End Sub
        
        Public Overloads Sub pollLogAsync(ByVal sessionID As Long, ByVal agent As Agent, ByVal userState As Object)
            ' Callback field set up on first use and then shared by all asynchronous pollLog
            ' calls.
            If (Me.pollLogOperationCompleted Is Nothing) Then
                Me.pollLogOperationCompleted = AddressOf Me.OnpollLogOperationCompleted
            End If
            ' The argument array holds the same two values, in the same order, as the blocking
            ' pollLog sends.
            Me.InvokeAsync("pollLog", New Object() {sessionID, agent}, Me.pollLogOperationCompleted, userState)
        End Sub
        
        Private Sub OnpollLogOperationCompleted(ByVal arg As Object)
            ' The pollLogCompleted backing delegate is Nothing when no handler is attached. In
            ' that case the updated agent and any error from the call are both discarded.
            If (Not (Me.pollLogCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The handler receives the raw results together with the error and cancellation
                ' state, and the original userState that tells concurrent polls apart.
                RaiseEvent pollLogCompleted(Me, New pollLogCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
