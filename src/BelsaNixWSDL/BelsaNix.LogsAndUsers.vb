' Client-side SOAP calls for a service that records log entries and manages user accounts and
' per-user messages, with every operation taking a session ID first. Each operation has three
' entry points. The synchronous function builds an argument array, sends it through the inherited
' Invoke and casts the first result. The short async overload forwards to the long one with no
' user state. The long one creates a per-operation callback delegate on first use, caches it in a
' field, and hands it to InvokeAsync. That callback repackages the base-class completion arguments
' into an operation-specific event args object and raises the matching Completed event, but only
' if a handler is attached at that moment.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace BelsaNixWSDL
    
    Partial Public Class BelsaNix
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://www.dalravik.com/BelsaNix.xsd", ResponseNamespace:="http://www.dalravik.com/BelsaNix.xsd", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getLogs(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As Long, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true)> ByVal getLogsCriteria As getLogsCriteria) As <System.Xml.Serialization.XmlArrayAttribute("logs"),  _
            System.Xml.Serialization.XmlArrayItemAttribute("log", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> Log()
            ' Invoke looks up the method named "getLogs" on this class and reads its SOAP and XML
            ' attributes to build the wrapped request. The string must therefore match the
            ' declaration exactly. The array entries become the request's child elements in the
            ' declared parameter order. A SOAP fault returned by the server surfaces here as a
            ' thrown exception.
            Dim results() As Object = Me.Invoke("getLogs", New Object() {sessionID, getLogsCriteria})
            ' The first result holds the deserialised "logs" wrapper, so a reply with three "log"
            ' items yields a Log array of length 3. CType on a Nothing result gives Nothing rather
            ' than throwing.
            Return CType(results(0),Log())
        End Function
        
        '''<remarks/>
        Public Overloads Sub getLogsAsync(ByVal sessionID As Long, ByVal getLogsCriteria As getLogsCriteria)
            ' Passes Nothing as userState, so the completion event carries no caller token and
            ' this call cannot be told apart from other pending getLogs calls.
            Me.getLogsAsync(sessionID, getLogsCriteria, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getLogsAsync(ByVal sessionID As Long, ByVal getLogsCriteria As getLogsCriteria, ByVal userState As Object)
            ' The callback delegate is built only on the first asynchronous call and kept in the
            ' field, so later calls reuse one delegate instead of allocating a new one each time.
            If (Me.getLogsOperationCompleted Is Nothing) Then
                Me.getLogsOperationCompleted = AddressOf Me.OngetLogsOperationCompleted
            End If
            ' InvokeAsync returns at once. The reply is handed to the cached callback through the
            ' synchronization context captured at this call, so Completed handlers run on the
            ' caller's context rather than on the network thread.
            Me.InvokeAsync("getLogs", New Object() {sessionID, getLogsCriteria}, Me.getLogsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives the base-class completion arguments for a getLogs call and turns them into the
        ''' typed getLogsCompleted event.
        ''' </summary>
        Private Sub OngetLogsOperationCompleted(ByVal arg As Object)
            ' getLogsCompletedEvent is the hidden backing delegate of the getLogsCompleted event.
            ' When no handler is attached at completion, the result and any error are silently
            ' dropped, so subscribers must be attached before the reply arrives.
            If (Not (Me.getLogsCompletedEvent) Is Nothing) Then
                ' InvokeAsync passes its callback an InvokeCompletedEventArgs, which is why this
                ' cast is made without a check.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are copied in that order. A failed or
                ' cancelled call therefore reaches subscribers inside the event args instead of
                ' being thrown on this thread.
                RaiseEvent getLogsCompleted(Me, New getLogsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://www.dalravik.com/BelsaNix.xsd", ResponseNamespace:="http://www.dalravik.com/BelsaNix.xsd", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function addLog(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As Long, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal timestamp As Date, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true)> ByVal employeeID As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal [event] As eventType, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true)> ByVal terminalSN As String) As <System.Xml.Serialization.XmlElementAttribute("status")> String
            ' Five values map positionally to five request elements. If employeeID or terminalSN
            ' is Nothing, IsNullable makes the serializer send the element marked as nil rather
            ' than omitting it. The timestamp Date is written as an XML dateTime.
            Dim results() As Object = Me.Invoke("addLog", New Object() {sessionID, timestamp, employeeID, [event], terminalSN})
            ' The "status" element is returned as text without being interpreted. Callers must
            ' inspect the string themselves to learn whether the entry was accepted.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub addLogAsync(ByVal sessionID As Long, ByVal timestamp As Date, ByVal employeeID As String, ByVal [event] As eventType, ByVal terminalSN As String)
            ' Forwards with a Nothing userState, like the other short overloads.
            Me.addLogAsync(sessionID, timestamp, employeeID, [event], terminalSN, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub addLogAsync(ByVal sessionID As Long, ByVal timestamp As Date, ByVal employeeID As String, ByVal [event] As eventType, ByVal terminalSN As String, ByVal userState As Object)
            ' Each operation has its own cached callback field, so addLog completions are routed
            ' only to addLogCompleted handlers and never to another operation's event.
            If (Me.addLogOperationCompleted Is Nothing) Then
                Me.addLogOperationCompleted = AddressOf Me.OnaddLogOperationCompleted
            End If
            ' The name string and argument order must stay in step with the addLog declaration,
            ' because InvokeAsync uses the same name-based lookup as the synchronous Invoke.
            Me.InvokeAsync("addLog", New Object() {sessionID, timestamp, employeeID, [event], terminalSN}, Me.addLogOperationCompleted, userState)
        End Sub
        
        Private Sub OnaddLogOperationCompleted(ByVal arg As Object)
            ' No handler attached means the status string, or the exception if the call failed, is
            ' discarded here.
            If (Not (Me.addLogCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Subscribers read the status from the event args, and should check Error first,
                ' since a fault produces no status.
                RaiseEvent addLogCompleted(Me, New addLogCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://www.dalravik.com/BelsaNix.xsd", ResponseNamespace:="http://www.dalravik.com/BelsaNix.xsd", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function addUser(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As Long, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true)> ByVal user As User) As <System.Xml.Serialization.XmlElementAttribute("userID")> String
            ' The User object is serialised into a "user" element from the members of the User
            ' type. Passing Nothing sends a nil element, leaving it to the server to reject or
            ' accept.
            Dim results() As Object = Me.Invoke("addUser", New Object() {sessionID, user})
            ' Returns the text of the "userID" response element exactly as received. An empty or
            ' missing value is not detected here.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub addUserAsync(ByVal sessionID As Long, ByVal user As User)
            ' Forwards with a Nothing userState.
            Me.addUserAsync(sessionID, user, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub addUserAsync(ByVal sessionID As Long, ByVal user As User, ByVal userState As Object)
            ' Lazily creates and caches the addUser callback on first use, the same way the other
            ' async overloads do.
            If (Me.addUserOperationCompleted Is Nothing) Then
                Me.addUserOperationCompleted = AddressOf Me.OnaddUserOperationCompleted
            End If
            ' The two-entry array must match the addUser parameters in order: sessionID, then
            ' user.
            Me.InvokeAsync("addUser", New Object() {sessionID, user}, Me.addUserOperationCompleted, userState)
        End Sub
        
        Private Sub OnaddUserOperationCompleted(ByVal arg As Object)
            ' Without an addUserCompleted subscriber, the returned user ID is lost for
            ' asynchronous calls.
            If (Not (Me.addUserCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The user ID ends up in the event args' Results, passed through from the base
                ' class.
                RaiseEvent addUserCompleted(Me, New addUserCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://www.dalravik.com/BelsaNix.xsd", ResponseNamespace:="http://www.dalravik.com/BelsaNix.xsd", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getUsers(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As Long, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true)> ByVal getUsersCriteria As getUsersCriteria) As <System.Xml.Serialization.XmlArrayAttribute("users"),  _
            System.Xml.Serialization.XmlArrayItemAttribute("user", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> User()
            ' Same request shape as getLogs: the session ID plus a criteria object, which may be
            ' Nothing and is then sent as a nil element.
            Dim results() As Object = Me.Invoke("getUsers", New Object() {sessionID, getUsersCriteria})
            ' The "users" wrapper with its "user" items becomes a User array. If the reply has two
            ' "user" items, the array length is 2.
            Return CType(results(0),User())
        End Function
        
        '''<remarks/>
        Public Overloads Sub getUsersAsync(ByVal sessionID As Long, ByVal getUsersCriteria As getUsersCriteria)
            ' Forwards with a Nothing userState.
            Me.getUsersAsync(sessionID, getUsersCriteria, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getUsersAsync(ByVal sessionID As Long, ByVal getUsersCriteria As getUsersCriteria, ByVal userState As Object)
            ' Creates the getUsers callback once and reuses it for all later getUsers calls on
            ' this instance.
            If (Me.getUsersOperationCompleted Is Nothing) Then
                Me.getUsersOperationCompleted = AddressOf Me.OngetUsersOperationCompleted
            End If
            ' Results arrive only through the getUsersCompleted event, never as a return value.
            Me.InvokeAsync("getUsers", New Object() {sessionID, getUsersCriteria}, Me.getUsersOperationCompleted, userState)
        End Sub
        
        Private Sub OngetUsersOperationCompleted(ByVal arg As Object)
            ' Skips raising the event when nobody is subscribed, so the user array from an
            ' asynchronous call is dropped.
            If (Not (Me.getUsersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getUsersCompleted(Me, New getUsersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://www.dalravik.com/BelsaNix.xsd", ResponseNamespace:="http://www.dalravik.com/BelsaNix.xsd", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function updateUser(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As Long, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true)> ByVal userID As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true)> ByVal user As User) As <System.Xml.Serialization.XmlElementAttribute("status")> String
            ' Sends three elements in this order: sessionID, the target userID, and the full User
            ' object. Both userID and user may be Nothing, in which case they are sent as nil.
            Dim results() As Object = Me.Invoke("updateUser", New Object() {sessionID, userID, user})
            ' Returns the "status" text unchanged.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub updateUserAsync(ByVal sessionID As Long, ByVal userID As String, ByVal user As User)
            ' Forwards with a Nothing userState.
            Me.updateUserAsync(sessionID, userID, user, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub updateUserAsync(ByVal sessionID As Long, ByVal userID As String, ByVal user As User, ByVal userState As Object)
            If (Me.updateUserOperationCompleted Is Nothing) Then
                ' The delegate points at OnupdateUserOperationCompleted, which is what ties
                ' completions of this call to the updateUserCompleted event.
                Me.updateUserOperationCompleted = AddressOf Me.OnupdateUserOperationCompleted
            End If
            ' Changing the argument order here without changing updateUser would mislabel the
            ' values in the request, because both paths use the same metadata.
            Me.InvokeAsync("updateUser", New Object() {sessionID, userID, user}, Me.updateUserOperationCompleted, userState)
        End Sub
        
        Private Sub OnupdateUserOperationCompleted(ByVal arg As Object)
            ' Raises updateUserCompleted only when a handler exists at completion time.
            If (Not (Me.updateUserCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent updateUserCompleted(Me, New updateUserCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://www.dalravik.com/BelsaNix.xsd", ResponseNamespace:="http://www.dalravik.com/BelsaNix.xsd", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function deleteUser(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As Long, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true)> ByVal userID As String) As <System.Xml.Serialization.XmlElementAttribute("status")> String
            ' Sends only the session and the user ID. The two-element array matches deleteUser's
            ' two parameters.
            Dim results() As Object = Me.Invoke("deleteUser", New Object() {sessionID, userID})
            ' The "status" text is the only outcome reported; no exception means only that no SOAP
            ' fault came back.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub deleteUserAsync(ByVal sessionID As Long, ByVal userID As String)
            ' Forwards with a Nothing userState.
            Me.deleteUserAsync(sessionID, userID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub deleteUserAsync(ByVal sessionID As Long, ByVal userID As String, ByVal userState As Object)
            If (Me.deleteUserOperationCompleted Is Nothing) Then
                ' Caches the deleteUser callback, built once per instance.
                Me.deleteUserOperationCompleted = AddressOf Me.OndeleteUserOperationCompleted
            End If
            ' Outcome is reported later through deleteUserCompleted.
            Me.InvokeAsync("deleteUser", New Object() {sessionID, userID}, Me.deleteUserOperationCompleted, userState)
        End Sub
        
        Private Sub OndeleteUserOperationCompleted(ByVal arg As Object)
            ' Drops the completion when deleteUserCompleted has no handlers.
            If (Not (Me.deleteUserCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent deleteUserCompleted(Me, New deleteUserCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://www.dalravik.com/BelsaNix.xsd", ResponseNamespace:="http://www.dalravik.com/BelsaNix.xsd", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getMyself(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As Long) As <System.Xml.Serialization.XmlElementAttribute("user")> User
            ' Sends only the session ID, so which user comes back depends on the session alone.
            Dim results() As Object = Me.Invoke("getMyself", New Object() {sessionID})
            ' Returns a single User from the "user" element. A reply without that element leaves
            ' results(0) as Nothing, and the cast then yields Nothing.
            Return CType(results(0),User)
        End Function
        
        '''<remarks/>
        Public Overloads Sub getMyselfAsync(ByVal sessionID As Long)
            ' Forwards with a Nothing userState.
            Me.getMyselfAsync(sessionID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getMyselfAsync(ByVal sessionID As Long, ByVal userState As Object)
            If (Me.getMyselfOperationCompleted Is Nothing) Then
                ' Creates and caches the getMyself callback on first use.
                Me.getMyselfOperationCompleted = AddressOf Me.OngetMyselfOperationCompleted
            End If
            ' The one-element array matches getMyself's single parameter.
            Me.InvokeAsync("getMyself", New Object() {sessionID}, Me.getMyselfOperationCompleted, userState)
        End Sub
        
        Private Sub OngetMyselfOperationCompleted(ByVal arg As Object)
            ' Raises getMyselfCompleted only if a handler is attached.
            If (Not (Me.getMyselfCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getMyselfCompleted(Me, New getMyselfCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://www.dalravik.com/BelsaNix.xsd", ResponseNamespace:="http://www.dalravik.com/BelsaNix.xsd", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function updateMyself(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As Long, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true)> ByVal user As User) As <System.Xml.Serialization.XmlElementAttribute("status")> String
            ' Unlike updateUser, no userID is sent. The target is implied by the session, so the
            ' array has two entries rather than three.
            Dim results() As Object = Me.Invoke("updateMyself", New Object() {sessionID, user})
            ' Returns the "status" text as received.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub updateMyselfAsync(ByVal sessionID As Long, ByVal user As User)
            ' Forwards with a Nothing userState.
            Me.updateMyselfAsync(sessionID, user, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub updateMyselfAsync(ByVal sessionID As Long, ByVal user As User, ByVal userState As Object)
            If (Me.updateMyselfOperationCompleted Is Nothing) Then
                ' Caches the updateMyself callback on first use.
                Me.updateMyselfOperationCompleted = AddressOf Me.OnupdateMyselfOperationCompleted
            End If
            ' Sends the same two values as the synchronous updateMyself, in the same order.
            Me.InvokeAsync("updateMyself", New Object() {sessionID, user}, Me.updateMyselfOperationCompleted, userState)
        End Sub
        
        Private Sub OnupdateMyselfOperationCompleted(ByVal arg As Object)
            ' Skips the event when no updateMyselfCompleted handler exists.
            If (Not (Me.updateMyselfCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent updateMyselfCompleted(Me, New updateMyselfCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://www.dalravik.com/BelsaNix.xsd", ResponseNamespace:="http://www.dalravik.com/BelsaNix.xsd", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function activateUser(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As Long, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true)> ByVal userID As String) As <System.Xml.Serialization.XmlElementAttribute("status")> String
            ' activateUser and deactivateUser have identical parameter lists. Only the operation
            ' name string distinguishes them, so a wrong name here would silently perform the
            ' opposite action.
            Dim results() As Object = Me.Invoke("activateUser", New Object() {sessionID, userID})
            ' Returns the "status" text unchanged.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub activateUserAsync(ByVal sessionID As Long, ByVal userID As String)
            ' Forwards with a Nothing userState.
            Me.activateUserAsync(sessionID, userID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub activateUserAsync(ByVal sessionID As Long, ByVal userID As String, ByVal userState As Object)
            If (Me.activateUserOperationCompleted Is Nothing) Then
                ' Caches the activateUser callback on first use.
                Me.activateUserOperationCompleted = AddressOf Me.OnactivateUserOperationCompleted
            End If
            ' Completion is delivered through activateUserCompleted.
            Me.InvokeAsync("activateUser", New Object() {sessionID, userID}, Me.activateUserOperationCompleted, userState)
        End Sub
        
        Private Sub OnactivateUserOperationCompleted(ByVal arg As Object)
            ' Without a subscriber, the status is discarded.
            If (Not (Me.activateUserCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent activateUserCompleted(Me, New activateUserCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://www.dalravik.com/BelsaNix.xsd", ResponseNamespace:="http://www.dalravik.com/BelsaNix.xsd", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function deactivateUser(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As Long, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true)> ByVal userID As String) As <System.Xml.Serialization.XmlElementAttribute("status")> String
            ' Sends the same two elements as activateUser; only the name string "deactivateUser"
            ' selects this operation.
            Dim results() As Object = Me.Invoke("deactivateUser", New Object() {sessionID, userID})
            ' Returns the "status" text unchanged.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub deactivateUserAsync(ByVal sessionID As Long, ByVal userID As String)
            ' Forwards with a Nothing userState.
            Me.deactivateUserAsync(sessionID, userID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub deactivateUserAsync(ByVal sessionID As Long, ByVal userID As String, ByVal userState As Object)
            If (Me.deactivateUserOperationCompleted Is Nothing) Then
                ' Caches the deactivateUser callback on first use.
                Me.deactivateUserOperationCompleted = AddressOf Me.OndeactivateUserOperationCompleted
            End If
            Me.InvokeAsync("deactivateUser", New Object() {sessionID, userID}, Me.deactivateUserOperationCompleted, userState)
        End Sub
        
        Private Sub OndeactivateUserOperationCompleted(ByVal arg As Object)
            ' Raises deactivateUserCompleted only when handled.
            If (Not (Me.deactivateUserCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent deactivateUserCompleted(Me, New deactivateUserCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://www.dalravik.com/BelsaNix.xsd", ResponseNamespace:="http://www.dalravik.com/BelsaNix.xsd", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getUserMessage(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As Long, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true)> ByVal userID As String) As <System.Xml.Serialization.XmlElementAttribute("message")> String
            ' Returns the text of the "message" element for the given userID. A Nothing userID is
            ' sent as nil.
            Dim results() As Object = Me.Invoke("getUserMessage", New Object() {sessionID, userID})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub getUserMessageAsync(ByVal sessionID As Long, ByVal userID As String)
            ' Forwards with a Nothing userState.
            Me.getUserMessageAsync(sessionID, userID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getUserMessageAsync(ByVal sessionID As Long, ByVal userID As String, ByVal userState As Object)
            If (Me.getUserMessageOperationCompleted Is Nothing) Then
                ' Caches the getUserMessage callback on first use.
                Me.getUserMessageOperationCompleted = AddressOf Me.OngetUserMessageOperationCompleted
            End If
            ' The message text arrives later in getUserMessageCompleted's Results.
            Me.InvokeAsync("getUserMessage", New Object() {sessionID, userID}, Me.getUserMessageOperationCompleted, userState)
        End Sub
        
        Private Sub OngetUserMessageOperationCompleted(ByVal arg As Object)
            ' Drops the message when no getUserMessageCompleted handler is attached.
            If (Not (Me.getUserMessageCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getUserMessageCompleted(Me, New getUserMessageCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://www.dalravik.com/BelsaNix.xsd", ResponseNamespace:="http://www.dalravik.com/BelsaNix.xsd", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function updateUserMessage(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As Long, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true)> ByVal userID As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true)> ByVal message As String) As <System.Xml.Serialization.XmlElementAttribute("status")> String
            ' Three elements in order: sessionID, userID, message. A Nothing message is sent as a
            ' nil element, which differs from calling deleteUserMessage.
            Dim results() As Object = Me.Invoke("updateUserMessage", New Object() {sessionID, userID, message})
            ' Returns the "status" text as received.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub updateUserMessageAsync(ByVal sessionID As Long, ByVal userID As String, ByVal message As String)
            ' Forwards with a Nothing userState.
            Me.updateUserMessageAsync(sessionID, userID, message, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub updateUserMessageAsync(ByVal sessionID As Long, ByVal userID As String, ByVal message As String, ByVal userState As Object)
            If (Me.updateUserMessageOperationCompleted Is Nothing) Then
                ' Caches the updateUserMessage callback on first use.
                Me.updateUserMessageOperationCompleted = AddressOf Me.OnupdateUserMessageOperationCompleted
            End If
            ' The argument order must match the synchronous updateUserMessage.
            Me.InvokeAsync("updateUserMessage", New Object() {sessionID, userID, message}, Me.updateUserMessageOperationCompleted, userState)
        End Sub
        
        Private Sub OnupdateUserMessageOperationCompleted(ByVal arg As Object)
            ' Raises updateUserMessageCompleted only if subscribed.
            If (Not (Me.updateUserMessageCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent updateUserMessageCompleted(Me, New updateUserMessageCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://www.dalravik.com/BelsaNix.xsd", ResponseNamespace:="http://www.dalravik.com/BelsaNix.xsd", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function deleteUserMessage(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As Long, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true)> ByVal userID As String) As <System.Xml.Serialization.XmlElementAttribute("status")> String
            ' Sends only the session and userID; there is no message parameter.
            Dim results() As Object = Me.Invoke("deleteUserMessage", New Object() {sessionID, userID})
            ' Returns the "status" text unchanged.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub deleteUserMessageAsync(ByVal sessionID As Long, ByVal userID As String)
            ' Forwards with a Nothing userState.
            Me.deleteUserMessageAsync(sessionID, userID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub deleteUserMessageAsync(ByVal sessionID As Long, ByVal userID As String, ByVal userState As Object)
            If (Me.deleteUserMessageOperationCompleted Is Nothing) Then
                ' Caches the deleteUserMessage callback on first use.
                Me.deleteUserMessageOperationCompleted = AddressOf Me.OndeleteUserMessageOperationCompleted
            End If
            ' Completion is reported through deleteUserMessageCompleted.
            Me.InvokeAsync("deleteUserMessage", New Object() {sessionID, userID}, Me.deleteUserMessageOperationCompleted, userState)
        End Sub
        
        Private Sub OndeleteUserMessageOperationCompleted(ByVal arg As Object)
            ' Discards the completion when deleteUserMessageCompleted has no handlers.
            If (Not (Me.deleteUserMessageCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes UserState back so that a caller with several deleteUserMessage calls
                ' pending can match each completion to its request.
                RaiseEvent deleteUserMessageCompleted(Me, New deleteUserMessageCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
