' Wraps a SOAP service's terminal-settings operations as methods on the client proxy: relay delay
' and relay option per relay, the automatic in/out option, logging of unauthorized events, SNTP
' enable and server address, and the terminal's date and time. Every operation comes in three
' forms that send the same request: a blocking method that passes its arguments to Invoke and
' unpacks the returned object array, an Async pair that hands the same arguments to InvokeAsync,
' and a private handler that turns the base class's completion data into the operation's own
' completed event. Each async path stores its callback delegate in a field that is filled on first
' use and then reused. Every call carries a sessionID as its first argument.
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
        Public Function getRelayDelay(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As Long, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal relayID As RelayID) As <System.Xml.Serialization.XmlElementAttribute("sec")> Integer
            ' Invoke finds this method by the name string, reads its SoapDocumentMethod attribute,
            ' and wraps sessionID and relayID in a request element named after the operation; the
            ' string must match the method name exactly or the lookup fails. A SOAP fault or
            ' transport error is raised as an exception here, so nothing after this line runs on
            ' failure.
            Dim results() As Object = Me.Invoke("getRelayDelay", New Object() {sessionID, relayID})
            ' The response's single "sec" element comes back as element 0 of the array; for
            ' example, a reply of sec 5 gives a boxed 5, which is unboxed and returned as 5.
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub getRelayDelayAsync(ByVal sessionID As Long, ByVal relayID As RelayID)
            ' Forwards with Nothing as userState, so completions started through this overload
            ' cannot be told apart from one another by their state object.
            Me.getRelayDelayAsync(sessionID, relayID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getRelayDelayAsync(ByVal sessionID As Long, ByVal relayID As RelayID, ByVal userState As Object)
            ' The delegate is built once and kept in the field, so repeated async calls reuse the
            ' same callback instead of allocating a new one each time.
            If (Me.getRelayDelayOperationCompleted Is Nothing) Then
                ' The handler must be a method of this instance because it raises this instance's
                ' event; the base class calls it back through the delegate when the request
                ' finishes.
                Me.getRelayDelayOperationCompleted = AddressOf Me.OngetRelayDelayOperationCompleted
            End If
            ' Returns at once; the argument array must list the same values in the same order as
            ' the blocking call, because both are serialized against the same method signature.
            ' userState travels with the request and is handed back unchanged on completion.
            Me.InvokeAsync("getRelayDelay", New Object() {sessionID, relayID}, Me.getRelayDelayOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when InvokeAsync finishes, whether it succeeded, failed or was cancelled; arg is
        ''' always the base class's InvokeCompletedEventArgs for this call.
        ''' </summary>
        Private Sub OngetRelayDelayOperationCompleted(ByVal arg As Object)
            ' Checks the event's backing field so the event args are only built when at least one
            ' handler is attached; with no subscribers the result is dropped.
            If (Not (Me.getRelayDelayCompletedEvent) Is Nothing) Then
                ' The cast cannot fail here because the base class always passes
                ' InvokeCompletedEventArgs to this callback.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are passed through unchanged, so a
                ' handler must check Error and Cancelled before it reads the result, which is only
                ' meaningful on success.
                RaiseEvent getRelayDelayCompleted(Me, New getRelayDelayCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://www.dalravik.com/BelsaNix.xsd", ResponseNamespace:="http://www.dalravik.com/BelsaNix.xsd", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function setRelayDelay(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As Long, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal relayID As RelayID, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sec As Integer) As <System.Xml.Serialization.XmlElementAttribute("status")> String
            ' Sends sessionID, relayID and sec in that order; the sec value goes out as an element
            ' named "sec", matching the element name the get operation returns.
            Dim results() As Object = Me.Invoke("setRelayDelay", New Object() {sessionID, relayID, sec})
            ' The reply's "status" element is returned as a string without any check here, so
            ' whether it reports success is left to the caller.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub setRelayDelayAsync(ByVal sessionID As Long, ByVal relayID As RelayID, ByVal sec As Integer)
            ' Same pattern as the other short overloads: a Nothing userState, with the result
            ' delivered only through setRelayDelayCompleted.
            Me.setRelayDelayAsync(sessionID, relayID, sec, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub setRelayDelayAsync(ByVal sessionID As Long, ByVal relayID As RelayID, ByVal sec As Integer, ByVal userState As Object)
            ' Lazily creates the shared callback for setRelayDelay; a call made while another is
            ' still pending reuses the same delegate.
            If (Me.setRelayDelayOperationCompleted Is Nothing) Then
                Me.setRelayDelayOperationCompleted = AddressOf Me.OnsetRelayDelayOperationCompleted
            End If
            ' The three values must stay in the order of setRelayDelay's parameters, since the
            ' serializer pairs array slots with parameters by position.
            Me.InvokeAsync("setRelayDelay", New Object() {sessionID, relayID, sec}, Me.setRelayDelayOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Converts the generic completion data into setRelayDelayCompletedEventArgs, which exposes
        ''' the returned status from the result array.
        ''' </summary>
        Private Sub OnsetRelayDelayOperationCompleted(ByVal arg As Object)
            ' No subscribers means the status string of a finished call is never seen by anyone.
            If (Not (Me.setRelayDelayCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent setRelayDelayCompleted(Me, New setRelayDelayCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://www.dalravik.com/BelsaNix.xsd", ResponseNamespace:="http://www.dalravik.com/BelsaNix.xsd", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getAutoInOut(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As Long) As <System.Xml.Serialization.XmlElementAttribute("auto-in-out-option")> AutoInOutOption
            ' Only the session is sent; the whole option comes back as the response's
            ' "auto-in-out-option" element.
            Dim results() As Object = Me.Invoke("getAutoInOut", New Object() {sessionID})
            ' The result is deserialized straight into an AutoInOutOption object, so the caller
            ' gets whatever structure the service filled in; a missing element would leave element
            ' 0 as Nothing.
            Return CType(results(0),AutoInOutOption)
        End Function
        
        '''<remarks/>
        Public Overloads Sub getAutoInOutAsync(ByVal sessionID As Long)
            ' Delegates to the stateful overload with no user state.
            Me.getAutoInOutAsync(sessionID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getAutoInOutAsync(ByVal sessionID As Long, ByVal userState As Object)
            ' The callback field is set on first use; afterwards every getAutoInOutAsync call
            ' shares it.
            If (Me.getAutoInOutOperationCompleted Is Nothing) Then
                Me.getAutoInOutOperationCompleted = AddressOf Me.OngetAutoInOutOperationCompleted
            End If
            ' Only sessionID goes in the array, matching the single input parameter of
            ' getAutoInOut.
            Me.InvokeAsync("getAutoInOut", New Object() {sessionID}, Me.getAutoInOutOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises getAutoInOutCompleted with the deserialized option inside its results when
        ''' someone is listening.
        ''' </summary>
        Private Sub OngetAutoInOutOperationCompleted(ByVal arg As Object)
            If (Not (Me.getAutoInOutCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getAutoInOutCompleted(Me, New getAutoInOutCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://www.dalravik.com/BelsaNix.xsd", ResponseNamespace:="http://www.dalravik.com/BelsaNix.xsd", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function setAutoInOut(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As Long, <System.Xml.Serialization.XmlElementAttribute("auto-in-out-option")> ByVal autoinoutoption As AutoInOutOption) As <System.Xml.Serialization.XmlElementAttribute("status")> String
            ' The option parameter carries its own element name, "auto-in-out-option", and no Form
            ' setting, so unlike sessionID it is not forced unqualified; renaming the parameter
            ' does not change what goes on the wire.
            Dim results() As Object = Me.Invoke("setAutoInOut", New Object() {sessionID, autoinoutoption})
            ' Returns the "status" text from the reply as is.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub setAutoInOutAsync(ByVal sessionID As Long, ByVal autoinoutoption As AutoInOutOption)
            ' No user state is attached, so handlers see UserState as Nothing.
            Me.setAutoInOutAsync(sessionID, autoinoutoption, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub setAutoInOutAsync(ByVal sessionID As Long, ByVal autoinoutoption As AutoInOutOption, ByVal userState As Object)
            ' Created once; set operations and get operations keep separate callback fields, so
            ' their completions never cross.
            If (Me.setAutoInOutOperationCompleted Is Nothing) Then
                Me.setAutoInOutOperationCompleted = AddressOf Me.OnsetAutoInOutOperationCompleted
            End If
            Me.InvokeAsync("setAutoInOut", New Object() {sessionID, autoinoutoption}, Me.setAutoInOutOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Fires setAutoInOutCompleted carrying the reply's status, or the error if the call
        ''' failed.
        ''' </summary>
        Private Sub OnsetAutoInOutOperationCompleted(ByVal arg As Object)
            If (Not (Me.setAutoInOutCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent setAutoInOutCompleted(Me, New setAutoInOutCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://www.dalravik.com/BelsaNix.xsd", ResponseNamespace:="http://www.dalravik.com/BelsaNix.xsd", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getLogUnauthorizedEvent(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As Long) As <System.Xml.Serialization.XmlElementAttribute("enable")> Boolean
            ' Asks only for the current flag; the reply element is named "enable".
            Dim results() As Object = Me.Invoke("getLogUnauthorizedEvent", New Object() {sessionID})
            ' The "enable" element is unboxed to Boolean; a reply of true gives True.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub getLogUnauthorizedEventAsync(ByVal sessionID As Long)
            ' Shorthand overload: no state object is carried to the completion event.
            Me.getLogUnauthorizedEventAsync(sessionID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getLogUnauthorizedEventAsync(ByVal sessionID As Long, ByVal userState As Object)
            ' Same lazy, one-time wiring of the completion callback.
            If (Me.getLogUnauthorizedEventOperationCompleted Is Nothing) Then
                Me.getLogUnauthorizedEventOperationCompleted = AddressOf Me.OngetLogUnauthorizedEventOperationCompleted
            End If
            Me.InvokeAsync("getLogUnauthorizedEvent", New Object() {sessionID}, Me.getLogUnauthorizedEventOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Handler for getLogUnauthorizedEvent; with no subscriber the returned flag is discarded.
        ''' </summary>
        Private Sub OngetLogUnauthorizedEventOperationCompleted(ByVal arg As Object)
            If (Not (Me.getLogUnauthorizedEventCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getLogUnauthorizedEventCompleted(Me, New getLogUnauthorizedEventCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://www.dalravik.com/BelsaNix.xsd", ResponseNamespace:="http://www.dalravik.com/BelsaNix.xsd", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function setLogUnauthorizedEvent(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As Long, ByVal enable As Boolean) As <System.Xml.Serialization.XmlElementAttribute("status")> String
            ' The enable argument has no element attribute, so its parameter name is used as the
            ' element name; renaming the parameter would change the request.
            Dim results() As Object = Me.Invoke("setLogUnauthorizedEvent", New Object() {sessionID, enable})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub setLogUnauthorizedEventAsync(ByVal sessionID As Long, ByVal enable As Boolean)
            ' Forwards with a Nothing userState.
            Me.setLogUnauthorizedEventAsync(sessionID, enable, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub setLogUnauthorizedEventAsync(ByVal sessionID As Long, ByVal enable As Boolean, ByVal userState As Object)
            ' Reuses the stored delegate after the first async call.
            If (Me.setLogUnauthorizedEventOperationCompleted Is Nothing) Then
                Me.setLogUnauthorizedEventOperationCompleted = AddressOf Me.OnsetLogUnauthorizedEventOperationCompleted
            End If
            Me.InvokeAsync("setLogUnauthorizedEvent", New Object() {sessionID, enable}, Me.setLogUnauthorizedEventOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Delivers the status of setLogUnauthorizedEvent through its completed event.
        ''' </summary>
        Private Sub OnsetLogUnauthorizedEventOperationCompleted(ByVal arg As Object)
            If (Not (Me.setLogUnauthorizedEventCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent setLogUnauthorizedEventCompleted(Me, New setLogUnauthorizedEventCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://www.dalravik.com/BelsaNix.xsd", ResponseNamespace:="http://www.dalravik.com/BelsaNix.xsd", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function setRelayOption(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As Long, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal relayID As RelayID, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal relayOpt As RelayOption) As <System.Xml.Serialization.XmlElementAttribute("status")> String
            ' relayOpt is sent as an element named after the parameter and unqualified, like
            ' sessionID and relayID; its contents are serialized from the RelayOption object's own
            ' XML mapping.
            Dim results() As Object = Me.Invoke("setRelayOption", New Object() {sessionID, relayID, relayOpt})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub setRelayOptionAsync(ByVal sessionID As Long, ByVal relayID As RelayID, ByVal relayOpt As RelayOption)
            ' Convenience overload without user state.
            Me.setRelayOptionAsync(sessionID, relayID, relayOpt, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub setRelayOptionAsync(ByVal sessionID As Long, ByVal relayID As RelayID, ByVal relayOpt As RelayOption, ByVal userState As Object)
            ' One callback per operation, created on first need.
            If (Me.setRelayOptionOperationCompleted Is Nothing) Then
                Me.setRelayOptionOperationCompleted = AddressOf Me.OnsetRelayOptionOperationCompleted
            End If
            Me.InvokeAsync("setRelayOption", New Object() {sessionID, relayID, relayOpt}, Me.setRelayOptionOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises setRelayOptionCompleted with the returned status.
        ''' </summary>
        Private Sub OnsetRelayOptionOperationCompleted(ByVal arg As Object)
            If (Not (Me.setRelayOptionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent setRelayOptionCompleted(Me, New setRelayOptionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://www.dalravik.com/BelsaNix.xsd", ResponseNamespace:="http://www.dalravik.com/BelsaNix.xsd", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub getRelayOption(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As Long, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal relayID As RelayID, ByRef relayOpt As RelayOption, <System.Xml.Serialization.XmlIgnoreAttribute()> ByRef relayOptSpecified As Boolean)
            ' Only sessionID and relayID are sent; relayOpt and relayOptSpecified are ByRef
            ' outputs, so whatever values the caller passes in are ignored and overwritten.
            Dim results() As Object = Me.Invoke("getRelayOption", New Object() {sessionID, relayID})
            ' Output values come back after any return value, in the order of the ByRef
            ' parameters; this Sub has no return value, so the option is element 0.
            relayOpt = CType(results(0),RelayOption)
            ' Element 1 tells whether the reply actually contained the option; when it is False,
            ' relayOpt holds no value from the service and should not be trusted. The flag carries
            ' XmlIgnore so it is never written as an element of its own.
            relayOptSpecified = CType(results(1),Boolean)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getRelayOptionAsync(ByVal sessionID As Long, ByVal relayID As RelayID)
            ' Forwards with no user state.
            Me.getRelayOptionAsync(sessionID, relayID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getRelayOptionAsync(ByVal sessionID As Long, ByVal relayID As RelayID, ByVal userState As Object)
            ' The completion delegate is built on first use and reused.
            If (Me.getRelayOptionOperationCompleted Is Nothing) Then
                Me.getRelayOptionOperationCompleted = AddressOf Me.OngetRelayOptionOperationCompleted
            End If
            ' The async form sends the same two inputs; both outputs arrive together in the
            ' results array of the completed event.
            Me.InvokeAsync("getRelayOption", New Object() {sessionID, relayID}, Me.getRelayOptionOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises getRelayOptionCompleted; its args wrap the same two-element results array that
        ''' the blocking call unpacks.
        ''' </summary>
        Private Sub OngetRelayOptionOperationCompleted(ByVal arg As Object)
            If (Not (Me.getRelayOptionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getRelayOptionCompleted(Me, New getRelayOptionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://www.dalravik.com/BelsaNix.xsd", ResponseNamespace:="http://www.dalravik.com/BelsaNix.xsd", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function setSNTP(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As Long, ByVal enable As Boolean) As <System.Xml.Serialization.XmlElementAttribute("status")> String
            ' Same shape as setLogUnauthorizedEvent: sessionID plus an enable flag whose element
            ' name comes from the parameter name.
            Dim results() As Object = Me.Invoke("setSNTP", New Object() {sessionID, enable})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub setSNTPAsync(ByVal sessionID As Long, ByVal enable As Boolean)
            ' No user state is attached to this call.
            Me.setSNTPAsync(sessionID, enable, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub setSNTPAsync(ByVal sessionID As Long, ByVal enable As Boolean, ByVal userState As Object)
            ' The callback field is filled once and then shared by every setSNTPAsync call.
            If (Me.setSNTPOperationCompleted Is Nothing) Then
                Me.setSNTPOperationCompleted = AddressOf Me.OnsetSNTPOperationCompleted
            End If
            Me.InvokeAsync("setSNTP", New Object() {sessionID, enable}, Me.setSNTPOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Passes the setSNTP status or error on to subscribers.
        ''' </summary>
        Private Sub OnsetSNTPOperationCompleted(ByVal arg As Object)
            If (Not (Me.setSNTPCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent setSNTPCompleted(Me, New setSNTPCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://www.dalravik.com/BelsaNix.xsd", ResponseNamespace:="http://www.dalravik.com/BelsaNix.xsd", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub getSNTP(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As Long, ByRef enable As Boolean, <System.Xml.Serialization.XmlIgnoreAttribute()> ByRef enableSpecified As Boolean)
            ' The flag comes back as a ByRef output instead of a return value, paired with a
            ' Specified flag.
            Dim results() As Object = Me.Invoke("getSNTP", New Object() {sessionID})
            ' Element 0 is the enable flag; if the reply left it out, it stays at the Boolean
            ' default, False.
            enable = CType(results(0),Boolean)
            ' Element 1 separates "the reply said False" from "the reply gave no flag", which the
            ' bare Boolean cannot show.
            enableSpecified = CType(results(1),Boolean)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getSNTPAsync(ByVal sessionID As Long)
            ' Forwards with no state object.
            Me.getSNTPAsync(sessionID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getSNTPAsync(ByVal sessionID As Long, ByVal userState As Object)
            ' Lazily wires the completion callback, as for the other operations.
            If (Me.getSNTPOperationCompleted Is Nothing) Then
                Me.getSNTPOperationCompleted = AddressOf Me.OngetSNTPOperationCompleted
            End If
            Me.InvokeAsync("getSNTP", New Object() {sessionID}, Me.getSNTPOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises getSNTPCompleted with both outputs inside its results.
        ''' </summary>
        Private Sub OngetSNTPOperationCompleted(ByVal arg As Object)
            If (Not (Me.getSNTPCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getSNTPCompleted(Me, New getSNTPCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://www.dalravik.com/BelsaNix.xsd", ResponseNamespace:="http://www.dalravik.com/BelsaNix.xsd", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function setSNTPServer(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As Long, ByVal serveraddr As String) As <System.Xml.Serialization.XmlElementAttribute("status")> String
            ' serveraddr is sent as given, with no checking of its format; an empty or Nothing
            ' string is passed through to the serializer.
            Dim results() As Object = Me.Invoke("setSNTPServer", New Object() {sessionID, serveraddr})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub setSNTPServerAsync(ByVal sessionID As Long, ByVal serveraddr As String)
            ' Convenience overload without user state.
            Me.setSNTPServerAsync(sessionID, serveraddr, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub setSNTPServerAsync(ByVal sessionID As Long, ByVal serveraddr As String, ByVal userState As Object)
            ' Uses a delegate created only once for this operation.
            If (Me.setSNTPServerOperationCompleted Is Nothing) Then
                Me.setSNTPServerOperationCompleted = AddressOf Me.OnsetSNTPServerOperationCompleted
            End If
            Me.InvokeAsync("setSNTPServer", New Object() {sessionID, serveraddr}, Me.setSNTPServerOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Passes the status of setSNTPServer on to subscribers.
        ''' </summary>
        Private Sub OnsetSNTPServerOperationCompleted(ByVal arg As Object)
            If (Not (Me.setSNTPServerCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent setSNTPServerCompleted(Me, New setSNTPServerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://www.dalravik.com/BelsaNix.xsd", ResponseNamespace:="http://www.dalravik.com/BelsaNix.xsd", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getSNTPServer(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As Long) As <System.Xml.Serialization.XmlElementAttribute("serveraddr")> String
            ' Returns the server address from the reply's "serveraddr" element, the same element
            ' name the set call sends.
            Dim results() As Object = Me.Invoke("getSNTPServer", New Object() {sessionID})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub getSNTPServerAsync(ByVal sessionID As Long)
            ' Forwards with a Nothing userState.
            Me.getSNTPServerAsync(sessionID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getSNTPServerAsync(ByVal sessionID As Long, ByVal userState As Object)
            ' Creates the callback on the first async request only.
            If (Me.getSNTPServerOperationCompleted Is Nothing) Then
                Me.getSNTPServerOperationCompleted = AddressOf Me.OngetSNTPServerOperationCompleted
            End If
            Me.InvokeAsync("getSNTPServer", New Object() {sessionID}, Me.getSNTPServerOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises getSNTPServerCompleted with the returned address, or with the error.
        ''' </summary>
        Private Sub OngetSNTPServerOperationCompleted(ByVal arg As Object)
            If (Not (Me.getSNTPServerCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getSNTPServerCompleted(Me, New getSNTPServerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://www.dalravik.com/BelsaNix.xsd", ResponseNamespace:="http://www.dalravik.com/BelsaNix.xsd", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub getTerminalDateTime(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As Long, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true)> ByRef terminalDate As System.Nullable(Of Date), <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true), System.Xml.Serialization.XmlIgnoreAttribute()> ByRef terminalDateSpecified As Boolean)
            ' Both outputs are ByRef and only sessionID is sent. The date element allows xsi:nil,
            ' so the reply can state an explicit null apart from leaving the element out.
            Dim results() As Object = Me.Invoke("getTerminalDateTime", New Object() {sessionID})
            ' An explicit nil becomes Nothing in the Nullable; when the element is missing,
            ' terminalDate also holds no value, and only the Specified flag tells the two cases
            ' apart.
            terminalDate = CType(results(0),System.Nullable(Of Date))
            ' terminalDateSpecified is True only when the reply included the date element, nil or
            ' not; XmlIgnore keeps it from being mapped as an element despite its element
            ' attribute.
            terminalDateSpecified = CType(results(1),Boolean)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getTerminalDateTimeAsync(ByVal sessionID As Long)
            ' No user state is attached to this call.
            Me.getTerminalDateTimeAsync(sessionID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getTerminalDateTimeAsync(ByVal sessionID As Long, ByVal userState As Object)
            ' The completion delegate is created once and stored for reuse.
            If (Me.getTerminalDateTimeOperationCompleted Is Nothing) Then
                Me.getTerminalDateTimeOperationCompleted = AddressOf Me.OngetTerminalDateTimeOperationCompleted
            End If
            Me.InvokeAsync("getTerminalDateTime", New Object() {sessionID}, Me.getTerminalDateTimeOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises getTerminalDateTimeCompleted when handlers exist; its results hold the nullable
        ''' date followed by the Specified flag, in the same order as the blocking call.
        ''' </summary>
        Private Sub OngetTerminalDateTimeOperationCompleted(ByVal arg As Object)
            If (Not (Me.getTerminalDateTimeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getTerminalDateTimeCompleted(Me, New getTerminalDateTimeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
