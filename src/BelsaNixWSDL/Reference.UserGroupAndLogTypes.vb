' Holds the data shapes sent to and read from a SOAP web service through XmlSerializer, plus the
' event-argument types that hand back results of its asynchronous calls. The entity classes nest
' inside each other: a User carries a Status and a list of Fingerprint, a Group carries
' AccessRight entries, and each AccessRight carries Timespec entries, so a whole graph is written
' or read as one XML tree. The criteria classes are filter objects whose nullable members are
' written only when their paired Specified flag is True, while their string members are always
' written, as nil when Nothing. Each CompletedEventArgs class keeps the result array it was built
' with and exposes its first element, typed, through Result, which first rethrows any recorded
' error or cancellation.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace BelsaNixWSDL

    ''' <summary>
    ''' XmlSerializer takes the XML type name from the class name because XmlType gives no TypeName,
    ''' so renaming this class changes the type name on the wire. Serializable makes runtime
    ''' serialization capture the private fields, so renaming a field changes that format too.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.233"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.hectrix.com/BelsaNix.xsd")>  _
    Public Class Timespec

        ''' <summary>
        ''' Backing store for weekday; the property returns this same array reference, so a caller
        ''' that edits items of the returned array edits this object.
        ''' </summary>
        Private weekdayField() As Weekday

        Private timePatternField As String

        ''' <summary>
        ''' An array with XmlElement is written flat: each item becomes its own sibling element
        ''' named weekday, with no wrapper. Two items give two weekday elements in a row; Nothing or
        ''' a zero-length array gives none.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("weekday", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property weekday() As Weekday()
            Get
                Return Me.weekdayField
            End Get
            Set
                Me.weekdayField = value
            End Set
        End Property

        ''' <summary>
        ''' With IsNullable set, a Nothing value is written as an empty timePattern element carrying
        ''' xsi:nil="true" instead of being left out, so the element appears in every serialized
        ''' Timespec.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true)>  _
        Public Property timePattern() As String
            Get
                Return Me.timePatternField
            End Get
            Set
                Me.timePatternField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Filter for a trigger query with a single optional member; an instance whose flag is left
    ''' False serializes to an empty element and so carries no filter.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.233"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.hectrix.com/BelsaNix.xsd")>  _
    Public Class getTriggersCriteria

        ''' <summary>
        ''' The Nullable wrapper needs triggerType to be a value type; the value and the flag below
        ''' are independent, and setting one does not change the other.
        ''' </summary>
        Private triggerTypeField As Global.System.Nullable(Of triggerType)

        Private triggerTypeFieldSpecified As Boolean

        ''' <summary>
        ''' XmlSerializer pairs this property with triggerTypeSpecified by name and writes the
        ''' element only while that flag is True. With the flag False nothing is sent whatever the
        ''' value is; with the flag True and the value Nothing, an element with xsi:nil="true" is
        ''' sent.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true)>  _
        Public Property triggerType() As Global.System.Nullable(Of triggerType)
            Get
                Return Me.triggerTypeField
            End Get
            Set
                Me.triggerTypeField = value
            End Set
        End Property

        ''' <summary>
        ''' XmlIgnore keeps the flag itself out of the XML. When reading, the serializer sets it to
        ''' True on finding a triggerType element, so after deserialization it tells a sent element
        ''' from an absent one.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property triggerTypeSpecified() As Boolean
            Get
                Return Me.triggerTypeFieldSpecified
            End Get
            Set
                Me.triggerTypeFieldSpecified = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Filter for a group query with two optional members, each gated by its own Specified flag, so
    ''' either, both or neither can be sent.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.233"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.hectrix.com/BelsaNix.xsd")>  _
    Public Class getGroupsCriteria

        ''' <summary>
        ''' Kept as Nullable so an unset ID can be told apart from an ID of 0; the wire still
        ''' depends on groupIDSpecified, not on HasValue.
        ''' </summary>
        Private groupIDField As Global.System.Nullable(Of Integer)

        Private groupIDFieldSpecified As Boolean

        Private departmentIDField As Global.System.Nullable(Of Integer)

        Private departmentIDFieldSpecified As Boolean

        ''' <summary>
        ''' Example: groupID = 12 with groupIDSpecified = True and departmentIDSpecified = False
        ''' writes only a groupID element holding 12; the departmentID element is left out.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true)>  _
        Public Property groupID() As Global.System.Nullable(Of Integer)
            Get
                Return Me.groupIDField
            End Get
            Set
                Me.groupIDField = value
            End Set
        End Property

        ''' <summary>
        ''' Must be set True by the caller for groupID to be sent at all; setting groupID alone does
        ''' not set it.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property groupIDSpecified() As Boolean
            Get
                Return Me.groupIDFieldSpecified
            End Get
            Set
                Me.groupIDFieldSpecified = value
            End Set
        End Property

        ''' <summary>
        ''' Follows the same rule as groupID, gated by departmentIDSpecified; the two gates do not
        ''' affect each other.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true)>  _
        Public Property departmentID() As Global.System.Nullable(Of Integer)
            Get
                Return Me.departmentIDField
            End Get
            Set
                Me.departmentIDField = value
            End Set
        End Property

        ''' <summary>
        ''' Left False by default, so a new instance sends no departmentID element until this is set
        ''' True.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property departmentIDSpecified() As Boolean
            Get
                Return Me.departmentIDFieldSpecified
            End Get
            Set
                Me.departmentIDFieldSpecified = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' One entry of a group's access list, nesting its own list of Timespec entries.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.233"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.hectrix.com/BelsaNix.xsd")>  _
    Public Class AccessRight

        ''' <summary>
        ''' A plain Integer with no Specified pair, so it is always written; an entry whose ID was
        ''' never set is sent with 0.
        ''' </summary>
        Private accessIDField As Integer

        Private terminalSNField As String

        Private quickAccessField As Boolean

        Private timeSpecField() As Timespec

        ''' <summary>
        ''' Element name comes from the property name, so renaming the property renames the accessID
        ''' element on the wire.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property accessID() As Integer
            Get
                Return Me.accessIDField
            End Get
            Set
                Me.accessIDField = value
            End Set
        End Property

        ''' <summary>
        ''' Nothing is written as a nil terminalSN element, not omitted.
        ''' </summary>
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
        ''' Always written as true or false; an unset entry sends false.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property quickAccess() As Boolean
            Get
                Return Me.quickAccessField
            End Get
            Set
                Me.quickAccessField = value
            End Set
        End Property

        ''' <summary>
        ''' Written flat as repeated timeSpec elements directly inside the entry, each a full
        ''' Timespec subtree with its own weekday elements; Nothing or an empty array writes none.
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

    ''' <summary>
    ''' A group record that owns a flat list of AccessRight entries, which in turn own Timespec
    ''' entries, three levels in one tree.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.233"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.hectrix.com/BelsaNix.xsd")>  _
    Public Class Group

        ''' <summary>
        ''' Unlike the Nullable groupID in getGroupsCriteria, this is a plain Integer and is always
        ''' written, 0 when unset.
        ''' </summary>
        Private groupIDField As Integer

        Private groupNameField As String

        ''' <summary>
        ''' Always written as well; a Group built without a department sends 0 here rather than
        ''' leaving the element out.
        ''' </summary>
        Private departmentIDField As Integer

        Private accessRightField() As AccessRight

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property groupID() As Integer
            Get
                Return Me.groupIDField
            End Get
            Set
                Me.groupIDField = value
            End Set
        End Property

        ''' <summary>
        ''' Nothing is sent as a nil groupName element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true)>  _
        Public Property groupName() As String
            Get
                Return Me.groupNameField
            End Get
            Set
                Me.groupNameField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property departmentID() As Integer
            Get
                Return Me.departmentIDField
            End Get
            Set
                Me.departmentIDField = value
            End Set
        End Property

        ''' <summary>
        ''' Each AccessRight becomes a sibling accessRight element inside the group, in array order.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("accessRight", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property accessRight() As AccessRight()
            Get
                Return Me.accessRightField
            End Get
            Set
                Me.accessRightField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' A flat record of three members; the ID is always written and the two strings are written as
    ''' nil when Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.233"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.hectrix.com/BelsaNix.xsd")>  _
    Public Class Department

        ''' <summary>
        ''' A plain Integer, so 0 is written when unset and cannot be told apart from a real
        ''' department 0.
        ''' </summary>
        Private departmentIDField As Integer

        Private departmentNameField As String

        Private departmentDescriptionField As String

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property departmentID() As Integer
            Get
                Return Me.departmentIDField
            End Get
            Set
                Me.departmentIDField = value
            End Set
        End Property

        ''' <summary>
        ''' With IsNullable, departmentName is present in every serialized Department, as text or as
        ''' nil.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true)>  _
        Public Property departmentName() As String
            Get
                Return Me.departmentNameField
            End Get
            Set
                Me.departmentNameField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true)>  _
        Public Property departmentDescription() As String
            Get
                Return Me.departmentDescriptionField
            End Get
            Set
                Me.departmentDescriptionField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Filter for a user query mixing five string filters with one gated Integer filter.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.233"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.hectrix.com/BelsaNix.xsd")>  _
    Public Class getUsersCriteria

        ''' <summary>
        ''' The five string members have no Specified pair: each one is written in every serialized
        ''' criteria, holding text or, when Nothing, xsi:nil="true".
        ''' </summary>
        Private userIDField As String

        Private partialUserIDField As String

        Private lastNameField As String

        Private firstNameField As String

        Private otherNameField As String

        Private departmentIDField As Global.System.Nullable(Of Integer)

        Private departmentIDFieldSpecified As Boolean

        ''' <summary>
        ''' Example: userID = Nothing sends a userID element marked nil, while a Nothing
        ''' departmentID with departmentIDSpecified False sends no departmentID element at all.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true)>  _
        Public Property userID() As String
            Get
                Return Me.userIDField
            End Get
            Set
                Me.userIDField = value
            End Set
        End Property

        ''' <summary>
        ''' Serialized the same way as userID; both can be set at once, since nothing here makes
        ''' them exclusive.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true)>  _
        Public Property partialUserID() As String
            Get
                Return Me.partialUserIDField
            End Get
            Set
                Me.partialUserIDField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true)>  _
        Public Property lastName() As String
            Get
                Return Me.lastNameField
            End Get
            Set
                Me.lastNameField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true)>  _
        Public Property firstName() As String
            Get
                Return Me.firstNameField
            End Get
            Set
                Me.firstNameField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true)>  _
        Public Property otherName() As String
            Get
                Return Me.otherNameField
            End Get
            Set
                Me.otherNameField = value
            End Set
        End Property

        ''' <summary>
        ''' Sent only while departmentIDSpecified is True; a value of 7 with the flag False never
        ''' reaches the XML.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true)>  _
        Public Property departmentID() As Global.System.Nullable(Of Integer)
            Get
                Return Me.departmentIDField
            End Get
            Set
                Me.departmentIDField = value
            End Set
        End Property

        ''' <summary>
        ''' The serializer sets this True when reading a departmentID element, so after
        ''' deserialization it records whether the filter was present.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property departmentIDSpecified() As Boolean
            Get
                Return Me.departmentIDFieldSpecified
            End Get
            Set
                Me.departmentIDFieldSpecified = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Wraps one raw byte array so that a User can carry several of them as items of a list.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.233"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.hectrix.com/BelsaNix.xsd")>  _
    Public Class Fingerprint

        Private imageField() As Byte

        ''' <summary>
        ''' base64Binary makes the bytes travel as Base64 text: the three bytes 1, 2, 3 become AQID,
        ''' four characters for every three bytes. Nothing is written as a nil image element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, DataType:="base64Binary", IsNullable:=true)>  _
        Public Property image() As Byte()
            Get
                Return Me.imageField
            End Get
            Set
                Me.imageField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Five flags with no Specified pairs, so every serialized Status carries all five elements,
    ''' each false when never set.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.233"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.hectrix.com/BelsaNix.xsd")>  _
    Public Class Status

        ''' <summary>
        ''' A Boolean field starts as False, so a new Status sends active as false until set.
        ''' </summary>
        Private activeField As Boolean

        Private autoMatchField As Boolean

        Private smartCardField As Boolean

        Private fingerprintField As Boolean

        Private passwordField As Boolean

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property active() As Boolean
            Get
                Return Me.activeField
            End Get
            Set
                Me.activeField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property autoMatch() As Boolean
            Get
                Return Me.autoMatchField
            End Get
            Set
                Me.autoMatchField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property smartCard() As Boolean
            Get
                Return Me.smartCardField
            End Get
            Set
                Me.smartCardField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property fingerprint() As Boolean
            Get
                Return Me.fingerprintField
            End Get
            Set
                Me.fingerprintField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property password() As Boolean
            Get
                Return Me.passwordField
            End Get
            Set
                Me.passwordField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' The largest record here: names, settings, group and department lists, a nested Status and a
    ''' wrapped list of Fingerprint.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.233"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.hectrix.com/BelsaNix.xsd")>  _
    Public Class User

        Private userIDField As String

        Private lastNameField As String

        Private firstNameField As String

        Private otherNameField As String

        ''' <summary>
        ''' Has neither IsNullable nor a Specified pair, so its current value is always written.
        ''' </summary>
        Private adminLevelField As AdminLevel

        Private usePasswordField As Boolean

        Private passwordField As String

        ''' <summary>
        ''' Held as an array, so one User can belong to several groups; each ID becomes its own
        ''' groupID element.
        ''' </summary>
        Private groupIDField() As Integer

        Private departmentIDField() As Integer

        Private fingerprintSecurityLevelField As FingerprintSecurityLevel

        Private statusField As Status

        Private fingerprintsField() As Fingerprint

        Private cardsnField As String

        Private fpgroupidField As Integer

        ''' <summary>
        ''' Nothing is written as a nil userID element, as for the three name members that follow.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true)>  _
        Public Property userID() As String
            Get
                Return Me.userIDField
            End Get
            Set
                Me.userIDField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true)>  _
        Public Property lastName() As String
            Get
                Return Me.lastNameField
            End Get
            Set
                Me.lastNameField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true)>  _
        Public Property firstName() As String
            Get
                Return Me.firstNameField
            End Get
            Set
                Me.firstNameField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true)>  _
        Public Property otherName() As String
            Get
                Return Me.otherNameField
            End Get
            Set
                Me.otherNameField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property adminLevel() As AdminLevel
            Get
                Return Me.adminLevelField
            End Get
            Set
                Me.adminLevelField = value
            End Set
        End Property

        ''' <summary>
        ''' Always written as true or false, independent of whether password holds a value.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property usePassword() As Boolean
            Get
                Return Me.usePasswordField
            End Get
            Set
                Me.usePasswordField = value
            End Set
        End Property

        ''' <summary>
        ''' Written as text or as a nil element; the serializer does no other transformation of the
        ''' string.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true)>  _
        Public Property password() As String
            Get
                Return Me.passwordField
            End Get
            Set
                Me.passwordField = value
            End Set
        End Property

        ''' <summary>
        ''' Example: groupID = {3, 7} writes a groupID element holding 3 followed by one holding 7;
        ''' Nothing or an empty array writes none.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("groupID", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property groupID() As Integer()
            Get
                Return Me.groupIDField
            End Get
            Set
                Me.groupIDField = value
            End Set
        End Property

        ''' <summary>
        ''' Uses the same flat repeated form as groupID; the two arrays are separate and need not be
        ''' the same length.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("departmentID", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property departmentID() As Integer()
            Get
                Return Me.departmentIDField
            End Get
            Set
                Me.departmentIDField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property fingerprintSecurityLevel() As FingerprintSecurityLevel
            Get
                Return Me.fingerprintSecurityLevelField
            End Get
            Set
                Me.fingerprintSecurityLevelField = value
            End Set
        End Property

        ''' <summary>
        ''' A class-typed member without IsNullable: when Nothing the status element is left out
        ''' entirely, unlike the strings, which are sent as nil.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property status() As Status
            Get
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
            End Set
        End Property

        ''' <summary>
        ''' XmlArray with XmlArrayItem writes a wrapper fingerprints element holding one fingerprint
        ''' child per item. Two items give a wrapper with two children, an empty array gives an
        ''' empty wrapper, and Nothing gives a wrapper marked xsi:nil="true".
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true)>  _
        <System.Xml.Serialization.XmlArrayItemAttribute("fingerprint", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property fingerprints() As Fingerprint()
            Get
                Return Me.fingerprintsField
            End Get
            Set
                Me.fingerprintsField = value
            End Set
        End Property

        ''' <summary>
        ''' Written as text or as a nil cardsn element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true)>  _
        Public Property cardsn() As String
            Get
                Return Me.cardsnField
            End Get
            Set
                Me.cardsnField = value
            End Set
        End Property

        ''' <summary>
        ''' A plain Integer, so fpgroupid is always written, 0 when never set.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property fpgroupid() As Integer
            Get
                Return Me.fpgroupidField
            End Get
            Set
                Me.fpgroupidField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' One log record; the two strings are written as nil when Nothing, and the other three members
    ''' are always written.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.233"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.hectrix.com/BelsaNix.xsd")>  _
    Public Class Log

        ''' <summary>
        ''' A Long, so IDs beyond the Integer range are kept.
        ''' </summary>
        Private logIDField As Long

        Private userIDField As String

        ''' <summary>
        ''' Written as an XML dateTime; a Log whose timestamp was never set sends Date.MinValue
        ''' rather than omitting the element.
        ''' </summary>
        Private timestampField As Date

        ''' <summary>
        ''' Stored as a plain eventType; getLogsCriteria wraps the same type in Nullable so it can
        ''' be left out of a filter.
        ''' </summary>
        Private triggerField As eventType

        Private terminalSNField As String

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property logID() As Long
            Get
                Return Me.logIDField
            End Get
            Set
                Me.logIDField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true)>  _
        Public Property userID() As String
            Get
                Return Me.userIDField
            End Get
            Set
                Me.userIDField = value
            End Set
        End Property

        ''' <summary>
        ''' XmlSerializer writes and parses this using its own dateTime format, so a value is not
        ''' passed through as local display text.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property timestamp() As Date
            Get
                Return Me.timestampField
            End Get
            Set
                Me.timestampField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property trigger() As eventType
            Get
                Return Me.triggerField
            End Get
            Set
                Me.triggerField = value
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
    End Class

    ''' <summary>
    ''' Filter for a log query: a date range, employee strings, a department, an event type and a
    ''' terminal, with the Nullable members each gated by their own Specified flag.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.233"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.hectrix.com/BelsaNix.xsd")>  _
    Public Class getLogsCriteria

        ''' <summary>
        ''' from and to are separate gates, so a range can be open on either side: from alone sends
        ''' only a lower bound.
        ''' </summary>
        Private fromField As Global.System.Nullable(Of Date)

        Private fromFieldSpecified As Boolean

        Private toField As Global.System.Nullable(Of Date)

        Private toFieldSpecified As Boolean

        Private employeeNameField As String

        Private employeeIDField As String

        Private departmentIDField As Global.System.Nullable(Of Integer)

        Private departmentIDFieldSpecified As Boolean

        Private triggerField As Global.System.Nullable(Of eventType)

        Private triggerFieldSpecified As Boolean

        Private terminalSNField As String

        ''' <summary>
        ''' Example: from = a date with fromSpecified = True and toSpecified = False writes a from
        ''' element only, and no to element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true)>  _
        Public Property from() As Global.System.Nullable(Of Date)
            Get
                Return Me.fromField
            End Get
            Set
                Me.fromField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property fromSpecified() As Boolean
            Get
                Return Me.fromFieldSpecified
            End Get
            Set
                Me.fromFieldSpecified = value
            End Set
        End Property

        ''' <summary>
        ''' The brackets escape To, a Visual Basic keyword; the element name is still taken from the
        ''' property name, so it stays to.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true)>  _
        Public Property [to]() As Global.System.Nullable(Of Date)
            Get
                Return Me.toField
            End Get
            Set
                Me.toField = value
            End Set
        End Property

        ''' <summary>
        ''' Must be set True for the to bound to be sent; it is False on a new instance.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property toSpecified() As Boolean
            Get
                Return Me.toFieldSpecified
            End Get
            Set
                Me.toFieldSpecified = value
            End Set
        End Property

        ''' <summary>
        ''' employeeName and employeeID have no Specified pairs, so both elements go out in every
        ''' criteria object, as nil when Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true)>  _
        Public Property employeeName() As String
            Get
                Return Me.employeeNameField
            End Get
            Set
                Me.employeeNameField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true)>  _
        Public Property employeeID() As String
            Get
                Return Me.employeeIDField
            End Get
            Set
                Me.employeeIDField = value
            End Set
        End Property

        ''' <summary>
        ''' Gated by departmentIDSpecified, like the other nullable filters in this class.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true)>  _
        Public Property departmentID() As Global.System.Nullable(Of Integer)
            Get
                Return Me.departmentIDField
            End Get
            Set
                Me.departmentIDField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property departmentIDSpecified() As Boolean
            Get
                Return Me.departmentIDFieldSpecified
            End Get
            Set
                Me.departmentIDFieldSpecified = value
            End Set
        End Property

        ''' <summary>
        ''' A Nullable(Of eventType); with triggerSpecified True and this Nothing, a nil trigger
        ''' element is sent.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true)>  _
        Public Property trigger() As Global.System.Nullable(Of eventType)
            Get
                Return Me.triggerField
            End Get
            Set
                Me.triggerField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property triggerSpecified() As Boolean
            Get
                Return Me.triggerFieldSpecified
            End Get
            Set
                Me.triggerFieldSpecified = value
            End Set
        End Property

        ''' <summary>
        ''' Not gated: a Nothing terminalSN is still sent, as a nil element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true)>  _
        Public Property terminalSN() As String
            Get
                Return Me.terminalSNField
            End Get
            Set
                Me.terminalSNField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Carries the outcome of an asynchronous call; the base class stores Error, Cancelled and
    ''' UserState, and Result exposes the typed value.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class loginCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Holds the array passed to the constructor by reference; only its first element is ever
        ''' read.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' Friend, so only code in the same assembly can build one; the base constructor records
        ''' the error, the cancel flag and the user state.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As Long
            Get
                ' Throws TargetInvocationException wrapping Error when an error was recorded, or
                ' InvalidOperationException when the call was cancelled, so Error and Cancelled
                ' should be checked before reading Result.
                Me.RaiseExceptionIfNecessary
                ' CType to Long turns a Nothing element into 0, so a missing value reads as 0; an
                ' empty results array throws IndexOutOfRangeException here.
                Return CType(Me.results(0),Long)
            End Get
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class logoutCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Same layout as the other CompletedEventArgs classes: a stored array whose first element
        ''' is the result.
        ''' </summary>
        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' CType to String leaves a Nothing element as Nothing rather than an empty string.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getRegisteredAgentsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' The first element is expected to hold an Agent array.
        ''' </summary>
        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As Agent()
            Get
                Me.RaiseExceptionIfNecessary
                ' The cast needs the element to be an Agent array or Nothing; any other object
                ' throws InvalidCastException.
                Return CType(Me.results(0),Agent())
            End Get
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class pollLogCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Holds a single Agent as its first element, not an array.
        ''' </summary>
        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As Agent
            Get
                Me.RaiseExceptionIfNecessary
                ' Runs only after the error and cancellation checks above have passed.
                Return CType(Me.results(0),Agent)
            End Get
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getLogsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' The first element is expected to hold a Log array.
        ''' </summary>
        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As Log()
            Get
                Me.RaiseExceptionIfNecessary
                ' Returns the stored array itself, so items changed by one handler are seen by any
                ' other handler that reads Result.
                Return CType(Me.results(0),Log())
            End Get
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class addLogCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Same shape as the other String results: the first element, cast to String.
        ''' </summary>
        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As String
            Get
                ' Rethrows a recorded error or cancellation before any cast is attempted.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class addUserCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' The first element is a String result; Nothing stays Nothing.
        ''' </summary>
        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As String
            Get
                ' Throws when the call failed or was cancelled, so the cast below is only reached
                ' for a completed call.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getUsersCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' The first element is expected to hold a User array.
        ''' </summary>
        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As User()
            Get
                Me.RaiseExceptionIfNecessary
                ' The element must be a User array or Nothing; any other object throws
                ' InvalidCastException.
                Return CType(Me.results(0),User())
            End Get
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class updateUserCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Keeps the result array by reference; this class never modifies it.
        ''' </summary>
        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As String
            Get
                ' Same guard as in every CompletedEventArgs class here: error first, then
                ' cancellation.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class deleteUserCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' The first element holds the String result.
        ''' </summary>
        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' An empty results array throws IndexOutOfRangeException here, after the error
                ' checks have passed.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getMyselfCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Holds a single User as its first element, not an array.
        ''' </summary>
        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As User
            Get
                Me.RaiseExceptionIfNecessary
                ' Returns the stored User object itself; changes made to it through Result change
                ' what other readers see.
                Return CType(Me.results(0),User)
            End Get
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class updateMyselfCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' The first element holds the String result.
        ''' </summary>
        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As String
            Get
                ' Rethrows the recorded failure, so a handler that ignores Error gets an exception
                ' on reading Result.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class activateUserCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Same layout as the other String results: a stored array read at index 0.
        ''' </summary>
        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' CType to String leaves a Nothing element as Nothing.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class

End Namespace
