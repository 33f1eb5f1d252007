Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace de.ixnovan.online
    
    ''' <summary>
    ''' Client proxy for the booking service's SOAP endpoint. Every operation comes in three pieces:
    ''' a blocking function that returns the converted result, a pair of Async overloads that return
    ''' at once, and a private callback that turns the finished call into a Completed event. All
    ''' calls share this instance's Url, credentials, timeout and cookie settings, so changing one
    ''' of them affects every later call. The debugger-step-through attribute makes the debugger
    ''' step over these members instead of into them.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="WebServiceAppSoap", [Namespace]:="http://online.ixnovan.example/")>  _
    Public Class WebServiceApp
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' One callback delegate per operation. It is created on the first Async call of that
        ''' operation and reused afterwards, so repeated Async calls do not build a new delegate
        ''' each time. The field stays Nothing until that operation's Async form has been used once.
        ''' </summary>
        Private Licence_GetCodeAsPartnerOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback slot for LicenceGetOptionsAsync. The first Async call stores a delegate to
        ''' OnLicenceGetOptionsOperationCompleted here, and each later call passes that same
        ''' delegate to InvokeAsync.
        ''' </summary>
        Private LicenceGetOptionsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Delegate cache for LicenceIsAvailableAsync only. The blocking LicenceIsAvailable never
        ''' reads it, so in code that makes only blocking calls it stays Nothing for the life of the
        ''' proxy.
        ''' </summary>
        Private LicenceIsAvailableOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Kept apart from the LicenceIsAvailable slot even though both operations have the same
        ''' shape. One shared slot would send one operation's result to the other operation's event.
        ''' </summary>
        Private LicenceIsValidOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Filled by LicenceIsActiveAsync on first use and reused after that. Clearing it would
        ''' only make the next Async call build a new delegate to the same method.
        ''' </summary>
        Private LicenceIsActiveOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Cached completion delegate for LicenceActivateAsync. It routes the finished activation
        ''' to OnLicenceActivateOperationCompleted.
        ''' </summary>
        Private LicenceActivateOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Slot for AppLicenceGetByLicenceCodeAsync. Its delegate turns the raw response array into
        ''' the AppLicenceGetByLicenceCodeCompleted event.
        ''' </summary>
        Private AppLicenceGetByLicenceCodeOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Slot for User_GetAllAsync. User_GetAll and UserList have identical signatures but
        ''' separate slots, callbacks and events, so each result reaches its own event.
        ''' </summary>
        Private User_GetAllOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Slot for User_GetAsync. It is kept separate from the UserGetByWebID slot, although both
        ''' operations take ID and WebKalID.
        ''' </summary>
        Private User_GetOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Completion delegate cache for User_SetAsync, set on the first Async save and reused by
        ''' every later one.
        ''' </summary>
        Private User_SetOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Completion delegate cache for WebKalAddAsync. It points at OnWebKalAddOperationCompleted
        ''' once the Async add has run.
        ''' </summary>
        Private WebKalAddOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Completion delegate cache for WebKalUpdateAsync. It is separate from the MandantUpdate
        ''' slot even though both calls send a record plus a SetPass flag.
        ''' </summary>
        Private WebKalUpdateOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Completion delegate cache for WebKalGetAsync, filled lazily by that method.
        ''' </summary>
        Private WebKalGetOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Slot for MandantAddAsync. It holds a delegate to OnMandantAddOperationCompleted after
        ''' the first Async add.
        ''' </summary>
        Private MandantAddOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Slot for MandantUpdateAsync, filled on first use.
        ''' </summary>
        Private MandantUpdateOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Slot for MandantGetAsync, filled on first use and reused afterwards.
        ''' </summary>
        Private MandantGetOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Slot for Get_WebTermin_PreislisteAsync. Its callback hands the Byte array result to the
        ''' matching Completed event.
        ''' </summary>
        Private Get_WebTermin_PreislisteOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The first of three upload slots. FileToServer, DocFileToServer and InfoFileToServer each
        ''' report through their own callback and event.
        ''' </summary>
        Private FileToServerOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Upload slot for DocFileToServerAsync. It is distinct from the FileToServer slot, so the
        ''' two uploads finish in different events.
        ''' </summary>
        Private DocFileToServerOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Upload slot for InfoFileToServerAsync, the third of the upload operations.
        ''' </summary>
        Private InfoFileToServerOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Slot for InfoFileDeleteAsync, filled on the first Async delete.
        ''' </summary>
        Private InfoFileDeleteOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Slot for DocFileDeleteAsync. It is kept apart from the Info delete slot.
        ''' </summary>
        Private DocFileDeleteOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Slot for InfoFileListAsync. Its callback passes the listing string on inside the event
        ''' arguments.
        ''' </summary>
        Private InfoFileListOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Slot for DocFileListAsync, the Doc counterpart of the Info list slot.
        ''' </summary>
        Private DocFileListOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Slot for UserGetByWebIDAsync, filled on first use.
        ''' </summary>
        Private UserGetByWebIDOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Slot for UserAddAsync. The callback it holds passes on the whole response array, which
        ''' includes the returned user as its second entry.
        ''' </summary>
        Private UserAddOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Slot for UserUpdateAsync.
        ''' </summary>
        Private UserUpdateOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Slot for UserDeleteAsync.
        ''' </summary>
        Private UserDeleteOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Slot for UserListAsync. It is separate from User_GetAll's slot.
        ''' </summary>
        Private UserListOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Slot for RessourceAddAsync, set lazily like every other slot in this class.
        ''' </summary>
        Private RessourceAddOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Slot for RessourceUpdateAsync.
        ''' </summary>
        Private RessourceUpdateOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Slot for RessourceGetByIDAsync.
        ''' </summary>
        Private RessourceGetByIDOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Slot for RessourceGetListAsync.
        ''' </summary>
        Private RessourceGetListOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Slot for RessourceDeleteAsync.
        ''' </summary>
        Private RessourceDeleteOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Slot for AppointmentAddAsync. It routes the server's Integer reply to
        ''' AppointmentAddCompleted.
        ''' </summary>
        Private AppointmentAddOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Slot for AppointmentUpdateAsync.
        ''' </summary>
        Private AppointmentUpdateOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Slot for AppointmentDeleteAsync, the record-based delete.
        ''' </summary>
        Private AppointmentDeleteOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Slot for AppointmentDeleteCompleteDayAsync, the whole-day delete.
        ''' </summary>
        Private AppointmentDeleteCompleteDayOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Slot for AppointmentCountByRessAsync.
        ''' </summary>
        Private AppointmentCountByRessOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Slot for Appointment_GetAll_ByDateAndRessAsync.
        ''' </summary>
        Private Appointment_GetAll_ByDateAndRessOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Slot for Appointment_GetAll_ByRessAsync.
        ''' </summary>
        Private Appointment_GetAll_ByRessOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Slot for AppointmentDelete_GetAllAsync. Its callback delivers the Integer array result.
        ''' </summary>
        Private AppointmentDelete_GetAllOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Slot for AppointmentDelete_DelAsync.
        ''' </summary>
        Private AppointmentDelete_DelOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Slot for ReminderDeleteByAppointmentIDAsync.
        ''' </summary>
        Private ReminderDeleteByAppointmentIDOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Slot for TextEmailAnmeldungAsync. Each template text has its own slot, and so has each
        ''' _PH variant.
        ''' </summary>
        Private TextEmailAnmeldungOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Slot for TextEmailAnmeldung_PHAsync. It is separate from the plain template's slot, so
        ''' both texts can be fetched in parallel and still reach different events.
        ''' </summary>
        Private TextEmailAnmeldung_PHOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Slot for TextEmailTerminvereinbarungAsync.
        ''' </summary>
        Private TextEmailTerminvereinbarungOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Slot for TextEmailTerminvereinbarung_PHAsync.
        ''' </summary>
        Private TextEmailTerminvereinbarung_PHOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Slot for TextEmailBenutzeranmeldungAsync.
        ''' </summary>
        Private TextEmailBenutzeranmeldungOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Slot for TextEmailBenutzeranmeldung_PHAsync.
        ''' </summary>
        Private TextEmailBenutzeranmeldung_PHOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Slot for TextEmailErinnerungAsync.
        ''' </summary>
        Private TextEmailErinnerungOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Slot for TextEmailErinnerung_PHAsync.
        ''' </summary>
        Private TextEmailErinnerung_PHOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Slot for TextSMSErinnerungAsync.
        ''' </summary>
        Private TextSMSErinnerungOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Slot for TextSMSErinnerung_PHAsync.
        ''' </summary>
        Private TextSMSErinnerung_PHOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Slot for TextWebForm_VielenDankAsync.
        ''' </summary>
        Private TextWebForm_VielenDankOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Slot for TextWebForm_VielenDank_PHAsync.
        ''' </summary>
        Private TextWebForm_VielenDank_PHOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Slot for TextWebForm_WichtigeDokumenteAsync.
        ''' </summary>
        Private TextWebForm_WichtigeDokumenteOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Slot for TextWebForm_WichtigeDokumente_PHAsync.
        ''' </summary>
        Private TextWebForm_WichtigeDokumente_PHOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Slot for TextWebForm_FooterAsync.
        ''' </summary>
        Private TextWebForm_FooterOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Slot for TextWebForm_Footer_PHAsync.
        ''' </summary>
        Private TextWebForm_Footer_PHOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Slot for TextWebForm_RegistrierenErlaubtAsync.
        ''' </summary>
        Private TextWebForm_RegistrierenErlaubtOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Slot for TextWebForm_RegistrierenErlaubt_PHAsync.
        ''' </summary>
        Private TextWebForm_RegistrierenErlaubt_PHOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Slot for TextWebForm_RegistrierenVerbotenAsync.
        ''' </summary>
        Private TextWebForm_RegistrierenVerbotenOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Slot for TextWebForm_RegistrierenVerboten_PHAsync.
        ''' </summary>
        Private TextWebForm_RegistrierenVerboten_PHOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Slot for GetFTPUpdateServerAsync.
        ''' </summary>
        Private GetFTPUpdateServerOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Slot for isAliveAsync, the last of the per-operation delegate caches.
        ''' </summary>
        Private isAliveOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' True once the caller has chosen credentials, or when the constructor starts on a
        ''' non-local URL. While it stays False, the Url setter may switch default credentials off
        ''' again.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        ''' <summary>
        ''' Sets the address from settings and decides once whether the logged-on Windows user's
        ''' credentials go with each request.
        ''' </summary>
        Public Sub New()
            ' Runs the base constructor first, so every inherited property holds its default
            ' before the settings address is written through the shadowed Url setter.
            MyBase.New
            ' The address comes from application settings, so pointing the client at another
            ' server is a settings change. Assigning through Me.Url runs the shadowed setter
            ' below. MyBase.Url is still unset at this point, so the setter's local-to-remote
            ' check cannot fire here.
            Me.Url = My.MySettings.Default.IxnoVan_de_ixnovan_online_WebServiceApp
            ' A settings URL on localhost with a port of 1024 or higher gets default credentials
            ' sent automatically. Any other host, or localhost on a lower port, does not.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' This assignment goes through the shadowed UseDefaultCredentials setter, which
                ' sets the explicit flag to True. The next statement has to follow it to clear the
                ' flag again. In the other order the flag would end up True, and later Url changes
                ' could no longer drop the credentials.
                Me.UseDefaultCredentials = true
                ' Left as not explicit on purpose. The credentials were chosen here, not by the
                ' caller, so a later move to a non-local Url may take them back.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' For any other starting URL the flag is set. From then on the Url setter never
                ' changes UseDefaultCredentials; only a direct assignment to UseDefaultCredentials
                ' does.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows, not Overrides. The check below only runs when the object is reached through a
        ''' WebServiceApp-typed reference. Code that holds it as SoapHttpClientProtocol or
        ''' WebClientProtocol sets the base Url directly and skips the credential reset.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                ' The getter returns the base value directly, so the shadowed property and the
                ' inherited one report the same address; only the setter adds behaviour.
                Return MyBase.Url
            End Get
            Set
                ' Default credentials are dropped for one transition only: the current address is
                ' local, the constructor turned credentials on rather than the caller, and the new
                ' address is not local. Example: started on localhost port 8080 and then moved to
                ' a remote host, UseDefaultCredentials becomes False. Moved from localhost port
                ' 8080 to localhost port 9000, it stays True.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Written through MyBase so the shadowed setter below does not run and the
                    ' explicit flag stays False.
                    MyBase.UseDefaultCredentials = false
                End If
                ' The address is stored only after the check, because the check has to compare the
                ' old address with the new one.
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Shadows for the same reason as Url. Only assignments made through a WebServiceApp
        ''' reference set the explicit flag.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                ' Reads the inherited value. The shadowed property keeps no copy of its own, only
                ' the explicit flag next to it.
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                ' The base value is written before the flag is set, and both happen on every
                ' assignment. From the next Url change on, the Url setter sees the flag True.
                MyBase.UseDefaultCredentials = value
                ' Any assignment counts, even one that repeats the current value. After it the Url
                ' setter never touches credentials again.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        ''' <summary>
        ''' Completed events for the Async forms. Each is raised through the synchronization context
        ''' that was current when the Async call started. On a Windows Forms UI thread that is the
        ''' UI thread, so handlers may update controls directly. A call started from a thread with
        ''' no such context raises its event on a thread-pool thread.
        ''' </summary>
        Public Event Licence_GetCodeAsPartnerCompleted As Licence_GetCodeAsPartnerCompletedEventHandler
        
        ''' <summary>
        ''' Raised from OnLicenceGetOptionsOperationCompleted with the response array, any error,
        ''' the cancel flag and the caller's userState. A handler attached after the call has
        ''' finished does not get that outcome.
        ''' </summary>
        Public Event LicenceGetOptionsCompleted As LicenceGetOptionsCompletedEventHandler
        
        ''' <summary>
        ''' Carries the Boolean answer of LicenceIsAvailableAsync. A failed call still raises it,
        ''' with Error set instead of a usable answer.
        ''' </summary>
        Public Event LicenceIsAvailableCompleted As LicenceIsAvailableCompletedEventHandler
        
        ''' <summary>
        ''' Raised once for each LicenceIsValidAsync call that finishes while at least one handler
        ''' is attached.
        ''' </summary>
        Public Event LicenceIsValidCompleted As LicenceIsValidCompletedEventHandler
        
        ''' <summary>
        ''' Completion event for LicenceIsActiveAsync. When several calls are pending, the handler
        ''' tells them apart only by userState.
        ''' </summary>
        Public Event LicenceIsActiveCompleted As LicenceIsActiveCompletedEventHandler
        
        ''' <summary>
        ''' Completion event for LicenceActivateAsync. The activation's Boolean travels inside the
        ''' response array.
        ''' </summary>
        Public Event LicenceActivateCompleted As LicenceActivateCompletedEventHandler
        
        ''' <summary>
        ''' Completion event for AppLicenceGetByLicenceCodeAsync. The record in the results may be
        ''' Nothing, just as in the blocking call.
        ''' </summary>
        Public Event AppLicenceGetByLicenceCodeCompleted As AppLicenceGetByLicenceCodeCompletedEventHandler
        
        ''' <summary>
        ''' Completion event for User_GetAllAsync, carrying the user array.
        ''' </summary>
        Public Event User_GetAllCompleted As User_GetAllCompletedEventHandler
        
        ''' <summary>
        ''' Completion event for User_GetAsync, carrying one user or Nothing.
        ''' </summary>
        Public Event User_GetCompleted As User_GetCompletedEventHandler
        
        ''' <summary>
        ''' Completion event for User_SetAsync, carrying the server's Integer.
        ''' </summary>
        Public Event User_SetCompleted As User_SetCompletedEventHandler
        
        ''' <summary>
        ''' Completion event for WebKalAddAsync.
        ''' </summary>
        Public Event WebKalAddCompleted As WebKalAddCompletedEventHandler
        
        ''' <summary>
        ''' Completion event for WebKalUpdateAsync.
        ''' </summary>
        Public Event WebKalUpdateCompleted As WebKalUpdateCompletedEventHandler
        
        ''' <summary>
        ''' Completion event for WebKalGetAsync.
        ''' </summary>
        Public Event WebKalGetCompleted As WebKalGetCompletedEventHandler
        
        ''' <summary>
        ''' Completion event for MandantAddAsync.
        ''' </summary>
        Public Event MandantAddCompleted As MandantAddCompletedEventHandler
        
        ''' <summary>
        ''' Completion event for MandantUpdateAsync.
        ''' </summary>
        Public Event MandantUpdateCompleted As MandantUpdateCompletedEventHandler
        
        ''' <summary>
        ''' Completion event for MandantGetAsync.
        ''' </summary>
        Public Event MandantGetCompleted As MandantGetCompletedEventHandler
        
        ''' <summary>
        ''' Completion event for Get_WebTermin_PreislisteAsync. The whole Byte array is in memory by
        ''' the time this event is raised.
        ''' </summary>
        Public Event Get_WebTermin_PreislisteCompleted As Get_WebTermin_PreislisteCompletedEventHandler
        
        ''' <summary>
        ''' Completion event for FileToServerAsync. The server's reply string travels in the
        ''' results.
        ''' </summary>
        Public Event FileToServerCompleted As FileToServerCompletedEventHandler
        
        ''' <summary>
        ''' Completion event for DocFileToServerAsync.
        ''' </summary>
        Public Event DocFileToServerCompleted As DocFileToServerCompletedEventHandler
        
        ''' <summary>
        ''' Completion event for InfoFileToServerAsync.
        ''' </summary>
        Public Event InfoFileToServerCompleted As InfoFileToServerCompletedEventHandler
        
        ''' <summary>
        ''' Completion event for InfoFileDeleteAsync.
        ''' </summary>
        Public Event InfoFileDeleteCompleted As InfoFileDeleteCompletedEventHandler
        
        ''' <summary>
        ''' Completion event for DocFileDeleteAsync.
        ''' </summary>
        Public Event DocFileDeleteCompleted As DocFileDeleteCompletedEventHandler
        
        ''' <summary>
        ''' Completion event for InfoFileListAsync.
        ''' </summary>
        Public Event InfoFileListCompleted As InfoFileListCompletedEventHandler
        
        ''' <summary>
        ''' Completion event for DocFileListAsync.
        ''' </summary>
        Public Event DocFileListCompleted As DocFileListCompletedEventHandler
        
        ''' <summary>
        ''' Completion event for UserGetByWebIDAsync.
        ''' </summary>
        Public Event UserGetByWebIDCompleted As UserGetByWebIDCompletedEventHandler
        
        ''' <summary>
        ''' Completion event for UserAddAsync. Because the Async form has no ByRef argument, the
        ''' server's returned user is only reachable through this event's results.
        ''' </summary>
        Public Event UserAddCompleted As UserAddCompletedEventHandler
        
        ''' <summary>
        ''' Completion event for UserUpdateAsync.
        ''' </summary>
        Public Event UserUpdateCompleted As UserUpdateCompletedEventHandler
        
        ''' <summary>
        ''' Completion event for UserDeleteAsync.
        ''' </summary>
        Public Event UserDeleteCompleted As UserDeleteCompletedEventHandler
        
        ''' <summary>
        ''' Completion event for UserListAsync.
        ''' </summary>
        Public Event UserListCompleted As UserListCompletedEventHandler
        
        ''' <summary>
        ''' Completion event for RessourceAddAsync.
        ''' </summary>
        Public Event RessourceAddCompleted As RessourceAddCompletedEventHandler
        
        ''' <summary>
        ''' Completion event for RessourceUpdateAsync.
        ''' </summary>
        Public Event RessourceUpdateCompleted As RessourceUpdateCompletedEventHandler
        
        ''' <summary>
        ''' Completion event for RessourceGetByIDAsync.
        ''' </summary>
        Public Event RessourceGetByIDCompleted As RessourceGetByIDCompletedEventHandler
        
        ''' <summary>
        ''' Completion event for RessourceGetListAsync.
        ''' </summary>
        Public Event RessourceGetListCompleted As RessourceGetListCompletedEventHandler
        
        ''' <summary>
        ''' Completion event for RessourceDeleteAsync.
        ''' </summary>
        Public Event RessourceDeleteCompleted As RessourceDeleteCompletedEventHandler
        
        ''' <summary>
        ''' Completion event for AppointmentAddAsync.
        ''' </summary>
        Public Event AppointmentAddCompleted As AppointmentAddCompletedEventHandler
        
        ''' <summary>
        ''' Completion event for AppointmentUpdateAsync.
        ''' </summary>
        Public Event AppointmentUpdateCompleted As AppointmentUpdateCompletedEventHandler
        
        ''' <summary>
        ''' Completion event for AppointmentDeleteAsync.
        ''' </summary>
        Public Event AppointmentDeleteCompleted As AppointmentDeleteCompletedEventHandler
        
        ''' <summary>
        ''' Completion event for AppointmentDeleteCompleteDayAsync.
        ''' </summary>
        Public Event AppointmentDeleteCompleteDayCompleted As AppointmentDeleteCompleteDayCompletedEventHandler
        
        ''' <summary>
        ''' Completion event for AppointmentCountByRessAsync.
        ''' </summary>
        Public Event AppointmentCountByRessCompleted As AppointmentCountByRessCompletedEventHandler
        
        ''' <summary>
        ''' Completion event for Appointment_GetAll_ByDateAndRessAsync.
        ''' </summary>
        Public Event Appointment_GetAll_ByDateAndRessCompleted As Appointment_GetAll_ByDateAndRessCompletedEventHandler
        
        ''' <summary>
        ''' Completion event for Appointment_GetAll_ByRessAsync. With no date limit its results can
        ''' be large.
        ''' </summary>
        Public Event Appointment_GetAll_ByRessCompleted As Appointment_GetAll_ByRessCompletedEventHandler
        
        ''' <summary>
        ''' Completion event for AppointmentDelete_GetAllAsync, carrying an Integer array.
        ''' </summary>
        Public Event AppointmentDelete_GetAllCompleted As AppointmentDelete_GetAllCompletedEventHandler
        
        ''' <summary>
        ''' Completion event for AppointmentDelete_DelAsync.
        ''' </summary>
        Public Event AppointmentDelete_DelCompleted As AppointmentDelete_DelCompletedEventHandler
        
        ''' <summary>
        ''' Completion event for ReminderDeleteByAppointmentIDAsync.
        ''' </summary>
        Public Event ReminderDeleteByAppointmentIDCompleted As ReminderDeleteByAppointmentIDCompletedEventHandler
        
        ''' <summary>
        ''' Completion event for TextEmailAnmeldungAsync. Each template text and each _PH variant
        ''' has its own event.
        ''' </summary>
        Public Event TextEmailAnmeldungCompleted As TextEmailAnmeldungCompletedEventHandler
        
        ''' <summary>
        ''' Completion event for TextEmailAnmeldung_PHAsync.
        ''' </summary>
        Public Event TextEmailAnmeldung_PHCompleted As TextEmailAnmeldung_PHCompletedEventHandler
        
        ''' <summary>
        ''' Completion event for TextEmailTerminvereinbarungAsync.
        ''' </summary>
        Public Event TextEmailTerminvereinbarungCompleted As TextEmailTerminvereinbarungCompletedEventHandler
        
        ''' <summary>
        ''' Completion event for TextEmailTerminvereinbarung_PHAsync.
        ''' </summary>
        Public Event TextEmailTerminvereinbarung_PHCompleted As TextEmailTerminvereinbarung_PHCompletedEventHandler
        
        ''' <summary>
        ''' Completion event for TextEmailBenutzeranmeldungAsync.
        ''' </summary>
        Public Event TextEmailBenutzeranmeldungCompleted As TextEmailBenutzeranmeldungCompletedEventHandler
        
        ''' <summary>
        ''' Completion event for TextEmailBenutzeranmeldung_PHAsync.
        ''' </summary>
        Public Event TextEmailBenutzeranmeldung_PHCompleted As TextEmailBenutzeranmeldung_PHCompletedEventHandler
        
        ''' <summary>
        ''' Completion event for TextEmailErinnerungAsync.
        ''' </summary>
        Public Event TextEmailErinnerungCompleted As TextEmailErinnerungCompletedEventHandler
        
        ''' <summary>
        ''' Completion event for TextEmailErinnerung_PHAsync.
        ''' </summary>
        Public Event TextEmailErinnerung_PHCompleted As TextEmailErinnerung_PHCompletedEventHandler
        
        ''' <summary>
        ''' Completion event for TextSMSErinnerungAsync.
        ''' </summary>
        Public Event TextSMSErinnerungCompleted As TextSMSErinnerungCompletedEventHandler
        
        ''' <summary>
        ''' Completion event for TextSMSErinnerung_PHAsync.
        ''' </summary>
        Public Event TextSMSErinnerung_PHCompleted As TextSMSErinnerung_PHCompletedEventHandler
        
        ''' <summary>
        ''' Completion event for TextWebForm_VielenDankAsync.
        ''' </summary>
        Public Event TextWebForm_VielenDankCompleted As TextWebForm_VielenDankCompletedEventHandler
        
        ''' <summary>
        ''' Completion event for TextWebForm_VielenDank_PHAsync.
        ''' </summary>
        Public Event TextWebForm_VielenDank_PHCompleted As TextWebForm_VielenDank_PHCompletedEventHandler
        
        ''' <summary>
        ''' Completion event for TextWebForm_WichtigeDokumenteAsync.
        ''' </summary>
        Public Event TextWebForm_WichtigeDokumenteCompleted As TextWebForm_WichtigeDokumenteCompletedEventHandler
        
        ''' <summary>
        ''' Completion event for TextWebForm_WichtigeDokumente_PHAsync.
        ''' </summary>
        Public Event TextWebForm_WichtigeDokumente_PHCompleted As TextWebForm_WichtigeDokumente_PHCompletedEventHandler
        
        ''' <summary>
        ''' Completion event for TextWebForm_FooterAsync.
        ''' </summary>
        Public Event TextWebForm_FooterCompleted As TextWebForm_FooterCompletedEventHandler
        
        ''' <summary>
        ''' Completion event for TextWebForm_Footer_PHAsync.
        ''' </summary>
        Public Event TextWebForm_Footer_PHCompleted As TextWebForm_Footer_PHCompletedEventHandler
        
        ''' <summary>
        ''' Completion event for TextWebForm_RegistrierenErlaubtAsync.
        ''' </summary>
        Public Event TextWebForm_RegistrierenErlaubtCompleted As TextWebForm_RegistrierenErlaubtCompletedEventHandler
        
        ''' <summary>
        ''' Completion event for TextWebForm_RegistrierenErlaubt_PHAsync.
        ''' </summary>
        Public Event TextWebForm_RegistrierenErlaubt_PHCompleted As TextWebForm_RegistrierenErlaubt_PHCompletedEventHandler
        
        ''' <summary>
        ''' Completion event for TextWebForm_RegistrierenVerbotenAsync.
        ''' </summary>
        Public Event TextWebForm_RegistrierenVerbotenCompleted As TextWebForm_RegistrierenVerbotenCompletedEventHandler
        
        ''' <summary>
        ''' Completion event for TextWebForm_RegistrierenVerboten_PHAsync.
        ''' </summary>
        Public Event TextWebForm_RegistrierenVerboten_PHCompleted As TextWebForm_RegistrierenVerboten_PHCompletedEventHandler
        
        ''' <summary>
        ''' Completion event for GetFTPUpdateServerAsync.
        ''' </summary>
        Public Event GetFTPUpdateServerCompleted As GetFTPUpdateServerCompletedEventHandler
        
        ''' <summary>
        ''' Completion event for isAliveAsync. A connection failure shows up here as Error, not as a
        ''' False answer.
        ''' </summary>
        Public Event isAliveCompleted As isAliveCompletedEventHandler
        
        ''' <summary>
        ''' The SOAP action and both namespaces must match the service contract exactly, or the
        ''' server does not recognise the call. Literal and Wrapped mean the arguments travel as
        ''' child elements named after the parameters, inside an element named after the operation.
        ''' Renaming a parameter therefore changes what the server receives.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://online.ixnovan.example/Licence_GetCodeAsPartner", RequestNamespace:="http://online.ixnovan.example/", ResponseNamespace:="http://online.ixnovan.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Licence_GetCodeAsPartner(ByVal UserName As String, ByVal Pass As String, ByVal Produkt As String, ByVal Optionen As String, ByVal Name As String, ByVal Firma As String, ByVal Strasse As String, ByVal PLZ As String, ByVal Ort As String, ByVal email As String) As String
            ' Invoke blocks the calling thread until the response arrives or Timeout runs out.
            ' Called on the UI thread, it freezes the form for that time. A SOAP fault surfaces as
            ' SoapException and a network failure as WebException, so callers need their own Try
            ' around it. Values are matched to parameters by position, so the array order must
            ' follow the parameter list.
            Dim results() As Object = Me.Invoke("Licence_GetCodeAsPartner", New Object() {UserName, Pass, Produkt, Optionen, Name, Firma, Strasse, PLZ, Ort, email})
            ' results(0) holds the return element. CType passes a Nothing string through
            ' unchanged, so callers must allow for Nothing as well as an empty string.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Shorthand for the overload with userState Nothing. Calls started this way cannot be told
        ''' apart in the Completed handler and cannot be singled out by CancelAsync.
        ''' </summary>
        Public Overloads Sub Licence_GetCodeAsPartnerAsync(ByVal UserName As String, ByVal Pass As String, ByVal Produkt As String, ByVal Optionen As String, ByVal Name As String, ByVal Firma As String, ByVal Strasse As String, ByVal PLZ As String, ByVal Ort As String, ByVal email As String)
            ' Forwards all ten values unchanged and adds Nothing as the eleventh argument, so both
            ' overloads build the same request.
            Me.Licence_GetCodeAsPartnerAsync(UserName, Pass, Produkt, Optionen, Name, Firma, Strasse, PLZ, Ort, email, Nothing)
        End Sub
        
        ''' <summary>
        ''' Returns at once; the outcome arrives only through Licence_GetCodeAsPartnerCompleted. A
        ''' userState other than Nothing must differ from the state of every call still pending on
        ''' this instance, or the base class rejects the call with an exception.
        ''' </summary>
        Public Overloads Sub Licence_GetCodeAsPartnerAsync(ByVal UserName As String, ByVal Pass As String, ByVal Produkt As String, ByVal Optionen As String, ByVal Name As String, ByVal Firma As String, ByVal Strasse As String, ByVal PLZ As String, ByVal Ort As String, ByVal email As String, ByVal userState As Object)
            ' Lazy creation without a lock. Two threads racing here may each assign a delegate,
            ' and both point at the same method.
            If (Me.Licence_GetCodeAsPartnerOperationCompleted Is Nothing) Then
                ' AddressOf Me binds the delegate to this instance. The completion therefore runs
                ' on the same proxy whose event handlers receive the result.
                Me.Licence_GetCodeAsPartnerOperationCompleted = AddressOf Me.OnLicence_GetCodeAsPartnerOperationCompleted
            End If
            ' The operation name must match this class's Licence_GetCodeAsPartner method, because
            ' the base class finds the SOAP attribute through that method. The argument array
            ' follows the same ten-value order as the blocking call.
            Me.InvokeAsync("Licence_GetCodeAsPartner", New Object() {UserName, Pass, Produkt, Optionen, Name, Firma, Strasse, PLZ, Ort, email}, Me.Licence_GetCodeAsPartnerOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when the call ends, whether it succeeded, failed or was cancelled. Errors are not
        ''' thrown here; they travel in the Error property of the event arguments.
        ''' </summary>
        Private Sub OnLicence_GetCodeAsPartnerOperationCompleted(ByVal arg As Object)
            ' With no handler attached, the outcome, including any error, is dropped without
            ' notice. The test reads the hidden backing field that Visual Basic creates for each
            ' event.
            If (Not (Me.Licence_GetCodeAsPartnerCompletedEvent) Is Nothing) Then
                ' The base class passes InvokeCompletedEventArgs to callbacks it starts, so this
                ' cast holds for calls made through InvokeAsync.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results is the whole response array; the event-args class picks the typed value
                ' out of it.
                RaiseEvent Licence_GetCodeAsPartnerCompleted(Me, New Licence_GetCodeAsPartnerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns the options string stored for one licence code. The client neither parses nor
        ''' checks it here.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://online.ixnovan.example/LicenceGetOptions", RequestNamespace:="http://online.ixnovan.example/", ResponseNamespace:="http://online.ixnovan.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function LicenceGetOptions(ByVal LicenceCode As String) As String
            ' Sends the single code as the LicenceCode element and blocks until the options string
            ' or an exception comes back.
            Dim results() As Object = Me.Invoke("LicenceGetOptions", New Object() {LicenceCode})
            ' A Nothing result is passed through unchanged, so an absent options element and an
            ' empty string reach the caller as different values.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub LicenceGetOptionsAsync(ByVal LicenceCode As String)
            ' Starts the call with no userState. Several such calls can be pending at once, but
            ' their Completed events cannot be told apart.
            Me.LicenceGetOptionsAsync(LicenceCode, Nothing)
        End Sub
        
        Public Overloads Sub LicenceGetOptionsAsync(ByVal LicenceCode As String, ByVal userState As Object)
            If (Me.LicenceGetOptionsOperationCompleted Is Nothing) Then
                Me.LicenceGetOptionsOperationCompleted = AddressOf Me.OnLicenceGetOptionsOperationCompleted
            End If
            ' Hands the code, the cached callback and userState to the base class, which sends the
            ' request in the background and returns before any reply.
            Me.InvokeAsync("LicenceGetOptions", New Object() {LicenceCode}, Me.LicenceGetOptionsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives the finished call from the base class, through the synchronization context
        ''' captured when LicenceGetOptionsAsync started.
        ''' </summary>
        Private Sub OnLicenceGetOptionsOperationCompleted(ByVal arg As Object)
            If (Not (Me.LicenceGetOptionsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled travel next to Results, so a handler has to look at both
                ' before it relies on the options string.
                RaiseEvent LicenceGetOptionsCompleted(Me, New LicenceGetOptionsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Blocking yes/no query for one licence code. An exception means no answer came back;
        ''' False means the server answered no.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://online.ixnovan.example/LicenceIsAvailable", RequestNamespace:="http://online.ixnovan.example/", ResponseNamespace:="http://online.ixnovan.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function LicenceIsAvailable(ByVal LicenceCode As String) As Boolean
            ' The string name must match this method's own name, because Invoke looks the method
            ' up by that name to read its SOAP attribute. Renaming the function without the string
            ' breaks the call.
            Dim results() As Object = Me.Invoke("LicenceIsAvailable", New Object() {LicenceCode})
            ' CType maps a Nothing result to False, so this function never returns Nothing.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub LicenceIsAvailableAsync(ByVal LicenceCode As String)
            ' Passes Nothing as userState; see the first Async overload in this class for what
            ' that means.
            Me.LicenceIsAvailableAsync(LicenceCode, Nothing)
        End Sub
        
        Public Overloads Sub LicenceIsAvailableAsync(ByVal LicenceCode As String, ByVal userState As Object)
            If (Me.LicenceIsAvailableOperationCompleted Is Nothing) Then
                Me.LicenceIsAvailableOperationCompleted = AddressOf Me.OnLicenceIsAvailableOperationCompleted
            End If
            ' Same operation name and argument order as the blocking LicenceIsAvailable, so both
            ' forms send identical requests.
            Me.InvokeAsync("LicenceIsAvailable", New Object() {LicenceCode}, Me.LicenceIsAvailableOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Called by the base class when the LicenceIsAvailable call ends, whether it succeeded,
        ''' failed or was cancelled.
        ''' </summary>
        Private Sub OnLicenceIsAvailableOperationCompleted(ByVal arg As Object)
            If (Not (Me.LicenceIsAvailableCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Boolean answer stays inside invokeArgs.Results. The event-args class
                ' receives the whole array and takes the value from it.
                RaiseEvent LicenceIsAvailableCompleted(Me, New LicenceIsAvailableCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same shape as LicenceIsAvailable, but a separate operation with its own answer for the
        ''' same code.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://online.ixnovan.example/LicenceIsValid", RequestNamespace:="http://online.ixnovan.example/", ResponseNamespace:="http://online.ixnovan.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function LicenceIsValid(ByVal LicenceCode As String) As Boolean
            ' The code goes out as the LicenceCode element, the same element name
            ' LicenceIsAvailable uses.
            Dim results() As Object = Me.Invoke("LicenceIsValid", New Object() {LicenceCode})
            ' A missing result reads as False after this conversion, not as an error.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub LicenceIsValidAsync(ByVal LicenceCode As String)
            ' Shorthand overload without userState.
            Me.LicenceIsValidAsync(LicenceCode, Nothing)
        End Sub
        
        Public Overloads Sub LicenceIsValidAsync(ByVal LicenceCode As String, ByVal userState As Object)
            If (Me.LicenceIsValidOperationCompleted Is Nothing) Then
                Me.LicenceIsValidOperationCompleted = AddressOf Me.OnLicenceIsValidOperationCompleted
            End If
            ' Starts LicenceIsValid in the background with the cached callback.
            Me.InvokeAsync("LicenceIsValid", New Object() {LicenceCode}, Me.LicenceIsValidOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Turns the finished LicenceIsValid call into LicenceIsValidCompleted, if anyone listens.
        ''' </summary>
        Private Sub OnLicenceIsValidOperationCompleted(ByVal arg As Object)
            If (Not (Me.LicenceIsValidCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are passed in that order, matching the
                ' event-args constructor.
                RaiseEvent LicenceIsValidCompleted(Me, New LicenceIsValidCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Needs both the licence code and PCID. Both strings are sent exactly as given, with no
        ''' trimming or case change here.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://online.ixnovan.example/LicenceIsActive", RequestNamespace:="http://online.ixnovan.example/", ResponseNamespace:="http://online.ixnovan.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function LicenceIsActive(ByVal LicenceCode As String, ByVal PCID As String) As Boolean
            ' LicenceCode is placed first and PCID second. Two String arguments swapped here would
            ' still compile but would send each value under the other element.
            Dim results() As Object = Me.Invoke("LicenceIsActive", New Object() {LicenceCode, PCID})
            ' A missing answer reads as False, the same as a server that answers no.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub LicenceIsActiveAsync(ByVal LicenceCode As String, ByVal PCID As String)
            ' Passes Nothing as userState, so this call cannot be cancelled on its own through
            ' CancelAsync.
            Me.LicenceIsActiveAsync(LicenceCode, PCID, Nothing)
        End Sub
        
        Public Overloads Sub LicenceIsActiveAsync(ByVal LicenceCode As String, ByVal PCID As String, ByVal userState As Object)
            If (Me.LicenceIsActiveOperationCompleted Is Nothing) Then
                Me.LicenceIsActiveOperationCompleted = AddressOf Me.OnLicenceIsActiveOperationCompleted
            End If
            ' The array order matches the blocking call: LicenceCode, then PCID.
            Me.InvokeAsync("LicenceIsActive", New Object() {LicenceCode, PCID}, Me.LicenceIsActiveOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion path for LicenceIsActiveAsync.
        ''' </summary>
        Private Sub OnLicenceIsActiveOperationCompleted(ByVal arg As Object)
            If (Not (Me.LicenceIsActiveCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises LicenceIsActiveCompleted with the full response and status.
                RaiseEvent LicenceIsActiveCompleted(Me, New LicenceIsActiveCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Activation with nine string fields. Their element names follow these parameter names
        ''' (Product, Options, ZIP, City), which differ from the names Licence_GetCodeAsPartner uses
        ''' for similar data, so the two calls cannot share one argument list.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://online.ixnovan.example/LicenceActivate", RequestNamespace:="http://online.ixnovan.example/", ResponseNamespace:="http://online.ixnovan.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function LicenceActivate(ByVal LicenceCode As String, ByVal Product As String, ByVal Options As String, ByVal UID As String, ByVal Company As String, ByVal Name As String, ByVal ZIP As String, ByVal City As String, ByVal Email As String) As Boolean
            ' The array order must stay in step with the parameter list above; a swapped pair
            ' would still compile and send the values under the wrong elements.
            Dim results() As Object = Me.Invoke("LicenceActivate", New Object() {LicenceCode, Product, Options, UID, Company, Name, ZIP, City, Email})
            ' Nothing becomes False here, so a failed activation and a missing answer look the
            ' same to the caller.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Async form without userState; see the note on the first Async overload about calls
        ''' started with Nothing.
        ''' </summary>
        Public Overloads Sub LicenceActivateAsync(ByVal LicenceCode As String, ByVal Product As String, ByVal Options As String, ByVal UID As String, ByVal Company As String, ByVal Name As String, ByVal ZIP As String, ByVal City As String, ByVal Email As String)
            ' Forwards the nine fields and adds Nothing as userState.
            Me.LicenceActivateAsync(LicenceCode, Product, Options, UID, Company, Name, ZIP, City, Email, Nothing)
        End Sub
        
        ''' <summary>
        ''' Returns at once; success or failure arrives in LicenceActivateCompleted.
        ''' </summary>
        Public Overloads Sub LicenceActivateAsync(ByVal LicenceCode As String, ByVal Product As String, ByVal Options As String, ByVal UID As String, ByVal Company As String, ByVal Name As String, ByVal ZIP As String, ByVal City As String, ByVal Email As String, ByVal userState As Object)
            ' Lazy set-up of the completion delegate, identical in shape to every other Async
            ' method here.
            If (Me.LicenceActivateOperationCompleted Is Nothing) Then
                Me.LicenceActivateOperationCompleted = AddressOf Me.OnLicenceActivateOperationCompleted
            End If
            ' Same nine values in the same order as the blocking LicenceActivate. A change to one
            ' list has to be mirrored in the other.
            Me.InvokeAsync("LicenceActivate", New Object() {LicenceCode, Product, Options, UID, Company, Name, ZIP, City, Email}, Me.LicenceActivateOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when LicenceActivateAsync ends.
        ''' </summary>
        Private Sub OnLicenceActivateOperationCompleted(ByVal arg As Object)
            If (Not (Me.LicenceActivateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Hands the activation outcome to LicenceActivateCompleted handlers.
                RaiseEvent LicenceActivateCompleted(Me, New LicenceActivateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns the Class_AppLicence record for a licence code.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://online.ixnovan.example/AppLicenceGetByLicenceCode", RequestNamespace:="http://online.ixnovan.example/", ResponseNamespace:="http://online.ixnovan.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AppLicenceGetByLicenceCode(ByVal LicCode As String) As Class_AppLicence
            ' The request element is named LicCode, not LicenceCode as in the Licence operations,
            ' because the element name follows this parameter's name.
            Dim results() As Object = Me.Invoke("AppLicenceGetByLicenceCode", New Object() {LicCode})
            ' A missing record comes back as Nothing, so callers must test for it before reading
            ' fields.
            Return CType(results(0),Class_AppLicence)
        End Function
        
        Public Overloads Sub AppLicenceGetByLicenceCodeAsync(ByVal LicCode As String)
            ' Shorthand overload without userState.
            Me.AppLicenceGetByLicenceCodeAsync(LicCode, Nothing)
        End Sub
        
        Public Overloads Sub AppLicenceGetByLicenceCodeAsync(ByVal LicCode As String, ByVal userState As Object)
            If (Me.AppLicenceGetByLicenceCodeOperationCompleted Is Nothing) Then
                Me.AppLicenceGetByLicenceCodeOperationCompleted = AddressOf Me.OnAppLicenceGetByLicenceCodeOperationCompleted
            End If
            ' Starts the lookup in the background. The record arrives only through
            ' AppLicenceGetByLicenceCodeCompleted.
            Me.InvokeAsync("AppLicenceGetByLicenceCode", New Object() {LicCode}, Me.AppLicenceGetByLicenceCodeOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion path for AppLicenceGetByLicenceCodeAsync.
        ''' </summary>
        Private Sub OnAppLicenceGetByLicenceCodeOperationCompleted(ByVal arg As Object)
            If (Not (Me.AppLicenceGetByLicenceCodeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The record in the results may be Nothing, just as in the blocking form.
                RaiseEvent AppLicenceGetByLicenceCodeCompleted(Me, New AppLicenceGetByLicenceCodeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' All users for one WebKalID, as an array.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://online.ixnovan.example/User_GetAll", RequestNamespace:="http://online.ixnovan.example/", ResponseNamespace:="http://online.ixnovan.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function User_GetAll(ByVal WebKalID As Integer) As Class_User()
            ' WebKalID is an Integer, so it is always sent, and a value of 0 is sent as 0 rather
            ' than left out.
            Dim results() As Object = Me.Invoke("User_GetAll", New Object() {WebKalID})
            ' CType passes a Nothing array through, so callers should check it before a For Each
            ' loop.
            Return CType(results(0),Class_User())
        End Function
        
        Public Overloads Sub User_GetAllAsync(ByVal WebKalID As Integer)
            ' Shorthand overload without userState.
            Me.User_GetAllAsync(WebKalID, Nothing)
        End Sub
        
        Public Overloads Sub User_GetAllAsync(ByVal WebKalID As Integer, ByVal userState As Object)
            If (Me.User_GetAllOperationCompleted Is Nothing) Then
                Me.User_GetAllOperationCompleted = AddressOf Me.OnUser_GetAllOperationCompleted
            End If
            ' Starts User_GetAll in the background with the cached callback.
            Me.InvokeAsync("User_GetAll", New Object() {WebKalID}, Me.User_GetAllOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion path for User_GetAllAsync.
        ''' </summary>
        Private Sub OnUser_GetAllOperationCompleted(ByVal arg As Object)
            If (Not (Me.User_GetAllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises User_GetAllCompleted. The user array inside may be Nothing.
                RaiseEvent User_GetAllCompleted(Me, New User_GetAllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' One user picked by ID within a WebKalID. Both values go to the server, which does the
        ''' matching.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://online.ixnovan.example/User_Get", RequestNamespace:="http://online.ixnovan.example/", ResponseNamespace:="http://online.ixnovan.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function User_Get(ByVal ID As Integer, ByVal WebKalID As Integer) As Class_User
            ' ID comes first and WebKalID second. Both are Integers, so swapping them would
            ' compile and silently ask for a different user.
            Dim results() As Object = Me.Invoke("User_Get", New Object() {ID, WebKalID})
            ' Nothing when the server returns no user element.
            Return CType(results(0),Class_User)
        End Function
        
        Public Overloads Sub User_GetAsync(ByVal ID As Integer, ByVal WebKalID As Integer)
            ' Shorthand overload without userState.
            Me.User_GetAsync(ID, WebKalID, Nothing)
        End Sub
        
        Public Overloads Sub User_GetAsync(ByVal ID As Integer, ByVal WebKalID As Integer, ByVal userState As Object)
            If (Me.User_GetOperationCompleted Is Nothing) Then
                Me.User_GetOperationCompleted = AddressOf Me.OnUser_GetOperationCompleted
            End If
            ' Same ID, WebKalID order as the blocking User_Get.
            Me.InvokeAsync("User_Get", New Object() {ID, WebKalID}, Me.User_GetOperationCompleted, userState)
        End Sub
        
        Private Sub OnUser_GetOperationCompleted(ByVal arg As Object)
            If (Not (Me.User_GetCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises User_GetCompleted with the single user or Nothing in the results.
                RaiseEvent User_GetCompleted(Me, New User_GetCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends a whole Class_User and returns an Integer from the server.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://online.ixnovan.example/User_Set", RequestNamespace:="http://online.ixnovan.example/", ResponseNamespace:="http://online.ixnovan.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function User_Set(ByVal User As Class_User) As Integer
            ' The whole Class_User object is serialised into the request; nothing is filtered out
            ' here.
            Dim results() As Object = Me.Invoke("User_Set", New Object() {User})
            ' CType maps a Nothing result to 0, so 0 cannot be told apart from a missing answer
            ' here.
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub User_SetAsync(ByVal User As Class_User)
            ' Shorthand overload without userState.
            Me.User_SetAsync(User, Nothing)
        End Sub
        
        ''' <summary>
        ''' The Class_User object is serialised when the request is built, so later changes to it do
        ''' not reach the server for this call.
        ''' </summary>
        Public Overloads Sub User_SetAsync(ByVal User As Class_User, ByVal userState As Object)
            If (Me.User_SetOperationCompleted Is Nothing) Then
                Me.User_SetOperationCompleted = AddressOf Me.OnUser_SetOperationCompleted
            End If
            ' Starts User_Set in the background. The Integer reply comes through
            ' User_SetCompleted.
            Me.InvokeAsync("User_Set", New Object() {User}, Me.User_SetOperationCompleted, userState)
        End Sub
        
        Private Sub OnUser_SetOperationCompleted(ByVal arg As Object)
            If (Not (Me.User_SetCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises User_SetCompleted. The Integer is still boxed inside Results at this
                ' point.
                RaiseEvent User_SetCompleted(Me, New User_SetCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Creates a web calendar from a Class_WebKal and returns the server's Integer.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://online.ixnovan.example/WebKalAdd", RequestNamespace:="http://online.ixnovan.example/", ResponseNamespace:="http://online.ixnovan.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function WebKalAdd(ByVal WebKal As Class_WebKal) As Integer
            ' Sends the whole Class_WebKal record as the WebKal element.
            Dim results() As Object = Me.Invoke("WebKalAdd", New Object() {WebKal})
            ' A missing result becomes 0 after conversion.
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub WebKalAddAsync(ByVal WebKal As Class_WebKal)
            ' Shorthand overload without userState.
            Me.WebKalAddAsync(WebKal, Nothing)
        End Sub
        
        Public Overloads Sub WebKalAddAsync(ByVal WebKal As Class_WebKal, ByVal userState As Object)
            If (Me.WebKalAddOperationCompleted Is Nothing) Then
                Me.WebKalAddOperationCompleted = AddressOf Me.OnWebKalAddOperationCompleted
            End If
            ' Starts WebKalAdd in the background with the cached callback.
            Me.InvokeAsync("WebKalAdd", New Object() {WebKal}, Me.WebKalAddOperationCompleted, userState)
        End Sub
        
        Private Sub OnWebKalAddOperationCompleted(ByVal arg As Object)
            If (Not (Me.WebKalAddCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises WebKalAddCompleted with the raw response array.
                RaiseEvent WebKalAddCompleted(Me, New WebKalAddCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' SetPass travels as its own Boolean element next to the WebKal record; the server decides
        ''' what it does with it.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://online.ixnovan.example/WebKalUpdate", RequestNamespace:="http://online.ixnovan.example/", ResponseNamespace:="http://online.ixnovan.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function WebKalUpdate(ByVal WebKal As Class_WebKal, ByVal SetPass As Boolean) As Boolean
            ' The record goes first and the Boolean flag second, each as its own element.
            Dim results() As Object = Me.Invoke("WebKalUpdate", New Object() {WebKal, SetPass})
            ' The Boolean result is False both when the server reports failure and when it returns
            ' nothing.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub WebKalUpdateAsync(ByVal WebKal As Class_WebKal, ByVal SetPass As Boolean)
            ' Shorthand overload without userState.
            Me.WebKalUpdateAsync(WebKal, SetPass, Nothing)
        End Sub
        
        Public Overloads Sub WebKalUpdateAsync(ByVal WebKal As Class_WebKal, ByVal SetPass As Boolean, ByVal userState As Object)
            If (Me.WebKalUpdateOperationCompleted Is Nothing) Then
                Me.WebKalUpdateOperationCompleted = AddressOf Me.OnWebKalUpdateOperationCompleted
            End If
            ' Same record-then-flag order as the blocking WebKalUpdate.
            Me.InvokeAsync("WebKalUpdate", New Object() {WebKal, SetPass}, Me.WebKalUpdateOperationCompleted, userState)
        End Sub
        
        Private Sub OnWebKalUpdateOperationCompleted(ByVal arg As Object)
            If (Not (Me.WebKalUpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises WebKalUpdateCompleted with the outcome.
                RaiseEvent WebKalUpdateCompleted(Me, New WebKalUpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Looks up a Class_WebKal by WebKalLIC and Pass.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://online.ixnovan.example/WebKalGet", RequestNamespace:="http://online.ixnovan.example/", ResponseNamespace:="http://online.ixnovan.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function WebKalGet(ByVal WebKalLIC As String, ByVal Pass As String) As Class_WebKal
            ' WebKalLIC and Pass are sent exactly as given, with no trimming or case change here.
            Dim results() As Object = Me.Invoke("WebKalGet", New Object() {WebKalLIC, Pass})
            ' Nothing when no record is returned; callers must check before use.
            Return CType(results(0),Class_WebKal)
        End Function
        
        Public Overloads Sub WebKalGetAsync(ByVal WebKalLIC As String, ByVal Pass As String)
            ' Shorthand overload without userState.
            Me.WebKalGetAsync(WebKalLIC, Pass, Nothing)
        End Sub
        
        Public Overloads Sub WebKalGetAsync(ByVal WebKalLIC As String, ByVal Pass As String, ByVal userState As Object)
            If (Me.WebKalGetOperationCompleted Is Nothing) Then
                Me.WebKalGetOperationCompleted = AddressOf Me.OnWebKalGetOperationCompleted
            End If
            ' Starts WebKalGet in the background; the record or Nothing arrives in
            ' WebKalGetCompleted.
            Me.InvokeAsync("WebKalGet", New Object() {WebKalLIC, Pass}, Me.WebKalGetOperationCompleted, userState)
        End Sub
        
        Private Sub OnWebKalGetOperationCompleted(ByVal arg As Object)
            If (Not (Me.WebKalGetCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises WebKalGetCompleted with the raw response array.
                RaiseEvent WebKalGetCompleted(Me, New WebKalGetCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Adds a practice record and returns the server's Integer.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://online.ixnovan.example/MandantAdd", RequestNamespace:="http://online.ixnovan.example/", ResponseNamespace:="http://online.ixnovan.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function MandantAdd(ByVal Mandant As Class_Mandant) As Integer
            ' Sends the whole Class_Mandant record.
            Dim results() As Object = Me.Invoke("MandantAdd", New Object() {Mandant})
            ' Nothing becomes 0 here.
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub MandantAddAsync(ByVal Mandant As Class_Mandant)
            ' Shorthand overload without userState.
            Me.MandantAddAsync(Mandant, Nothing)
        End Sub
        
        Public Overloads Sub MandantAddAsync(ByVal Mandant As Class_Mandant, ByVal userState As Object)
            If (Me.MandantAddOperationCompleted Is Nothing) Then
                Me.MandantAddOperationCompleted = AddressOf Me.OnMandantAddOperationCompleted
            End If
            ' Starts MandantAdd in the background with the cached callback.
            Me.InvokeAsync("MandantAdd", New Object() {Mandant}, Me.MandantAddOperationCompleted, userState)
        End Sub
        
        Private Sub OnMandantAddOperationCompleted(ByVal arg As Object)
            If (Not (Me.MandantAddCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises MandantAddCompleted with the raw response array.
                RaiseEvent MandantAddCompleted(Me, New MandantAddCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same two-argument shape as WebKalUpdate: the record plus a SetPass flag sent as its own
        ''' element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://online.ixnovan.example/MandantUpdate", RequestNamespace:="http://online.ixnovan.example/", ResponseNamespace:="http://online.ixnovan.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function MandantUpdate(ByVal Mandant As Class_Mandant, ByVal SetPass As Boolean) As Boolean
            ' The record and the SetPass flag are sent as two elements, in that order.
            Dim results() As Object = Me.Invoke("MandantUpdate", New Object() {Mandant, SetPass})
            ' A missing answer reads as False here.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub MandantUpdateAsync(ByVal Mandant As Class_Mandant, ByVal SetPass As Boolean)
            ' Shorthand overload without userState.
            Me.MandantUpdateAsync(Mandant, SetPass, Nothing)
        End Sub
        
        Public Overloads Sub MandantUpdateAsync(ByVal Mandant As Class_Mandant, ByVal SetPass As Boolean, ByVal userState As Object)
            If (Me.MandantUpdateOperationCompleted Is Nothing) Then
                Me.MandantUpdateOperationCompleted = AddressOf Me.OnMandantUpdateOperationCompleted
            End If
            ' Same record-then-flag order as the blocking MandantUpdate.
            Me.InvokeAsync("MandantUpdate", New Object() {Mandant, SetPass}, Me.MandantUpdateOperationCompleted, userState)
        End Sub
        
        Private Sub OnMandantUpdateOperationCompleted(ByVal arg As Object)
            If (Not (Me.MandantUpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises MandantUpdateCompleted.
                RaiseEvent MandantUpdateCompleted(Me, New MandantUpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Looks up a Class_Mandant by MandID and Pass.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://online.ixnovan.example/MandantGet", RequestNamespace:="http://online.ixnovan.example/", ResponseNamespace:="http://online.ixnovan.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function MandantGet(ByVal MandID As Integer, ByVal Pass As String) As Class_Mandant
            ' MandID is an Integer and Pass a String. Unlike WebKalGet, the lookup key here is
            ' numeric.
            Dim results() As Object = Me.Invoke("MandantGet", New Object() {MandID, Pass})
            ' Nothing when the server returns no record.
            Return CType(results(0),Class_Mandant)
        End Function
        
        Public Overloads Sub MandantGetAsync(ByVal MandID As Integer, ByVal Pass As String)
            ' Shorthand overload without userState.
            Me.MandantGetAsync(MandID, Pass, Nothing)
        End Sub
        
        Public Overloads Sub MandantGetAsync(ByVal MandID As Integer, ByVal Pass As String, ByVal userState As Object)
            If (Me.MandantGetOperationCompleted Is Nothing) Then
                Me.MandantGetOperationCompleted = AddressOf Me.OnMandantGetOperationCompleted
            End If
            ' Starts MandantGet in the background; the record or Nothing arrives in
            ' MandantGetCompleted.
            Me.InvokeAsync("MandantGet", New Object() {MandID, Pass}, Me.MandantGetOperationCompleted, userState)
        End Sub
        
        Private Sub OnMandantGetOperationCompleted(ByVal arg As Object)
            If (Not (Me.MandantGetCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises MandantGetCompleted.
                RaiseEvent MandantGetCompleted(Me, New MandantGetCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The return value is declared as base64Binary. The response carries the bytes as base64
        ''' text and the serialiser turns them back into a Byte array, so the whole result is held
        ''' in memory at once.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://online.ixnovan.example/Get_WebTermin_Preisliste", RequestNamespace:="http://online.ixnovan.example/", ResponseNamespace:="http://online.ixnovan.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Get_WebTermin_Preisliste() As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' New Object(-1) {} is a zero-length array, because a Visual Basic array bound is the
            ' last index and -1 leaves no elements. It is used by every operation that takes no
            ' arguments.
            Dim results() As Object = Me.Invoke("Get_WebTermin_Preisliste", New Object(-1) {})
            ' Nothing when the response holds no data.
            Return CType(results(0),Byte())
        End Function
        
        ''' <summary>
        ''' The Async forms of argument-less operations take only the optional userState.
        ''' </summary>
        Public Overloads Sub Get_WebTermin_PreislisteAsync()
            Me.Get_WebTermin_PreislisteAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' Takes only the userState, because the operation itself has no parameters.
        ''' </summary>
        Public Overloads Sub Get_WebTermin_PreislisteAsync(ByVal userState As Object)
            If (Me.Get_WebTermin_PreislisteOperationCompleted Is Nothing) Then
                Me.Get_WebTermin_PreislisteOperationCompleted = AddressOf Me.OnGet_WebTermin_PreislisteOperationCompleted
            End If
            ' Sends the same zero-length argument array as the blocking call.
            Me.InvokeAsync("Get_WebTermin_Preisliste", New Object(-1) {}, Me.Get_WebTermin_PreislisteOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion path for Get_WebTermin_PreislisteAsync.
        ''' </summary>
        Private Sub OnGet_WebTermin_PreislisteOperationCompleted(ByVal arg As Object)
            If (Not (Me.Get_WebTermin_PreislisteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Byte array, already decoded from base64, sits in Results when the event is
                ' raised.
                RaiseEvent Get_WebTermin_PreislisteCompleted(Me, New Get_WebTermin_PreislisteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Upload of one document as base64Binary. The whole file is in memory, and base64 turns
        ''' every 3 bytes into 4 characters. Example: a 3 MB file becomes about 4 MB of request
        ''' text, and sending it counts against Timeout.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://online.ixnovan.example/FileToServer", RequestNamespace:="http://online.ixnovan.example/", ResponseNamespace:="http://online.ixnovan.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function FileToServer(<System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal DocBinaryArray() As Byte, ByVal DocName As String, ByVal Mandant As Integer, ByVal Ressource As Integer) As String
            ' DocName, Mandant and Ressource go with the bytes in one request; there is no
            ' separate step to name the file.
            Dim results() As Object = Me.Invoke("FileToServer", New Object() {DocBinaryArray, DocName, Mandant, Ressource})
            ' The server's reply is a string, passed through as it comes, Nothing included.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub FileToServerAsync(ByVal DocBinaryArray() As Byte, ByVal DocName As String, ByVal Mandant As Integer, ByVal Ressource As Integer)
            ' Forwards the four upload values and adds Nothing as userState.
            Me.FileToServerAsync(DocBinaryArray, DocName, Mandant, Ressource, Nothing)
        End Sub
        
        ''' <summary>
        ''' The byte array is referenced, not sent, when this returns. Changing its contents before
        ''' the request is written may change what is uploaded.
        ''' </summary>
        Public Overloads Sub FileToServerAsync(ByVal DocBinaryArray() As Byte, ByVal DocName As String, ByVal Mandant As Integer, ByVal Ressource As Integer, ByVal userState As Object)
            If (Me.FileToServerOperationCompleted Is Nothing) Then
                Me.FileToServerOperationCompleted = AddressOf Me.OnFileToServerOperationCompleted
            End If
            ' Same four-value order as the blocking FileToServer: bytes, name, Mandant, Ressource.
            Me.InvokeAsync("FileToServer", New Object() {DocBinaryArray, DocName, Mandant, Ressource}, Me.FileToServerOperationCompleted, userState)
        End Sub
        
        Private Sub OnFileToServerOperationCompleted(ByVal arg As Object)
            If (Not (Me.FileToServerCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises FileToServerCompleted with the server's reply string in the results.
                RaiseEvent FileToServerCompleted(Me, New FileToServerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same arguments as FileToServer but a separate operation. Which store the file ends up in
        ''' depends on which of the three upload operations is called.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://online.ixnovan.example/DocFileToServer", RequestNamespace:="http://online.ixnovan.example/", ResponseNamespace:="http://online.ixnovan.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DocFileToServer(<System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal DocBinaryArray() As Byte, ByVal DocName As String, ByVal Mandant As Integer, ByVal Ressource As Integer) As String
            ' Same four elements as FileToServer, but sent under the DocFileToServer operation
            ' name and SOAP action.
            Dim results() As Object = Me.Invoke("DocFileToServer", New Object() {DocBinaryArray, DocName, Mandant, Ressource})
            ' String reply, passed through unchanged.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub DocFileToServerAsync(ByVal DocBinaryArray() As Byte, ByVal DocName As String, ByVal Mandant As Integer, ByVal Ressource As Integer)
            ' Shorthand overload without userState.
            Me.DocFileToServerAsync(DocBinaryArray, DocName, Mandant, Ressource, Nothing)
        End Sub
        
        Public Overloads Sub DocFileToServerAsync(ByVal DocBinaryArray() As Byte, ByVal DocName As String, ByVal Mandant As Integer, ByVal Ressource As Integer, ByVal userState As Object)
            If (Me.DocFileToServerOperationCompleted Is Nothing) Then
                Me.DocFileToServerOperationCompleted = AddressOf Me.OnDocFileToServerOperationCompleted
            End If
            ' The byte array is referenced until the request is written, as with
            ' FileToServerAsync.
            Me.InvokeAsync("DocFileToServer", New Object() {DocBinaryArray, DocName, Mandant, Ressource}, Me.DocFileToServerOperationCompleted, userState)
        End Sub
        
        Private Sub OnDocFileToServerOperationCompleted(ByVal arg As Object)
            If (Not (Me.DocFileToServerCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises DocFileToServerCompleted.
                RaiseEvent DocFileToServerCompleted(Me, New DocFileToServerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Third upload operation with the same four arguments; its files are listed by
        ''' InfoFileList and removed by InfoFileDelete.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://online.ixnovan.example/InfoFileToServer", RequestNamespace:="http://online.ixnovan.example/", ResponseNamespace:="http://online.ixnovan.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function InfoFileToServer(<System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal DocBinaryArray() As Byte, ByVal DocName As String, ByVal Mandant As Integer, ByVal Ressource As Integer) As String
            ' Same four elements as the other uploads, sent under the InfoFileToServer action.
            Dim results() As Object = Me.Invoke("InfoFileToServer", New Object() {DocBinaryArray, DocName, Mandant, Ressource})
            ' String reply, passed through unchanged.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub InfoFileToServerAsync(ByVal DocBinaryArray() As Byte, ByVal DocName As String, ByVal Mandant As Integer, ByVal Ressource As Integer)
            ' Shorthand overload without userState.
            Me.InfoFileToServerAsync(DocBinaryArray, DocName, Mandant, Ressource, Nothing)
        End Sub
        
        Public Overloads Sub InfoFileToServerAsync(ByVal DocBinaryArray() As Byte, ByVal DocName As String, ByVal Mandant As Integer, ByVal Ressource As Integer, ByVal userState As Object)
            If (Me.InfoFileToServerOperationCompleted Is Nothing) Then
                Me.InfoFileToServerOperationCompleted = AddressOf Me.OnInfoFileToServerOperationCompleted
            End If
            ' Starts the Info upload in the background; the whole file is still held in memory
            ' until the request is written.
            Me.InvokeAsync("InfoFileToServer", New Object() {DocBinaryArray, DocName, Mandant, Ressource}, Me.InfoFileToServerOperationCompleted, userState)
        End Sub
        
        Private Sub OnInfoFileToServerOperationCompleted(ByVal arg As Object)
            If (Not (Me.InfoFileToServerCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises InfoFileToServerCompleted.
                RaiseEvent InfoFileToServerCompleted(Me, New InfoFileToServerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Names the file by DocName, Mandant and Ressource, the same three values the upload takes
        ''' besides the bytes.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://online.ixnovan.example/InfoFileDelete", RequestNamespace:="http://online.ixnovan.example/", ResponseNamespace:="http://online.ixnovan.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function InfoFileDelete(ByVal DocName As String, ByVal Mandant As Integer, ByVal Ressource As Integer) As Boolean
            ' DocName first, then the two Integers, matching the upload's element names for the
            ' same values.
            Dim results() As Object = Me.Invoke("InfoFileDelete", New Object() {DocName, Mandant, Ressource})
            ' False covers both a refused delete and a missing answer.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub InfoFileDeleteAsync(ByVal DocName As String, ByVal Mandant As Integer, ByVal Ressource As Integer)
            ' Shorthand overload without userState.
            Me.InfoFileDeleteAsync(DocName, Mandant, Ressource, Nothing)
        End Sub
        
        Public Overloads Sub InfoFileDeleteAsync(ByVal DocName As String, ByVal Mandant As Integer, ByVal Ressource As Integer, ByVal userState As Object)
            If (Me.InfoFileDeleteOperationCompleted Is Nothing) Then
                Me.InfoFileDeleteOperationCompleted = AddressOf Me.OnInfoFileDeleteOperationCompleted
            End If
            ' Same three-value order as the blocking InfoFileDelete.
            Me.InvokeAsync("InfoFileDelete", New Object() {DocName, Mandant, Ressource}, Me.InfoFileDeleteOperationCompleted, userState)
        End Sub
        
        Private Sub OnInfoFileDeleteOperationCompleted(ByVal arg As Object)
            If (Not (Me.InfoFileDeleteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises InfoFileDeleteCompleted.
                RaiseEvent InfoFileDeleteCompleted(Me, New InfoFileDeleteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Counterpart of InfoFileDelete for the Doc operations, with the same three identifying
        ''' values.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://online.ixnovan.example/DocFileDelete", RequestNamespace:="http://online.ixnovan.example/", ResponseNamespace:="http://online.ixnovan.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DocFileDelete(ByVal DocName As String, ByVal Mandant As Integer, ByVal Ressource As Integer) As Boolean
            ' Same three identifying values as InfoFileDelete, sent under the DocFileDelete
            ' action.
            Dim results() As Object = Me.Invoke("DocFileDelete", New Object() {DocName, Mandant, Ressource})
            ' Same False meaning as InfoFileDelete.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub DocFileDeleteAsync(ByVal DocName As String, ByVal Mandant As Integer, ByVal Ressource As Integer)
            ' Shorthand overload without userState.
            Me.DocFileDeleteAsync(DocName, Mandant, Ressource, Nothing)
        End Sub
        
        Public Overloads Sub DocFileDeleteAsync(ByVal DocName As String, ByVal Mandant As Integer, ByVal Ressource As Integer, ByVal userState As Object)
            If (Me.DocFileDeleteOperationCompleted Is Nothing) Then
                Me.DocFileDeleteOperationCompleted = AddressOf Me.OnDocFileDeleteOperationCompleted
            End If
            ' Starts DocFileDelete in the background with the cached callback.
            Me.InvokeAsync("DocFileDelete", New Object() {DocName, Mandant, Ressource}, Me.DocFileDeleteOperationCompleted, userState)
        End Sub
        
        Private Sub OnDocFileDeleteOperationCompleted(ByVal arg As Object)
            If (Not (Me.DocFileDeleteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises DocFileDeleteCompleted.
                RaiseEvent DocFileDeleteCompleted(Me, New DocFileDeleteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns one string for a Mandant and Ressource pair. Splitting it into file names is up
        ''' to the caller.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://online.ixnovan.example/InfoFileList", RequestNamespace:="http://online.ixnovan.example/", ResponseNamespace:="http://online.ixnovan.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function InfoFileList(ByVal Mandant As Integer, ByVal Ressource As Integer) As String
            ' Mandant and Ressource are both Integers, so their order here decides which one the
            ' server reads as which.
            Dim results() As Object = Me.Invoke("InfoFileList", New Object() {Mandant, Ressource})
            ' Nothing is passed through when the server returns no element.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub InfoFileListAsync(ByVal Mandant As Integer, ByVal Ressource As Integer)
            ' Shorthand overload without userState.
            Me.InfoFileListAsync(Mandant, Ressource, Nothing)
        End Sub
        
        Public Overloads Sub InfoFileListAsync(ByVal Mandant As Integer, ByVal Ressource As Integer, ByVal userState As Object)
            If (Me.InfoFileListOperationCompleted Is Nothing) Then
                Me.InfoFileListOperationCompleted = AddressOf Me.OnInfoFileListOperationCompleted
            End If
            ' Same Mandant, Ressource order as the blocking InfoFileList.
            Me.InvokeAsync("InfoFileList", New Object() {Mandant, Ressource}, Me.InfoFileListOperationCompleted, userState)
        End Sub
        
        Private Sub OnInfoFileListOperationCompleted(ByVal arg As Object)
            If (Not (Me.InfoFileListCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises InfoFileListCompleted with the listing string in the results.
                RaiseEvent InfoFileListCompleted(Me, New InfoFileListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same shape as InfoFileList, for the Doc operations.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://online.ixnovan.example/DocFileList", RequestNamespace:="http://online.ixnovan.example/", ResponseNamespace:="http://online.ixnovan.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DocFileList(ByVal Mandant As Integer, ByVal Ressource As Integer) As String
            ' Same two Integers as InfoFileList, sent under the DocFileList action.
            Dim results() As Object = Me.Invoke("DocFileList", New Object() {Mandant, Ressource})
            ' Nothing is passed through unchanged when no listing element comes back.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub DocFileListAsync(ByVal Mandant As Integer, ByVal Ressource As Integer)
            ' Shorthand overload without userState.
            Me.DocFileListAsync(Mandant, Ressource, Nothing)
        End Sub
        
        Public Overloads Sub DocFileListAsync(ByVal Mandant As Integer, ByVal Ressource As Integer, ByVal userState As Object)
            If (Me.DocFileListOperationCompleted Is Nothing) Then
                Me.DocFileListOperationCompleted = AddressOf Me.OnDocFileListOperationCompleted
            End If
            ' Starts DocFileList in the background with the cached callback.
            Me.InvokeAsync("DocFileList", New Object() {Mandant, Ressource}, Me.DocFileListOperationCompleted, userState)
        End Sub
        
        Private Sub OnDocFileListOperationCompleted(ByVal arg As Object)
            If (Not (Me.DocFileListCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises DocFileListCompleted.
                RaiseEvent DocFileListCompleted(Me, New DocFileListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same signature as User_Get but a separate operation; the server decides how ID is
        ''' matched.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://online.ixnovan.example/UserGetByWebID", RequestNamespace:="http://online.ixnovan.example/", ResponseNamespace:="http://online.ixnovan.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UserGetByWebID(ByVal ID As Integer, ByVal WebKalID As Integer) As Class_User
            ' Same two Integers, in the same order, as User_Get, but a different SOAP action.
            Dim results() As Object = Me.Invoke("UserGetByWebID", New Object() {ID, WebKalID})
            ' Nothing when no user is returned.
            Return CType(results(0),Class_User)
        End Function
        
        Public Overloads Sub UserGetByWebIDAsync(ByVal ID As Integer, ByVal WebKalID As Integer)
            ' Shorthand overload without userState.
            Me.UserGetByWebIDAsync(ID, WebKalID, Nothing)
        End Sub
        
        Public Overloads Sub UserGetByWebIDAsync(ByVal ID As Integer, ByVal WebKalID As Integer, ByVal userState As Object)
            If (Me.UserGetByWebIDOperationCompleted Is Nothing) Then
                Me.UserGetByWebIDOperationCompleted = AddressOf Me.OnUserGetByWebIDOperationCompleted
            End If
            ' Starts UserGetByWebID in the background; the user or Nothing arrives in
            ' UserGetByWebIDCompleted.
            Me.InvokeAsync("UserGetByWebID", New Object() {ID, WebKalID}, Me.UserGetByWebIDOperationCompleted, userState)
        End Sub
        
        Private Sub OnUserGetByWebIDOperationCompleted(ByVal arg As Object)
            If (Not (Me.UserGetByWebIDCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises UserGetByWebIDCompleted.
                RaiseEvent UserGetByWebIDCompleted(Me, New UserGetByWebIDCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The only operation here with a ByRef argument. The server sends the user back as an out
        ''' value next to the Boolean result.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://online.ixnovan.example/UserAdd", RequestNamespace:="http://online.ixnovan.example/", ResponseNamespace:="http://online.ixnovan.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UserAdd(ByRef User As Class_User) As Boolean
            ' The request carries the user; the response array has two entries, the result first
            ' and the returned user second.
            Dim results() As Object = Me.Invoke("UserAdd", New Object() {User})
            ' results(1) replaces the caller's object, so values the server fills in are visible
            ' afterwards. Other references to the original object do not see those values.
            User = CType(results(1),Class_User)
            ' The Boolean result is read after the write-back, so the caller's variable is
            ' replaced whether the result is True or False.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' The Async form takes User ByVal and cannot write back into the caller's variable. The
        ''' returned user only exists inside the completion results.
        ''' </summary>
        Public Overloads Sub UserAddAsync(ByVal User As Class_User)
            ' The caller's variable is copied into a ByVal parameter here, so no later assignment
            ' can reach it.
            Me.UserAddAsync(User, Nothing)
        End Sub
        
        ''' <summary>
        ''' Unlike the blocking UserAdd, this overload sends the user and stops there; the returned
        ''' copy is left in the event's results.
        ''' </summary>
        Public Overloads Sub UserAddAsync(ByVal User As Class_User, ByVal userState As Object)
            If (Me.UserAddOperationCompleted Is Nothing) Then
                Me.UserAddOperationCompleted = AddressOf Me.OnUserAddOperationCompleted
            End If
            ' The request is the same one the blocking call builds: one User element.
            Me.InvokeAsync("UserAdd", New Object() {User}, Me.UserAddOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion path for UserAddAsync.
        ''' </summary>
        Private Sub OnUserAddOperationCompleted(ByVal arg As Object)
            If (Not (Me.UserAddCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' invokeArgs.Results has the Boolean first and the returned user second, in the
                ' same order the blocking UserAdd reads them.
                RaiseEvent UserAddCompleted(Me, New UserAddCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends the whole Class_User; fields left at their defaults are sent as well.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://online.ixnovan.example/UserUpdate", RequestNamespace:="http://online.ixnovan.example/", ResponseNamespace:="http://online.ixnovan.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UserUpdate(ByVal User As Class_User) As Boolean
            ' Sends the whole user record as the User element.
            Dim results() As Object = Me.Invoke("UserUpdate", New Object() {User})
            ' A missing answer reads as False here.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub UserUpdateAsync(ByVal User As Class_User)
            ' Shorthand overload without userState.
            Me.UserUpdateAsync(User, Nothing)
        End Sub
        
        Public Overloads Sub UserUpdateAsync(ByVal User As Class_User, ByVal userState As Object)
            If (Me.UserUpdateOperationCompleted Is Nothing) Then
                Me.UserUpdateOperationCompleted = AddressOf Me.OnUserUpdateOperationCompleted
            End If
            ' Starts UserUpdate in the background with the cached callback.
            Me.InvokeAsync("UserUpdate", New Object() {User}, Me.UserUpdateOperationCompleted, userState)
        End Sub
        
        Private Sub OnUserUpdateOperationCompleted(ByVal arg As Object)
            If (Not (Me.UserUpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises UserUpdateCompleted.
                RaiseEvent UserUpdateCompleted(Me, New UserUpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The parameter is named user in lower case, and under the wrapped literal style that name
        ''' becomes the request element. XML names are case-sensitive, so this operation expects a
        ''' different element name from UserAdd and UserUpdate.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://online.ixnovan.example/UserDelete", RequestNamespace:="http://online.ixnovan.example/", ResponseNamespace:="http://online.ixnovan.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UserDelete(ByVal user As Class_User) As Boolean
            ' The array holds the lower-case user argument; only its position matters here, but
            ' its name matters on the wire.
            Dim results() As Object = Me.Invoke("UserDelete", New Object() {user})
            ' False here covers both a refused delete and a missing answer.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' The lower-case parameter name on the Async overloads has no effect on the request.
        ''' Element names come from the blocking UserDelete method that InvokeAsync looks up by
        ''' name.
        ''' </summary>
        Public Overloads Sub UserDeleteAsync(ByVal user As Class_User)
            Me.UserDeleteAsync(user, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same as the overload above, plus a userState to tell this call apart.
        ''' </summary>
        Public Overloads Sub UserDeleteAsync(ByVal user As Class_User, ByVal userState As Object)
            If (Me.UserDeleteOperationCompleted Is Nothing) Then
                Me.UserDeleteOperationCompleted = AddressOf Me.OnUserDeleteOperationCompleted
            End If
            ' The operation name ties this call to UserDelete's attribute and parameter names.
            Me.InvokeAsync("UserDelete", New Object() {user}, Me.UserDeleteOperationCompleted, userState)
        End Sub
        
        Private Sub OnUserDeleteOperationCompleted(ByVal arg As Object)
            If (Not (Me.UserDeleteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises UserDeleteCompleted.
                RaiseEvent UserDeleteCompleted(Me, New UserDeleteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same signature as User_GetAll but a separate operation on the server.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://online.ixnovan.example/UserList", RequestNamespace:="http://online.ixnovan.example/", ResponseNamespace:="http://online.ixnovan.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UserList(ByVal WebKalID As Integer) As Class_User()
            ' Same single WebKalID element as User_GetAll, sent under the UserList action.
            Dim results() As Object = Me.Invoke("UserList", New Object() {WebKalID})
            ' Nothing is passed through as Nothing, not as an empty array.
            Return CType(results(0),Class_User())
        End Function
        
        Public Overloads Sub UserListAsync(ByVal WebKalID As Integer)
            ' Shorthand overload without userState.
            Me.UserListAsync(WebKalID, Nothing)
        End Sub
        
        Public Overloads Sub UserListAsync(ByVal WebKalID As Integer, ByVal userState As Object)
            If (Me.UserListOperationCompleted Is Nothing) Then
                Me.UserListOperationCompleted = AddressOf Me.OnUserListOperationCompleted
            End If
            ' Starts UserList in the background with the cached callback.
            Me.InvokeAsync("UserList", New Object() {WebKalID}, Me.UserListOperationCompleted, userState)
        End Sub
        
        Private Sub OnUserListOperationCompleted(ByVal arg As Object)
            If (Not (Me.UserListCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises UserListCompleted; the array inside may be Nothing.
                RaiseEvent UserListCompleted(Me, New UserListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Adds a bookable resource and returns the server's Integer.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://online.ixnovan.example/RessourceAdd", RequestNamespace:="http://online.ixnovan.example/", ResponseNamespace:="http://online.ixnovan.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RessourceAdd(ByVal Ressource As Class_Ressource) As Integer
            ' Sends the whole Class_Ressource record.
            Dim results() As Object = Me.Invoke("RessourceAdd", New Object() {Ressource})
            ' Nothing becomes 0 here.
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub RessourceAddAsync(ByVal Ressource As Class_Ressource)
            ' Shorthand overload without userState.
            Me.RessourceAddAsync(Ressource, Nothing)
        End Sub
        
        Public Overloads Sub RessourceAddAsync(ByVal Ressource As Class_Ressource, ByVal userState As Object)
            If (Me.RessourceAddOperationCompleted Is Nothing) Then
                Me.RessourceAddOperationCompleted = AddressOf Me.OnRessourceAddOperationCompleted
            End If
            ' Starts RessourceAdd in the background with the cached callback.
            Me.InvokeAsync("RessourceAdd", New Object() {Ressource}, Me.RessourceAddOperationCompleted, userState)
        End Sub
        
        Private Sub OnRessourceAddOperationCompleted(ByVal arg As Object)
            If (Not (Me.RessourceAddCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises RessourceAddCompleted with the Integer reply still inside Results.
                RaiseEvent RessourceAddCompleted(Me, New RessourceAddCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Update takes the whole Class_Ressource; the server picks which record to change from its
        ''' content.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://online.ixnovan.example/RessourceUpdate", RequestNamespace:="http://online.ixnovan.example/", ResponseNamespace:="http://online.ixnovan.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RessourceUpdate(ByVal Ressource As Class_Ressource) As Boolean
            ' Sends the whole record; nothing here checks which fields changed.
            Dim results() As Object = Me.Invoke("RessourceUpdate", New Object() {Ressource})
            ' A missing answer reads as False here.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub RessourceUpdateAsync(ByVal Ressource As Class_Ressource)
            ' Shorthand overload without userState.
            Me.RessourceUpdateAsync(Ressource, Nothing)
        End Sub
        
        Public Overloads Sub RessourceUpdateAsync(ByVal Ressource As Class_Ressource, ByVal userState As Object)
            If (Me.RessourceUpdateOperationCompleted Is Nothing) Then
                Me.RessourceUpdateOperationCompleted = AddressOf Me.OnRessourceUpdateOperationCompleted
            End If
            ' Starts RessourceUpdate in the background with the cached callback.
            Me.InvokeAsync("RessourceUpdate", New Object() {Ressource}, Me.RessourceUpdateOperationCompleted, userState)
        End Sub
        
        Private Sub OnRessourceUpdateOperationCompleted(ByVal arg As Object)
            If (Not (Me.RessourceUpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises RessourceUpdateCompleted.
                RaiseEvent RessourceUpdateCompleted(Me, New RessourceUpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' One resource picked by ID within a WebKalID.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://online.ixnovan.example/RessourceGetByID", RequestNamespace:="http://online.ixnovan.example/", ResponseNamespace:="http://online.ixnovan.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RessourceGetByID(ByVal ID As Integer, ByVal WebKalID As Integer) As Class_Ressource
            ' ID first, then WebKalID. Both are Integers, so their order decides which resource is
            ' asked for.
            Dim results() As Object = Me.Invoke("RessourceGetByID", New Object() {ID, WebKalID})
            ' Nothing when no resource is returned.
            Return CType(results(0),Class_Ressource)
        End Function
        
        Public Overloads Sub RessourceGetByIDAsync(ByVal ID As Integer, ByVal WebKalID As Integer)
            ' Shorthand overload without userState.
            Me.RessourceGetByIDAsync(ID, WebKalID, Nothing)
        End Sub
        
        Public Overloads Sub RessourceGetByIDAsync(ByVal ID As Integer, ByVal WebKalID As Integer, ByVal userState As Object)
            If (Me.RessourceGetByIDOperationCompleted Is Nothing) Then
                Me.RessourceGetByIDOperationCompleted = AddressOf Me.OnRessourceGetByIDOperationCompleted
            End If
            ' Same ID, WebKalID order as the blocking call.
            Me.InvokeAsync("RessourceGetByID", New Object() {ID, WebKalID}, Me.RessourceGetByIDOperationCompleted, userState)
        End Sub
        
        Private Sub OnRessourceGetByIDOperationCompleted(ByVal arg As Object)
            If (Not (Me.RessourceGetByIDCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises RessourceGetByIDCompleted with the resource or Nothing.
                RaiseEvent RessourceGetByIDCompleted(Me, New RessourceGetByIDCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' All resources for one WebKalID.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://online.ixnovan.example/RessourceGetList", RequestNamespace:="http://online.ixnovan.example/", ResponseNamespace:="http://online.ixnovan.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RessourceGetList(ByVal WebKalID As Integer) As Class_Ressource()
            ' One Integer element, WebKalID, always sent.
            Dim results() As Object = Me.Invoke("RessourceGetList", New Object() {WebKalID})
            ' A Nothing array passes through, so check it before looping.
            Return CType(results(0),Class_Ressource())
        End Function
        
        Public Overloads Sub RessourceGetListAsync(ByVal WebKalID As Integer)
            ' Shorthand overload without userState.
            Me.RessourceGetListAsync(WebKalID, Nothing)
        End Sub
        
        Public Overloads Sub RessourceGetListAsync(ByVal WebKalID As Integer, ByVal userState As Object)
            If (Me.RessourceGetListOperationCompleted Is Nothing) Then
                Me.RessourceGetListOperationCompleted = AddressOf Me.OnRessourceGetListOperationCompleted
            End If
            ' Starts RessourceGetList in the background with the cached callback.
            Me.InvokeAsync("RessourceGetList", New Object() {WebKalID}, Me.RessourceGetListOperationCompleted, userState)
        End Sub
        
        Private Sub OnRessourceGetListOperationCompleted(ByVal arg As Object)
            If (Not (Me.RessourceGetListCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises RessourceGetListCompleted; the array may be Nothing.
                RaiseEvent RessourceGetListCompleted(Me, New RessourceGetListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Deletes by RessourceID and WebKalID rather than by a whole record, unlike
        ''' AppointmentDelete.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://online.ixnovan.example/RessourceDelete", RequestNamespace:="http://online.ixnovan.example/", ResponseNamespace:="http://online.ixnovan.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RessourceDelete(ByVal RessourceID As Integer, ByVal WebKalID As Integer) As Boolean
            ' The element names are RessourceID and WebKalID, not the ID used by RessourceGetByID.
            Dim results() As Object = Me.Invoke("RessourceDelete", New Object() {RessourceID, WebKalID})
            ' False covers both a refusal and a missing answer.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub RessourceDeleteAsync(ByVal RessourceID As Integer, ByVal WebKalID As Integer)
            ' Shorthand overload without userState.
            Me.RessourceDeleteAsync(RessourceID, WebKalID, Nothing)
        End Sub
        
        Public Overloads Sub RessourceDeleteAsync(ByVal RessourceID As Integer, ByVal WebKalID As Integer, ByVal userState As Object)
            If (Me.RessourceDeleteOperationCompleted Is Nothing) Then
                Me.RessourceDeleteOperationCompleted = AddressOf Me.OnRessourceDeleteOperationCompleted
            End If
            ' Same RessourceID, WebKalID order as the blocking call.
            Me.InvokeAsync("RessourceDelete", New Object() {RessourceID, WebKalID}, Me.RessourceDeleteOperationCompleted, userState)
        End Sub
        
        Private Sub OnRessourceDeleteOperationCompleted(ByVal arg As Object)
            If (Not (Me.RessourceDeleteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises RessourceDeleteCompleted.
                RaiseEvent RessourceDeleteCompleted(Me, New RessourceDeleteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Adds one appointment and returns the server's Integer.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://online.ixnovan.example/AppointmentAdd", RequestNamespace:="http://online.ixnovan.example/", ResponseNamespace:="http://online.ixnovan.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AppointmentAdd(ByVal Termin As Class_Termin) As Integer
            ' Sends the whole Class_Termin record as the Termin element.
            Dim results() As Object = Me.Invoke("AppointmentAdd", New Object() {Termin})
            ' Nothing becomes 0 here.
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub AppointmentAddAsync(ByVal Termin As Class_Termin)
            ' Shorthand overload without userState.
            Me.AppointmentAddAsync(Termin, Nothing)
        End Sub
        
        Public Overloads Sub AppointmentAddAsync(ByVal Termin As Class_Termin, ByVal userState As Object)
            If (Me.AppointmentAddOperationCompleted Is Nothing) Then
                Me.AppointmentAddOperationCompleted = AddressOf Me.OnAppointmentAddOperationCompleted
            End If
            ' Starts AppointmentAdd in the background; the Integer reply arrives in
            ' AppointmentAddCompleted.
            Me.InvokeAsync("AppointmentAdd", New Object() {Termin}, Me.AppointmentAddOperationCompleted, userState)
        End Sub
        
        Private Sub OnAppointmentAddOperationCompleted(ByVal arg As Object)
            If (Not (Me.AppointmentAddCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises AppointmentAddCompleted.
                RaiseEvent AppointmentAddCompleted(Me, New AppointmentAddCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends the whole Class_Termin; the Boolean reply is False for refusal and for a missing
        ''' answer.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://online.ixnovan.example/AppointmentUpdate", RequestNamespace:="http://online.ixnovan.example/", ResponseNamespace:="http://online.ixnovan.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AppointmentUpdate(ByVal Termin As Class_Termin) As Boolean
            ' The whole appointment record goes out; the server decides which fields count.
            Dim results() As Object = Me.Invoke("AppointmentUpdate", New Object() {Termin})
            ' A missing answer reads as False here.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub AppointmentUpdateAsync(ByVal Termin As Class_Termin)
            ' Shorthand overload without userState.
            Me.AppointmentUpdateAsync(Termin, Nothing)
        End Sub
        
        Public Overloads Sub AppointmentUpdateAsync(ByVal Termin As Class_Termin, ByVal userState As Object)
            If (Me.AppointmentUpdateOperationCompleted Is Nothing) Then
                Me.AppointmentUpdateOperationCompleted = AddressOf Me.OnAppointmentUpdateOperationCompleted
            End If
            ' Starts AppointmentUpdate in the background with the cached callback.
            Me.InvokeAsync("AppointmentUpdate", New Object() {Termin}, Me.AppointmentUpdateOperationCompleted, userState)
        End Sub
        
        Private Sub OnAppointmentUpdateOperationCompleted(ByVal arg As Object)
            If (Not (Me.AppointmentUpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises AppointmentUpdateCompleted.
                RaiseEvent AppointmentUpdateCompleted(Me, New AppointmentUpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Deletes by sending the whole Class_Termin, so every field of the object is serialised,
        ''' not only the ones the server needs.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://online.ixnovan.example/AppointmentDelete", RequestNamespace:="http://online.ixnovan.example/", ResponseNamespace:="http://online.ixnovan.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AppointmentDelete(ByVal Termin As Class_Termin) As Boolean
            ' Same Termin element as AppointmentAdd and AppointmentUpdate; only the SOAP action
            ' differs.
            Dim results() As Object = Me.Invoke("AppointmentDelete", New Object() {Termin})
            ' False covers both a refusal and a missing answer.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub AppointmentDeleteAsync(ByVal Termin As Class_Termin)
            ' Shorthand overload without userState.
            Me.AppointmentDeleteAsync(Termin, Nothing)
        End Sub
        
        Public Overloads Sub AppointmentDeleteAsync(ByVal Termin As Class_Termin, ByVal userState As Object)
            If (Me.AppointmentDeleteOperationCompleted Is Nothing) Then
                Me.AppointmentDeleteOperationCompleted = AddressOf Me.OnAppointmentDeleteOperationCompleted
            End If
            ' Starts AppointmentDelete in the background with the cached callback.
            Me.InvokeAsync("AppointmentDelete", New Object() {Termin}, Me.AppointmentDeleteOperationCompleted, userState)
        End Sub
        
        Private Sub OnAppointmentDeleteOperationCompleted(ByVal arg As Object)
            If (Not (Me.AppointmentDeleteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises AppointmentDeleteCompleted.
                RaiseEvent AppointmentDeleteCompleted(Me, New AppointmentDeleteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Removes every appointment of one day for a MandantID and RessourceID. DatumUhr is a
        ''' string, so the client does not check its format; the server has to parse it.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://online.ixnovan.example/AppointmentDeleteCompleteDay", RequestNamespace:="http://online.ixnovan.example/", ResponseNamespace:="http://online.ixnovan.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AppointmentDeleteCompleteDay(ByVal MandantID As Integer, ByVal RessourceID As Integer, ByVal DatumUhr As String) As Boolean
            ' No conversion of DatumUhr happens here; the caller's format is what the server sees.
            Dim results() As Object = Me.Invoke("AppointmentDeleteCompleteDay", New Object() {MandantID, RessourceID, DatumUhr})
            ' A missing answer reads as False, the same as a server that deleted nothing.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub AppointmentDeleteCompleteDayAsync(ByVal MandantID As Integer, ByVal RessourceID As Integer, ByVal DatumUhr As String)
            ' Shorthand overload without userState.
            Me.AppointmentDeleteCompleteDayAsync(MandantID, RessourceID, DatumUhr, Nothing)
        End Sub
        
        Public Overloads Sub AppointmentDeleteCompleteDayAsync(ByVal MandantID As Integer, ByVal RessourceID As Integer, ByVal DatumUhr As String, ByVal userState As Object)
            If (Me.AppointmentDeleteCompleteDayOperationCompleted Is Nothing) Then
                Me.AppointmentDeleteCompleteDayOperationCompleted = AddressOf Me.OnAppointmentDeleteCompleteDayOperationCompleted
            End If
            ' Same MandantID, RessourceID, DatumUhr order as the blocking call; the date string
            ' passes through untouched here as well.
            Me.InvokeAsync("AppointmentDeleteCompleteDay", New Object() {MandantID, RessourceID, DatumUhr}, Me.AppointmentDeleteCompleteDayOperationCompleted, userState)
        End Sub
        
        Private Sub OnAppointmentDeleteCompleteDayOperationCompleted(ByVal arg As Object)
            If (Not (Me.AppointmentDeleteCompleteDayCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises AppointmentDeleteCompleteDayCompleted.
                RaiseEvent AppointmentDeleteCompleteDayCompleted(Me, New AppointmentDeleteCompleteDayCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Appointment count for one MandantID and RessourceID.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://online.ixnovan.example/AppointmentCountByRess", RequestNamespace:="http://online.ixnovan.example/", ResponseNamespace:="http://online.ixnovan.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AppointmentCountByRess(ByVal MandantID As Integer, ByVal RessourceID As Integer) As Integer
            Dim results() As Object = Me.Invoke("AppointmentCountByRess", New Object() {MandantID, RessourceID})
            ' Nothing becomes 0, so a count of 0 and a missing answer look the same.
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub AppointmentCountByRessAsync(ByVal MandantID As Integer, ByVal RessourceID As Integer)
            ' Shorthand overload without userState.
            Me.AppointmentCountByRessAsync(MandantID, RessourceID, Nothing)
        End Sub
        
        Public Overloads Sub AppointmentCountByRessAsync(ByVal MandantID As Integer, ByVal RessourceID As Integer, ByVal userState As Object)
            If (Me.AppointmentCountByRessOperationCompleted Is Nothing) Then
                Me.AppointmentCountByRessOperationCompleted = AddressOf Me.OnAppointmentCountByRessOperationCompleted
            End If
            ' Same MandantID, RessourceID order as the blocking call.
            Me.InvokeAsync("AppointmentCountByRess", New Object() {MandantID, RessourceID}, Me.AppointmentCountByRessOperationCompleted, userState)
        End Sub
        
        Private Sub OnAppointmentCountByRessOperationCompleted(ByVal arg As Object)
            If (Not (Me.AppointmentCountByRessCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises AppointmentCountByRessCompleted with the count still boxed in Results.
                RaiseEvent AppointmentCountByRessCompleted(Me, New AppointmentCountByRessCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Tag is a Date and is sent as an xs:dateTime value. Its time part and its Kind go with
        ''' it: a Local value is written with the local offset, a Utc value with a Z, and an
        ''' Unspecified value with no offset. The day the server sees can therefore depend on how
        ''' Tag was built.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://online.ixnovan.example/Appointment_GetAll_ByDateAndRess", RequestNamespace:="http://online.ixnovan.example/", ResponseNamespace:="http://online.ixnovan.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Appointment_GetAll_ByDateAndRess(ByVal Tag As Date, ByVal MandantID As Integer, ByVal RessourceID As Integer) As Class_Termin()
            ' The Date goes first, then the two Integers. Each is sent under its parameter name.
            Dim results() As Object = Me.Invoke("Appointment_GetAll_ByDateAndRess", New Object() {Tag, MandantID, RessourceID})
            ' A Nothing array passes through unchanged.
            Return CType(results(0),Class_Termin())
        End Function
        
        Public Overloads Sub Appointment_GetAll_ByDateAndRessAsync(ByVal Tag As Date, ByVal MandantID As Integer, ByVal RessourceID As Integer)
            ' Shorthand overload without userState.
            Me.Appointment_GetAll_ByDateAndRessAsync(Tag, MandantID, RessourceID, Nothing)
        End Sub
        
        Public Overloads Sub Appointment_GetAll_ByDateAndRessAsync(ByVal Tag As Date, ByVal MandantID As Integer, ByVal RessourceID As Integer, ByVal userState As Object)
            If (Me.Appointment_GetAll_ByDateAndRessOperationCompleted Is Nothing) Then
                Me.Appointment_GetAll_ByDateAndRessOperationCompleted = AddressOf Me.OnAppointment_GetAll_ByDateAndRessOperationCompleted
            End If
            ' The Date is serialised when the request is built, with the same Kind rules as the
            ' blocking call.
            Me.InvokeAsync("Appointment_GetAll_ByDateAndRess", New Object() {Tag, MandantID, RessourceID}, Me.Appointment_GetAll_ByDateAndRessOperationCompleted, userState)
        End Sub
        
        Private Sub OnAppointment_GetAll_ByDateAndRessOperationCompleted(ByVal arg As Object)
            If (Not (Me.Appointment_GetAll_ByDateAndRessCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises Appointment_GetAll_ByDateAndRessCompleted; the array may be Nothing.
                RaiseEvent Appointment_GetAll_ByDateAndRessCompleted(Me, New Appointment_GetAll_ByDateAndRessCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' All appointments for one MandantID and RessourceID, with no date limit, so the result
        ''' size grows with the calendar.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://online.ixnovan.example/Appointment_GetAll_ByRess", RequestNamespace:="http://online.ixnovan.example/", ResponseNamespace:="http://online.ixnovan.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Appointment_GetAll_ByRess(ByVal MandantID As Integer, ByVal RessourceID As Integer) As Class_Termin()
            Dim results() As Object = Me.Invoke("Appointment_GetAll_ByRess", New Object() {MandantID, RessourceID})
            ' A Nothing array passes through unchanged.
            Return CType(results(0),Class_Termin())
        End Function
        
        Public Overloads Sub Appointment_GetAll_ByRessAsync(ByVal MandantID As Integer, ByVal RessourceID As Integer)
            ' Shorthand overload without userState.
            Me.Appointment_GetAll_ByRessAsync(MandantID, RessourceID, Nothing)
        End Sub
        
        Public Overloads Sub Appointment_GetAll_ByRessAsync(ByVal MandantID As Integer, ByVal RessourceID As Integer, ByVal userState As Object)
            If (Me.Appointment_GetAll_ByRessOperationCompleted Is Nothing) Then
                Me.Appointment_GetAll_ByRessOperationCompleted = AddressOf Me.OnAppointment_GetAll_ByRessOperationCompleted
            End If
            ' Starts the unbounded listing in the background; for a large calendar this keeps the
            ' form from blocking while it loads.
            Me.InvokeAsync("Appointment_GetAll_ByRess", New Object() {MandantID, RessourceID}, Me.Appointment_GetAll_ByRessOperationCompleted, userState)
        End Sub
        
        Private Sub OnAppointment_GetAll_ByRessOperationCompleted(ByVal arg As Object)
            If (Not (Me.Appointment_GetAll_ByRessCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises Appointment_GetAll_ByRessCompleted.
                RaiseEvent Appointment_GetAll_ByRessCompleted(Me, New Appointment_GetAll_ByRessCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns an Integer array for a WKID and RID pair.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://online.ixnovan.example/AppointmentDelete_GetAll", RequestNamespace:="http://online.ixnovan.example/", ResponseNamespace:="http://online.ixnovan.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AppointmentDelete_GetAll(ByVal WKID As Integer, ByVal RID As Integer) As Integer()
            Dim results() As Object = Me.Invoke("AppointmentDelete_GetAll", New Object() {WKID, RID})
            ' Nothing is passed through; callers should check before indexing.
            Return CType(results(0),Integer())
        End Function
        
        Public Overloads Sub AppointmentDelete_GetAllAsync(ByVal WKID As Integer, ByVal RID As Integer)
            ' Shorthand overload without userState.
            Me.AppointmentDelete_GetAllAsync(WKID, RID, Nothing)
        End Sub
        
        Public Overloads Sub AppointmentDelete_GetAllAsync(ByVal WKID As Integer, ByVal RID As Integer, ByVal userState As Object)
            If (Me.AppointmentDelete_GetAllOperationCompleted Is Nothing) Then
                Me.AppointmentDelete_GetAllOperationCompleted = AddressOf Me.OnAppointmentDelete_GetAllOperationCompleted
            End If
            ' Same WKID, RID order as the blocking call.
            Me.InvokeAsync("AppointmentDelete_GetAll", New Object() {WKID, RID}, Me.AppointmentDelete_GetAllOperationCompleted, userState)
        End Sub
        
        Private Sub OnAppointmentDelete_GetAllOperationCompleted(ByVal arg As Object)
            If (Not (Me.AppointmentDelete_GetAllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises AppointmentDelete_GetAllCompleted with the Integer array inside Results.
                RaiseEvent AppointmentDelete_GetAllCompleted(Me, New AppointmentDelete_GetAllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes WKID, RID and TID as separate integers and returns a Boolean.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://online.ixnovan.example/AppointmentDelete_Del", RequestNamespace:="http://online.ixnovan.example/", ResponseNamespace:="http://online.ixnovan.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AppointmentDelete_Del(ByVal WKID As Integer, ByVal RID As Integer, ByVal TID As Integer) As Boolean
            ' Three Integers in the order WKID, RID, TID. A swapped pair would still compile and
            ' send the values under the wrong elements.
            Dim results() As Object = Me.Invoke("AppointmentDelete_Del", New Object() {WKID, RID, TID})
            ' A missing answer reads as False here.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub AppointmentDelete_DelAsync(ByVal WKID As Integer, ByVal RID As Integer, ByVal TID As Integer)
            ' Shorthand overload without userState.
            Me.AppointmentDelete_DelAsync(WKID, RID, TID, Nothing)
        End Sub
        
        Public Overloads Sub AppointmentDelete_DelAsync(ByVal WKID As Integer, ByVal RID As Integer, ByVal TID As Integer, ByVal userState As Object)
            If (Me.AppointmentDelete_DelOperationCompleted Is Nothing) Then
                Me.AppointmentDelete_DelOperationCompleted = AddressOf Me.OnAppointmentDelete_DelOperationCompleted
            End If
            ' Same three-value order as the blocking call.
            Me.InvokeAsync("AppointmentDelete_Del", New Object() {WKID, RID, TID}, Me.AppointmentDelete_DelOperationCompleted, userState)
        End Sub
        
        Private Sub OnAppointmentDelete_DelOperationCompleted(ByVal arg As Object)
            If (Not (Me.AppointmentDelete_DelCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises AppointmentDelete_DelCompleted.
                RaiseEvent AppointmentDelete_DelCompleted(Me, New AppointmentDelete_DelCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Deletes reminders for one AppointmentID.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://online.ixnovan.example/ReminderDeleteByAppointmentID", RequestNamespace:="http://online.ixnovan.example/", ResponseNamespace:="http://online.ixnovan.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ReminderDeleteByAppointmentID(ByVal AppointmentID As Integer) As Boolean
            Dim results() As Object = Me.Invoke("ReminderDeleteByAppointmentID", New Object() {AppointmentID})
            ' False covers both a refusal and a missing answer.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub ReminderDeleteByAppointmentIDAsync(ByVal AppointmentID As Integer)
            ' Shorthand overload without userState.
            Me.ReminderDeleteByAppointmentIDAsync(AppointmentID, Nothing)
        End Sub
        
        Public Overloads Sub ReminderDeleteByAppointmentIDAsync(ByVal AppointmentID As Integer, ByVal userState As Object)
            If (Me.ReminderDeleteByAppointmentIDOperationCompleted Is Nothing) Then
                Me.ReminderDeleteByAppointmentIDOperationCompleted = AddressOf Me.OnReminderDeleteByAppointmentIDOperationCompleted
            End If
            ' Starts ReminderDeleteByAppointmentID in the background with the cached callback.
            Me.InvokeAsync("ReminderDeleteByAppointmentID", New Object() {AppointmentID}, Me.ReminderDeleteByAppointmentIDOperationCompleted, userState)
        End Sub
        
        Private Sub OnReminderDeleteByAppointmentIDOperationCompleted(ByVal arg As Object)
            If (Not (Me.ReminderDeleteByAppointmentIDCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises ReminderDeleteByAppointmentIDCompleted.
                RaiseEvent ReminderDeleteByAppointmentIDCompleted(Me, New ReminderDeleteByAppointmentIDCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' First of the text template operations. Each template has a plain operation and a _PH
        ''' operation; they take no arguments and return a string.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://online.ixnovan.example/TextEmailAnmeldung", RequestNamespace:="http://online.ixnovan.example/", ResponseNamespace:="http://online.ixnovan.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function TextEmailAnmeldung() As String
            Dim results() As Object = Me.Invoke("TextEmailAnmeldung", New Object(-1) {})
            ' Nothing is passed through, so callers must allow for it before string handling.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub TextEmailAnmeldungAsync()
            Me.TextEmailAnmeldungAsync(Nothing)
        End Sub
        
        Public Overloads Sub TextEmailAnmeldungAsync(ByVal userState As Object)
            If (Me.TextEmailAnmeldungOperationCompleted Is Nothing) Then
                Me.TextEmailAnmeldungOperationCompleted = AddressOf Me.OnTextEmailAnmeldungOperationCompleted
            End If
            ' Sends the zero-length argument array; the operation name alone selects the template.
            Me.InvokeAsync("TextEmailAnmeldung", New Object(-1) {}, Me.TextEmailAnmeldungOperationCompleted, userState)
        End Sub
        
        Private Sub OnTextEmailAnmeldungOperationCompleted(ByVal arg As Object)
            If (Not (Me.TextEmailAnmeldungCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises TextEmailAnmeldungCompleted with the template string in the results.
                RaiseEvent TextEmailAnmeldungCompleted(Me, New TextEmailAnmeldungCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' _PH counterpart of TextEmailAnmeldung, fetched with a separate request.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://online.ixnovan.example/TextEmailAnmeldung_PH", RequestNamespace:="http://online.ixnovan.example/", ResponseNamespace:="http://online.ixnovan.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function TextEmailAnmeldung_PH() As String
            ' Separate request from the plain template; fetching both takes two round trips.
            Dim results() As Object = Me.Invoke("TextEmailAnmeldung_PH", New Object(-1) {})
            ' Nothing is passed through unchanged.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub TextEmailAnmeldung_PHAsync()
            Me.TextEmailAnmeldung_PHAsync(Nothing)
        End Sub
        
        Public Overloads Sub TextEmailAnmeldung_PHAsync(ByVal userState As Object)
            If (Me.TextEmailAnmeldung_PHOperationCompleted Is Nothing) Then
                Me.TextEmailAnmeldung_PHOperationCompleted = AddressOf Me.OnTextEmailAnmeldung_PHOperationCompleted
            End If
            ' Starts the _PH fetch in the background with its own callback.
            Me.InvokeAsync("TextEmailAnmeldung_PH", New Object(-1) {}, Me.TextEmailAnmeldung_PHOperationCompleted, userState)
        End Sub
        
        Private Sub OnTextEmailAnmeldung_PHOperationCompleted(ByVal arg As Object)
            If (Not (Me.TextEmailAnmeldung_PHCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises TextEmailAnmeldung_PHCompleted.
                RaiseEvent TextEmailAnmeldung_PHCompleted(Me, New TextEmailAnmeldung_PHCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Template text fetched as one string; no caching happens here, so each call is a round
        ''' trip.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://online.ixnovan.example/TextEmailTerminvereinbarung", RequestNamespace:="http://online.ixnovan.example/", ResponseNamespace:="http://online.ixnovan.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function TextEmailTerminvereinbarung() As String
            Dim results() As Object = Me.Invoke("TextEmailTerminvereinbarung", New Object(-1) {})
            ' Nothing is passed through unchanged, so callers must allow for it.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub TextEmailTerminvereinbarungAsync()
            Me.TextEmailTerminvereinbarungAsync(Nothing)
        End Sub
        
        Public Overloads Sub TextEmailTerminvereinbarungAsync(ByVal userState As Object)
            If (Me.TextEmailTerminvereinbarungOperationCompleted Is Nothing) Then
                Me.TextEmailTerminvereinbarungOperationCompleted = AddressOf Me.OnTextEmailTerminvereinbarungOperationCompleted
            End If
            ' Starts the template fetch in the background with the cached callback.
            Me.InvokeAsync("TextEmailTerminvereinbarung", New Object(-1) {}, Me.TextEmailTerminvereinbarungOperationCompleted, userState)
        End Sub
        
        Private Sub OnTextEmailTerminvereinbarungOperationCompleted(ByVal arg As Object)
            If (Not (Me.TextEmailTerminvereinbarungCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises TextEmailTerminvereinbarungCompleted.
                RaiseEvent TextEmailTerminvereinbarungCompleted(Me, New TextEmailTerminvereinbarungCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' _PH counterpart of TextEmailTerminvereinbarung, fetched with a separate request.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://online.ixnovan.example/TextEmailTerminvereinbarung_PH", RequestNamespace:="http://online.ixnovan.example/", ResponseNamespace:="http://online.ixnovan.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function TextEmailTerminvereinbarung_PH() As String
            ' Separate round trip from the plain template.
            Dim results() As Object = Me.Invoke("TextEmailTerminvereinbarung_PH", New Object(-1) {})
            ' Nothing is passed through unchanged.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub TextEmailTerminvereinbarung_PHAsync()
            Me.TextEmailTerminvereinbarung_PHAsync(Nothing)
        End Sub
        
        Public Overloads Sub TextEmailTerminvereinbarung_PHAsync(ByVal userState As Object)
            If (Me.TextEmailTerminvereinbarung_PHOperationCompleted Is Nothing) Then
                Me.TextEmailTerminvereinbarung_PHOperationCompleted = AddressOf Me.OnTextEmailTerminvereinbarung_PHOperationCompleted
            End If
            ' Starts the _PH fetch in the background.
            Me.InvokeAsync("TextEmailTerminvereinbarung_PH", New Object(-1) {}, Me.TextEmailTerminvereinbarung_PHOperationCompleted, userState)
        End Sub
        
        Private Sub OnTextEmailTerminvereinbarung_PHOperationCompleted(ByVal arg As Object)
            If (Not (Me.TextEmailTerminvereinbarung_PHCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises TextEmailTerminvereinbarung_PHCompleted.
                RaiseEvent TextEmailTerminvereinbarung_PHCompleted(Me, New TextEmailTerminvereinbarung_PHCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Template text fetched as one string per call.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://online.ixnovan.example/TextEmailBenutzeranmeldung", RequestNamespace:="http://online.ixnovan.example/", ResponseNamespace:="http://online.ixnovan.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function TextEmailBenutzeranmeldung() As String
            ' No arguments; the operation name alone selects the text.
            Dim results() As Object = Me.Invoke("TextEmailBenutzeranmeldung", New Object(-1) {})
            ' Nothing is passed through unchanged.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub TextEmailBenutzeranmeldungAsync()
            Me.TextEmailBenutzeranmeldungAsync(Nothing)
        End Sub
        
        Public Overloads Sub TextEmailBenutzeranmeldungAsync(ByVal userState As Object)
            If (Me.TextEmailBenutzeranmeldungOperationCompleted Is Nothing) Then
                Me.TextEmailBenutzeranmeldungOperationCompleted = AddressOf Me.OnTextEmailBenutzeranmeldungOperationCompleted
            End If
            ' Starts the template fetch in the background.
            Me.InvokeAsync("TextEmailBenutzeranmeldung", New Object(-1) {}, Me.TextEmailBenutzeranmeldungOperationCompleted, userState)
        End Sub
        
        Private Sub OnTextEmailBenutzeranmeldungOperationCompleted(ByVal arg As Object)
            If (Not (Me.TextEmailBenutzeranmeldungCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises TextEmailBenutzeranmeldungCompleted.
                RaiseEvent TextEmailBenutzeranmeldungCompleted(Me, New TextEmailBenutzeranmeldungCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' _PH counterpart of TextEmailBenutzeranmeldung.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://online.ixnovan.example/TextEmailBenutzeranmeldung_PH", RequestNamespace:="http://online.ixnovan.example/", ResponseNamespace:="http://online.ixnovan.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function TextEmailBenutzeranmeldung_PH() As String
            ' Separate round trip from the plain template.
            Dim results() As Object = Me.Invoke("TextEmailBenutzeranmeldung_PH", New Object(-1) {})
            ' Nothing is passed through unchanged.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub TextEmailBenutzeranmeldung_PHAsync()
            Me.TextEmailBenutzeranmeldung_PHAsync(Nothing)
        End Sub
        
        Public Overloads Sub TextEmailBenutzeranmeldung_PHAsync(ByVal userState As Object)
            If (Me.TextEmailBenutzeranmeldung_PHOperationCompleted Is Nothing) Then
                Me.TextEmailBenutzeranmeldung_PHOperationCompleted = AddressOf Me.OnTextEmailBenutzeranmeldung_PHOperationCompleted
            End If
            ' Starts the _PH fetch in the background.
            Me.InvokeAsync("TextEmailBenutzeranmeldung_PH", New Object(-1) {}, Me.TextEmailBenutzeranmeldung_PHOperationCompleted, userState)
        End Sub
        
        Private Sub OnTextEmailBenutzeranmeldung_PHOperationCompleted(ByVal arg As Object)
            If (Not (Me.TextEmailBenutzeranmeldung_PHCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises TextEmailBenutzeranmeldung_PHCompleted.
                RaiseEvent TextEmailBenutzeranmeldung_PHCompleted(Me, New TextEmailBenutzeranmeldung_PHCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' E-mail reminder template, fetched as one string per call.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://online.ixnovan.example/TextEmailErinnerung", RequestNamespace:="http://online.ixnovan.example/", ResponseNamespace:="http://online.ixnovan.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function TextEmailErinnerung() As String
            ' No arguments; each call fetches the text again.
            Dim results() As Object = Me.Invoke("TextEmailErinnerung", New Object(-1) {})
            ' Nothing is passed through unchanged.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub TextEmailErinnerungAsync()
            Me.TextEmailErinnerungAsync(Nothing)
        End Sub
        
        Public Overloads Sub TextEmailErinnerungAsync(ByVal userState As Object)
            If (Me.TextEmailErinnerungOperationCompleted Is Nothing) Then
                Me.TextEmailErinnerungOperationCompleted = AddressOf Me.OnTextEmailErinnerungOperationCompleted
            End If
            ' Starts the reminder template fetch in the background.
            Me.InvokeAsync("TextEmailErinnerung", New Object(-1) {}, Me.TextEmailErinnerungOperationCompleted, userState)
        End Sub
        
        Private Sub OnTextEmailErinnerungOperationCompleted(ByVal arg As Object)
            If (Not (Me.TextEmailErinnerungCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises TextEmailErinnerungCompleted.
                RaiseEvent TextEmailErinnerungCompleted(Me, New TextEmailErinnerungCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' _PH counterpart of TextEmailErinnerung.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://online.ixnovan.example/TextEmailErinnerung_PH", RequestNamespace:="http://online.ixnovan.example/", ResponseNamespace:="http://online.ixnovan.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function TextEmailErinnerung_PH() As String
            ' Separate round trip from the plain reminder template.
            Dim results() As Object = Me.Invoke("TextEmailErinnerung_PH", New Object(-1) {})
            ' Nothing is passed through unchanged.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub TextEmailErinnerung_PHAsync()
            Me.TextEmailErinnerung_PHAsync(Nothing)
        End Sub
        
        Public Overloads Sub TextEmailErinnerung_PHAsync(ByVal userState As Object)
            If (Me.TextEmailErinnerung_PHOperationCompleted Is Nothing) Then
                Me.TextEmailErinnerung_PHOperationCompleted = AddressOf Me.OnTextEmailErinnerung_PHOperationCompleted
            End If
            ' Starts the _PH fetch in the background.
            Me.InvokeAsync("TextEmailErinnerung_PH", New Object(-1) {}, Me.TextEmailErinnerung_PHOperationCompleted, userState)
        End Sub
        
        Private Sub OnTextEmailErinnerung_PHOperationCompleted(ByVal arg As Object)
            If (Not (Me.TextEmailErinnerung_PHCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises TextEmailErinnerung_PHCompleted.
                RaiseEvent TextEmailErinnerung_PHCompleted(Me, New TextEmailErinnerung_PHCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' SMS reminder template, fetched as one string; the client applies no length limit here.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://online.ixnovan.example/TextSMSErinnerung", RequestNamespace:="http://online.ixnovan.example/", ResponseNamespace:="http://online.ixnovan.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function TextSMSErinnerung() As String
            ' No arguments; the SMS text comes back as one string.
            Dim results() As Object = Me.Invoke("TextSMSErinnerung", New Object(-1) {})
            ' Nothing is passed through unchanged.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub TextSMSErinnerungAsync()
            Me.TextSMSErinnerungAsync(Nothing)
        End Sub
        
        Public Overloads Sub TextSMSErinnerungAsync(ByVal userState As Object)
            If (Me.TextSMSErinnerungOperationCompleted Is Nothing) Then
                Me.TextSMSErinnerungOperationCompleted = AddressOf Me.OnTextSMSErinnerungOperationCompleted
            End If
            ' Starts the SMS template fetch in the background.
            Me.InvokeAsync("TextSMSErinnerung", New Object(-1) {}, Me.TextSMSErinnerungOperationCompleted, userState)
        End Sub
        
        Private Sub OnTextSMSErinnerungOperationCompleted(ByVal arg As Object)
            If (Not (Me.TextSMSErinnerungCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises TextSMSErinnerungCompleted.
                RaiseEvent TextSMSErinnerungCompleted(Me, New TextSMSErinnerungCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' _PH counterpart of TextSMSErinnerung.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://online.ixnovan.example/TextSMSErinnerung_PH", RequestNamespace:="http://online.ixnovan.example/", ResponseNamespace:="http://online.ixnovan.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function TextSMSErinnerung_PH() As String
            ' Separate round trip from the plain SMS template.
            Dim results() As Object = Me.Invoke("TextSMSErinnerung_PH", New Object(-1) {})
            ' Nothing is passed through unchanged.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub TextSMSErinnerung_PHAsync()
            Me.TextSMSErinnerung_PHAsync(Nothing)
        End Sub
        
        Public Overloads Sub TextSMSErinnerung_PHAsync(ByVal userState As Object)
            If (Me.TextSMSErinnerung_PHOperationCompleted Is Nothing) Then
                Me.TextSMSErinnerung_PHOperationCompleted = AddressOf Me.OnTextSMSErinnerung_PHOperationCompleted
            End If
            ' Starts the _PH fetch in the background.
            Me.InvokeAsync("TextSMSErinnerung_PH", New Object(-1) {}, Me.TextSMSErinnerung_PHOperationCompleted, userState)
        End Sub
        
        Private Sub OnTextSMSErinnerung_PHOperationCompleted(ByVal arg As Object)
            If (Not (Me.TextSMSErinnerung_PHCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises TextSMSErinnerung_PHCompleted.
                RaiseEvent TextSMSErinnerung_PHCompleted(Me, New TextSMSErinnerung_PHCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Web-form text, fetched as one string per call.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://online.ixnovan.example/TextWebForm_VielenDank", RequestNamespace:="http://online.ixnovan.example/", ResponseNamespace:="http://online.ixnovan.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function TextWebForm_VielenDank() As String
            ' No arguments; the text comes back as one string.
            Dim results() As Object = Me.Invoke("TextWebForm_VielenDank", New Object(-1) {})
            ' Nothing is passed through unchanged.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub TextWebForm_VielenDankAsync()
            Me.TextWebForm_VielenDankAsync(Nothing)
        End Sub
        
        Public Overloads Sub TextWebForm_VielenDankAsync(ByVal userState As Object)
            If (Me.TextWebForm_VielenDankOperationCompleted Is Nothing) Then
                Me.TextWebForm_VielenDankOperationCompleted = AddressOf Me.OnTextWebForm_VielenDankOperationCompleted
            End If
            ' Starts the web-form text fetch in the background.
            Me.InvokeAsync("TextWebForm_VielenDank", New Object(-1) {}, Me.TextWebForm_VielenDankOperationCompleted, userState)
        End Sub
        
        Private Sub OnTextWebForm_VielenDankOperationCompleted(ByVal arg As Object)
            If (Not (Me.TextWebForm_VielenDankCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises TextWebForm_VielenDankCompleted.
                RaiseEvent TextWebForm_VielenDankCompleted(Me, New TextWebForm_VielenDankCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' _PH counterpart of TextWebForm_VielenDank.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://online.ixnovan.example/TextWebForm_VielenDank_PH", RequestNamespace:="http://online.ixnovan.example/", ResponseNamespace:="http://online.ixnovan.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function TextWebForm_VielenDank_PH() As String
            ' Separate round trip from the plain text.
            Dim results() As Object = Me.Invoke("TextWebForm_VielenDank_PH", New Object(-1) {})
            ' Nothing is passed through unchanged.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub TextWebForm_VielenDank_PHAsync()
            Me.TextWebForm_VielenDank_PHAsync(Nothing)
        End Sub
        
        Public Overloads Sub TextWebForm_VielenDank_PHAsync(ByVal userState As Object)
            If (Me.TextWebForm_VielenDank_PHOperationCompleted Is Nothing) Then
                Me.TextWebForm_VielenDank_PHOperationCompleted = AddressOf Me.OnTextWebForm_VielenDank_PHOperationCompleted
            End If
            ' Starts the _PH fetch in the background.
            Me.InvokeAsync("TextWebForm_VielenDank_PH", New Object(-1) {}, Me.TextWebForm_VielenDank_PHOperationCompleted, userState)
        End Sub
        
        Private Sub OnTextWebForm_VielenDank_PHOperationCompleted(ByVal arg As Object)
            If (Not (Me.TextWebForm_VielenDank_PHCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises TextWebForm_VielenDank_PHCompleted.
                RaiseEvent TextWebForm_VielenDank_PHCompleted(Me, New TextWebForm_VielenDank_PHCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Web-form text, fetched as one string per call.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://online.ixnovan.example/TextWebForm_WichtigeDokumente", RequestNamespace:="http://online.ixnovan.example/", ResponseNamespace:="http://online.ixnovan.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function TextWebForm_WichtigeDokumente() As String
            ' No arguments; the text comes back as one string.
            Dim results() As Object = Me.Invoke("TextWebForm_WichtigeDokumente", New Object(-1) {})
            ' Nothing is passed through unchanged.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub TextWebForm_WichtigeDokumenteAsync()
            Me.TextWebForm_WichtigeDokumenteAsync(Nothing)
        End Sub
        
        Public Overloads Sub TextWebForm_WichtigeDokumenteAsync(ByVal userState As Object)
            If (Me.TextWebForm_WichtigeDokumenteOperationCompleted Is Nothing) Then
                Me.TextWebForm_WichtigeDokumenteOperationCompleted = AddressOf Me.OnTextWebForm_WichtigeDokumenteOperationCompleted
            End If
            ' Starts the web-form text fetch in the background.
            Me.InvokeAsync("TextWebForm_WichtigeDokumente", New Object(-1) {}, Me.TextWebForm_WichtigeDokumenteOperationCompleted, userState)
        End Sub
        
        Private Sub OnTextWebForm_WichtigeDokumenteOperationCompleted(ByVal arg As Object)
            If (Not (Me.TextWebForm_WichtigeDokumenteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises TextWebForm_WichtigeDokumenteCompleted.
                RaiseEvent TextWebForm_WichtigeDokumenteCompleted(Me, New TextWebForm_WichtigeDokumenteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' _PH counterpart of TextWebForm_WichtigeDokumente.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://online.ixnovan.example/TextWebForm_WichtigeDokumente_PH", RequestNamespace:="http://online.ixnovan.example/", ResponseNamespace:="http://online.ixnovan.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function TextWebForm_WichtigeDokumente_PH() As String
            ' Separate round trip from the plain text.
            Dim results() As Object = Me.Invoke("TextWebForm_WichtigeDokumente_PH", New Object(-1) {})
            ' Nothing is passed through unchanged.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub TextWebForm_WichtigeDokumente_PHAsync()
            Me.TextWebForm_WichtigeDokumente_PHAsync(Nothing)
        End Sub
        
        Public Overloads Sub TextWebForm_WichtigeDokumente_PHAsync(ByVal userState As Object)
            If (Me.TextWebForm_WichtigeDokumente_PHOperationCompleted Is Nothing) Then
                Me.TextWebForm_WichtigeDokumente_PHOperationCompleted = AddressOf Me.OnTextWebForm_WichtigeDokumente_PHOperationCompleted
            End If
            ' Starts the _PH fetch in the background.
            Me.InvokeAsync("TextWebForm_WichtigeDokumente_PH", New Object(-1) {}, Me.TextWebForm_WichtigeDokumente_PHOperationCompleted, userState)
        End Sub
        
        Private Sub OnTextWebForm_WichtigeDokumente_PHOperationCompleted(ByVal arg As Object)
            If (Not (Me.TextWebForm_WichtigeDokumente_PHCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises TextWebForm_WichtigeDokumente_PHCompleted.
                RaiseEvent TextWebForm_WichtigeDokumente_PHCompleted(Me, New TextWebForm_WichtigeDokumente_PHCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Web-form footer text, fetched as one string per call.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://online.ixnovan.example/TextWebForm_Footer", RequestNamespace:="http://online.ixnovan.example/", ResponseNamespace:="http://online.ixnovan.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function TextWebForm_Footer() As String
            ' No arguments; the footer comes back as one string.
            Dim results() As Object = Me.Invoke("TextWebForm_Footer", New Object(-1) {})
            ' Nothing is passed through unchanged.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub TextWebForm_FooterAsync()
            Me.TextWebForm_FooterAsync(Nothing)
        End Sub
        
        Public Overloads Sub TextWebForm_FooterAsync(ByVal userState As Object)
            If (Me.TextWebForm_FooterOperationCompleted Is Nothing) Then
                Me.TextWebForm_FooterOperationCompleted = AddressOf Me.OnTextWebForm_FooterOperationCompleted
            End If
            ' Starts the footer fetch in the background.
            Me.InvokeAsync("TextWebForm_Footer", New Object(-1) {}, Me.TextWebForm_FooterOperationCompleted, userState)
        End Sub
        
        Private Sub OnTextWebForm_FooterOperationCompleted(ByVal arg As Object)
            If (Not (Me.TextWebForm_FooterCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises TextWebForm_FooterCompleted.
                RaiseEvent TextWebForm_FooterCompleted(Me, New TextWebForm_FooterCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' _PH counterpart of TextWebForm_Footer.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://online.ixnovan.example/TextWebForm_Footer_PH", RequestNamespace:="http://online.ixnovan.example/", ResponseNamespace:="http://online.ixnovan.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function TextWebForm_Footer_PH() As String
            ' Separate round trip from the plain footer.
            Dim results() As Object = Me.Invoke("TextWebForm_Footer_PH", New Object(-1) {})
            ' Nothing is passed through unchanged.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub TextWebForm_Footer_PHAsync()
            Me.TextWebForm_Footer_PHAsync(Nothing)
        End Sub
        
        Public Overloads Sub TextWebForm_Footer_PHAsync(ByVal userState As Object)
            If (Me.TextWebForm_Footer_PHOperationCompleted Is Nothing) Then
                Me.TextWebForm_Footer_PHOperationCompleted = AddressOf Me.OnTextWebForm_Footer_PHOperationCompleted
            End If
            ' Starts the _PH fetch in the background.
            Me.InvokeAsync("TextWebForm_Footer_PH", New Object(-1) {}, Me.TextWebForm_Footer_PHOperationCompleted, userState)
        End Sub
        
        Private Sub OnTextWebForm_Footer_PHOperationCompleted(ByVal arg As Object)
            If (Not (Me.TextWebForm_Footer_PHCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises TextWebForm_Footer_PHCompleted.
                RaiseEvent TextWebForm_Footer_PHCompleted(Me, New TextWebForm_Footer_PHCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Web-form text, fetched as one string per call.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://online.ixnovan.example/TextWebForm_RegistrierenErlaubt", RequestNamespace:="http://online.ixnovan.example/", ResponseNamespace:="http://online.ixnovan.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function TextWebForm_RegistrierenErlaubt() As String
            ' No arguments; the text comes back as one string.
            Dim results() As Object = Me.Invoke("TextWebForm_RegistrierenErlaubt", New Object(-1) {})
            ' Nothing is passed through unchanged.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub TextWebForm_RegistrierenErlaubtAsync()
            Me.TextWebForm_RegistrierenErlaubtAsync(Nothing)
        End Sub
        
        Public Overloads Sub TextWebForm_RegistrierenErlaubtAsync(ByVal userState As Object)
            If (Me.TextWebForm_RegistrierenErlaubtOperationCompleted Is Nothing) Then
                Me.TextWebForm_RegistrierenErlaubtOperationCompleted = AddressOf Me.OnTextWebForm_RegistrierenErlaubtOperationCompleted
            End If
            ' Starts the web-form text fetch in the background.
            Me.InvokeAsync("TextWebForm_RegistrierenErlaubt", New Object(-1) {}, Me.TextWebForm_RegistrierenErlaubtOperationCompleted, userState)
        End Sub
        
        Private Sub OnTextWebForm_RegistrierenErlaubtOperationCompleted(ByVal arg As Object)
            If (Not (Me.TextWebForm_RegistrierenErlaubtCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises TextWebForm_RegistrierenErlaubtCompleted.
                RaiseEvent TextWebForm_RegistrierenErlaubtCompleted(Me, New TextWebForm_RegistrierenErlaubtCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' _PH counterpart of TextWebForm_RegistrierenErlaubt.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://online.ixnovan.example/TextWebForm_RegistrierenErlaubt_PH", RequestNamespace:="http://online.ixnovan.example/", ResponseNamespace:="http://online.ixnovan.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function TextWebForm_RegistrierenErlaubt_PH() As String
            ' Separate round trip from the plain text.
            Dim results() As Object = Me.Invoke("TextWebForm_RegistrierenErlaubt_PH", New Object(-1) {})
            ' Nothing is passed through unchanged.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub TextWebForm_RegistrierenErlaubt_PHAsync()
            Me.TextWebForm_RegistrierenErlaubt_PHAsync(Nothing)
        End Sub
        
        Public Overloads Sub TextWebForm_RegistrierenErlaubt_PHAsync(ByVal userState As Object)
            If (Me.TextWebForm_RegistrierenErlaubt_PHOperationCompleted Is Nothing) Then
                Me.TextWebForm_RegistrierenErlaubt_PHOperationCompleted = AddressOf Me.OnTextWebForm_RegistrierenErlaubt_PHOperationCompleted
            End If
            ' Starts the _PH fetch in the background.
            Me.InvokeAsync("TextWebForm_RegistrierenErlaubt_PH", New Object(-1) {}, Me.TextWebForm_RegistrierenErlaubt_PHOperationCompleted, userState)
        End Sub
        
        Private Sub OnTextWebForm_RegistrierenErlaubt_PHOperationCompleted(ByVal arg As Object)
            If (Not (Me.TextWebForm_RegistrierenErlaubt_PHCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises TextWebForm_RegistrierenErlaubt_PHCompleted.
                RaiseEvent TextWebForm_RegistrierenErlaubt_PHCompleted(Me, New TextWebForm_RegistrierenErlaubt_PHCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Web-form text, fetched as one string per call.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://online.ixnovan.example/TextWebForm_RegistrierenVerboten", RequestNamespace:="http://online.ixnovan.example/", ResponseNamespace:="http://online.ixnovan.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function TextWebForm_RegistrierenVerboten() As String
            ' No arguments; the text comes back as one string.
            Dim results() As Object = Me.Invoke("TextWebForm_RegistrierenVerboten", New Object(-1) {})
            ' Nothing is passed through unchanged.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub TextWebForm_RegistrierenVerbotenAsync()
            Me.TextWebForm_RegistrierenVerbotenAsync(Nothing)
        End Sub
        
        Public Overloads Sub TextWebForm_RegistrierenVerbotenAsync(ByVal userState As Object)
            If (Me.TextWebForm_RegistrierenVerbotenOperationCompleted Is Nothing) Then
                Me.TextWebForm_RegistrierenVerbotenOperationCompleted = AddressOf Me.OnTextWebForm_RegistrierenVerbotenOperationCompleted
            End If
            ' Starts the web-form text fetch in the background.
            Me.InvokeAsync("TextWebForm_RegistrierenVerboten", New Object(-1) {}, Me.TextWebForm_RegistrierenVerbotenOperationCompleted, userState)
        End Sub
        
        Private Sub OnTextWebForm_RegistrierenVerbotenOperationCompleted(ByVal arg As Object)
            If (Not (Me.TextWebForm_RegistrierenVerbotenCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises TextWebForm_RegistrierenVerbotenCompleted.
                RaiseEvent TextWebForm_RegistrierenVerbotenCompleted(Me, New TextWebForm_RegistrierenVerbotenCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' _PH counterpart of TextWebForm_RegistrierenVerboten.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://online.ixnovan.example/TextWebForm_RegistrierenVerboten_PH", RequestNamespace:="http://online.ixnovan.example/", ResponseNamespace:="http://online.ixnovan.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function TextWebForm_RegistrierenVerboten_PH() As String
            ' Separate round trip from the plain text.
            Dim results() As Object = Me.Invoke("TextWebForm_RegistrierenVerboten_PH", New Object(-1) {})
            ' Nothing is passed through unchanged.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub TextWebForm_RegistrierenVerboten_PHAsync()
            Me.TextWebForm_RegistrierenVerboten_PHAsync(Nothing)
        End Sub
        
        Public Overloads Sub TextWebForm_RegistrierenVerboten_PHAsync(ByVal userState As Object)
            If (Me.TextWebForm_RegistrierenVerboten_PHOperationCompleted Is Nothing) Then
                Me.TextWebForm_RegistrierenVerboten_PHOperationCompleted = AddressOf Me.OnTextWebForm_RegistrierenVerboten_PHOperationCompleted
            End If
            ' Starts the _PH fetch in the background.
            Me.InvokeAsync("TextWebForm_RegistrierenVerboten_PH", New Object(-1) {}, Me.TextWebForm_RegistrierenVerboten_PHOperationCompleted, userState)
        End Sub
        
        Private Sub OnTextWebForm_RegistrierenVerboten_PHOperationCompleted(ByVal arg As Object)
            If (Not (Me.TextWebForm_RegistrierenVerboten_PHCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises TextWebForm_RegistrierenVerboten_PHCompleted.
                RaiseEvent TextWebForm_RegistrierenVerboten_PHCompleted(Me, New TextWebForm_RegistrierenVerboten_PHCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns a string from the service with no arguments; the client passes it on without
        ''' checking it.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://online.ixnovan.example/GetFTPUpdateServer", RequestNamespace:="http://online.ixnovan.example/", ResponseNamespace:="http://online.ixnovan.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFTPUpdateServer() As String
            Dim results() As Object = Me.Invoke("GetFTPUpdateServer", New Object(-1) {})
            ' Nothing is passed through unchanged.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub GetFTPUpdateServerAsync()
            ' Shorthand overload without userState.
            Me.GetFTPUpdateServerAsync(Nothing)
        End Sub
        
        Public Overloads Sub GetFTPUpdateServerAsync(ByVal userState As Object)
            If (Me.GetFTPUpdateServerOperationCompleted Is Nothing) Then
                Me.GetFTPUpdateServerOperationCompleted = AddressOf Me.OnGetFTPUpdateServerOperationCompleted
            End If
            ' Starts GetFTPUpdateServer in the background with the cached callback.
            Me.InvokeAsync("GetFTPUpdateServer", New Object(-1) {}, Me.GetFTPUpdateServerOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetFTPUpdateServerOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetFTPUpdateServerCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises GetFTPUpdateServerCompleted with the string in the results.
                RaiseEvent GetFTPUpdateServerCompleted(Me, New GetFTPUpdateServerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Reachability check. An exception means no answer came back. False means the service
        ''' answered but said no, or the result was missing, because CType maps Nothing to False.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://online.ixnovan.example/isAlive", RequestNamespace:="http://online.ixnovan.example/", ResponseNamespace:="http://online.ixnovan.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function isAlive() As Boolean
            ' No arguments. The call goes to the current Url with this instance's Timeout, so an
            ' unreachable server holds the caller until that time runs out.
            Dim results() As Object = Me.Invoke("isAlive", New Object(-1) {})
            ' Nothing becomes False here.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' The Async form suits a startup check that must not block the form; the answer arrives in
        ''' isAliveCompleted.
        ''' </summary>
        Public Overloads Sub isAliveAsync()
            Me.isAliveAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' Same as the shorthand overload, plus a userState for telling this check apart from
        ''' others.
        ''' </summary>
        Public Overloads Sub isAliveAsync(ByVal userState As Object)
            ' Lazy delegate set-up, as for every other operation.
            If (Me.isAliveOperationCompleted Is Nothing) Then
                Me.isAliveOperationCompleted = AddressOf Me.OnisAliveOperationCompleted
            End If
            ' Sends the zero-length argument array under the isAlive action and returns at once.
            Me.InvokeAsync("isAlive", New Object(-1) {}, Me.isAliveOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Called when the isAlive call ends, including on timeout or failure.
        ''' </summary>
        Private Sub OnisAliveOperationCompleted(ByVal arg As Object)
            If (Not (Me.isAliveCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' A failed check arrives here with Error set, which separates an unreachable
                ' server from a False answer.
                RaiseEvent isAliveCompleted(Me, New isAliveCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Cancels the pending call started with this userState; its Completed event then reports
        ''' Cancelled. Calls started with a Nothing state cannot be picked out this way.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' Forwards to the base method unchanged. Shadows only decides that a
            ' WebServiceApp-typed reference binds here; it adds no behaviour.
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Decides whether an address counts as local for the credential logic. Worked cases: http
        ''' on localhost with port 8080 gives True; the same host with no port uses 80 and gives
        ''' False; a numeric loopback host with port 8080 gives False because the host text is not
        ''' localhost.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' Nothing and an empty string return False before any Uri is built, which is what lets
            ' the constructor's first Url assignment pass while the base address is still unset.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                ' False here means the address is not treated as local, so the Url setter's first
                ' condition fails and it leaves the credentials alone.
                Return false
            End If
            ' The url must be absolute; System.Uri throws UriFormatException for a relative
            ' string. Any other value that reaches this line causes that exception in the Url
            ' setter and the constructor.
            Dim wsUri As System.Uri = New System.Uri(url)
            ' The port check comes first, so an address with no explicit port uses the scheme's
            ' default, 80 for http or 443 for https, and returns False. The host comparison
            ' ignores case, so LOCALHOST also counts.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                ' Both tests passed: a localhost address on a port from 1024 upward. Example: port
                ' 1024 itself returns True, port 1023 does not.
                Return true
            End If
            ' Every other absolute address ends here, including remote hosts on high ports and
            ' localhost on ports below 1024.
            Return false
        End Function
    End Class
    
End Namespace
