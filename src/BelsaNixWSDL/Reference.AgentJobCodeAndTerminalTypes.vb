' Extends the partial SOAP client with three web methods and declares the XML-serialized data
' types used with the service: job codes that match a criteria object, a user count, and users
' fetched by offset and limit. Each method has a blocking form that passes its arguments to Invoke
' and casts the first result. It also has two async overloads that start InvokeAsync with a
' completion delegate, which is created on first use and cached in a field. That delegate wraps
' the completion data in a typed event-args object and raises the matching event only if a handler
' is attached. The data classes hold only properties; their XML attributes fix element names,
' nullability and namespace, and their Specified flags decide whether optional value-type elements
' are written.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace BelsaNixWSDL
    
    Partial Public Class BelsaNix
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Wrapped literal document style with an empty SOAPAction: the request is one element
        ''' named after the method, in the service namespace, and each argument becomes an
        ''' unqualified child element in parameter order.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://www.dalravik.com/BelsaNix.xsd", ResponseNamespace:="http://www.dalravik.com/BelsaNix.xsd", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getJobCodes(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As Long, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true)> ByVal getJobCodeCriteria As getJobCodeCriteria) As <System.Xml.Serialization.XmlArrayItemAttribute("jobcodes", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified), System.Xml.Serialization.XmlArrayAttribute("jobcodes", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true)> JobCode()
            ' Invoke serializes the objects in array order against the method's parameter list, so
            ' the order sessionID, criteria must match the signature. It blocks the calling thread
            ' until the response is parsed or an exception is thrown.
            Dim results() As Object = Me.Invoke("getJobCodes", New Object() {sessionID, getJobCodeCriteria})
            ' Index 0 holds the deserialized return value. When the reply carries a nil jobcodes
            ' wrapper this is Nothing, so callers should test for Nothing before iterating.
            Return CType(results(0),JobCode())
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing userState, so the completion args carry no token to tell this
        ''' call apart from other pending calls, and CancelAsync cannot target it by a distinct
        ''' object.
        ''' </summary>
        Public Overloads Sub getJobCodesAsync(ByVal sessionID As Long, ByVal getJobCodeCriteria As getJobCodeCriteria)
            Me.getJobCodesAsync(sessionID, getJobCodeCriteria, Nothing)
        End Sub
        
        ''' <summary>
        ''' The callback delegate is built once, on the first async call, and kept in a field, so
        ''' later calls reuse the same instance instead of allocating a new one each time.
        ''' </summary>
        Public Overloads Sub getJobCodesAsync(ByVal sessionID As Long, ByVal getJobCodeCriteria As getJobCodeCriteria, ByVal userState As Object)
            If (Me.getJobCodesOperationCompleted Is Nothing) Then
                Me.getJobCodesOperationCompleted = AddressOf Me.OngetJobCodesOperationCompleted
            End If
            ' InvokeAsync returns at once. The callback runs after the response arrives, and
            ' userState travels through unchanged into the completion args. The same userState
            ' object is how CancelAsync identifies this call.
            Me.InvokeAsync("getJobCodes", New Object() {sessionID, getJobCodeCriteria}, Me.getJobCodesOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives the InvokeCompletedEventArgs built by the base class. If nothing has subscribed
        ''' to getJobCodesCompleted, the results, including any Error, are dropped without notice.
        ''' </summary>
        Private Sub OngetJobCodesOperationCompleted(ByVal arg As Object)
            ' getJobCodesCompletedEvent is the backing delegate that Visual Basic creates for the
            ' event. It is Nothing while no handler is attached, which skips building the event
            ' args.
            If (Not (Me.getJobCodesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are copied as they are, so a handler can
                ' tell a failed or cancelled call from a successful one before it touches the
                ' results.
                RaiseEvent getJobCodesCompleted(Me, New getJobCodesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same wrapped literal binding as getJobCodes. Only the session identifier is sent.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://www.dalravik.com/BelsaNix.xsd", ResponseNamespace:="http://www.dalravik.com/BelsaNix.xsd", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getUserCount(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As Long) As <System.Xml.Serialization.XmlElementAttribute("user-count", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> Integer
            ' One-element argument array, matching the single sessionID parameter.
            Dim results() As Object = Me.Invoke("getUserCount", New Object() {sessionID})
            ' CType from Object to Integer goes through the Visual Basic conversion helpers. A
            ' Nothing result therefore becomes 0 instead of throwing, so a count of 0 can also
            ' mean an empty value.
            Return CType(results(0),Integer)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing userState. See the note on the job-code overload about
        ''' cancelling calls that have no token.
        ''' </summary>
        Public Overloads Sub getUserCountAsync(ByVal sessionID As Long)
            Me.getUserCountAsync(sessionID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Caches the completion delegate on first use, just as the job-code path does.
        ''' </summary>
        Public Overloads Sub getUserCountAsync(ByVal sessionID As Long, ByVal userState As Object)
            If (Me.getUserCountOperationCompleted Is Nothing) Then
                Me.getUserCountOperationCompleted = AddressOf Me.OngetUserCountOperationCompleted
            End If
            ' Starts the call without blocking. The result arrives through
            ' OngetUserCountOperationCompleted.
            Me.InvokeAsync("getUserCount", New Object() {sessionID}, Me.getUserCountOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises getUserCountCompleted only when a handler exists. Without one, the outcome is
        ''' discarded.
        ''' </summary>
        Private Sub OngetUserCountOperationCompleted(ByVal arg As Object)
            If (Not (Me.getUserCountCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The count stays inside Results until the event args object reads it out. Error
                ' and Cancelled are passed through for the handler to check.
                RaiseEvent getUserCountCompleted(Me, New getUserCountCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same wrapped literal binding. Three arguments are serialized as unqualified child
        ''' elements in the order sessionID, offset, limit.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://www.dalravik.com/BelsaNix.xsd", ResponseNamespace:="http://www.dalravik.com/BelsaNix.xsd", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getUserBatch(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal sessionID As Long, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal offset As Integer, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal limit As Integer) As <System.Xml.Serialization.XmlArrayAttribute("users"), System.Xml.Serialization.XmlArrayItemAttribute("user", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> User()
            ' The array order must match the parameter list. Swapping offset and limit here would
            ' send each value under the other's element name.
            Dim results() As Object = Me.Invoke("getUserBatch", New Object() {sessionID, offset, limit})
            ' The cast yields Nothing when the reply holds no array, so paging loops should handle
            ' Nothing as well as a short or empty batch.
            Return CType(results(0),User())
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing userState, so this batch cannot be cancelled by a distinct
        ''' token.
        ''' </summary>
        Public Overloads Sub getUserBatchAsync(ByVal sessionID As Long, ByVal offset As Integer, ByVal limit As Integer)
            Me.getUserBatchAsync(sessionID, offset, limit, Nothing)
        End Sub
        
        ''' <summary>
        ''' Passing a separate userState object for each page lets completion handlers and
        ''' CancelAsync tell concurrent batch requests apart.
        ''' </summary>
        Public Overloads Sub getUserBatchAsync(ByVal sessionID As Long, ByVal offset As Integer, ByVal limit As Integer, ByVal userState As Object)
            If (Me.getUserBatchOperationCompleted Is Nothing) Then
                Me.getUserBatchOperationCompleted = AddressOf Me.OngetUserBatchOperationCompleted
            End If
            ' The arguments are packed in the same order as the blocking getUserBatch.
            Me.InvokeAsync("getUserBatch", New Object() {sessionID, offset, limit}, Me.getUserBatchOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Turns the base completion args into getUserBatchCompletedEventArgs and raises the event
        ''' only if a handler is attached.
        ''' </summary>
        Private Sub OngetUserBatchOperationCompleted(ByVal arg As Object)
            If (Not (Me.getUserBatchCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are passed on unchanged.
                RaiseEvent getUserBatchCompleted(Me, New getUserBatchCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows the base method so it is visible on this type, then forwards directly. The base
        ''' class finds the pending call by the userState object given to an Async overload, so only
        ''' calls started with a distinct object can be singled out.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' Nothing is screened out before parsing, so a missing URL returns False instead of
            ' reaching the Uri constructor.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' The Uri constructor throws UriFormatException for a relative or malformed string, so
            ' such input raises an exception rather than returning False.
            Dim wsUri As System.Uri = New System.Uri(url)
            ' Both tests must hold. A port below 1024, or any host name other than localhost,
            ' falls through to False.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
        
    End Class
    
    ''' <summary>
    ''' Describes one agent endpoint: port and ip address, three timestamps each with a Specified
    ''' flag, two Boolean status values and a link string. Only the dates are optional on the wire,
    ''' and every other value-type member is always written.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.233"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.dalravik.com/BelsaNix.xsd")>  _
    Public Class Agent
        
        ''' <summary>
        ''' Integer with no Specified flag, so it is always serialized. A port that was never set
        ''' goes out as 0.
        ''' </summary>
        Private portField As Integer
        
        Private ipField As String
        
        ''' <summary>
        ''' Written only when registrationTimeFieldSpecified is True. If the element is absent on
        ''' read, the value stays Date.MinValue.
        ''' </summary>
        Private registrationTimeField As Date
        
        ''' <summary>
        ''' The serializer matches this flag to registrationTime by the name pattern property plus
        ''' Specified. It is set to True when the element is present on read, and it must be set to
        ''' True by hand before writing, or the date is silently left out.
        ''' </summary>
        Private registrationTimeFieldSpecified As Boolean
        
        Private lastUpdateField As Date
        
        Private lastUpdateFieldSpecified As Boolean
        
        Private lastCheckField As Date
        
        Private lastCheckFieldSpecified As Boolean
        
        ''' <summary>
        ''' Unlike the dates, this Boolean has no Specified flag, so it is always written and reads
        ''' as False when the element is missing.
        ''' </summary>
        Private lastCheckStatusField As Boolean
        
        ''' <summary>
        ''' Always serialized. An unset instance sends active as False.
        ''' </summary>
        Private activeField As Boolean
        
        Private linkField As String
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property port() As Integer
            Get
                Return Me.portField
            End Get
            Set
                Me.portField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Nullable string: Nothing is written as an element with xsi:nil rather than being left
        ''' out, and a nil element reads back as Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true)>  _
        Public Property ip() As String
            Get
                Return Me.ipField
            End Get
            Set
                Me.ipField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property registrationTime() As Date
            Get
                Return Me.registrationTimeField
            End Get
            Set
                Me.registrationTimeField = value
            End Set
        End Property
        
        ''' <summary>
        ''' XmlIgnore keeps the flag itself off the wire. The serializer still consults it because
        ''' of its name.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property registrationTimeSpecified() As Boolean
            Get
                Return Me.registrationTimeFieldSpecified
            End Get
            Set
                Me.registrationTimeFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' Follows the same Specified rule as registrationTime. Setting only the date, without
        ''' lastUpdateSpecified, sends nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property lastUpdate() As Date
            Get
                Return Me.lastUpdateField
            End Get
            Set
                Me.lastUpdateField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property lastUpdateSpecified() As Boolean
            Get
                Return Me.lastUpdateFieldSpecified
            End Get
            Set
                Me.lastUpdateFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' Optional in the same way. The serializer writes it only when lastCheckSpecified is True.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property lastCheck() As Date
            Get
                Return Me.lastCheckField
            End Get
            Set
                Me.lastCheckField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Governs lastCheck only. lastCheckStatus below has no flag of its own.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property lastCheckSpecified() As Boolean
            Get
                Return Me.lastCheckFieldSpecified
            End Get
            Set
                Me.lastCheckFieldSpecified = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property lastCheckStatus() As Boolean
            Get
                Return Me.lastCheckStatusField
            End Get
            Set
                Me.lastCheckStatusField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property active() As Boolean
            Get
                Return Me.activeField
            End Get
            Set
                Me.activeField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Nullable string, held as text with no URI parsing or validation.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true)>  _
        Public Property link() As String
            Get
                Return Me.linkField
            End Get
            Set
                Me.linkField = value
            End Set
        End Property
        
    End Class
    
    ''' <summary>
    ''' Filter object sent to getJobCodes. Each Integer filter has a Specified flag, so a filter
    ''' left unset produces no element. For example, setting jobcodeID to 5 without setting
    ''' jobcodeIDSpecified to True sends no jobcodeID element at all. Its element names are
    ''' lower-case jobcodeID and jobcodeDescription, while JobCode's are JobCodeID and
    ''' JobCodeDescription. XML names are case-sensitive, so the two types cannot share elements.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.233"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.dalravik.com/BelsaNix.xsd")>  _
    Public Class getJobCodeCriteria
        
        Private jobcodeIDField As Integer
        
        ''' <summary>
        ''' Must be set to True alongside jobcodeID for that filter to be written.
        ''' </summary>
        Private jobcodeIDFieldSpecified As Boolean
        
        ''' <summary>
        ''' No Specified flag. Because the element is nullable, Nothing is still sent as a nil
        ''' element rather than being left out.
        ''' </summary>
        Private jobcodeDescriptionField As String
        
        ''' <summary>
        ''' Integer rather than Boolean, so the filter carries a number. It is sent only when
        ''' enableFieldSpecified is True.
        ''' </summary>
        Private enableField As Integer
        
        Private enableFieldSpecified As Boolean
        
        Private jobcodeField As Integer
        
        ''' <summary>
        ''' Governs the jobcode filter. Leaving it False keeps jobcode off the request whatever its
        ''' value.
        ''' </summary>
        Private jobcodeFieldSpecified As Boolean
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property jobcodeID() As Integer
            Get
                Return Me.jobcodeIDField
            End Get
            Set
                Me.jobcodeIDField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Not serialized itself. The serializer pairs it with jobcodeID by name.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property jobcodeIDSpecified() As Boolean
            Get
                Return Me.jobcodeIDFieldSpecified
            End Get
            Set
                Me.jobcodeIDFieldSpecified = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true)>  _
        Public Property jobcodeDescription() As String
            Get
                Return Me.jobcodeDescriptionField
            End Get
            Set
                Me.jobcodeDescriptionField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property enable() As Integer
            Get
                Return Me.enableField
            End Get
            Set
                Me.enableField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Pairs with enable. Without it, the enable filter is omitted.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property enableSpecified() As Boolean
            Get
                Return Me.enableFieldSpecified
            End Get
            Set
                Me.enableFieldSpecified = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property jobcode() As Integer
            Get
                Return Me.jobcodeField
            End Get
            Set
                Me.jobcodeField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Pairs with jobcode. Without it, the jobcode filter is omitted.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property jobcodeSpecified() As Boolean
            Get
                Return Me.jobcodeFieldSpecified
            End Get
            Set
                Me.jobcodeFieldSpecified = value
            End Set
        End Property
        
    End Class
    
    ''' <summary>
    ''' One row of the getJobCodes reply. It has no Specified flags, so every Integer member is
    ''' always written, and a missing element reads back as 0, which cannot be told apart from a
    ''' real 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.233"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.dalravik.com/BelsaNix.xsd")>  _
    Public Class JobCode
        
        Private jobCodeIDField As Integer
        
        Private jobCodeDescriptionField As String
        
        Private enableField As Integer
        
        Private jobCodeField As Integer
        
        ''' <summary>
        ''' The element name is JobCodeID with capitals, taken from the property name. This differs
        ''' from the criteria's jobcodeID.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property JobCodeID() As Integer
            Get
                Return Me.jobCodeIDField
            End Get
            Set
                Me.jobCodeIDField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true)>  _
        Public Property JobCodeDescription() As String
            Get
                Return Me.jobCodeDescriptionField
            End Get
            Set
                Me.jobCodeDescriptionField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Integer flag carried as a number, with no Specified pair. An absent element reads as 0.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property enable() As Integer
            Get
                Return Me.enableField
            End Get
            Set
                Me.enableField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Visual Basic ignores case, so this property and the class name differ only in casing.
        ''' The XML element is written as jobCode.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property jobCode() As Integer
            Get
                Return Me.jobCodeField
            End Get
            Set
                Me.jobCodeField = value
            End Set
        End Property
        
    End Class
    
    ''' <summary>
    ''' A job code number, a nullable name string and an Integer enable value. Its element names are
    ''' jobcode, jobcodeName and enable, exactly as the properties are cased.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.233"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.dalravik.com/BelsaNix.xsd")>  _
    Public Class JobCodeSettings
        
        Private jobcodeField As Integer
        
        Private jobcodeNameField As String
        
        Private enableField As Integer
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property jobcode() As Integer
            Get
                Return Me.jobcodeField
            End Get
            Set
                Me.jobcodeField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true)>  _
        Public Property jobcodeName() As String
            Get
                Return Me.jobcodeNameField
            End Get
            Set
                Me.jobcodeNameField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Always written because it has no Specified flag. A value never set goes out as 0.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property enable() As Integer
            Get
                Return Me.enableField
            End Get
            Set
                Me.enableField = value
            End Set
        End Property
        
    End Class
    
    ''' <summary>
    ''' Wraps a single string identifier in an element of the same name.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.233"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.dalravik.com/BelsaNix.xsd")>  _
    Public Class userID
        
        Private userID1Field As String
        
        ''' <summary>
        ''' The property is named userID1, but the XmlElement name fixes the wire element as userID.
        ''' Renaming the property leaves the XML unchanged, while editing the attribute's string
        ''' changes it.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("userID", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true)>  _
        Public Property userID1() As String
            Get
                Return Me.userID1Field
            End Get
            Set
                Me.userID1Field = value
            End Set
        End Property
        
    End Class
    
    ''' <summary>
    ''' Carries the ten fields of TerminalStatus plus board ID, database version and two Long sizes.
    ''' It does not inherit from TerminalStatus, so code written for one type does not accept the
    ''' other. Wire names follow the property casing: FAMVersion, BelsanixBoardID, DBversion,
    ''' Flashleft and DBfilesize, not the lower-case field names.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.233"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.dalravik.com/BelsaNix.xsd")>  _
    Public Class TerminalStatus2
        
        Private modelNumberField As String
        
        Private serialNumberField As String
        
        Private firmwareVersionField As String
        
        Private fAMVersionField As String
        
        Private descriptionField As String
        
        Private registeredUsersField As Integer
        
        Private maximumUsersField As Integer
        
        Private automatchUsersField As Integer
        
        Private maximumAutomatchUsersField As Integer
        
        Private currentStatusField As String
        
        Private belsanixBoardIDField As Integer
        
        Private dBversionField As String
        
        ''' <summary>
        ''' Long, so values beyond the Integer range are kept. With no Specified flag it is always
        ''' written, and it reads as 0 when missing.
        ''' </summary>
        Private flashleftField As Long
        
        ''' <summary>
        ''' Also Long, always written, and 0 when absent. A missing element cannot be told apart
        ''' from a size of 0.
        ''' </summary>
        Private dBfilesizeField As Long
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true)>  _
        Public Property modelNumber() As String
            Get
                Return Me.modelNumberField
            End Get
            Set
                Me.modelNumberField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true)>  _
        Public Property serialNumber() As String
            Get
                Return Me.serialNumberField
            End Get
            Set
                Me.serialNumberField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true)>  _
        Public Property firmwareVersion() As String
            Get
                Return Me.firmwareVersionField
            End Get
            Set
                Me.firmwareVersionField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true)>  _
        Public Property FAMVersion() As String
            Get
                Return Me.fAMVersionField
            End Get
            Set
                Me.fAMVersionField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true)>  _
        Public Property description() As String
            Get
                Return Me.descriptionField
            End Get
            Set
                Me.descriptionField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property registeredUsers() As Integer
            Get
                Return Me.registeredUsersField
            End Get
            Set
                Me.registeredUsersField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property maximumUsers() As Integer
            Get
                Return Me.maximumUsersField
            End Get
            Set
                Me.maximumUsersField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property automatchUsers() As Integer
            Get
                Return Me.automatchUsersField
            End Get
            Set
                Me.automatchUsersField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property maximumAutomatchUsers() As Integer
            Get
                Return Me.maximumAutomatchUsersField
            End Get
            Set
                Me.maximumAutomatchUsersField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true)>  _
        Public Property currentStatus() As String
            Get
                Return Me.currentStatusField
            End Get
            Set
                Me.currentStatusField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Integer with no Specified flag. An absent element deserializes as 0.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property BelsanixBoardID() As Integer
            Get
                Return Me.belsanixBoardIDField
            End Get
            Set
                Me.belsanixBoardIDField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Nullable string. The version is kept as text, and the client does no parsing or
        ''' comparison.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true)>  _
        Public Property DBversion() As String
            Get
                Return Me.dBversionField
            End Get
            Set
                Me.dBversionField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property Flashleft() As Long
            Get
                Return Me.flashleftField
            End Get
            Set
                Me.flashleftField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property DBfilesize() As Long
            Get
                Return Me.dBfilesizeField
            End Get
            Set
                Me.dBfilesizeField = value
            End Set
        End Property
        
    End Class
    
    ''' <summary>
    ''' Identifies a terminal by an Integer id plus type, name, serial number and IP address
    ''' strings. All four strings are nullable, so Nothing travels as a nil element.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.233"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.dalravik.com/BelsaNix.xsd")>  _
    Public Class Terminal
        
        Private terminalIDField As Integer
        
        Private terminalTypeField As String
        
        Private terminalNameField As String
        
        Private terminalSNField As String
        
        Private terminalIPField As String
        
        ''' <summary>
        ''' Always serialized. An id that was never set goes out as 0.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property terminalID() As Integer
            Get
                Return Me.terminalIDField
            End Get
            Set
                Me.terminalIDField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true)>  _
        Public Property terminalType() As String
            Get
                Return Me.terminalTypeField
            End Get
            Set
                Me.terminalTypeField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true)>  _
        Public Property terminalName() As String
            Get
                Return Me.terminalNameField
            End Get
            Set
                Me.terminalNameField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true)>  _
        Public Property terminalSN() As String
            Get
                Return Me.terminalSNField
            End Get
            Set
                Me.terminalSNField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Held as text with no address parsing or validation.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true)>  _
        Public Property terminalIP() As String
            Get
                Return Me.terminalIPField
            End Get
            Set
                Me.terminalIPField = value
            End Set
        End Property
        
    End Class
    
    ''' <summary>
    ''' Describes a terminal's model, versions, description, user capacities and current status. The
    ''' four Integer counts have no Specified flags, so they are always written and read as 0 when
    ''' missing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.233"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.dalravik.com/BelsaNix.xsd")>  _
    Public Class TerminalStatus
        
        Private modelNumberField As String
        
        Private serialNumberField As String
        
        Private firmwareVersionField As String
        
        Private fAMVersionField As String
        
        Private descriptionField As String
        
        Private registeredUsersField As Integer
        
        Private maximumUsersField As Integer
        
        Private automatchUsersField As Integer
        
        Private maximumAutomatchUsersField As Integer
        
        Private currentStatusField As String
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true)>  _
        Public Property modelNumber() As String
            Get
                Return Me.modelNumberField
            End Get
            Set
                Me.modelNumberField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true)>  _
        Public Property serialNumber() As String
            Get
                Return Me.serialNumberField
            End Get
            Set
                Me.serialNumberField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true)>  _
        Public Property firmwareVersion() As String
            Get
                Return Me.firmwareVersionField
            End Get
            Set
                Me.firmwareVersionField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true)>  _
        Public Property FAMVersion() As String
            Get
                Return Me.fAMVersionField
            End Get
            Set
                Me.fAMVersionField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true)>  _
        Public Property description() As String
            Get
                Return Me.descriptionField
            End Get
            Set
                Me.descriptionField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Always written. Nothing on the client compares this against maximumUsers.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property registeredUsers() As Integer
            Get
                Return Me.registeredUsersField
            End Get
            Set
                Me.registeredUsersField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property maximumUsers() As Integer
            Get
                Return Me.maximumUsersField
            End Get
            Set
                Me.maximumUsersField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property automatchUsers() As Integer
            Get
                Return Me.automatchUsersField
            End Get
            Set
                Me.automatchUsersField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property maximumAutomatchUsers() As Integer
            Get
                Return Me.maximumAutomatchUsersField
            End Get
            Set
                Me.maximumAutomatchUsersField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Free-form nullable string, so callers must compare its text themselves.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true)>  _
        Public Property currentStatus() As String
            Get
                Return Me.currentStatusField
            End Get
            Set
                Me.currentStatusField = value
            End Set
        End Property
        
    End Class
    
    ''' <summary>
    ''' Pairs a triggerType value and a nullable name with a list of Timespec entries.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.233"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.dalravik.com/BelsaNix.xsd")>  _
    Public Class Trigger
        
        ''' <summary>
        ''' The field's type and the property below share the name triggerType. Because it has no
        ''' Specified flag and no nullability, it is always serialized.
        ''' </summary>
        Private triggerTypeField As triggerType
        
        Private triggerNameField As String
        
        Private timeSpecField() As Timespec
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property triggerType() As triggerType
            Get
                Return Me.triggerTypeField
            End Get
            Set
                Me.triggerTypeField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true)>  _
        Public Property triggerName() As String
            Get
                Return Me.triggerNameField
            End Get
            Set
                Me.triggerNameField = value
            End Set
        End Property
        
        ''' <summary>
        ''' XmlElement on an array flattens it: each Timespec becomes its own timeSpec element
        ''' directly inside Trigger, with no wrapper. Both Nothing and an empty array write no
        ''' timeSpec elements, and because the element is not nullable, Nothing is never sent as
        ''' nil.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("timeSpec", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property timeSpec() As Timespec()
            Get
                Return Me.timeSpecField
            End Get
            Set
                Me.timeSpecField = value
            End Set
        End Property
        
    End Class
    
End Namespace
