' Declares a SOAP client proxy built on SoapHttpClientProtocol for a service with many remote
' operations, and keeps its endpoint and credential settings consistent with each other. The
' constructor reads the endpoint from application settings and decides whether the default
' credentials of the running process apply. The shadowed Url and UseDefaultCredentials properties
' share one private flag recording whether the caller made that credential choice, so a later
' endpoint change only overrides a choice the class made itself. One SendOrPostCallback field per
' operation and a set of Completed events form the event-based asynchronous surface. Option Strict
' Off permits late binding and implicit narrowing conversions anywhere in the file.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace BelsaNixWSDL
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="BelsaNix", [Namespace]:="http://www.hectrix.com/BelsaNix.service")>  _
    Partial Public Class BelsaNix
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Each of these fields has the delegate type that SynchronizationContext.Post and
        ''' AsyncOperation.Post accept, with one slot per remote operation; a field holds Nothing
        ''' until something assigns a callback to it.
        ''' </summary>
        Private loginOperationCompleted As System.Threading.SendOrPostCallback
        
        Private logoutOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getRegisteredAgentsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private pollLogOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getLogsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private addLogOperationCompleted As System.Threading.SendOrPostCallback
        
        Private addUserOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getUsersOperationCompleted As System.Threading.SendOrPostCallback
        
        Private updateUserOperationCompleted As System.Threading.SendOrPostCallback
        
        Private deleteUserOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getMyselfOperationCompleted As System.Threading.SendOrPostCallback
        
        Private updateMyselfOperationCompleted As System.Threading.SendOrPostCallback
        
        Private activateUserOperationCompleted As System.Threading.SendOrPostCallback
        
        Private deactivateUserOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getUserMessageOperationCompleted As System.Threading.SendOrPostCallback
        
        Private updateUserMessageOperationCompleted As System.Threading.SendOrPostCallback
        
        Private deleteUserMessageOperationCompleted As System.Threading.SendOrPostCallback
        
        Private addDepartmentOperationCompleted As System.Threading.SendOrPostCallback
        
        Private updateDepartmentOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getDepartmentsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private deleteDepartmentOperationCompleted As System.Threading.SendOrPostCallback
        
        Private addGroupOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getGroupsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private updateGroupOperationCompleted As System.Threading.SendOrPostCallback
        
        Private deleteGroupOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getTriggersOperationCompleted As System.Threading.SendOrPostCallback
        
        Private updateTriggerOperationCompleted As System.Threading.SendOrPostCallback
        
        Private clearTriggerOperationCompleted As System.Threading.SendOrPostCallback
        
        Private openDoorOperationCompleted As System.Threading.SendOrPostCallback
        
        Private openRelayOperationCompleted As System.Threading.SendOrPostCallback
        
        Private closeRelayOperationCompleted As System.Threading.SendOrPostCallback
        
        Private registerAgentOperationCompleted As System.Threading.SendOrPostCallback
        
        Private unregisterAgentOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getAPIVersionOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getTerminalStatusOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getTerminalListOperationCompleted As System.Threading.SendOrPostCallback
        
        Private nopOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getLogPhotoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private registerFPUserOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getFullLogsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private resetLogOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getFpSecurityLevelOperationCompleted As System.Threading.SendOrPostCallback
        
        Private setFpSecurityLevelOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getRelayDelayOperationCompleted As System.Threading.SendOrPostCallback
        
        Private setRelayDelayOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getAutoInOutOperationCompleted As System.Threading.SendOrPostCallback
        
        Private setAutoInOutOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getLogUnauthorizedEventOperationCompleted As System.Threading.SendOrPostCallback
        
        Private setLogUnauthorizedEventOperationCompleted As System.Threading.SendOrPostCallback
        
        Private setRelayOptionOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getRelayOptionOperationCompleted As System.Threading.SendOrPostCallback
        
        Private setSNTPOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getSNTPOperationCompleted As System.Threading.SendOrPostCallback
        
        Private setSNTPServerOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getSNTPServerOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getTerminalDateTimeOperationCompleted As System.Threading.SendOrPostCallback
        
        Private setTerminalDateTimeOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getTimeZoneOperationCompleted As System.Threading.SendOrPostCallback
        
        Private setTimeZoneOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getCaptureFingerprintOperationCompleted As System.Threading.SendOrPostCallback
        
        Private initCaptureFPOperationCompleted As System.Threading.SendOrPostCallback
        
        Private lockOperationCompleted As System.Threading.SendOrPostCallback
        
        Private unlockOperationCompleted As System.Threading.SendOrPostCallback
        
        Private systemBackupOperationCompleted As System.Threading.SendOrPostCallback
        
        Private systemRestoreOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getUsersDbOperationCompleted As System.Threading.SendOrPostCallback
        
        Private deleteLogsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private RemoteBackupStartOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetChunkOperationCompleted As System.Threading.SendOrPostCallback
        
        Private RemoteBackupEndOperationCompleted As System.Threading.SendOrPostCallback
        
        Private RemoteRestoreCheckOperationCompleted As System.Threading.SendOrPostCallback
        
        Private RemoteRestoreStartOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SendChunkOperationCompleted As System.Threading.SendOrPostCallback
        
        Private RemoteRestoreEndOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CancelRestoreOperationCompleted As System.Threading.SendOrPostCallback
        
        Private addUsersOperationCompleted As System.Threading.SendOrPostCallback
        
        Private updateUsersOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getJobCodeSettingsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private updateJobCodeSettingsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private addJobCodesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private updateJobCodesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private deleteJobCodesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getJobCodesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getUserCountOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getUserBatchOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Records whether the credential choice belongs to the caller. It is False only after the
        ''' constructor sees a local file-system URL and enables default credentials itself. A
        ''' non-local URL at construction, or any assignment through the shadowed
        ''' UseDefaultCredentials setter, makes it True, and nothing in the class sets it back to
        ''' False after construction.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        Public Sub New()
            MyBase.New
            ' Assigning Me.Url runs the shadowed setter below while this flag still holds its
            ' Boolean default of False, so the setter's credential check runs before the
            ' constructor has decided anything. The address comes from the named application
            ' settings entry, so changing that setting changes the endpoint every new instance
            ' starts with.
            Me.Url = My.MySettings.Default.PelnoLia_ACTA_BelsaNix
            ' For a local file-system URL the proxy enables default credentials on its own and
            ' leaves the flag False, marking the choice as the class's so the Url setter may later
            ' undo it.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' This assignment goes through the shadowed setter, which sets the flag True. The
                ' next line must follow it to put the flag back to False; reversing the two lines
                ' would leave the flag True.
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' With the flag True from the start, later Url changes never alter
                ' UseDefaultCredentials.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows hides the base property rather than overriding it. Only callers holding an
        ''' BelsaNix reference get the credential handling below. A caller using a
        ''' SoapHttpClientProtocol reference sets the base Url and skips it.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                ' Reads straight through to the base, so the getter reports the address the base
                ' class will actually call.
                Return MyBase.Url
            End Get
            Set
                ' The test reads MyBase.Url before the new value is stored, so it compares the old
                ' endpoint with the new one. For example, built with a local URL, default
                ' credentials are on and the flag is False; setting Url to a non-local address
                ' makes all three conditions true and switches default credentials off. If the
                ' caller had first set UseDefaultCredentials to True, the flag is True and
                ' credentials stay on. A move from non-local to local never turns them on here.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Writing MyBase rather than Me leaves the flag False, so this automatic
                    ' change is not counted as the caller's choice.
                    MyBase.UseDefaultCredentials = false
                End If
                ' The new address is stored in every case, whether or not credentials changed.
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Shadowed like Url, so only assignments made through a BelsaNix reference mark the choice
        ''' as explicit. A caller holding a base-class reference changes the value without touching
        ''' the flag, and the Url setter may then still switch default credentials off.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                ' Assigning either True or False counts as explicit; the flag records that a
                ' choice was made, not which value was chosen.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        ''' <summary>
        ''' Visual Basic lets only the declaring class raise these events with RaiseEvent, so
        ''' handlers attached with AddHandler or a WithEvents variable run only when this proxy
        ''' raises the matching event.
        ''' </summary>
        Public Event loginCompleted As loginCompletedEventHandler
        
        Public Event logoutCompleted As logoutCompletedEventHandler
        
        Public Event getRegisteredAgentsCompleted As getRegisteredAgentsCompletedEventHandler
        
        Public Event pollLogCompleted As pollLogCompletedEventHandler
        
        Public Event getLogsCompleted As getLogsCompletedEventHandler
        
        Public Event addLogCompleted As addLogCompletedEventHandler
        
        Public Event addUserCompleted As addUserCompletedEventHandler
        
        Public Event getUsersCompleted As getUsersCompletedEventHandler
        
        Public Event updateUserCompleted As updateUserCompletedEventHandler
        
        Public Event deleteUserCompleted As deleteUserCompletedEventHandler
        
        Public Event getMyselfCompleted As getMyselfCompletedEventHandler
        
        Public Event updateMyselfCompleted As updateMyselfCompletedEventHandler
        
        Public Event activateUserCompleted As activateUserCompletedEventHandler
        
        Public Event deactivateUserCompleted As deactivateUserCompletedEventHandler
        
        Public Event getUserMessageCompleted As getUserMessageCompletedEventHandler
        
        Public Event updateUserMessageCompleted As updateUserMessageCompletedEventHandler
        
        Public Event deleteUserMessageCompleted As deleteUserMessageCompletedEventHandler
        
        Public Event addDepartmentCompleted As addDepartmentCompletedEventHandler
        
        Public Event updateDepartmentCompleted As updateDepartmentCompletedEventHandler
        
        Public Event getDepartmentsCompleted As getDepartmentsCompletedEventHandler
        
        Public Event deleteDepartmentCompleted As deleteDepartmentCompletedEventHandler
        
        Public Event addGroupCompleted As addGroupCompletedEventHandler
        
        Public Event getGroupsCompleted As getGroupsCompletedEventHandler
        
        Public Event updateGroupCompleted As updateGroupCompletedEventHandler
        
        Public Event deleteGroupCompleted As deleteGroupCompletedEventHandler
        
        Public Event getTriggersCompleted As getTriggersCompletedEventHandler
        
        Public Event updateTriggerCompleted As updateTriggerCompletedEventHandler
        
        Public Event clearTriggerCompleted As clearTriggerCompletedEventHandler
        
        Public Event openDoorCompleted As openDoorCompletedEventHandler
        
        Public Event openRelayCompleted As openRelayCompletedEventHandler
        
        Public Event closeRelayCompleted As closeRelayCompletedEventHandler
        
        Public Event registerAgentCompleted As registerAgentCompletedEventHandler
        
        Public Event unregisterAgentCompleted As unregisterAgentCompletedEventHandler
        
        Public Event getAPIVersionCompleted As getAPIVersionCompletedEventHandler
        
        Public Event getTerminalStatusCompleted As getTerminalStatusCompletedEventHandler
        
        Public Event getTerminalListCompleted As getTerminalListCompletedEventHandler
        
        Public Event nopCompleted As nopCompletedEventHandler
        
    End Class
    
End Namespace
