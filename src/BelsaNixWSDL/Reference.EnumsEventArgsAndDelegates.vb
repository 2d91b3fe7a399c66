Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace BelsaNixWSDL
    
    ''' <summary>
    ''' The XML namespace must match the service schema exactly. If it differs, the serializer
    ''' cannot match enum values in requests or replies. Edits anywhere in this file are lost when
    ''' the web reference is regenerated from the WSDL.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.233"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.dalravik.com/BelsaNix.xsd")>  _
    Public Enum AdminLevel
        
        ''' <summary>
        ''' On the wire, members serialize by name, so renaming one changes the text sent to the
        ''' terminal. Reordering members changes only their underlying integers (PERSONALUSER = 0
        ''' through SUPERADMIN = 3), which matters to any code that stores or compares those
        ''' numbers.
        ''' </summary>
        PERSONALUSER
        
        ''' <summary>
        ''' NETWORKADMIN holds the integer 1. When a reply is read, the serializer picks the member
        ''' by matching its text, so a terminal that sends NETWORKADMIN yields 1 here, whatever
        ''' number the terminal uses for it internally.
        ''' </summary>
        NETWORKADMIN
        
        ''' <summary>
        ''' USERADMIN holds 2, so a numeric comparison such as level &gt; AdminLevel.NETWORKADMIN is
        ''' True for USERADMIN and SUPERADMIN. That ordering comes only from declaration order, and
        ''' nothing in the enum ties it to any meaning.
        ''' </summary>
        USERADMIN
        
        ''' <summary>
        ''' SUPERADMIN holds 3, the largest defined value. A variable of this type can still hold 4
        ''' or more after a cast from Integer, and XmlSerializer throws when it has to write such an
        ''' undefined value. Check a stored number with [Enum].IsDefined before casting and sending
        ''' it.
        ''' </summary>
        SUPERADMIN
    End Enum
    
    ''' <summary>
    ''' A FingerprintSecurityLevel field that is never assigned holds 0, which is LOWEST. Forgetting
    ''' to set a level therefore gives the lowest one silently instead of raising an error.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.233"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.dalravik.com/BelsaNix.xsd")>  _
    Public Enum FingerprintSecurityLevel
        
        ''' <summary>
        ''' The numbers run from LOWEST = 0 to HIGHEST = 4, in declaration order. The XML carries
        ''' only the member name, so inserting a level here does not shift what the service receives
        ''' for the existing names.
        ''' </summary>
        LOWEST
        
        ''' <summary>
        ''' LOW holds 1, one step above the zero value LOWEST.
        ''' </summary>
        LOW
        
        ''' <summary>
        ''' NORMAL holds 2, the middle of the five values. Moving one step up or down from it by
        ''' adding or subtracting 1 always lands on a defined member, either HIGH or LOW.
        ''' </summary>
        NORMAL
        
        ''' <summary>
        ''' HIGH holds 3. Adding 1 gives HIGHEST, but adding 2 gives 5, which matches no member and
        ''' would fail when serialized.
        ''' </summary>
        HIGH
        
        ''' <summary>
        ''' HIGHEST holds 4, the top of the range. Clamp a level computed by arithmetic to 0 through
        ''' 4 before casting it back to this enum.
        ''' </summary>
        HIGHEST
    End Enum
    
    ''' <summary>
    ''' The DateAndTime.Weekday function in Microsoft.VisualBasic returns 1 for Sunday under its
    ''' default first day of the week, which is one more than SUNDAY here. Reduce its result by 1
    ''' before casting to this enum. A value from Date.DayOfWeek needs no such shift.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.233"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.dalravik.com/BelsaNix.xsd")>  _
    Public Enum Weekday
        
        ''' <summary>
        ''' The first seven values share numbers 0 to 6 with System.DayOfWeek, so an integer cast
        ''' between the two enums maps SUNDAY to Sunday and so on. HOLIDAY is 7 and has no DayOfWeek
        ''' counterpart, so a cast from 7 gives an undefined DayOfWeek.
        ''' </summary>
        SUNDAY
        
        ''' <summary>
        ''' MONDAY holds 1, the same as DayOfWeek.Monday, so CType(CInt(someDate.DayOfWeek),
        ''' Weekday) gives MONDAY for any Monday.
        ''' </summary>
        MONDAY
        
        TUESDAY
        
        ''' <summary>
        ''' WEDNESDAY holds 3, matching DayOfWeek.Wednesday, and is the midpoint of the seven day
        ''' values.
        ''' </summary>
        WEDNESDAY
        
        THURSDAY
        
        ''' <summary>
        ''' FRIDAY holds 5 and is a plain value, not a flag. FRIDAY Or SATURDAY gives 5 Or 6 = 7,
        ''' which is HOLIDAY, not a set of two days.
        ''' </summary>
        FRIDAY
        
        ''' <summary>
        ''' SATURDAY holds 6, the last value with a DayOfWeek counterpart. A loop meant to cover
        ''' SUNDAY through SATURDAY should end here rather than at HOLIDAY.
        ''' </summary>
        SATURDAY
        
        ''' <summary>
        ''' A Weekday derived from a Date through DayOfWeek can never be HOLIDAY, because those
        ''' values stop at 6. HOLIDAY appears only when code assigns it or a reply carries the text
        ''' HOLIDAY.
        ''' </summary>
        HOLIDAY
    End Enum
    
    ''' <summary>
    ''' The integers run ONE = 0, TWO = 1 and ALL = 2, so each numbered member is one less than the
    ''' number its name spells. Code that turns a relay number into a RelayID must subtract 1: relay
    ''' 2 becomes 1, which is TWO.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.233"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.dalravik.com/BelsaNix.xsd")>  _
    Public Enum RelayID
        
        ''' <summary>
        ''' ONE is also the value of a RelayID that was never assigned, so a request built without
        ''' choosing a relay carries ONE, not ALL.
        ''' </summary>
        ONE
        
        ''' <summary>
        ''' TWO holds 1. Casting the number 2 gives ALL, not TWO, which is easy to get wrong when
        ''' converting from a relay number.
        ''' </summary>
        TWO
        
        ''' <summary>
        ''' ALL is a third member, not a flag combining ONE and TWO. The enum has no Flags
        ''' attribute, and ONE Or TWO gives 1, which is TWO, not ALL.
        ''' </summary>
        ALL
    End Enum
    
    ''' <summary>
    ''' Members with XmlEnum text are written and read by that text only, while ToString and
    ''' [Enum].Parse still use the VB names. For example, ACCESSGRANTED.ToString() gives
    ''' ACCESSGRANTED, not the hyphenated form sent on the wire.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.233"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.dalravik.com/BelsaNix.xsd")>  _
    Public Enum RelayOption
        
        ''' <summary>
        ''' The XmlEnum text is what goes on the wire, because the service uses hyphenated names
        ''' that cannot be VB identifiers. Renaming the member is harmless, but changing the string
        ''' breaks serialization in both directions.
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("RELAY-DISABLE")>  _
        RELAYDISABLE
        
        ''' <summary>
        ''' ACCESSGRANTED holds 1 and travels as ACCESS-GRANTED.
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("ACCESS-GRANTED")>  _
        ACCESSGRANTED
        
        ''' <summary>
        ''' ACCESSDENIED holds 2 and travels as ACCESS-DENIED. A reply carrying ACCESSDENIED without
        ''' the hyphen matches no member, because the attribute replaces the name rather than adding
        ''' an alias.
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("ACCESS-DENIED")>  _
        ACCESSDENIED
        
        ''' <summary>
        ''' DOORBELL and BELLSCHEDULE have no XmlEnum attribute, so their member names are the wire
        ''' values and must not be renamed.
        ''' </summary>
        DOORBELL
        
        ''' <summary>
        ''' BELLSCHEDULE holds 4, the highest value. Enum text in XML is matched exactly, including
        ''' case, so a reply holding a lower-case name fails to deserialize.
        ''' </summary>
        BELLSCHEDULE
    End Enum
    
    ''' <summary>
    ''' A field of this type that is never assigned holds 0, which is DISABLE, so a request built
    ''' without setting the option carries the disabled setting.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.233"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.dalravik.com/BelsaNix.xsd")>  _
    Public Enum AutoInOutOption
        
        ''' <summary>
        ''' All four members serialize by name. A reply holding any other text makes deserialization
        ''' throw instead of yielding a default value.
        ''' </summary>
        DISABLE
        
        ''' <summary>
        ''' ENABLE holds 1.
        ''' </summary>
        ENABLE
        
        ''' <summary>
        ''' SPECIAL holds 2. The enum gives it no behaviour of its own; it is one more name that
        ''' serializes as written.
        ''' </summary>
        SPECIAL
        
        ''' <summary>
        ''' REJECTREPEATEDLOGIN holds 3 and is written exactly as spelled, with no hyphens, unlike
        ''' the RelayOption members that carry XmlEnum text.
        ''' </summary>
        REJECTREPEATEDLOGIN
    End Enum
    
    ''' <summary>
    ''' The program names none of the members of eventType and triggerType, so each holds only the
    ''' two that a new Log or Trigger can carry: IN, the default, and OUT.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.233"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.dalravik.com/BelsaNix.xsd")>  _
    Public Enum eventType
        
        ''' <summary>
        ''' The brackets only let the keyword In serve as a member name. The member is IN, it is
        ''' written to XML as IN, and it holds 0.
        ''' </summary>
        [IN]
        
        ''' <summary>
        ''' OUT holds 1.
        ''' </summary>
        OUT
    End Enum
    
    ''' <summary>
    ''' triggerType is a separate type from eventType even though the names and numbers match.
    ''' Moving a value between them needs a cast, which maps by number and so keeps its meaning only
    ''' while both enums list IN before OUT.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.233"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.dalravik.com/BelsaNix.xsd")>  _
    Public Enum triggerType
        
        ''' <summary>
        ''' This uses the same bracket escape as eventType. The value is IN, number 0.
        ''' </summary>
        [IN]
        
        ''' <summary>
        ''' OUT holds 1, matching eventType.OUT, so CType(eventType.OUT, triggerType) gives
        ''' triggerType.OUT.
        ''' </summary>
        OUT
    End Enum
    
    ''' <summary>
    ''' One item of getFullLogs' detailLogs array. The program reads none of its members.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.233"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.dalravik.com/BelsaNix.xsd")>  _
    Public Class LogDetail
    End Class
    
    ''' <summary>
    ''' Every CompletedEventArgs class here follows one pattern. The proxy passes an object array of
    ''' the call's return value and any out values in WSDL order. Each property reads its own slot
    ''' only after checking for failure or cancellation.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getSNTPServerCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' This is the reference the proxy passed in, held as is. Slot 0 is the return value, and
        ''' any further slots are out parameters.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' The constructor is Friend, so only code in this assembly, namely the proxy, creates
        ''' these arguments. Callers only receive them in a Completed handler.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Exception and cancellation state go to the base class. That state is what
            ' RaiseExceptionIfNecessary later checks before any result is read.
            MyBase.New(exception, cancelled, userState)
            ' No length check happens here. If the array is shorter than a property expects, the
            ' error surfaces only when that property is read, as an IndexOutOfRangeException after
            ' the failure check has passed.
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Result is whatever String sits in slot 0. A slot holding Nothing gives Nothing, so
        ''' String.IsNullOrEmpty is the test that covers both an absent reply and an empty one.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                ' Reading a result after a failed call rethrows the error wrapped in a
                ' TargetInvocationException. After a cancelled call it throws
                ' InvalidOperationException. Check e.Error and e.Cancelled first to avoid either.
                Me.RaiseExceptionIfNecessary
                ' On a failed call, results may not hold a usable value. The check above makes
                ' sure this slot is never read in that case.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' These arguments have no Result property because the call's values arrive as out parameters.
    ''' A handler reads terminalDateSpecified and terminalDate instead, and both come from the one
    ''' reply.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getTerminalDateTimeCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' results must hold at least two elements here, because the two properties read slots 0
        ''' and 1.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' The constructor only stores values. Nothing is checked or converted until a property is
        ''' read, so a bad slot is not noticed at construction.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Slot 0 is the date and slot 1 is its Specified flag. The two indexes must stay in step
        ''' with the order in which the proxy packs the out values.
        ''' </summary>
        Public ReadOnly Property terminalDate() As System.Nullable(Of Date)
            Get
                ' After a failed call this throws before slot 0 is touched, so a Nothing date can
                ' only come from a reply that completed without error.
                Me.RaiseExceptionIfNecessary
                ' The cast to Nullable(Of Date) gives Nothing when the slot holds Nothing, so a
                ' missing date reads as Nothing instead of throwing here.
                Return CType(Me.results(0),System.Nullable(Of Date))
            End Get
        End Property
        
        ''' <summary>
        ''' This follows the XmlSerializer "Specified" convention. When this is False, the date
        ''' element was absent from the reply, and terminalDate should not be trusted even if it
        ''' holds a value.
        ''' </summary>
        Public ReadOnly Property terminalDateSpecified() As Boolean
            Get
                ' terminalDateSpecified runs the same check, so after a failure, whichever of the
                ' two properties a handler reads first is the one that throws.
                Me.RaiseExceptionIfNecessary
                ' A Nothing slot converted to Boolean gives False, which is the same reading as
                ' "date not supplied".
                Return CType(Me.results(1),Boolean)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' A set call completes with only a reply string in slot 0, and these arguments do not echo the
    ''' date that was sent. A handler that needs that date should pass it as the call's user state
    ''' and read it back from UserState.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class setTerminalDateTimeCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' userState goes to the base class and comes back as UserState. This lets one handler tell
        ''' apart calls of the same method that were started with different state objects.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' Nothing in slot 0 gives Nothing, because CType does not turn it into an empty
                ' string. Comparing Result with "" alone misses that case.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' The time zone reply comes back as a plain string in slot 0. These arguments do no parsing,
    ''' so any conversion to an offset or TimeZoneInfo is up to the handler.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getTimeZoneCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' As with the other set calls here, the outcome is judged in two steps: check e.Error and
    ''' e.Cancelled first, then the content of Result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class setTimeZoneCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' exception is Nothing on success. When it is not, every read of Result throws again,
        ''' since nothing is cached after the first failure.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' The capture reply is delivered as a raw byte array, and these arguments do not check its
    ''' length. A handler must allow for an empty array or Nothing before using the bytes.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getCaptureFingerprintCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' The array returned is the same instance on every read, not a copy. Changing its bytes
        ''' changes what later reads of Result see.
        ''' </summary>
        Public ReadOnly Property Result() As Byte()
            Get
                ' After a cancelled call this throws InvalidOperationException, so a handler that
                ' can cancel captures should test e.Cancelled before touching Result.
                Me.RaiseExceptionIfNecessary
                ' CType to Byte() does not convert. A slot holding another type throws
                ' InvalidCastException, while Nothing passes through as Nothing.
                Return CType(Me.results(0),Byte())
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' The reply carries two values, bytes and a status string. results must have at least two
    ''' elements, or reading status fails with IndexOutOfRangeException.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class initCaptureFPCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Slot 0 holds the return bytes and slot 1 holds the status out value. Both properties
        ''' throw if the call failed, so a failed call has no readable status.
        ''' </summary>
        Public ReadOnly Property Result() As Byte()
            Get
                Me.RaiseExceptionIfNecessary
                ' Result and status are read independently, and neither property consults the
                ' other. Deciding from status whether the bytes are usable is left to the handler.
                Return CType(Me.results(0),Byte())
            End Get
        End Property
        
        ''' <summary>
        ''' This is an out value from the same reply as Result, read from slot 1. It is not a
        ''' separate request.
        ''' </summary>
        Public ReadOnly Property status() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' If the reply had no status, this returns Nothing rather than an empty string.
                Return CType(Me.results(1),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' lock and unlock report through separate argument types and separate events, so the handler
    ''' for one never observes the other's outcome. Each carries a single string in slot 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class lockCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' As with every string result here, missing reply text gives Nothing rather than
                ' an empty string.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' unlockCompletedEventArgs matches lockCompletedEventArgs slot for slot, but the two types are
    ''' unrelated. A handler typed for one cannot be attached to the other's event.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class unlockCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' Like every property in this file, this repeats the check on each read. It keeps
                ' no record that an earlier read already threw.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' systemBackup completes once, with the whole backup in a single byte array. The RemoteBackup
    ''' steps further down instead return the backup one GetChunk reply at a time.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class systemBackupCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' The backup comes back as one byte array, so the whole payload is in memory before the
        ''' handler runs. As with the other Byte() results, every read returns the same array.
        ''' </summary>
        Public ReadOnly Property Result() As Byte()
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Byte())
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' systemRestore reports only a string. Unlike RemoteRestoreCheck, it returns no
    ''' TerminalStatus2, so whatever state the reply conveys is inside that text.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class systemRestoreCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' getUsersDb delivers its result as one String in slot 0, not as User objects. getUserBatch is
    ''' the call here whose result is typed as User().
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getUsersDbCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Result is the only value these arguments hold, with no typed count or flag. Success is read
    ''' from e.Error first and from the string second.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class deleteLogsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Result is the string returned by the first backup step. GetChunkCompletedEventArgs has no
    ''' slot that repeats it, so any part of it that later steps need must be saved before this
    ''' handler returns.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class RemoteBackupStartCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' To rebuild the payload, a handler appends each Result in request order, for example to a
    ''' MemoryStream, and keeps a running byte total.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetChunkCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Each completion delivers one chunk. These arguments carry no chunk index or total, so
        ''' the caller has to track position and size itself.
        ''' </summary>
        Public ReadOnly Property Result() As Byte()
            Get
                ' A failed chunk request throws here. A handler that wants to retry should branch
                ' on e.Error before this read instead of catching the wrapped exception.
                Me.RaiseExceptionIfNecessary
                ' Nothing in slot 0 comes through as Nothing, so guard before adding Length to the
                ' running total. For example, chunks of 4096 and 1000 bytes give a total of 5096.
                Return CType(Me.results(0),Byte())
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' RemoteBackupEnd returns only a string. The assembled backup is not part of these arguments;
    ''' it exists only in whatever the caller built from the chunks.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class RemoteBackupEndCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' This is the only argument class in the file whose result is a TerminalStatus2. The other
    ''' restore steps report strings.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class RemoteRestoreCheckCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Unlike the other restore steps, this result is a structured TerminalStatus2 rather than
        ''' a string, so the caller inspects its members instead of comparing text.
        ''' </summary>
        Public ReadOnly Property Result() As TerminalStatus2
            Get
                Me.RaiseExceptionIfNecessary
                ' The cast does not convert between types. A slot holding anything other than a
                ' TerminalStatus2 or Nothing throws InvalidCastException.
                Return CType(Me.results(0),TerminalStatus2)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' RemoteRestoreStart, like SendChunk and RemoteRestoreEnd after it, reports a plain string in
    ''' slot 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class RemoteRestoreStartCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' The arguments hold only the reply string, not the bytes that were sent, so the caller tracks
    ''' its own offset. With 4096-byte chunks, the third SendChunk starts at offset 8192.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SendChunkCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' RemoteRestoreEnd reports a string, and these arguments say nothing about how many chunks
    ''' were accepted. Any such count has to be kept by the caller.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class RemoteRestoreEndCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' The cancel call has its own argument type, so its handler receives only the cancel reply's
    ''' Result. These arguments do not show whether a restore step was still pending.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CancelRestoreCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' addUsers returns typed userID values, while updateUsers below returns only a string. Code
    ''' that needs values back for the users it sent gets them only from this result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class addUsersCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' The result is an array, one element per userID in the reply. It may be Nothing if the
        ''' reply held no elements, so test for Nothing before taking Length.
        ''' </summary>
        Public ReadOnly Property Result() As userID()
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),userID())
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' updateUsers reports a single string, not one entry per user as addUsers does.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class updateUsersCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' getJobCodeSettings returns typed JobCodeSettings values, while updateJobCodeSettings below
    ''' returns a string.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getJobCodeSettingsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' The result is an array of JobCodeSettings. As with the other array results, it may be
        ''' Nothing when the reply is empty.
        ''' </summary>
        Public ReadOnly Property Result() As JobCodeSettings()
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),JobCodeSettings())
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' The update reports only a string and does not carry the settings back. Reading them again
    ''' takes a getJobCodeSettings call.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class updateJobCodeSettingsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' addJobCodes, updateJobCodes and deleteJobCodes each report one string. getJobCodes is the
    ''' only job-code call here with a typed array result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class addJobCodesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' updateJobCodes reports a string just as addJobCodes does, yet the two argument types are
    ''' unrelated. A handler typed for one does not bind to the other's event.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class updateJobCodesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' deleteJobCodes reports a string and returns no list of the remaining codes. Refreshing that
    ''' list takes a getJobCodes call.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class deleteJobCodesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' getJobCodes returns its JobCode values as one array in slot 0. Loop over it from 0 to
    ''' Result.Length - 1; with three codes, that is indexes 0, 1 and 2.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getJobCodesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' The result is an array of JobCode. It may be Nothing as well as empty, so check both
        ''' before looping.
        ''' </summary>
        Public ReadOnly Property Result() As JobCode()
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),JobCode())
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Result is an Integer, so splitting the count into groups needs only integer arithmetic. For
    ''' example, a count of 250 in groups of 100 takes (250 + 99) \ 100 = 3 groups, the last holding
    ''' 50.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getUserCountCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' The slot holds a boxed Integer, and CType unboxes it. A Nothing slot would convert to 0
        ''' rather than throw, so 0 does not by itself prove the reply carried a count.
        ''' </summary>
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Each completion holds one batch only. Combining batches into a full list is left to the
    ''' caller, for example by adding each Result to a List(Of User).
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getUserBatchCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' The result is an array of User objects for one batch. It may be Nothing, which is not
        ''' the same as an empty array, so test for Nothing before taking Length.
        ''' </summary>
        Public ReadOnly Property Result() As User()
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),User())
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Each Completed event uses one of these delegates. The e argument gives access to the
    ''' outcome, and reading any result property on it runs the failure check shown above.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub activateUserCompletedEventHandler(ByVal sender As Object, ByVal e As activateUserCompletedEventArgs)
    
    ''' <summary>
    ''' Every delegate in this file is a Sub taking sender As Object and one argument type, so a
    ''' handler hands nothing back to the raiser. Whatever it computes must be stored by the handler
    ''' itself.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub addDepartmentCompletedEventHandler(ByVal sender As Object, ByVal e As addDepartmentCompletedEventArgs)
    
    ''' <summary>
    ''' sender is typed Object, so a handler shared between several clients must cast it before
    ''' calling back into the one that finished.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub addGroupCompletedEventHandler(ByVal sender As Object, ByVal e As addGroupCompletedEventArgs)
    
    ''' <summary>
    ''' VB's relaxed delegate conversion lets a method declared with e As AsyncCompletedEventArgs be
    ''' attached here, because addJobCodesCompletedEventArgs derives from it. Such a handler can
    ''' test Error and Cancelled but must cast to reach Result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub addJobCodesCompletedEventHandler(ByVal sender As Object, ByVal e As addJobCodesCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub addLogCompletedEventHandler(ByVal sender As Object, ByVal e As addLogCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub addUserCompletedEventHandler(ByVal sender As Object, ByVal e As addUserCompletedEventArgs)
    
    ''' <summary>
    ''' An addUsers handler receives e.Result typed as userID(), so it can loop over the returned
    ''' values without a cast.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub addUsersCompletedEventHandler(ByVal sender As Object, ByVal e As addUsersCompletedEventArgs)
    
    ''' <summary>
    ''' A handler attached more than once with AddHandler runs once per attachment on each
    ''' completion. RemoveHandler removes one attachment at a time.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub clearTriggerCompletedEventHandler(ByVal sender As Object, ByVal e As clearTriggerCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub closeRelayCompletedEventHandler(ByVal sender As Object, ByVal e As closeRelayCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub deactivateUserCompletedEventHandler(ByVal sender As Object, ByVal e As deactivateUserCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub deleteDepartmentCompletedEventHandler(ByVal sender As Object, ByVal e As deleteDepartmentCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub deleteGroupCompletedEventHandler(ByVal sender As Object, ByVal e As deleteGroupCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub deleteJobCodesCompletedEventHandler(ByVal sender As Object, ByVal e As deleteJobCodesCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub deleteLogsCompletedEventHandler(ByVal sender As Object, ByVal e As deleteLogsCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub deleteUserCompletedEventHandler(ByVal sender As Object, ByVal e As deleteUserCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub deleteUserMessageCompletedEventHandler(ByVal sender As Object, ByVal e As deleteUserMessageCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getAPIVersionCompletedEventHandler(ByVal sender As Object, ByVal e As getAPIVersionCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getAutoInOutCompletedEventHandler(ByVal sender As Object, ByVal e As getAutoInOutCompletedEventArgs)
    
    ''' <summary>
    ''' A capture handler that stores e.Result keeps a reference to the array the arguments hold. If
    ''' several handlers read it, clone it before changing any bytes.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getCaptureFingerprintCompletedEventHandler(ByVal sender As Object, ByVal e As getCaptureFingerprintCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getDepartmentsCompletedEventHandler(ByVal sender As Object, ByVal e As getDepartmentsCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getFpSecurityLevelCompletedEventHandler(ByVal sender As Object, ByVal e As getFpSecurityLevelCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getFullLogsCompletedEventHandler(ByVal sender As Object, ByVal e As getFullLogsCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getGroupsCompletedEventHandler(ByVal sender As Object, ByVal e As getGroupsCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getJobCodesCompletedEventHandler(ByVal sender As Object, ByVal e As getJobCodesCompletedEventArgs)
    
    ''' <summary>
    ''' A getJobCodeSettings handler receives an array of JobCodeSettings, so it can read each
    ''' entry's members without a cast.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getJobCodeSettingsCompletedEventHandler(ByVal sender As Object, ByVal e As getJobCodeSettingsCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getLogPhotoCompletedEventHandler(ByVal sender As Object, ByVal e As getLogPhotoCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getLogsCompletedEventHandler(ByVal sender As Object, ByVal e As getLogsCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getLogUnauthorizedEventCompletedEventHandler(ByVal sender As Object, ByVal e As getLogUnauthorizedEventCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getMyselfCompletedEventHandler(ByVal sender As Object, ByVal e As getMyselfCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getRegisteredAgentsCompletedEventHandler(ByVal sender As Object, ByVal e As getRegisteredAgentsCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getRelayDelayCompletedEventHandler(ByVal sender As Object, ByVal e As getRelayDelayCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getRelayOptionCompletedEventHandler(ByVal sender As Object, ByVal e As getRelayOptionCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getSNTPCompletedEventHandler(ByVal sender As Object, ByVal e As getSNTPCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getSNTPServerCompletedEventHandler(ByVal sender As Object, ByVal e As getSNTPServerCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getTerminalDateTimeCompletedEventHandler(ByVal sender As Object, ByVal e As getTerminalDateTimeCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getTerminalListCompletedEventHandler(ByVal sender As Object, ByVal e As getTerminalListCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getTerminalStatusCompletedEventHandler(ByVal sender As Object, ByVal e As getTerminalStatusCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getTimeZoneCompletedEventHandler(ByVal sender As Object, ByVal e As getTimeZoneCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getTriggersCompletedEventHandler(ByVal sender As Object, ByVal e As getTriggersCompletedEventArgs)
    
    ''' <summary>
    ''' getUserCount and getUserBatch complete through separate delegates, so a handler for the
    ''' count cannot see the batches. Starting the batch calls from the count handler is one way to
    ''' keep them in order.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getUserBatchCompletedEventHandler(ByVal sender As Object, ByVal e As getUserBatchCompletedEventArgs)
    
    ''' <summary>
    ''' A getUserCount handler reads e.Result as an Integer directly, with no parsing, unlike the
    ''' String results of most argument classes in this file.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getUserCountCompletedEventHandler(ByVal sender As Object, ByVal e As getUserCountCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getUserMessageCompletedEventHandler(ByVal sender As Object, ByVal e As getUserMessageCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getUsersCompletedEventHandler(ByVal sender As Object, ByVal e As getUsersCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getUsersDbCompletedEventHandler(ByVal sender As Object, ByVal e As getUsersDbCompletedEventArgs)
    
    ''' <summary>
    ''' The e here carries both Result and status, so one handler sees the bytes and the status from
    ''' the same reply without a second call.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub initCaptureFPCompletedEventHandler(ByVal sender As Object, ByVal e As initCaptureFPCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub lockCompletedEventHandler(ByVal sender As Object, ByVal e As lockCompletedEventArgs)
    
    ''' <summary>
    ''' loginCompletedEventHandler and logoutCompletedEventHandler are distinct delegate types. One
    ''' method can serve both only if its e parameter is declared with a base type such as Object,
    ''' which VB's relaxed delegate conversion accepts.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub loginCompletedEventHandler(ByVal sender As Object, ByVal e As loginCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub logoutCompletedEventHandler(ByVal sender As Object, ByVal e As logoutCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub nopCompletedEventHandler(ByVal sender As Object, ByVal e As nopCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub openDoorCompletedEventHandler(ByVal sender As Object, ByVal e As openDoorCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub openRelayCompletedEventHandler(ByVal sender As Object, ByVal e As openRelayCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub pollLogCompletedEventHandler(ByVal sender As Object, ByVal e As pollLogCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub registerAgentCompletedEventHandler(ByVal sender As Object, ByVal e As registerAgentCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub registerFPUserCompletedEventHandler(ByVal sender As Object, ByVal e As registerFPUserCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub resetLogCompletedEventHandler(ByVal sender As Object, ByVal e As resetLogCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub setAutoInOutCompletedEventHandler(ByVal sender As Object, ByVal e As setAutoInOutCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub setFpSecurityLevelCompletedEventHandler(ByVal sender As Object, ByVal e As setFpSecurityLevelCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub setLogUnauthorizedEventCompletedEventHandler(ByVal sender As Object, ByVal e As setLogUnauthorizedEventCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub setRelayDelayCompletedEventHandler(ByVal sender As Object, ByVal e As setRelayDelayCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub setRelayOptionCompletedEventHandler(ByVal sender As Object, ByVal e As setRelayOptionCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub setSNTPCompletedEventHandler(ByVal sender As Object, ByVal e As setSNTPCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub setSNTPServerCompletedEventHandler(ByVal sender As Object, ByVal e As setSNTPServerCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub setTerminalDateTimeCompletedEventHandler(ByVal sender As Object, ByVal e As setTerminalDateTimeCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub setTimeZoneCompletedEventHandler(ByVal sender As Object, ByVal e As setTimeZoneCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub systemBackupCompletedEventHandler(ByVal sender As Object, ByVal e As systemBackupCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub systemRestoreCompletedEventHandler(ByVal sender As Object, ByVal e As systemRestoreCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub unlockCompletedEventHandler(ByVal sender As Object, ByVal e As unlockCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub unregisterAgentCompletedEventHandler(ByVal sender As Object, ByVal e As unregisterAgentCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub updateDepartmentCompletedEventHandler(ByVal sender As Object, ByVal e As updateDepartmentCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub updateGroupCompletedEventHandler(ByVal sender As Object, ByVal e As updateGroupCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub updateJobCodesCompletedEventHandler(ByVal sender As Object, ByVal e As updateJobCodesCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub updateJobCodeSettingsCompletedEventHandler(ByVal sender As Object, ByVal e As updateJobCodeSettingsCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub updateMyselfCompletedEventHandler(ByVal sender As Object, ByVal e As updateMyselfCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub updateTriggerCompletedEventHandler(ByVal sender As Object, ByVal e As updateTriggerCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub updateUserCompletedEventHandler(ByVal sender As Object, ByVal e As updateUserCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub updateUserMessageCompletedEventHandler(ByVal sender As Object, ByVal e As updateUserMessageCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub updateUsersCompletedEventHandler(ByVal sender As Object, ByVal e As updateUsersCompletedEventArgs)
    
    ''' <summary>
    ''' RemoteBackupStart, GetChunk and RemoteBackupEnd each have their own completion event. A
    ''' handler for one step gets no result from the others, so any state shared across the steps
    ''' must be kept by the caller.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub RemoteBackupStartCompletedEventHandler(ByVal sender As Object, ByVal e As RemoteBackupStartCompletedEventArgs)
    
    ''' <summary>
    ''' Each chunk raises this event once. A handler that requests the next chunk from inside it
    ''' keeps at most one chunk request outstanding, so replies come back in the order asked.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub GetChunkCompletedEventHandler(ByVal sender As Object, ByVal e As GetChunkCompletedEventArgs)
    
    ''' <summary>
    ''' If the chunks were written to a stream, this handler is where that stream can be closed,
    ''' once e.Error shows the end step succeeded.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub RemoteBackupEndCompletedEventHandler(ByVal sender As Object, ByVal e As RemoteBackupEndCompletedEventArgs)
    
    ''' <summary>
    ''' The check step's handler receives a TerminalStatus2 in e.Result, the only structured result
    ''' among the restore delegates.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub RemoteRestoreCheckCompletedEventHandler(ByVal sender As Object, ByVal e As RemoteRestoreCheckCompletedEventArgs)
    
    ''' <summary>
    ''' The restore steps likewise complete one at a time through separate events. Each handler has
    ''' to check e.Error before starting the next call.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub RemoteRestoreStartCompletedEventHandler(ByVal sender As Object, ByVal e As RemoteRestoreStartCompletedEventArgs)
    
    ''' <summary>
    ''' As with GetChunk, starting the next SendChunk from inside this handler keeps one send
    ''' outstanding at a time, so the chunks are sent in offset order.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub SendChunkCompletedEventHandler(ByVal sender As Object, ByVal e As SendChunkCompletedEventArgs)
    
    ''' <summary>
    ''' A restore end handler sees only the end step's string. Failures of earlier SendChunk calls
    ''' were reported to their own handlers and are not repeated here.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub RemoteRestoreEndCompletedEventHandler(ByVal sender As Object, ByVal e As RemoteRestoreEndCompletedEventArgs)
    
    ''' <summary>
    ''' CancelRestore reports its own string result. It is a separate service call, and it does not
    ''' set Cancelled on the arguments of any restore step already in progress.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub CancelRestoreCompletedEventHandler(ByVal sender As Object, ByVal e As CancelRestoreCompletedEventArgs)
    
End Namespace
