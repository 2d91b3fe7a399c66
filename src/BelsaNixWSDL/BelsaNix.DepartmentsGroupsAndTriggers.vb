' Forms a SOAP client for department, group, trigger, door and relay operations, built on the
' framework's SoapHttpClientProtocol. Each operation has three parts that work together. A
' blocking function passes the operation name and an ordered argument array to Invoke and casts
' the first result. Two async overloads start the same call through InvokeAsync with a lazily
' cached completion delegate. A private handler turns the framework's completion data into the
' operation's own event arguments and raises its Completed event. Every call takes the session
' identifier first, so a session must already exist before any of these operations are used.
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
        ''' Sends the session identifier and the department, wrapped in an element named after the
        ''' operation, and reads back the server's departmentID element as an Integer. Because the
        ''' department parameter allows nil, passing Nothing still sends an explicit nil element
        ''' rather than leaving the element out.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://www.hectrix.com/BelsaNix.xsd", ResponseNamespace:="http://www.hectrix.com/BelsaNix.xsd", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function addDepartment(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As Long, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true)> ByVal department As Department) As <System.Xml.Serialization.XmlElementAttribute("departmentID")> Integer
            ' The array order must match the parameter order of this method, because Invoke maps
            ' the values onto the parameters of the calling method by position; swapping them
            ' would serialize each value under the wrong element.
            Dim results() As Object = Me.Invoke("addDepartment", New Object() {sessionID, department})
            ' The reply's single return element arrives as results(0); if it is Nothing, CType to
            ' Integer yields 0 rather than failing.
            Return CType(results(0),Integer)
        End Function
        
        ''' <summary>
        ''' Convenience overload: supplies Nothing as the user state, so any completion handler sees
        ''' Nothing in UserState and cannot tell overlapping calls of this overload apart.
        ''' </summary>
        Public Overloads Sub addDepartmentAsync(ByVal sessionID As Long, ByVal department As Department)
            Me.addDepartmentAsync(sessionID, department, Nothing)
        End Sub
        
        ''' <summary>
        ''' Event-based async form: returns at once, and the outcome (result, error or cancellation)
        ''' arrives only through the addDepartmentCompleted event, never as a thrown exception here.
        ''' </summary>
        Public Overloads Sub addDepartmentAsync(ByVal sessionID As Long, ByVal department As Department, ByVal userState As Object)
            ' The completion delegate is created on the first async call and kept in the field, so
            ' every later addDepartment call reuses the same delegate instead of allocating a new
            ' one.
            If (Me.addDepartmentOperationCompleted Is Nothing) Then
                Me.addDepartmentOperationCompleted = AddressOf Me.OnaddDepartmentOperationCompleted
            End If
            ' The operation name and argument order must be the same as in the blocking
            ' addDepartment, because the framework uses the attributes of that method to serialize
            ' this request.
            Me.InvokeAsync("addDepartment", New Object() {sessionID, department}, Me.addDepartmentOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when the framework reports that an addDepartment call has finished; arg is the
        ''' framework's completion object.
        ''' </summary>
        Private Sub OnaddDepartmentOperationCompleted(ByVal arg As Object)
            ' addDepartmentCompletedEvent is the backing delegate that Visual Basic creates for
            ' the event; checking it first skips the cast and the allocation of event arguments
            ' when nobody has subscribed, so the result is then simply dropped.
            If (Not (Me.addDepartmentCompletedEvent) Is Nothing) Then
                ' The framework passes an InvokeCompletedEventArgs typed as Object; the cast fails
                ' if any other object arrives.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The raw Results array, any Error, the Cancelled flag and the caller's UserState
                ' are passed on unchanged, leaving it to the event arguments class to pick the
                ' departmentID out of Results.
                RaiseEvent addDepartmentCompleted(Me, New addDepartmentCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Replaces the department with the given departmentID with the supplied data and returns
        ''' the server's status text. The ID is sent as a separate element next to the department
        ''' body, so the service matches on that element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://www.hectrix.com/BelsaNix.xsd", ResponseNamespace:="http://www.hectrix.com/BelsaNix.xsd", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function updateDepartment(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As Long, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal departmentID As Integer, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true)> ByVal department As Department) As <System.Xml.Serialization.XmlElementAttribute("status")> String
            ' Three values in this fixed order: session, target ID, new department data.
            Dim results() As Object = Me.Invoke("updateDepartment", New Object() {sessionID, departmentID, department})
            ' A missing status element gives Nothing here, since casting Nothing to String keeps
            ' it Nothing.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as the user state; see the four-argument overload for how
        ''' completion is delivered.
        ''' </summary>
        Public Overloads Sub updateDepartmentAsync(ByVal sessionID As Long, ByVal departmentID As Integer, ByVal department As Department)
            Me.updateDepartmentAsync(sessionID, departmentID, department, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts updateDepartment without blocking; the status string is delivered only through
        ''' updateDepartmentCompleted.
        ''' </summary>
        Public Overloads Sub updateDepartmentAsync(ByVal sessionID As Long, ByVal departmentID As Integer, ByVal department As Department, ByVal userState As Object)
            ' Lazily creates and caches the delegate, following the same rule as the other async
            ' operations.
            If (Me.updateDepartmentOperationCompleted Is Nothing) Then
                Me.updateDepartmentOperationCompleted = AddressOf Me.OnupdateDepartmentOperationCompleted
            End If
            ' The argument array mirrors the blocking updateDepartment exactly, so both paths send
            ' the same request body.
            Me.InvokeAsync("updateDepartment", New Object() {sessionID, departmentID, department}, Me.updateDepartmentOperationCompleted, userState)
        End Sub
        
        Private Sub OnupdateDepartmentOperationCompleted(ByVal arg As Object)
            ' When no handler is attached to updateDepartmentCompleted, the completed result is
            ' discarded.
            If (Not (Me.updateDepartmentCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the framework's completion data in the operation's own event arguments
                ' before raising the event.
                RaiseEvent updateDepartmentCompleted(Me, New updateDepartmentCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Fetches departments as an array read from a departments element holding department
        ''' items. departmentID is an optional filter. Under the serializer's Specified naming
        ''' convention, departmentIDSpecified decides whether the departmentID element is written at
        ''' all, and XmlIgnore keeps the flag itself out of the message. For example, (5, True)
        ''' sends 5, while (5, False) omits the element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://www.hectrix.com/BelsaNix.xsd", ResponseNamespace:="http://www.hectrix.com/BelsaNix.xsd", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getDepartments(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As Long, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true)>  _
                ByVal departmentID As System.Nullable(Of Integer), <System.Xml.Serialization.XmlIgnoreAttribute(),  _
                    System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true)> ByVal departmentIDSpecified As Boolean) As <System.Xml.Serialization.XmlArrayItemAttribute("department", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified),  _
            System.Xml.Serialization.XmlArrayAttribute("departments")> Department()
            ' All three values go to Invoke in parameter order, including the flag, because the
            ' serializer needs it to decide whether departmentID is emitted even though the flag
            ' is never written.
            Dim results() As Object = Me.Invoke("getDepartments", New Object() {sessionID, departmentID, departmentIDSpecified})
            ' Casts the deserialized array of department items to Department().
            Return CType(results(0),Department())
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as the user state; the caller must still set the Specified flag to
        ''' control filtering.
        ''' </summary>
        Public Overloads Sub getDepartmentsAsync(ByVal sessionID As Long, ByVal departmentID As System.Nullable(Of Integer), ByVal departmentIDSpecified As Boolean)
            Me.getDepartmentsAsync(sessionID, departmentID, departmentIDSpecified, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts getDepartments asynchronously; the array is delivered through
        ''' getDepartmentsCompleted.
        ''' </summary>
        Public Overloads Sub getDepartmentsAsync(ByVal sessionID As Long, ByVal departmentID As System.Nullable(Of Integer), ByVal departmentIDSpecified As Boolean, ByVal userState As Object)
            ' The delegate is cached on first use and reused for every later getDepartments call.
            If (Me.getDepartmentsOperationCompleted Is Nothing) Then
                Me.getDepartmentsOperationCompleted = AddressOf Me.OngetDepartmentsOperationCompleted
            End If
            ' The flag is passed along here as well, so the async path filters exactly as the
            ' blocking path does.
            Me.InvokeAsync("getDepartments", New Object() {sessionID, departmentID, departmentIDSpecified}, Me.getDepartmentsOperationCompleted, userState)
        End Sub
        
        Private Sub OngetDepartmentsOperationCompleted(ByVal arg As Object)
            ' Skips all work when there are no subscribers to getDepartmentsCompleted.
            If (Not (Me.getDepartmentsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results still holds the untyped array at this point; the event arguments class
                ' exposes it to handlers.
                RaiseEvent getDepartmentsCompleted(Me, New getDepartmentsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Deletes the department with the given departmentID and returns the server's status text;
        ''' the ID is a plain Integer and cannot be nil.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://www.hectrix.com/BelsaNix.xsd", ResponseNamespace:="http://www.hectrix.com/BelsaNix.xsd", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function deleteDepartment(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As Long, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal departmentID As Integer) As <System.Xml.Serialization.XmlElementAttribute("status")> String
            ' Sends the session first and the target ID second, matching the declared parameters.
            Dim results() As Object = Me.Invoke("deleteDepartment", New Object() {sessionID, departmentID})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as the user state.
        ''' </summary>
        Public Overloads Sub deleteDepartmentAsync(ByVal sessionID As Long, ByVal departmentID As Integer)
            Me.deleteDepartmentAsync(sessionID, departmentID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts deleteDepartment asynchronously; failures surface in the completion event's
        ''' Error, not as exceptions from this call.
        ''' </summary>
        Public Overloads Sub deleteDepartmentAsync(ByVal sessionID As Long, ByVal departmentID As Integer, ByVal userState As Object)
            ' Caches the completion delegate on the first async delete.
            If (Me.deleteDepartmentOperationCompleted Is Nothing) Then
                Me.deleteDepartmentOperationCompleted = AddressOf Me.OndeleteDepartmentOperationCompleted
            End If
            ' Same operation name and argument order as the blocking deleteDepartment.
            Me.InvokeAsync("deleteDepartment", New Object() {sessionID, departmentID}, Me.deleteDepartmentOperationCompleted, userState)
        End Sub
        
        Private Sub OndeleteDepartmentOperationCompleted(ByVal arg As Object)
            ' Nothing is raised when no one listens for deleteDepartmentCompleted.
            If (Not (Me.deleteDepartmentCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Hands the status result and the completion state to the delete event's
                ' arguments.
                RaiseEvent deleteDepartmentCompleted(Me, New deleteDepartmentCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Creates a group from the supplied Group and returns its new groupID as an Integer. A nil
        ''' group is sent as an explicit nil element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://www.hectrix.com/BelsaNix.xsd", ResponseNamespace:="http://www.hectrix.com/BelsaNix.xsd", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function addGroup(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As Long, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true)> ByVal group As Group) As <System.Xml.Serialization.XmlElementAttribute("groupID")> Integer
            ' Session first, then the group body, in the declared parameter order.
            Dim results() As Object = Me.Invoke("addGroup", New Object() {sessionID, group})
            ' A missing groupID would come back as 0 through CType, so 0 cannot be told apart from
            ' an absent ID.
            Return CType(results(0),Integer)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as the user state.
        ''' </summary>
        Public Overloads Sub addGroupAsync(ByVal sessionID As Long, ByVal group As Group)
            Me.addGroupAsync(sessionID, group, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts addGroup asynchronously; the new ID reaches handlers through addGroupCompleted.
        ''' </summary>
        Public Overloads Sub addGroupAsync(ByVal sessionID As Long, ByVal group As Group, ByVal userState As Object)
            ' The delegate is created on the first call and shared by all later addGroup calls.
            If (Me.addGroupOperationCompleted Is Nothing) Then
                Me.addGroupOperationCompleted = AddressOf Me.OnaddGroupOperationCompleted
            End If
            ' Matches the blocking addGroup argument list exactly.
            Me.InvokeAsync("addGroup", New Object() {sessionID, group}, Me.addGroupOperationCompleted, userState)
        End Sub
        
        Private Sub OnaddGroupOperationCompleted(ByVal arg As Object)
            ' Returns without building event arguments when addGroupCompleted has no subscribers.
            If (Not (Me.addGroupCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes the untyped results on so that the event arguments can expose the
                ' groupID.
                RaiseEvent addGroupCompleted(Me, New addGroupCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Fetches groups matching a criteria object and reads them from a groups array of group
        ''' items. The criteria parameter allows nil, so passing Nothing sends an explicit nil
        ''' element and leaves any default filtering to the server.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://www.hectrix.com/BelsaNix.xsd", ResponseNamespace:="http://www.hectrix.com/BelsaNix.xsd", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getGroups(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As Long, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true)> ByVal getGroupsCriteria As getGroupsCriteria) As <System.Xml.Serialization.XmlArrayAttribute("groups"),  _
            System.Xml.Serialization.XmlArrayItemAttribute("group", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> Group()
            ' The criteria object is serialized as a single element next to the session
            ' identifier.
            Dim results() As Object = Me.Invoke("getGroups", New Object() {sessionID, getGroupsCriteria})
            ' Casts the deserialized group items to Group().
            Return CType(results(0),Group())
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as the user state.
        ''' </summary>
        Public Overloads Sub getGroupsAsync(ByVal sessionID As Long, ByVal getGroupsCriteria As getGroupsCriteria)
            Me.getGroupsAsync(sessionID, getGroupsCriteria, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts getGroups asynchronously; the array is delivered through getGroupsCompleted.
        ''' </summary>
        Public Overloads Sub getGroupsAsync(ByVal sessionID As Long, ByVal getGroupsCriteria As getGroupsCriteria, ByVal userState As Object)
            ' Lazily caches the completion delegate for getGroups.
            If (Me.getGroupsOperationCompleted Is Nothing) Then
                Me.getGroupsOperationCompleted = AddressOf Me.OngetGroupsOperationCompleted
            End If
            ' Same name and arguments as the blocking getGroups, so both paths send an identical
            ' request.
            Me.InvokeAsync("getGroups", New Object() {sessionID, getGroupsCriteria}, Me.getGroupsOperationCompleted, userState)
        End Sub
        
        Private Sub OngetGroupsOperationCompleted(ByVal arg As Object)
            ' Without a subscriber the fetched groups are discarded.
            If (Not (Me.getGroupsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises the event with the framework's completion data unchanged.
                RaiseEvent getGroupsCompleted(Me, New getGroupsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Replaces the group with the given groupID with the supplied Group and returns status
        ''' text. As with departments, the target ID travels as its own element next to the body.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://www.hectrix.com/BelsaNix.xsd", ResponseNamespace:="http://www.hectrix.com/BelsaNix.xsd", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function updateGroup(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As Long, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal groupID As Integer, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true)> ByVal group As Group) As <System.Xml.Serialization.XmlElementAttribute("status")> String
            ' Order is session, target ID, then new group data.
            Dim results() As Object = Me.Invoke("updateGroup", New Object() {sessionID, groupID, group})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as the user state.
        ''' </summary>
        Public Overloads Sub updateGroupAsync(ByVal sessionID As Long, ByVal groupID As Integer, ByVal group As Group)
            Me.updateGroupAsync(sessionID, groupID, group, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts updateGroup asynchronously; the status reaches handlers through
        ''' updateGroupCompleted.
        ''' </summary>
        Public Overloads Sub updateGroupAsync(ByVal sessionID As Long, ByVal groupID As Integer, ByVal group As Group, ByVal userState As Object)
            ' The completion delegate is created once and reused.
            If (Me.updateGroupOperationCompleted Is Nothing) Then
                Me.updateGroupOperationCompleted = AddressOf Me.OnupdateGroupOperationCompleted
            End If
            ' Argument array identical to the blocking updateGroup.
            Me.InvokeAsync("updateGroup", New Object() {sessionID, groupID, group}, Me.updateGroupOperationCompleted, userState)
        End Sub
        
        Private Sub OnupdateGroupOperationCompleted(ByVal arg As Object)
            ' Skips event creation when no handler is attached.
            If (Not (Me.updateGroupCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises updateGroupCompleted with the framework's results, error, cancellation
                ' flag and user state.
                RaiseEvent updateGroupCompleted(Me, New updateGroupCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Deletes the group with the given groupID and returns status text.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://www.hectrix.com/BelsaNix.xsd", ResponseNamespace:="http://www.hectrix.com/BelsaNix.xsd", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function deleteGroup(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As Long, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal groupID As Integer) As <System.Xml.Serialization.XmlElementAttribute("status")> String
            ' Session first, then the Integer group ID.
            Dim results() As Object = Me.Invoke("deleteGroup", New Object() {sessionID, groupID})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as the user state.
        ''' </summary>
        Public Overloads Sub deleteGroupAsync(ByVal sessionID As Long, ByVal groupID As Integer)
            Me.deleteGroupAsync(sessionID, groupID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts deleteGroup asynchronously; errors arrive in the event's Error rather than being
        ''' thrown.
        ''' </summary>
        Public Overloads Sub deleteGroupAsync(ByVal sessionID As Long, ByVal groupID As Integer, ByVal userState As Object)
            ' Caches the delegate on the first async delete.
            If (Me.deleteGroupOperationCompleted Is Nothing) Then
                Me.deleteGroupOperationCompleted = AddressOf Me.OndeleteGroupOperationCompleted
            End If
            ' Same argument list as the blocking deleteGroup.
            Me.InvokeAsync("deleteGroup", New Object() {sessionID, groupID}, Me.deleteGroupOperationCompleted, userState)
        End Sub
        
        Private Sub OndeleteGroupOperationCompleted(ByVal arg As Object)
            ' Without a listener the status is dropped.
            If (Not (Me.deleteGroupCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Hands the completion data to the deleteGroup event's arguments.
                RaiseEvent deleteGroupCompleted(Me, New deleteGroupCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Fetches triggers matching a criteria object and reads them from a triggers array of
        ''' trigger items. A Nothing criteria object is sent as an explicit nil element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://www.hectrix.com/BelsaNix.xsd", ResponseNamespace:="http://www.hectrix.com/BelsaNix.xsd", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getTriggers(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As Long, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true)> ByVal getTriggersCriteria As getTriggersCriteria) As <System.Xml.Serialization.XmlArrayItemAttribute("trigger", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified),  _
            System.Xml.Serialization.XmlArrayAttribute("triggers")> Trigger()
            ' Criteria object and session identifier go out as two wrapped child elements.
            Dim results() As Object = Me.Invoke("getTriggers", New Object() {sessionID, getTriggersCriteria})
            ' Casts the deserialized trigger items to Trigger().
            Return CType(results(0),Trigger())
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as the user state.
        ''' </summary>
        Public Overloads Sub getTriggersAsync(ByVal sessionID As Long, ByVal getTriggersCriteria As getTriggersCriteria)
            Me.getTriggersAsync(sessionID, getTriggersCriteria, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts getTriggers asynchronously; the array is delivered through getTriggersCompleted.
        ''' </summary>
        Public Overloads Sub getTriggersAsync(ByVal sessionID As Long, ByVal getTriggersCriteria As getTriggersCriteria, ByVal userState As Object)
            ' Lazily caches the getTriggers completion delegate.
            If (Me.getTriggersOperationCompleted Is Nothing) Then
                Me.getTriggersOperationCompleted = AddressOf Me.OngetTriggersOperationCompleted
            End If
            ' Mirrors the blocking getTriggers request.
            Me.InvokeAsync("getTriggers", New Object() {sessionID, getTriggersCriteria}, Me.getTriggersOperationCompleted, userState)
        End Sub
        
        Private Sub OngetTriggersOperationCompleted(ByVal arg As Object)
            ' Nothing is raised without a subscriber.
            If (Not (Me.getTriggersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes the untyped array on in Results for the event arguments to expose.
                RaiseEvent getTriggersCompleted(Me, New getTriggersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends a whole Trigger and returns status text. Unlike updateDepartment and updateGroup
        ''' there is no separate ID parameter, so the server can only tell which trigger to change
        ''' from the Trigger object's own content.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://www.hectrix.com/BelsaNix.xsd", ResponseNamespace:="http://www.hectrix.com/BelsaNix.xsd", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function updateTrigger(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As Long, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true)> ByVal trigger As Trigger) As <System.Xml.Serialization.XmlElementAttribute("status")> String
            ' Only two values: session and the trigger body.
            Dim results() As Object = Me.Invoke("updateTrigger", New Object() {sessionID, trigger})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as the user state.
        ''' </summary>
        Public Overloads Sub updateTriggerAsync(ByVal sessionID As Long, ByVal trigger As Trigger)
            Me.updateTriggerAsync(sessionID, trigger, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts updateTrigger asynchronously; the status is delivered through
        ''' updateTriggerCompleted.
        ''' </summary>
        Public Overloads Sub updateTriggerAsync(ByVal sessionID As Long, ByVal trigger As Trigger, ByVal userState As Object)
            ' Caches the delegate on first use.
            If (Me.updateTriggerOperationCompleted Is Nothing) Then
                Me.updateTriggerOperationCompleted = AddressOf Me.OnupdateTriggerOperationCompleted
            End If
            ' Same argument list as the blocking updateTrigger.
            Me.InvokeAsync("updateTrigger", New Object() {sessionID, trigger}, Me.updateTriggerOperationCompleted, userState)
        End Sub
        
        Private Sub OnupdateTriggerOperationCompleted(ByVal arg As Object)
            ' Skips event creation when updateTriggerCompleted has no handlers.
            If (Not (Me.updateTriggerCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises the event with the framework's completion data unchanged.
                RaiseEvent updateTriggerCompleted(Me, New updateTriggerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Clears triggers selected by a triggerType enumeration value and returns status text. The
        ''' parameter is not nullable, so a value is always sent, and the serializer writes it as
        ''' the enumeration's XML name rather than a number.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://www.hectrix.com/BelsaNix.xsd", ResponseNamespace:="http://www.hectrix.com/BelsaNix.xsd", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function clearTrigger(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As Long, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal triggerType As triggerType) As <System.Xml.Serialization.XmlElementAttribute("status")> String
            ' Session first, then the enumeration value.
            Dim results() As Object = Me.Invoke("clearTrigger", New Object() {sessionID, triggerType})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as the user state.
        ''' </summary>
        Public Overloads Sub clearTriggerAsync(ByVal sessionID As Long, ByVal triggerType As triggerType)
            Me.clearTriggerAsync(sessionID, triggerType, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts clearTrigger asynchronously; the status arrives through clearTriggerCompleted.
        ''' </summary>
        Public Overloads Sub clearTriggerAsync(ByVal sessionID As Long, ByVal triggerType As triggerType, ByVal userState As Object)
            ' The completion delegate is created once and reused.
            If (Me.clearTriggerOperationCompleted Is Nothing) Then
                Me.clearTriggerOperationCompleted = AddressOf Me.OnclearTriggerOperationCompleted
            End If
            ' Mirrors the blocking clearTrigger request.
            Me.InvokeAsync("clearTrigger", New Object() {sessionID, triggerType}, Me.clearTriggerOperationCompleted, userState)
        End Sub
        
        Private Sub OnclearTriggerOperationCompleted(ByVal arg As Object)
            ' Without a listener the result is dropped.
            If (Not (Me.clearTriggerCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Hands the completion data to the clearTrigger event's arguments.
                RaiseEvent clearTriggerCompleted(Me, New clearTriggerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Asks the server to open the door with the given Integer doorID and returns status text;
        ''' the call blocks until the server replies.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://www.hectrix.com/BelsaNix.xsd", ResponseNamespace:="http://www.hectrix.com/BelsaNix.xsd", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function openDoor(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As Long, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal doorID As Integer) As <System.Xml.Serialization.XmlElementAttribute("status")> String
            ' Session first, then the door ID.
            Dim results() As Object = Me.Invoke("openDoor", New Object() {sessionID, doorID})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as the user state.
        ''' </summary>
        Public Overloads Sub openDoorAsync(ByVal sessionID As Long, ByVal doorID As Integer)
            Me.openDoorAsync(sessionID, doorID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts openDoor without blocking; the status arrives through openDoorCompleted.
        ''' </summary>
        Public Overloads Sub openDoorAsync(ByVal sessionID As Long, ByVal doorID As Integer, ByVal userState As Object)
            ' Caches the delegate on the first async openDoor.
            If (Me.openDoorOperationCompleted Is Nothing) Then
                Me.openDoorOperationCompleted = AddressOf Me.OnopenDoorOperationCompleted
            End If
            ' Same argument list as the blocking openDoor.
            Me.InvokeAsync("openDoor", New Object() {sessionID, doorID}, Me.openDoorOperationCompleted, userState)
        End Sub
        
        Private Sub OnopenDoorOperationCompleted(ByVal arg As Object)
            ' Nothing is raised when no handler is attached.
            If (Not (Me.openDoorCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises openDoorCompleted with the framework's results and completion state.
                RaiseEvent openDoorCompleted(Me, New openDoorCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Asks the server to open a relay identified by a RelayID value and returns status text.
        ''' The parameter is not nullable, so a value is always serialized.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://www.hectrix.com/BelsaNix.xsd", ResponseNamespace:="http://www.hectrix.com/BelsaNix.xsd", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function openRelay(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As Long, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal relayID As RelayID) As <System.Xml.Serialization.XmlElementAttribute("status")> String
            ' Session first, then the relay identifier.
            Dim results() As Object = Me.Invoke("openRelay", New Object() {sessionID, relayID})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as the user state.
        ''' </summary>
        Public Overloads Sub openRelayAsync(ByVal sessionID As Long, ByVal relayID As RelayID)
            Me.openRelayAsync(sessionID, relayID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts openRelay asynchronously; the status is delivered through openRelayCompleted.
        ''' </summary>
        Public Overloads Sub openRelayAsync(ByVal sessionID As Long, ByVal relayID As RelayID, ByVal userState As Object)
            ' The completion delegate is created on first use and shared afterward.
            If (Me.openRelayOperationCompleted Is Nothing) Then
                Me.openRelayOperationCompleted = AddressOf Me.OnopenRelayOperationCompleted
            End If
            ' Argument array identical to the blocking openRelay.
            Me.InvokeAsync("openRelay", New Object() {sessionID, relayID}, Me.openRelayOperationCompleted, userState)
        End Sub
        
        Private Sub OnopenRelayOperationCompleted(ByVal arg As Object)
            ' Skips all work when openRelayCompleted has no subscribers.
            If (Not (Me.openRelayCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes the framework's results, error, cancellation flag and user state to the
                ' openRelay event's arguments.
                RaiseEvent openRelayCompleted(Me, New openRelayCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
