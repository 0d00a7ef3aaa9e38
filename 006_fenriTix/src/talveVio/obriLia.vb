Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace talveVio
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="obriLiaSoap", [Namespace]:="http://tempuri.org/"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(CustomValueItemBase))>  _
    Partial Public Class obriLia
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        Implements IHasHttpContentEncodingProvider, ISessionContainer
        
        ''' <summary>
        ''' One SendOrPostCallback field is declared per web method, and each field's name matches
        ''' an event declared below once "Operation" is dropped. For example,
        ''' GetCancellableChangeJobsOperationCompleted pairs with GetCancellableChangeJobsCompleted.
        ''' Rename the field and its event together so the pairing stays readable. A
        ''' SendOrPostCallback takes a single Object state argument. The field is Nothing until
        ''' something assigns it, because Visual Basic starts reference fields at Nothing. These are
        ''' instance fields, so two proxy instances never share a callback.
        ''' </summary>
        Private GetCancellableChangeJobsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' CanCancelChangeJobs and CancelChangeJobs below are separate operations. Each has its own
        ''' callback field and its own completion event, so a handler attached to one event does not
        ''' hear about the other.
        ''' </summary>
        Private CanCancelChangeJobsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' CancelChangeJobsOperationCompleted pairs with the CancelChangeJobsCompleted event, which
        ''' is typed CancelChangeJobsCompletedEventHandler. The CanCancelChangeJobs field above
        ''' differs from it only by the "Can" prefix, so check that prefix when wiring a callback to
        ''' an event.
        ''' </summary>
        Private CancelChangeJobsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' GetDefaultSecurityAccesses, SetSecurityAccessAsDefault and CanSecurityAccessBeDefault
        ''' each keep their own field. A completion of one is reported only through the event that
        ''' matches its own name.
        ''' </summary>
        Private GetDefaultSecurityAccessesOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with SetSecurityAccessAsDefaultCompleted, typed
        ''' SetSecurityAccessAsDefaultCompletedEventHandler. It sits between the
        ''' GetDefaultSecurityAccesses and CanSecurityAccessBeDefault fields, and none of the three
        ''' shares a callback with the others.
        ''' </summary>
        Private SetSecurityAccessAsDefaultOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with CanSecurityAccessBeDefaultCompleted. The word order differs from
        ''' SetSecurityAccessAsDefault ("BeDefault" against "AsDefault"), so a search for one phrase
        ''' will not find the other.
        ''' </summary>
        Private CanSecurityAccessBeDefaultOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Its paired event carries the same name with "Completed" in place of
        ''' "OperationCompleted", and the event is typed by the delegate of the matching name ending
        ''' in CompletedEventHandler.
        ''' </summary>
        Private GetPersonNortecActivationCodeOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The doubled L in LLocks belongs to the name as it stands. The paired event
        ''' GetLatestLLocksByFLocksCompleted repeats it, so a search for "LatestLocks" finds neither
        ''' the field nor the event.
        ''' </summary>
        Private GetLatestLLocksByFLocksOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetOnlineConnectionNotConnectedLocksByFLockIDsCompleted. This name ends in
        ''' "FLockIDs", while GetFLockBasicDataByFLockIDList further down ends in "FLockIDList", so
        ''' the two suffixes are not interchangeable when you search.
        ''' </summary>
        Private GetOnlineConnectionNotConnectedLocksByFLockIDsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with IsNewKeyCompleted. Several other fields also start with "Is", including
        ''' IsUniqueCodeGroupPINCode, IsSessionValid, IsOnlineUser and IsLockGroupFProgKey, and each
        ''' of them has its own event.
        ''' </summary>
        Private IsNewKeyOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetFLockRelayDataCompleted. It is distinct from GetFLockRelaysAndAccesses on
        ''' the next field and from UpdateLockRelayData below, which drops the "F" from "FLock".
        ''' </summary>
        Private GetFLockRelayDataOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The plural "Relays" separates this name from GetFLockRelayData above. Its own event is
        ''' GetFLockRelaysAndAccessesCompleted, typed
        ''' GetFLockRelaysAndAccessesCompletedEventHandler.
        ''' </summary>
        Private GetFLockRelaysAndAccessesOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The name pairs with UpdateSecurityAccessVersionRenewData on the next field, but the two
        ''' keep separate callbacks. Its event is GetSecurityAccessVersionRenewDataCompleted.
        ''' </summary>
        Private GetSecurityAccessVersionRenewDataOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with UpdateSecurityAccessVersionRenewDataCompleted. Only the Get and Update
        ''' prefixes separate this field from the one above, so a typo in the prefix would wire the
        ''' wrong event.
        ''' </summary>
        Private UpdateSecurityAccessVersionRenewDataOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The name ends in "PersonIds", with a lowercase "ds". Visual Basic identifiers ignore
        ''' case, so respelling it as "PersonIDs" refers to this same field rather than creating a
        ''' new one.
        ''' </summary>
        Private GetPersonWithSecurityAccessListByPersonIdsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with UpdateLockRelayDataCompleted. This name says "Lock" where GetFLockRelayData
        ''' says "FLock", so a search for "FLockRelay" misses this field.
        ''' </summary>
        Private UpdateLockRelayDataOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with CanAddPersonCompleted. It is separate from CanAddUser, CanAddNewKey and
        ''' CanAddNewLock, each of which keeps its own field and event.
        ''' </summary>
        Private CanAddPersonOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetOnlineSecurityAccessGroupsByLockGroupCompleted. It opens a run of five
        ''' OnlineSecurityAccessGroup fields, and no callback is shared among them.
        ''' </summary>
        Private GetOnlineSecurityAccessGroupsByLockGroupOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with InsertOnlineSecurityAccessGroupsCompleted, whose handler type is
        ''' InsertOnlineSecurityAccessGroupsCompletedEventHandler.
        ''' </summary>
        Private InsertOnlineSecurityAccessGroupsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' In this name "Group" is singular, unlike the plural "Groups" in the fields around it.
        ''' The paired event, GetOnlineSecurityAccessGroupAccessCodeCompleted, keeps the same
        ''' singular form.
        ''' </summary>
        Private GetOnlineSecurityAccessGroupAccessCodeOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with SaveOnlineSecurityAccessGroupListCompleted. It uses "GroupList" where the
        ''' Insert field above uses "Groups".
        ''' </summary>
        Private SaveOnlineSecurityAccessGroupListOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetOnlineSecurityAccessGroupsByCalendarDataCompleted. It differs from
        ''' GetOnlineSecurityAccessGroupsByLockGroup only in what follows "By".
        ''' </summary>
        Private GetOnlineSecurityAccessGroupsByCalendarDataOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetFNKeyOnlineAccessCodeCompleted. UpdateFNKeyOnlineAccessCodeAndType below
        ''' has a longer name and its own separate callback.
        ''' </summary>
        Private GetFNKeyOnlineAccessCodeOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This name writes "Flocks" with a lowercase l, where most other fields write "FLock".
        ''' Because Visual Basic ignores case, "IsFLocksConnectedToOnlineFProgKey" would name this
        ''' same field.
        ''' </summary>
        Private IsFlocksConnectedToOnlineFProgKeyOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The case rule from the field above applies here too. This field differs from
        ''' IsFlocksConnectedToOnlineFProgKey only by its Get prefix, and its event is
        ''' GetFlocksConnectedToOnlineFProgKeyCompleted.
        ''' </summary>
        Private GetFlocksConnectedToOnlineFProgKeyOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with UpdateFNKeyOnlineAccessCodeAndTypeCompleted. The "AndType" suffix belongs to
        ''' the name, so the shorter GetFNKeyOnlineAccessCode is not its counterpart event.
        ''' </summary>
        Private UpdateFNKeyOnlineAccessCodeAndTypeOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The verbs come after the noun in this name, "InsertUpdate", which is the reverse of most
        ''' fields here. Its event is ZalrorioUserGroupInsertUpdateCompleted.
        ''' </summary>
        Private ZalrorioUserGroupInsertUpdateOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with ZalrorioUserGroupDeleteCompleted. Like the field above, it puts the verb at
        ''' the end, so a search starting with "Delete" will miss it.
        ''' </summary>
        Private ZalrorioUserGroupDeleteOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This name ends in the singular "FProgKeyID", while the next field ends in the plural
        ''' "FProgKeyIDs". Each has its own event.
        ''' </summary>
        Private GetFLockBasicDataByDefaultProgramStationFProgKeyIDOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with UpdateDefaultProgramStationFProgKeyIDsCompleted. The trailing "s" is what
        ''' separates it from the FProgKeyID in the field above.
        ''' </summary>
        Private UpdateDefaultProgramStationFProgKeyIDsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetLocksWithCancellableRemoveJobsCompleted. It differs in word order from
        ''' GetCancellableChangeJobs at the top of the list, so a search for "CancellableRemove"
        ''' finds only this one.
        ''' </summary>
        Private GetLocksWithCancellableRemoveJobsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with CancelRemoveJobsCompleted. It is separate from CancelChangeJobs, declared
        ''' near the top.
        ''' </summary>
        Private CancelRemoveJobsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' GenerateNewCodeGroupPINCode and IsUniqueCodeGroupPINCode are two distinct operations
        ''' with separate fields and events. Nothing in these declarations links their completions
        ''' to each other.
        ''' </summary>
        Private GenerateNewCodeGroupPINCodeOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with IsUniqueCodeGroupPINCodeCompleted, typed
        ''' IsUniqueCodeGroupPINCodeCompletedEventHandler.
        ''' </summary>
        Private IsUniqueCodeGroupPINCodeOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with UpdatePersonAlertOptionsCompleted. It is declared before its Get counterpart,
        ''' but the order of these fields has no effect, since none of them has an initializer.
        ''' </summary>
        Private UpdatePersonAlertOptionsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetPersonAlertOptionsCompleted. It keeps a callback separate from
        ''' UpdatePersonAlertOptions on the line above.
        ''' </summary>
        Private GetPersonAlertOptionsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetKeyErrorCodeCompleted, whose delegate type is
        ''' GetKeyErrorCodeCompletedEventHandler.
        ''' </summary>
        Private GetKeyErrorCodeOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetLoggedUserPersonDataCompleted. Its name does not begin with "GetPerson",
        ''' so a search for that prefix will skip it.
        ''' </summary>
        Private GetLoggedUserPersonDataOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with CanAddKeyWithIndividualLockAccessesCompleted. This name uses the plural
        ''' "Accesses", while CanAddIndividualLockAccess below uses the singular.
        ''' </summary>
        Private CanAddKeyWithIndividualLockAccessesOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The name says "NKey", not "FNKey". The same spelling appears in InsertNewNKeyExt further
        ''' down, and the event here is InsertNewNKeyForLockCompleted.
        ''' </summary>
        Private InsertNewNKeyForLockOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetRealEstateDataCompleted. It opens a run of fields whose names involve
        ''' RealEstate, and each of them has its own event.
        ''' </summary>
        Private GetRealEstateDataOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with SaveRealEstateTreeCompleted. "Tree" is part of the name, and no
        ''' GetRealEstateTree field is declared here.
        ''' </summary>
        Private SaveRealEstateTreeOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' GetFLocksSelectionByRealEstate is one of four GetFLocksSelection names, alongside the
        ''' plain one, ByFLock and ByFLockList. Each has a separate field and event.
        ''' </summary>
        Private GetFLocksSelectionByRealEstateOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with UpdateFLockRealEstateCompleted. CanFLockRealEstateUpdate further down
        ''' reverses the word order and has its own callback.
        ''' </summary>
        Private UpdateFLockRealEstateOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with UpdateSecurityAccessRealEstateCompleted. CanSecurityAccessRealEstateUpdate is
        ''' its Can-prefixed, reordered namesake.
        ''' </summary>
        Private UpdateSecurityAccessRealEstateOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with UpdateFNKeyRealEstateCompleted, typed
        ''' UpdateFNKeyRealEstateCompletedEventHandler.
        ''' </summary>
        Private UpdateFNKeyRealEstateOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with CanRealEstateDeleteCompleted. Here the verb comes last, as in the other
        ''' CanXDelete names.
        ''' </summary>
        Private CanRealEstateDeleteOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetFNKeySelectionByRealEstateCompleted. It is separate from
        ''' GetFLocksSelectionByRealEstate, which covers FLocks rather than FNKey.
        ''' </summary>
        Private GetFNKeySelectionByRealEstateOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetFloorPlanByRealEstateCompleted. GetFloorPlanByLockGroup further down is a
        ''' different operation with its own event.
        ''' </summary>
        Private GetFloorPlanByRealEstateOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with UpdateLocationPictureRealEstateCompleted. UpdateLocationPictureSpace further
        ''' down is separate.
        ''' </summary>
        Private UpdateLocationPictureRealEstateOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with CanMakeReplacingKeyCompleted. ReplaceKey on the next field has a different
        ''' stem ("Replace" against "ReplacingKey").
        ''' </summary>
        Private CanMakeReplacingKeyOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with ReplaceKeyCompleted, typed ReplaceKeyCompletedEventHandler.
        ''' </summary>
        Private ReplaceKeyOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetFNKeyOutsideUserSpaceAccessCountCompleted. It is one of the few fields
        ''' whose name ends in "Count".
        ''' </summary>
        Private GetFNKeyOutsideUserSpaceAccessCountOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with CanFLockSpaceUpdateCompleted. This is the Space form, and the RealEstate form
        ''' is on the next field.
        ''' </summary>
        Private CanFLockSpaceUpdateOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with CanFLockRealEstateUpdateCompleted. Only "RealEstate" against "Space"
        ''' separates it from the field above.
        ''' </summary>
        Private CanFLockRealEstateUpdateOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with CanSecurityAccessRealEstateUpdateCompleted. CanSecurityAccessSpaceUpdate
        ''' further down is the Space form.
        ''' </summary>
        Private CanSecurityAccessRealEstateUpdateOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetOnlineConnectionDataByGuidCompleted. The name writes "Guid" in mixed case,
        ''' but since Visual Basic ignores case, "ByGUID" would name the same field.
        ''' </summary>
        Private GetOnlineConnectionDataByGuidOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetFLockBasicDataByOnlineBoardCompleted. It is one of many
        ''' GetFLockBasicDataBy fields, which differ only after "By".
        ''' </summary>
        Private GetFLockBasicDataByOnlineBoardOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This name lacks the "Data" that follows "Basic" in nearby fields. The paired event is
        ''' GetFLockBasicConnectedToOnlineCompleted.
        ''' </summary>
        Private GetFLockBasicConnectedToOnlineOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with UpdateOnlineConnectionDataCompleted. The Guid-keyed Get field above it is a
        ''' separate operation.
        ''' </summary>
        Private UpdateOnlineConnectionDataOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetOnlineBoardSettingsDataCompleted, typed
        ''' GetOnlineBoardSettingsDataCompletedEventHandler.
        ''' </summary>
        Private GetOnlineBoardSettingsDataOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The three GetOnlineBoardAndUserByLockGroup variants differ only by the "AndType" and
        ''' "AndTypes" suffix, yet each is its own operation. Each needs its own field and event, so
        ''' merging two of them would leave one event without a matching callback.
        ''' </summary>
        Private GetOnlineBoardAndUserByLockGroupOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The singular "AndType" suffix is what ties this field to the
        ''' GetOnlineBoardAndUserByLockGroupAndTypeCompleted event.
        ''' </summary>
        Private GetOnlineBoardAndUserByLockGroupAndTypeOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The trailing "s" of "AndTypes" separates this field from the one above. Its event is
        ''' GetOnlineBoardAndUserByLockGroupAndTypesCompleted.
        ''' </summary>
        Private GetOnlineBoardAndUserByLockGroupAndTypesOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with CanUserAccountFromOnlineCompleted, typed
        ''' CanUserAccountFromOnlineCompletedEventHandler.
        ''' </summary>
        Private CanUserAccountFromOnlineOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetUserListByLockGroupAndUserTypeCompleted. GetUserListByLockGroup and
        ''' GetUserListByCustomer further down are separate operations.
        ''' </summary>
        Private GetUserListByLockGroupAndUserTypeOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetFLockRequestTypeCompleted. GetOnlineTokenRequestType on the next field
        ''' shares only the "RequestType" ending.
        ''' </summary>
        Private GetFLockRequestTypeOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetOnlineTokenRequestTypeCompleted. It has no shared state with
        ''' MakeOnlineTokenSocketRequest below.
        ''' </summary>
        Private GetOnlineTokenRequestTypeOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with MakeOnlineTokenSocketRequestCompleted. MakeLockSocketRequest further down is
        ''' a separate operation with its own event.
        ''' </summary>
        Private MakeOnlineTokenSocketRequestOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with CheckOnlineLicenseLimitCompleted. "Check" is a rare prefix here, shared only
        ''' with CheckReplacingKeySecurityAccesses.
        ''' </summary>
        Private CheckOnlineLicenseLimitOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with UpdateOnlineLicenseModeCompleted. UpdateSecurityAccessMode is another "Mode"
        ''' field with an unrelated callback.
        ''' </summary>
        Private UpdateOnlineLicenseModeOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetSystemTimeZonesCompleted, typed GetSystemTimeZonesCompletedEventHandler.
        ''' </summary>
        Private GetSystemTimeZonesOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The name writes "UTC" in capitals. Because Visual Basic ignores case,
        ''' "GetUtcTimeAndDaylightDates" would refer to this same field.
        ''' </summary>
        Private GetUTCTimeAndDaylightDatesOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetFLockBasicDataByFLockIDListCompleted. GetFLockBasicDataByFLock further
        ''' down takes a different suffix and has its own event.
        ''' </summary>
        Private GetFLockBasicDataByFLockIDListOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetFLockHistoryDataCompleted. GetFNKeyHistoryData on the next field is the
        ''' FNKey counterpart.
        ''' </summary>
        Private GetFLockHistoryDataOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetFNKeyHistoryDataCompleted, typed GetFNKeyHistoryDataCompletedEventHandler.
        ''' </summary>
        Private GetFNKeyHistoryDataOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with UpdateLocationPictureSpaceCompleted. The RealEstate variant was declared
        ''' earlier.
        ''' </summary>
        Private UpdateLocationPictureSpaceOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with UpdateFProgKeySpaceCompleted. UpdateFProgKeyRealEstate on the next field is
        ''' separate.
        ''' </summary>
        Private UpdateFProgKeySpaceOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with UpdateFProgKeyRealEstateCompleted. It is one of the Update…RealEstate fields,
        ''' which are split between this spot and earlier in the list.
        ''' </summary>
        Private UpdateFProgKeyRealEstateOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with UpdateSecurityAccessModeCompleted, typed
        ''' UpdateSecurityAccessModeCompletedEventHandler.
        ''' </summary>
        Private UpdateSecurityAccessModeOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The short name GetJobs is a prefix of none of the other job fields; TakeJobs and
        ''' GetCancellableChangeJobs, for example, have their own events. Its event is
        ''' GetJobsCompleted.
        ''' </summary>
        Private GetJobsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with CheckReplacingKeySecurityAccessesCompleted. It is separate from
        ''' CanMakeReplacingKey and ReplaceKey.
        ''' </summary>
        Private CheckReplacingKeySecurityAccessesOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetSpaceCountByLockGroupCompleted. It is one of the fields whose name ends in
        ''' "ByLockGroup".
        ''' </summary>
        Private GetSpaceCountByLockGroupOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetReportTextByLockGroupCompleted. The neighbouring GetReportDefaultText and
        ''' GetReport have separate callbacks.
        ''' </summary>
        Private GetReportTextByLockGroupOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetReportDefaultTextCompleted, typed
        ''' GetReportDefaultTextCompletedEventHandler.
        ''' </summary>
        Private GetReportDefaultTextOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The name SaveReportTextChages is used as it stands. The matching event below is
        ''' SaveReportTextChagesCompleted, so correcting the spelling in only one place breaks the
        ''' naming pair.
        ''' </summary>
        Private SaveReportTextChagesOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' SaveProgramStationChanges spells "Changes" in full, unlike SaveReportTextChages above. A
        ''' search for either spelling finds only one of them.
        ''' </summary>
        Private SaveProgramStationChangesOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetApplicationLicenseCountCompleted. It is separate from the online license
        ''' fields above.
        ''' </summary>
        Private GetApplicationLicenseCountOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The plural form pairs with CanAddNewLocksCompleted. The singular CanAddNewLock is
        ''' declared last in the field list.
        ''' </summary>
        Private CanAddNewLocksOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with MakeCopyFromLocksCompleted. CanMakeCopiesFromKeys says "Copies" and "Keys"
        ''' instead.
        ''' </summary>
        Private MakeCopyFromLocksOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetFactorySettingsPacketCompleted. UpdateFactorySettingsPacket on the next
        ''' field is its separate Update counterpart.
        ''' </summary>
        Private GetFactorySettingsPacketOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with UpdateFactorySettingsPacketCompleted, typed
        ''' UpdateFactorySettingsPacketCompletedEventHandler.
        ''' </summary>
        Private UpdateFactorySettingsPacketOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This name ends in "ByLocks". GetOrderedLockDataByLockGroup near the end of the list ends
        ''' in "ByLockGroup" and has its own event.
        ''' </summary>
        Private GetOrderedLockDataByLocksOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with InsertUserRDOCompleted. InsertUser further down is a different operation with
        ''' a different event.
        ''' </summary>
        Private InsertUserRDOOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with HasStoredUserRDOCompleted. HasUserID is the only other field with the "Has"
        ''' prefix.
        ''' </summary>
        Private HasStoredUserRDOOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetLogDeleteCustomValueCompleted. Its Set counterpart is on the line after
        ''' next.
        ''' </summary>
        Private GetLogDeleteCustomValueOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with SetLogDeleteCustomValueCompleted, typed
        ''' SetLogDeleteCustomValueCompletedEventHandler.
        ''' </summary>
        Private SetLogDeleteCustomValueOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetCustomValueCompleted. The "LogDelete" fields above are separate
        ''' operations.
        ''' </summary>
        Private GetCustomValueOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with SetCustomValueCompleted. Separately, the class-level XmlIncludeAttribute
        ''' registers CustomValueItemBase with the XML serializer so that it can handle that type
        ''' when it appears as a derived value.
        ''' </summary>
        Private SetCustomValueOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This field matches its event by the same rule, with "OperationCompleted" replaced by
        ''' "Completed". The event is typed by the delegate of the same stem.
        ''' </summary>
        Private ReTransferAllNortecKeysOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with ManageLockLogPacketCompleted. ManageAckPacket and ManageKeyAckPacket are
        ''' separate Manage fields.
        ''' </summary>
        Private ManageLockLogPacketOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' TakeJobs and TakeJobsByOriginalFLockIDList are declared as separate operations, each
        ''' with its own callback field and completion event.
        ''' </summary>
        Private TakeJobsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with TakeJobsByOriginalFLockIDListCompleted. "IDList" here matches the suffix in
        ''' GetFLockBasicDataByFLockIDList.
        ''' </summary>
        Private TakeJobsByOriginalFLockIDListOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The name mixes "Locks" (plural) and "States" and ends in "IF".
        ''' SetKeyTransferredToProgrammingKeyIF further down uses the same "IF" ending and has its
        ''' own event.
        ''' </summary>
        Private SetLocksStatesToTransferredToProgrammingKeyIFOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with JobsProgrammedCompleted. The name starts with a noun rather than a verb, so a
        ''' search by verb prefix misses it.
        ''' </summary>
        Private JobsProgrammedOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with IsLockGroupFProgKeyCompleted, typed IsLockGroupFProgKeyCompletedEventHandler.
        ''' </summary>
        Private IsLockGroupFProgKeyOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetFLockPropertiesByFLockCompleted. GetFLockDataByFLock further down is a
        ''' separate operation.
        ''' </summary>
        Private GetFLockPropertiesByFLockOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The name ends in "KeyId" with a lowercase d. Visual Basic ignores case, so "KeyID" would
        ''' name this same field.
        ''' </summary>
        Private GetFProgKeyByLockGroupAndKeyIdOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with CanSecurityAccessEditCompleted. CanLockSecurityAccessEdit further down puts
        ''' "Lock" after "Can".
        ''' </summary>
        Private CanSecurityAccessEditOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with UpdateLockToSecurityAccessCompleted. UpdateKeyToSecurityAccess on the next
        ''' field is the Key form.
        ''' </summary>
        Private UpdateLockToSecurityAccessOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with UpdateKeyToSecurityAccessCompleted, typed
        ''' UpdateKeyToSecurityAccessCompletedEventHandler.
        ''' </summary>
        Private UpdateKeyToSecurityAccessOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetFNKeySelectionCanEditSecurityAccessCompleted. It ends in the singular
        ''' "SecurityAccess", unlike the plural in GetFLockBasicDataCanEditSecurityAccesses.
        ''' </summary>
        Private GetFNKeySelectionCanEditSecurityAccessOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetFLockBasicDataBySerialNumberCompleted. Here "SerialNumber" has a capital
        ''' N, while GetFLockHasNotSerialnumberByFLockList writes a lowercase n.
        ''' </summary>
        Private GetFLockBasicDataBySerialNumberOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetFLockFirstTimeProgrammingListCompleted, typed
        ''' GetFLockFirstTimeProgrammingListCompletedEventHandler.
        ''' </summary>
        Private GetFLockFirstTimeProgrammingListOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetFLockBasicDataCanEditSecurityAccessesCompleted. It has no "By" before its
        ''' qualifier, unlike most GetFLockBasicData fields.
        ''' </summary>
        Private GetFLockBasicDataCanEditSecurityAccessesOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetSpaceDataByLockGroupUserCompleted. "LockGroupUser" appears as one phrase,
        ''' as in GetFProgKeyByLockGroupUser.
        ''' </summary>
        Private GetSpaceDataByLockGroupUserOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with UpdateSpaceUserLinksCompleted. UpdateUserSpaceLinks on the next field swaps
        ''' "Space" and "User" and is a different operation.
        ''' </summary>
        Private UpdateSpaceUserLinksOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with UpdateUserSpaceLinksCompleted. Word order is the only thing separating this
        ''' field from the one above.
        ''' </summary>
        Private UpdateUserSpaceLinksOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with DoesUserSpaceLinksMatchCompleted. Its mirror is DoesSpaceUserLinksMatch on
        ''' the next field.
        ''' </summary>
        Private DoesUserSpaceLinksMatchOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with DoesSpaceUserLinksMatchCompleted. Swapping "Space" and "User" here selects a
        ''' different event.
        ''' </summary>
        Private DoesSpaceUserLinksMatchOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with DoesSpaceUserHaveOtherSpaceCompleted, typed
        ''' DoesSpaceUserHaveOtherSpaceCompletedEventHandler.
        ''' </summary>
        Private DoesSpaceUserHaveOtherSpaceOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetSBEventLogSelectionDataCompleted. "SB" is used as it stands in both the
        ''' field and the event names.
        ''' </summary>
        Private GetSBEventLogSelectionDataOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetSecurityAccessAttributeBySpaceCompleted. It is one of many
        ''' GetSecurityAccessAttribute fields, which differ only after "By".
        ''' </summary>
        Private GetSecurityAccessAttributeBySpaceOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetSecurityAccessAttributeSelectionByLockGroupCompleted. The word "Selection"
        ''' separates it from the By-only variants.
        ''' </summary>
        Private GetSecurityAccessAttributeSelectionByLockGroupOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This name uses the plural "SecurityAccesses", where UpdateSecurityAccessRealEstate uses
        ''' the singular. The paired event is UpdateSecurityAccessesSpaceCompleted.
        ''' </summary>
        Private UpdateSecurityAccessesSpaceOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetFLockBasicDataByLockGroupCompleted.
        ''' GetLockBasicDataHasNoFloorPlanByLockGroup below drops the "F".
        ''' </summary>
        Private GetFLockBasicDataByLockGroupOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with UpdateFLockSpaceCompleted. It is the update counterpart in name to
        ''' CanFLockSpaceUpdate, but each keeps its own callback.
        ''' </summary>
        Private UpdateFLockSpaceOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with CanMakeCopiesFromKeysCompleted. MakeCopyFromLocks uses the singular "Copy"
        ''' and has a separate event.
        ''' </summary>
        Private CanMakeCopiesFromKeysOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with CanLockProgramCompleted. CanKeyProgram further down is the Key form.
        ''' </summary>
        Private CanLockProgramOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetPersonBasicDataByCustomerAndIsUserCompleted. The next field drops
        ''' "AndIsUser" and is a separate operation.
        ''' </summary>
        Private GetPersonBasicDataByCustomerAndIsUserOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetPersonBasicDataByCustomerCompleted. Its name is a prefix of the field
        ''' above, so a prefix search matches both.
        ''' </summary>
        Private GetPersonBasicDataByCustomerOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetPersonBasicDataByRoleListCompleted, typed
        ''' GetPersonBasicDataByRoleListCompletedEventHandler.
        ''' </summary>
        Private GetPersonBasicDataByRoleListOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with UpdatePersonSecurityRoleByRoleCompleted. UpdatePersonSecurityRole further
        ''' down lacks "ByRole" and has its own event.
        ''' </summary>
        Private UpdatePersonSecurityRoleByRoleOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with CanSecurityAccessSpaceUpdateCompleted. The RealEstate variant was declared
        ''' earlier.
        ''' </summary>
        Private CanSecurityAccessSpaceUpdateOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The short name GetReport is a prefix of GetReportTextByLockGroup and
        ''' GetReportDefaultText, but those keep their own fields. This field pairs with
        ''' GetReportCompleted.
        ''' </summary>
        Private GetReportOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetFLockBasicDataBySecurityRoleCompleted, typed
        ''' GetFLockBasicDataBySecurityRoleCompletedEventHandler.
        ''' </summary>
        Private GetFLockBasicDataBySecurityRoleOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetDefaultSecurityAccessAttributeByLockGroupCompleted.
        ''' GetActiveSecurityAccessAttributeByLockGroup near the end is separate.
        ''' </summary>
        Private GetDefaultSecurityAccessAttributeByLockGroupOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetPacketHeaderDataByProgramStationCompleted. The two CanSetProgramStation
        ''' variants that follow have their own fields.
        ''' </summary>
        Private GetPacketHeaderDataByProgramStationOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' GetPacketHeaderDataByCanSetProgramStation and its V2 variant on the next field are
        ''' separate web methods. Each has its own callback and its own Completed event, so handlers
        ''' for one are not called for the other.
        ''' </summary>
        Private GetPacketHeaderDataByCanSetProgramStationOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The V2 suffix is part of the operation name. The paired event is
        ''' GetPacketHeaderDataByCanSetProgramStationV2Completed, not the unsuffixed event.
        ''' </summary>
        Private GetPacketHeaderDataByCanSetProgramStationV2OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetAdapterFlashPacketHeaderDataByLockGroupCompleted. It shares
        ''' "PacketHeaderData" with the three fields above but not their callbacks.
        ''' </summary>
        Private GetAdapterFlashPacketHeaderDataByLockGroupOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with SaveKeyProgrammingPacketCompleted. SaveLockProgrammingPacket further down is
        ''' the Lock form.
        ''' </summary>
        Private SaveKeyProgrammingPacketOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with OrderKeyWithPacketCompleted. OrderLock further down has no "WithPacket"
        ''' suffix.
        ''' </summary>
        Private OrderKeyWithPacketOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The singular "TakeKeyJob" separates this field from TakeJobs. Its event is
        ''' TakeKeyJobCompleted.
        ''' </summary>
        Private TakeKeyJobOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with ManageKeyAckPacketCompleted. ManageAckPacket further down lacks "Key".
        ''' </summary>
        Private ManageKeyAckPacketOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with SetKeyTransferredToProgrammingKeyIFCompleted. Its Lock counterpart in name is
        ''' SetLocksStatesToTransferredToProgrammingKeyIF.
        ''' </summary>
        Private SetKeyTransferredToProgrammingKeyIFOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetRequiredAdapterVersionCompleted. UpdateAdapterVersion on the next field is
        ''' separate.
        ''' </summary>
        Private GetRequiredAdapterVersionOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with UpdateAdapterVersionCompleted, typed
        ''' UpdateAdapterVersionCompletedEventHandler.
        ''' </summary>
        Private UpdateAdapterVersionOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The lowercase n in "Serialnumber" is part of this name. Since Visual Basic ignores case,
        ''' "SerialNumber" would still name this field.
        ''' </summary>
        Private GetFLockHasNotSerialnumberByFLockListOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with MakeLockSocketRequestCompleted. MakeOnlineTokenSocketRequest is the other
        ''' socket-request field.
        ''' </summary>
        Private MakeLockSocketRequestOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetObsoleteProgrammingPacketsBySourceCompleted, typed
        ''' GetObsoleteProgrammingPacketsBySourceCompletedEventHandler.
        ''' </summary>
        Private GetObsoleteProgrammingPacketsBySourceOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This is the FLockList variant of the GetFLocksSelection names. GetFLocksSelectionByFLock
        ''' further down ends without "List".
        ''' </summary>
        Private GetFLocksSelectionByFLockListOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetFLockDataByFLockCompleted. It differs from GetFLockBasicDataByFLock by the
        ''' missing "Basic".
        ''' </summary>
        Private GetFLockDataByFLockOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The name writes "Flock" with a lowercase l. Visual Basic ignores case, so adding an
        ''' "UpdateFLockData" field would clash with this one.
        ''' </summary>
        Private UpdateFlockDataOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with IsOnlineUserCompleted, typed IsOnlineUserCompletedEventHandler.
        ''' </summary>
        Private IsOnlineUserOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetOnlineLockUserIDListByLockGroupCompleted. It returns into its own event,
        ''' not the GetUserList events.
        ''' </summary>
        Private GetOnlineLockUserIDListByLockGroupOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetProgramStartHTMLFileIFCompleted. "IF" is a suffix of the name here, as in
        ''' the SetKeyTransferred field.
        ''' </summary>
        Private GetProgramStartHTMLFileIFOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetKeyTimeLimitCompleted. GetLockTimeLimit on the next field is the Lock
        ''' form.
        ''' </summary>
        Private GetKeyTimeLimitOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetLockTimeLimitCompleted. It is distinct from CanLockSetTimeLimit and
        ''' GetTimeLimitLockCount.
        ''' </summary>
        Private GetLockTimeLimitOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with CanLockSetTimeLimitCompleted, typed CanLockSetTimeLimitCompletedEventHandler.
        ''' </summary>
        Private CanLockSetTimeLimitOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The words of GetLockTimeLimit reappear here in a different order. This field pairs with
        ''' GetTimeLimitLockCountCompleted.
        ''' </summary>
        Private GetTimeLimitLockCountOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with CanAddIndividualLockAccessCompleted. AddIndividualLockAccess on the next
        ''' field drops the "Can" prefix.
        ''' </summary>
        Private CanAddIndividualLockAccessOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with AddIndividualLockAccessCompleted, typed
        ''' AddIndividualLockAccessCompletedEventHandler.
        ''' </summary>
        Private AddIndividualLockAccessOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with MakeKeyClearingPacketCompleted. SetLockToClearing further down is a separate
        ''' clearing-named operation.
        ''' </summary>
        Private MakeKeyClearingPacketOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetLockGroupByUserCompleted. GetLockGroupByID and GetLockGroupByFProgKeyRomID
        ''' are separate.
        ''' </summary>
        Private GetLockGroupByUserOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetStartPageDataByLockGroupAndUserCompleted, typed
        ''' GetStartPageDataByLockGroupAndUserCompletedEventHandler.
        ''' </summary>
        Private GetStartPageDataByLockGroupAndUserOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with CanLockPublishCompleted. CanKeyPublish on the next field is the Key form.
        ''' </summary>
        Private CanLockPublishOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with CanKeyPublishCompleted, typed CanKeyPublishCompletedEventHandler.
        ''' </summary>
        Private CanKeyPublishOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with CanKeyProgramCompleted. CanLockProgram earlier is the Lock form and has its
        ''' own callback.
        ''' </summary>
        Private CanKeyProgramOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' GetRdl and SaveRdl are a read and a write operation with independent completion fields
        ''' and events.
        ''' </summary>
        Private GetRdlOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with SaveRdlCompleted. "Rdl" is written in mixed case, so "SaveRDL" would be the
        ''' same identifier in Visual Basic.
        ''' </summary>
        Private SaveRdlOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The name SetUserRights_CY is used as it stands, underscore included. The paired event
        ''' below is SetUserRights_CYCompleted.
        ''' </summary>
        Private SetUserRights_CYOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetLockGroupByFProgKeyRomIDCompleted. "RomID" here ends in a capital D, while
        ''' GetFNKeyByRomId writes "RomId".
        ''' </summary>
        Private GetLockGroupByFProgKeyRomIDOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetLocksAndAccessesByLockGroupCompleted. GetKeysAndAccessesByLockGroup is the
        ''' Key form.
        ''' </summary>
        Private GetLocksAndAccessesByLockGroupOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The "InsertUpdate" verb pair puts the verbs first, unlike ZalrorioUserGroupInsertUpdate.
        ''' This field pairs with InsertUpdateFloorPlanCompleted.
        ''' </summary>
        Private InsertUpdateFloorPlanOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with SetFloorPlanLockPointerSizeCompleted. The Get counterpart is on the next
        ''' field.
        ''' </summary>
        Private SetFloorPlanLockPointerSizeOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetFloorPlanLockPointerSizeCompleted, typed
        ''' GetFloorPlanLockPointerSizeCompletedEventHandler.
        ''' </summary>
        Private GetFloorPlanLockPointerSizeOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetFloorPlanImageCompleted. GetCompanyLogo and SaveFrontPageImage are other
        ''' image-named operations.
        ''' </summary>
        Private GetFloorPlanImageOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetFloorPlanByLockGroupCompleted. The RealEstate variant was declared
        ''' earlier.
        ''' </summary>
        Private GetFloorPlanByLockGroupOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The name SaveLocationPicutrePoint is used as it stands. Its event is
        ''' SaveLocationPicutrePointCompleted, and RemoveLocationPicturePoint further down is
        ''' spelled differently. A search for one spelling will not find the other.
        ''' </summary>
        Private SaveLocationPicutrePointOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' IsSessionValid has its own completion field and event, separate from CreateSession,
        ''' CreateSession2 and KillSession further down.
        ''' </summary>
        Private IsSessionValidOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetCompanyLogoCompleted. GetCompanyReportingLogo on the next field is
        ''' separate.
        ''' </summary>
        Private GetCompanyLogoOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetCompanyReportingLogoCompleted, typed
        ''' GetCompanyReportingLogoCompletedEventHandler.
        ''' </summary>
        Private GetCompanyReportingLogoOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetFProgKeyCanDeleteByLockGroupCompleted. CanFProgKeyDelete on the next field
        ''' is separate.
        ''' </summary>
        Private GetFProgKeyCanDeleteByLockGroupOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with CanFProgKeyDeleteCompleted. DeleteFProgKey further down is the operation
        ''' without "Can".
        ''' </summary>
        Private CanFProgKeyDeleteOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with CanFProgKeyRemoveInitializationDataCompleted. The Add form is on the next
        ''' field.
        ''' </summary>
        Private CanFProgKeyRemoveInitializationDataOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with CanFProgKeyAddInitializationDataCompleted, typed
        ''' CanFProgKeyAddInitializationDataCompletedEventHandler.
        ''' </summary>
        Private CanFProgKeyAddInitializationDataOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with CanFProgKeyAddFactorySettingsDataCompleted. It says "FactorySettingsData",
        ''' not "InitializationData".
        ''' </summary>
        Private CanFProgKeyAddFactorySettingsDataOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetFProgKeyCanAddFactorySettingsDataByLockGroupCompleted. The words "CanAdd"
        ''' sit in the middle of the name.
        ''' </summary>
        Private GetFProgKeyCanAddFactorySettingsDataByLockGroupOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetSecurityAccessAttributeByLocksAndAttributesCompleted. The Keys form
        ''' appears a few fields below.
        ''' </summary>
        Private GetSecurityAccessAttributeByLocksAndAttributesOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with AddLockSecurityAccessesCompleted. RemoveLockSecurityAccesses on the next
        ''' field is separate.
        ''' </summary>
        Private AddLockSecurityAccessesOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with RemoveLockSecurityAccessesCompleted, typed
        ''' RemoveLockSecurityAccessesCompletedEventHandler.
        ''' </summary>
        Private RemoveLockSecurityAccessesOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with LocksHasSelectedTooManyAccessesCompleted. KeysHasSelectedTooManyAccesses is
        ''' the Keys form.
        ''' </summary>
        Private LocksHasSelectedTooManyAccessesOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with UpdateFProgKeyTypeCompleted. GetFProgKeyByLockGroupAndType is an unrelated
        ''' Type-named field.
        ''' </summary>
        Private UpdateFProgKeyTypeOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with DeleteFProgKeyCompleted. Only the name links it to CanFProgKeyDelete; the
        ''' callbacks are separate.
        ''' </summary>
        Private DeleteFProgKeyOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This name says "FNKey", while RemoveKeySecurityAccesses on the next field says "Key", so
        ''' the Add and Remove names are not exact mirrors.
        ''' </summary>
        Private AddFNKeySecurityAccessesOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with RemoveKeySecurityAccessesCompleted. It lacks the "FN" found in
        ''' AddFNKeySecurityAccesses.
        ''' </summary>
        Private RemoveKeySecurityAccessesOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with KeysHasSelectedTooManyAccessesCompleted, typed
        ''' KeysHasSelectedTooManyAccessesCompletedEventHandler.
        ''' </summary>
        Private KeysHasSelectedTooManyAccessesOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetSecurityAccessAttributeByKeysAndAttributesCompleted. The Locks form
        ''' appeared a few fields above.
        ''' </summary>
        Private GetSecurityAccessAttributeByKeysAndAttributesOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with LockGroupHasMastersCompleted. The name starts with a noun, so a search by
        ''' verb misses it.
        ''' </summary>
        Private LockGroupHasMastersOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This name spells "Picture" correctly, unlike SaveLocationPicutrePoint. Its event is
        ''' RemoveLocationPicturePointCompleted.
        ''' </summary>
        Private RemoveLocationPicturePointOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetOnlineBasicListByNotFloorPlanCompleted. The BySpace form is on the next
        ''' field.
        ''' </summary>
        Private GetOnlineBasicListByNotFloorPlanOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetOnlineBasicListBySpaceCompleted, typed
        ''' GetOnlineBasicListBySpaceCompletedEventHandler.
        ''' </summary>
        Private GetOnlineBasicListBySpaceOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetOnlineProgramStationsForUserCompleted. GetRemoteStationsForUser on the
        ''' next field is separate.
        ''' </summary>
        Private GetOnlineProgramStationsForUserOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetRemoteStationsForUserCompleted, typed
        ''' GetRemoteStationsForUserCompletedEventHandler.
        ''' </summary>
        Private GetRemoteStationsForUserOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The mixed case in GetLocationPictureListByFLoorPlan is kept exactly. Visual Basic
        ''' identifiers are case-insensitive, so a second field differing only in case would clash
        ''' with this one.
        ''' </summary>
        Private GetLocationPictureListByFLoorPlanOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with EditFloorPlanNameCompleted. "Edit" is a rare prefix in this list.
        ''' </summary>
        Private EditFloorPlanNameOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with DeleteFloorPlanCompleted. InsertUpdateFloorPlan is its counterpart in name.
        ''' </summary>
        Private DeleteFloorPlanOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This name says "Lock" rather than "FLock", unlike most BasicData fields. Its event is
        ''' GetLockBasicDataHasNoFloorPlanByLockGroupCompleted.
        ''' </summary>
        Private GetLockBasicDataHasNoFloorPlanByLockGroupOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with UpdateLockGroupCompleted, typed UpdateLockGroupCompletedEventHandler.
        ''' </summary>
        Private UpdateLockGroupOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetLockLimitByLockGroupCompleted. GetLockLimitDataByLockGroup adds "Data" and
        ''' is a separate operation.
        ''' </summary>
        Private GetLockLimitByLockGroupOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetLockGroupsAndLimitsCompleted. The plural "LockGroups" separates it from
        ''' the LockGroup fields.
        ''' </summary>
        Private GetLockGroupsAndLimitsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetLockLimitDataByLockGroupCompleted. The word "Data" separates it from
        ''' GetLockLimitByLockGroup above.
        ''' </summary>
        Private GetLockLimitDataByLockGroupOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetKeyLimitDataByLockGroupCompleted. It is the Key form of the field above.
        ''' </summary>
        Private GetKeyLimitDataByLockGroupOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with AddKeyLimitCompleted. AddLockLimit on the next field is the Lock form.
        ''' </summary>
        Private AddKeyLimitOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with AddLockLimitCompleted, typed AddLockLimitCompletedEventHandler.
        ''' </summary>
        Private AddLockLimitOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with HasUserIDCompleted. HasStoredUserRDO is the only other field with the "Has"
        ''' prefix.
        ''' </summary>
        Private HasUserIDOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetFLockLogSelectionByLockGroupCompleted. The ByFLock form on the next field
        ''' adds "FNKey".
        ''' </summary>
        Private GetFLockLogSelectionByLockGroupOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetFLockLogFNKeySelectionByFLockCompleted, typed
        ''' GetFLockLogFNKeySelectionByFLockCompletedEventHandler.
        ''' </summary>
        Private GetFLockLogFNKeySelectionByFLockOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetFLockBasicDataByFNKeyAndSecurityAccessCompleted. A longer BlackList
        ''' variant appears further down.
        ''' </summary>
        Private GetFLockBasicDataByFNKeyAndSecurityAccessOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with SaveFrontPageImageCompleted, typed SaveFrontPageImageCompletedEventHandler.
        ''' </summary>
        Private SaveFrontPageImageOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The name ends in "HandleNr", abbreviated as it stands. This field pairs with
        ''' UpdateLockAckPacketHandleNrCompleted.
        ''' </summary>
        Private UpdateLockAckPacketHandleNrOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetFLockBasicDataByFLockCompleted. GetFLockDataByFLock lacks "Basic" and is
        ''' separate.
        ''' </summary>
        Private GetFLockBasicDataByFLockOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with FNKeyHasBlackListAccessesCompleted. The name starts with a noun, like
        ''' LockGroupHasMasters.
        ''' </summary>
        Private FNKeyHasBlackListAccessesOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetLocksAndKeysByLockGroupCompleted. GetLocksAndPersonsByLockGroup on the
        ''' next field is separate.
        ''' </summary>
        Private GetLocksAndKeysByLockGroupOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetLocksAndPersonsByLockGroupCompleted, typed
        ''' GetLocksAndPersonsByLockGroupCompletedEventHandler.
        ''' </summary>
        Private GetLocksAndPersonsByLockGroupOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetKeysAndAccessesByLockGroupCompleted. GetLocksAndAccessesByLockGroup is the
        ''' Locks form.
        ''' </summary>
        Private GetKeysAndAccessesByLockGroupOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetFNKeySecurityAccessAttributeCompleted. GetFLockSecurityAccessAttribute
        ''' near the end is the FLock form.
        ''' </summary>
        Private GetFNKeySecurityAccessAttributeOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetPersonRoleSecurityAccessAttributeCompleted. The ByRoleDT variant further
        ''' down is separate.
        ''' </summary>
        Private GetPersonRoleSecurityAccessAttributeOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetPersonSecurityAccessAttributeCompleted. It lacks "Role" and has its own
        ''' callback.
        ''' </summary>
        Private GetPersonSecurityAccessAttributeOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with SaveFNKeySelectionCompleted. SaveFLockSelection further down is the FLock
        ''' form.
        ''' </summary>
        Private SaveFNKeySelectionOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with CanPersonRoleDeleteCompleted. CanPersonRoleAdd further down is the Add form.
        ''' </summary>
        Private CanPersonRoleDeleteOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with UpdateKeyAfterProgrammingCompleted, typed
        ''' UpdateKeyAfterProgrammingCompletedEventHandler.
        ''' </summary>
        Private UpdateKeyAfterProgrammingOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetFNKeyPlannedDataByLockGroupCompleted. GetPlannedLockDataByLockGroup near
        ''' the end is the Lock form.
        ''' </summary>
        Private GetFNKeyPlannedDataByLockGroupOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetFNKeyCanReturnSelectionByLockGroupCompleted. ReturnKey on the next field
        ''' is separate.
        ''' </summary>
        Private GetFNKeyCanReturnSelectionByLockGroupOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with ReturnKeyCompleted. CanKeyReturn further down is its Can-prefixed namesake.
        ''' </summary>
        Private ReturnKeyOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetSecurityAccessListByLockGroupCompleted. SaveSecurityAccessList further
        ''' down is separate.
        ''' </summary>
        Private GetSecurityAccessListByLockGroupOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with CanSecurityAccessDeleteCompleted. CanSecurityAccessInsert on the next field
        ''' is the Insert form.
        ''' </summary>
        Private CanSecurityAccessDeleteOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with CanSecurityAccessInsertCompleted. InsertSecurityAccess further down lacks
        ''' "Can".
        ''' </summary>
        Private CanSecurityAccessInsertOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with CanKeyDeleteCompleted. CanLockDelete and CanUserDelete are other Delete
        ''' checks with separate events.
        ''' </summary>
        Private CanKeyDeleteOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with CanFProgKeyAddCompleted. It differs from CanFProgKeyAddInitializationData by
        ''' everything after "Add".
        ''' </summary>
        Private CanFProgKeyAddOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetFNKeyCanProgramCompleted. CanKeyProgram is the Can-prefixed form with
        ''' "Key" instead of "FNKey".
        ''' </summary>
        Private GetFNKeyCanProgramOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetFNKeySelectionCanSetToBlackListCompleted.
        ''' GetSecurityAccessAttributeByCanSetToBlackList is separate.
        ''' </summary>
        Private GetFNKeySelectionCanSetToBlackListOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with SaveSecurityAccessListCompleted, typed
        ''' SaveSecurityAccessListCompletedEventHandler.
        ''' </summary>
        Private SaveSecurityAccessListOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with SavePersonRoleListCompleted. CanPersonRoleAdd on the next field is separate.
        ''' </summary>
        Private SavePersonRoleListOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with CanPersonRoleAddCompleted, typed CanPersonRoleAddCompletedEventHandler.
        ''' </summary>
        Private CanPersonRoleAddOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The name SpaceUsage has no verb. Its event is SpaceUsageCompleted, typed
        ''' SpaceUsageCompletedEventHandler.
        ''' </summary>
        Private SpaceUsageOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with CanSpaceAddCompleted. SaveSpaceList on the next field is separate.
        ''' </summary>
        Private CanSpaceAddOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with SaveSpaceListCompleted, typed SaveSpaceListCompletedEventHandler.
        ''' </summary>
        Private SaveSpaceListOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetBlackListSelectionCompleted. The byFLock variant further down is a
        ''' separate field.
        ''' </summary>
        Private GetBlackListSelectionOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with CanBlackListDeleteCompleted. CanBlackListAdd further down is the Add form.
        ''' </summary>
        Private CanBlackListDeleteOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with CanPersonDeleteCompleted. DeletePerson further down lacks "Can".
        ''' </summary>
        Private CanPersonDeleteOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with CanUserDeleteCompleted, typed CanUserDeleteCompletedEventHandler.
        ''' </summary>
        Private CanUserDeleteOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with CanLockDeleteCompleted, typed CanLockDeleteCompletedEventHandler.
        ''' </summary>
        Private CanLockDeleteOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The name writes "by" in lowercase. Visual Basic ignores case, so
        ''' "GetBlackListSelectionByFLock" is this same field, not a new one.
        ''' </summary>
        Private GetBlackListSelectionbyFLockOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetFLockBlackListCountCompleted, typed
        ''' GetFLockBlackListCountCompletedEventHandler.
        ''' </summary>
        Private GetFLockBlackListCountOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with InsertToBlackListCompleted. DeleteItemFromBlackList on the next field uses
        ''' different wording.
        ''' </summary>
        Private InsertToBlackListOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The word "Item" appears only in this name. Its event is
        ''' DeleteItemFromBlackListCompleted.
        ''' </summary>
        Private DeleteItemFromBlackListOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with CanBlackListAddCompleted, typed CanBlackListAddCompletedEventHandler.
        ''' </summary>
        Private CanBlackListAddOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetSecurityAccessAttributeByCanSetToBlackListCompleted, typed
        ''' GetSecurityAccessAttributeByCanSetToBlackListCompletedEventHandler.
        ''' </summary>
        Private GetSecurityAccessAttributeByCanSetToBlackListOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetFLockBasicDataByBlackListCompleted. The next field extends the name with
        ''' "AndClearingLocksData".
        ''' </summary>
        Private GetFLockBasicDataByBlackListOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetFLockBasicDataAndClearingLocksDataByBlackListCompleted. The inserted
        ''' phrase separates it from the field above.
        ''' </summary>
        Private GetFLockBasicDataAndClearingLocksDataByBlackListOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetFLockBasicDataByFNKeyAndSettingSecurityAccessToBlackListCompleted. Here
        ''' "Setting" comes before "SecurityAccess".
        ''' </summary>
        Private GetFLockBasicDataByFNKeyAndSettingSecurityAccessToBlackListOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with HandOverKeyCompleted. CanKeyHandOver on the next field reverses the word
        ''' order.
        ''' </summary>
        Private HandOverKeyOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with CanKeyHandOverCompleted, typed CanKeyHandOverCompletedEventHandler.
        ''' </summary>
        Private CanKeyHandOverOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetFNKeyCanHandOverSelectionByLockGroupCompleted, typed
        ''' GetFNKeyCanHandOverSelectionByLockGroupCompletedEventHandler.
        ''' </summary>
        Private GetFNKeyCanHandOverSelectionByLockGroupOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetPersonBasicDataByFNKeyCompleted. It is one of several GetPersonBasicDataBy
        ''' fields with their own events.
        ''' </summary>
        Private GetPersonBasicDataByFNKeyOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with UpdateFNKeyPersonCompleted, typed UpdateFNKeyPersonCompletedEventHandler.
        ''' </summary>
        Private UpdateFNKeyPersonOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetFNKeyCanLinkToPersonByLockGroupCompleted. CanKeyLinkToPerson further down
        ''' is separate.
        ''' </summary>
        Private GetFNKeyCanLinkToPersonByLockGroupOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetFNKeyBySecurityAccessCompleted. GetFLockBySecurityAccess is the FLock
        ''' form.
        ''' </summary>
        Private GetFNKeyBySecurityAccessOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetFNKeyByFNKeyCompleted. GetFNKeyByRomId further down keys on a different
        ''' suffix.
        ''' </summary>
        Private GetFNKeyByFNKeyOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with UpdatePersonSecurityRoleCompleted. The ByRole variant earlier is a separate
        ''' field.
        ''' </summary>
        Private UpdatePersonSecurityRoleOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetSecurityRoleByPersonListCompleted. GetSecurityRoleByLockGroup further down
        ''' is separate.
        ''' </summary>
        Private GetSecurityRoleByPersonListOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with UpdateSecurityRoleAccessesCompleted, typed
        ''' UpdateSecurityRoleAccessesCompletedEventHandler.
        ''' </summary>
        Private UpdateSecurityRoleAccessesOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' "RoleDT" is part of the name as it stands. This field pairs with
        ''' GetPersonRoleSecurityAccessAttributeByRoleDTCompleted.
        ''' </summary>
        Private GetPersonRoleSecurityAccessAttributeByRoleDTOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetFLockBySpaceCompleted. GetFLockByFNKey and GetFLockBySecurityAccess are
        ''' its By-siblings.
        ''' </summary>
        Private GetFLockBySpaceOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetFLockListByCanChangeAndActiveMaintenanceCallCompleted, typed
        ''' GetFLockListByCanChangeAndActiveMaintenanceCallCompletedEventHandler.
        ''' </summary>
        Private GetFLockListByCanChangeAndActiveMaintenanceCallOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetFLockCanRemoveFromUseCompleted. CanLockRemoveFromUse further down is
        ''' separate.
        ''' </summary>
        Private GetFLockCanRemoveFromUseOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' GetUserRights and UpdateUserRights are separate from SetUserRights_CY above. Each of the
        ''' three has its own field and event.
        ''' </summary>
        Private GetUserRightsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with UpdateUserRightsCompleted. The GetUserRights field above is separate.
        ''' </summary>
        Private UpdateUserRightsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetFProgKeyByLockGroupUserCompleted. Several other GetFProgKeyByLockGroup
        ''' names have different suffixes.
        ''' </summary>
        Private GetFProgKeyByLockGroupUserOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetFLocksSelectionByFLockCompleted. GetFLocksSelectionByFLockList is the List
        ''' form.
        ''' </summary>
        Private GetFLocksSelectionByFLockOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with CopyFNKeyExtCompleted. "Ext" is part of this name, as in InsertPersonExt.
        ''' </summary>
        Private CopyFNKeyExtOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with CanAddNewKeyCompleted. CanAddNewLock and CanAddNewLocks are separate.
        ''' </summary>
        Private CanAddNewKeyOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with CanEditKeySecurityAccessesCompleted. CanLockSecurityAccessEdit uses a
        ''' different word order.
        ''' </summary>
        Private CanEditKeySecurityAccessesOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetFLockBasicDataByPersonCompleted, typed
        ''' GetFLockBasicDataByPersonCompletedEventHandler.
        ''' </summary>
        Private GetFLockBasicDataByPersonOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetFProgKeyAndUserByLockGroupCompleted. "AndUser" comes before "By" here.
        ''' </summary>
        Private GetFProgKeyAndUserByLockGroupOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with CanLockSecurityAccessEditCompleted. CanSecurityAccessEdit lacks "Lock".
        ''' </summary>
        Private CanLockSecurityAccessEditOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with CanLockRemoveFromUseCompleted, typed
        ''' CanLockRemoveFromUseCompletedEventHandler.
        ''' </summary>
        Private CanLockRemoveFromUseOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with CanKeyReturnCompleted. ReturnKey earlier reverses the words.
        ''' </summary>
        Private CanKeyReturnOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with CanKeyLinkToPersonCompleted, typed CanKeyLinkToPersonCompletedEventHandler.
        ''' </summary>
        Private CanKeyLinkToPersonOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' CreateSession and CreateSession2 are two distinct operations, not overloads of one
        ''' method. Each keeps its own callback field and raises its own Completed event, so
        ''' subscribing to one event does not report completions of the other.
        ''' </summary>
        Private CreateSessionOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The "2" is part of the operation name. The paired event is CreateSession2Completed.
        ''' </summary>
        Private CreateSession2OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' KillSession has a completion field and event independent of both session-creating
        ''' operations above.
        ''' </summary>
        Private KillSessionOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' HelloW is used as named, and its paired event is HelloWCompleted.
        ''' </summary>
        Private HelloWOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetCustomerPersonListCompleted. The WithoutUsersByLockGroup variant is two
        ''' fields down.
        ''' </summary>
        Private GetCustomerPersonListOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetPersonBasicDataBySpaceLinkCompleted. "SpaceLink" is singular here.
        ''' </summary>
        Private GetPersonBasicDataBySpaceLinkOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetCustomerPersonListWithoutUsersByLockGroupCompleted. The longer suffix
        ''' makes it separate from GetCustomerPersonList.
        ''' </summary>
        Private GetCustomerPersonListWithoutUsersByLockGroupOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The short name GetPerson is a prefix of many other field names. This field pairs only
        ''' with GetPersonCompleted.
        ''' </summary>
        Private GetPersonOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with InsertPersonExtCompleted. DeletePerson on the next field has no "Ext".
        ''' </summary>
        Private InsertPersonExtOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with DeletePersonCompleted, typed DeletePersonCompletedEventHandler.
        ''' </summary>
        Private DeletePersonOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetSecurityRoleByLockGroupCompleted. InsertSecurityRoleExt on the next field
        ''' is separate.
        ''' </summary>
        Private GetSecurityRoleByLockGroupOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with InsertSecurityRoleExtCompleted, typed
        ''' InsertSecurityRoleExtCompletedEventHandler.
        ''' </summary>
        Private InsertSecurityRoleExtOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The name writes "RomId" with a lowercase d, while GetLockGroupByFProgKeyRomID writes
        ''' "RomID". The case difference does not matter to Visual Basic identifiers.
        ''' </summary>
        Private GetFNKeyByRomIdOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with InsertNewNKeyExtCompleted. InsertNewNKeyForLock was declared earlier.
        ''' </summary>
        Private InsertNewNKeyExtOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetSpaceByCustomerCompleted. InsertSpace on the next field is separate.
        ''' </summary>
        Private GetSpaceByCustomerOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with InsertSpaceCompleted, typed InsertSpaceCompletedEventHandler.
        ''' </summary>
        Private InsertSpaceOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetFProgKeyAllDataByFProgKeyIDCompleted. The next field lacks "All" and ends
        ''' in "ByFProgKey".
        ''' </summary>
        Private GetFProgKeyAllDataByFProgKeyIDOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetFProgKeyDataByFProgKeyCompleted. It differs from the field above in both
        ''' "All" and "ID".
        ''' </summary>
        Private GetFProgKeyDataByFProgKeyOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetFProgKeyByLockGroupCompleted. Its name is a prefix of several longer
        ''' GetFProgKeyByLockGroup names.
        ''' </summary>
        Private GetFProgKeyByLockGroupOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' InsertNewLock and InsertNewLockExt are separate operations with separate callbacks and
        ''' events. The same holds for InsertNewNKeyExt, InsertNewNKeyForLock, InsertPersonExt and
        ''' InsertSecurityRoleExt elsewhere in this list.
        ''' </summary>
        Private InsertNewLockOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with InsertNewLockExtCompleted, typed InsertNewLockExtCompletedEventHandler.
        ''' </summary>
        Private InsertNewLockExtOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with InsertSecurityAccessCompleted. CanSecurityAccessInsert is its Can-prefixed
        ''' namesake.
        ''' </summary>
        Private InsertSecurityAccessOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetSecurityAccessesLocksCompleted. The plural "Accesses" is immediately
        ''' followed by "Locks".
        ''' </summary>
        Private GetSecurityAccessesLocksOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' GetSecurityAccess is a prefix of many other names here. This field pairs only with
        ''' GetSecurityAccessCompleted.
        ''' </summary>
        Private GetSecurityAccessOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetSecurityAccessByLockGroupAndTypeCompleted, typed
        ''' GetSecurityAccessByLockGroupAndTypeCompletedEventHandler.
        ''' </summary>
        Private GetSecurityAccessByLockGroupAndTypeOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetSecurityAccessAttributeCompleted. The many By-suffixed Attribute fields
        ''' are separate.
        ''' </summary>
        Private GetSecurityAccessAttributeOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with UpdateFNKeySecurityAccessesCompleted. UpdateLockSecurityAccesses on the next
        ''' field is the Lock form.
        ''' </summary>
        Private UpdateFNKeySecurityAccessesOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with UpdateLockSecurityAccessesCompleted, typed
        ''' UpdateLockSecurityAccessesCompletedEventHandler.
        ''' </summary>
        Private UpdateLockSecurityAccessesOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetFLockBySecurityAccessCompleted. GetFLockByFNKey on the next field is
        ''' separate.
        ''' </summary>
        Private GetFLockBySecurityAccessOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetFLockByFNKeyCompleted, typed GetFLockByFNKeyCompletedEventHandler.
        ''' </summary>
        Private GetFLockByFNKeyOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with SaveLockProgrammingPacketCompleted. SaveKeyProgrammingPacket is the Key form.
        ''' </summary>
        Private SaveLockProgrammingPacketOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetSecurityAccessesByRoleCompleted. It uses the plural "Accesses".
        ''' </summary>
        Private GetSecurityAccessesByRoleOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetLockGroupByIDCompleted. GetLockGroupByUser is separate.
        ''' </summary>
        Private GetLockGroupByIDOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' ManageAckPacket and SaveAckPacket are separate operations. PollAckPackets,
        ''' ManageKeyAckPacket and ManageLockLogPacket each also have their own field and event.
        ''' </summary>
        Private ManageAckPacketOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with SaveAckPacketCompleted. PollAckPackets further down uses the plural.
        ''' </summary>
        Private SaveAckPacketOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with OrderLockCompleted. OrderKeyWithPacket is the Key form, with a longer name.
        ''' </summary>
        Private OrderLockOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with SetLockToClearingCompleted, typed SetLockToClearingCompletedEventHandler.
        ''' </summary>
        Private SetLockToClearingOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with PollAckPacketsCompleted. It is the only field here whose name starts with
        ''' "Poll".
        ''' </summary>
        Private PollAckPacketsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The bare GetFLocksSelection is a prefix of three other field names. This field pairs
        ''' only with GetFLocksSelectionCompleted.
        ''' </summary>
        Private GetFLocksSelectionOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This name uses the singular "FLock", while GetFLocksSelection above uses the plural. Its
        ''' event is SaveFLockSelectionCompleted.
        ''' </summary>
        Private SaveFLockSelectionOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with SaveCustomerPersonListCompleted. SaveCustomerUserList on the next field is
        ''' separate.
        ''' </summary>
        Private SaveCustomerPersonListOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with SaveCustomerUserListCompleted, typed
        ''' SaveCustomerUserListCompletedEventHandler.
        ''' </summary>
        Private SaveCustomerUserListOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetUserListByCustomerCompleted. GetUserListByLockGroup on the next field is
        ''' separate.
        ''' </summary>
        Private GetUserListByCustomerOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' GetUserListByLockGroup is a prefix of GetUserListByLockGroupAndUserType, but the two
        ''' keep their own fields. This field pairs with GetUserListByLockGroupCompleted.
        ''' </summary>
        Private GetUserListByLockGroupOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetZalrorioUserGroupListCompleted, typed
        ''' GetZalrorioUserGroupListCompletedEventHandler.
        ''' </summary>
        Private GetZalrorioUserGroupListOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with InsertUserCompleted. InsertUserRDO earlier has a separate callback.
        ''' </summary>
        Private InsertUserOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetFProgKeyByLockGroupAndTypeCompleted. AndKeyId and LockGroupUser are
        ''' different suffixes with their own fields.
        ''' </summary>
        Private GetFProgKeyByLockGroupAndTypeOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with CanAddUserCompleted. CanAddPerson earlier is separate.
        ''' </summary>
        Private CanAddUserOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetZalrorioUserByLockGroupAndZalrorioUserIDCompleted. "Zalrorio" appears
        ''' twice in the name, as it stands.
        ''' </summary>
        Private GetZalrorioUserByLockGroupAndZalrorioUserIDOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetFNKeyBasicDataByFLockCompleted. GetFLockBasicDataByFLock swaps FNKey and
        ''' FLock.
        ''' </summary>
        Private GetFNKeyBasicDataByFLockOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetFLockSecurityAccessAttributeCompleted. GetFNKeySecurityAccessAttribute is
        ''' the FNKey form.
        ''' </summary>
        Private GetFLockSecurityAccessAttributeOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetPersonBasicDataByFLockCompleted, typed
        ''' GetPersonBasicDataByFLockCompletedEventHandler.
        ''' </summary>
        Private GetPersonBasicDataByFLockOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetFNKeyAndBlackListFNKeyByPersonCompleted. "FNKey" appears twice in the
        ''' name.
        ''' </summary>
        Private GetFNKeyAndBlackListFNKeyByPersonOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' "PW" is used as it stands. This field pairs with ChangeUserPWCompleted, typed
        ''' ChangeUserPWCompletedEventHandler.
        ''' </summary>
        Private ChangeUserPWOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetPlannedLockDataByLockGroupCompleted. GetOrderedLockDataByLockGroup on the
        ''' next field is separate.
        ''' </summary>
        Private GetPlannedLockDataByLockGroupOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetOrderedLockDataByLockGroupCompleted. The ByLocks variant earlier is a
        ''' different operation.
        ''' </summary>
        Private GetOrderedLockDataByLockGroupOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with InsertNewFProgKeyCompleted. SaveFProgKeyList on the next field is separate.
        ''' </summary>
        Private InsertNewFProgKeyOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with SaveFProgKeyListCompleted, typed SaveFProgKeyListCompletedEventHandler.
        ''' </summary>
        Private SaveFProgKeyListOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetActiveSecurityAccessAttributeByLockGroupCompleted. The Default variant
        ''' earlier is separate.
        ''' </summary>
        Private GetActiveSecurityAccessAttributeByLockGroupOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with DoesLocksSecurityAccessMatchCompleted. DoesKeysSecurityAccessMatch on the
        ''' next field is the Keys form.
        ''' </summary>
        Private DoesLocksSecurityAccessMatchOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with DoesKeysSecurityAccessMatchCompleted, typed
        ''' DoesKeysSecurityAccessMatchCompletedEventHandler.
        ''' </summary>
        Private DoesKeysSecurityAccessMatchOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The plural "Lists" is part of the name. This field pairs with
        ''' GetFLockDataListsCompleted, not with GetFLockDataByFLock.
        ''' </summary>
        Private GetFLockDataListsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' CanAddNewLock and CanAddNewLocks, declared further up, differ only by the trailing "s".
        ''' They are separate operations with separate fields and events, and each is easy to
        ''' mistake for the other when editing.
        ''' </summary>
        Private CanAddNewLockOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This field starts as False, the default for a Boolean field with no initializer. It is
        ''' separate from the UseDefaultCredentials property that SoapHttpClientProtocol inherits,
        ''' and it holds no credentials itself.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        ''' <summary>
        ''' The field's type matches the IHasHttpContentEncodingProvider interface this class
        ''' implements. The field is Nothing until assigned, so any reader of it must allow for
        ''' Nothing. Each proxy instance holds its own provider.
        ''' </summary>
        Private _ContentProvider As IHttpContentEncodingProvider
        
        ''' <summary>
        ''' The session identifier is a per-instance String. It starts as Nothing, not an empty
        ''' string, so code that reads it must handle Nothing. The class implements
        ''' ISessionContainer, and two proxy instances never see each other's session identifier
        ''' through this field.
        ''' </summary>
        Private _SessionID As String
        
        '''<remarks/>
        Public Event GetCancellableChangeJobsCompleted As GetCancellableChangeJobsCompletedEventHandler
        
        '''<remarks/>
        Public Event CanCancelChangeJobsCompleted As CanCancelChangeJobsCompletedEventHandler
        
        '''<remarks/>
        Public Event CancelChangeJobsCompleted As CancelChangeJobsCompletedEventHandler
        
        '''<remarks/>
        Public Event GetDefaultSecurityAccessesCompleted As GetDefaultSecurityAccessesCompletedEventHandler
        
        '''<remarks/>
        Public Event SetSecurityAccessAsDefaultCompleted As SetSecurityAccessAsDefaultCompletedEventHandler
        
        '''<remarks/>
        Public Event CanSecurityAccessBeDefaultCompleted As CanSecurityAccessBeDefaultCompletedEventHandler
        
        '''<remarks/>
        Public Event GetPersonNortecActivationCodeCompleted As GetPersonNortecActivationCodeCompletedEventHandler
        
        '''<remarks/>
        Public Event GetLatestLLocksByFLocksCompleted As GetLatestLLocksByFLocksCompletedEventHandler
        
        '''<remarks/>
        Public Event GetOnlineConnectionNotConnectedLocksByFLockIDsCompleted As GetOnlineConnectionNotConnectedLocksByFLockIDsCompletedEventHandler
        
        '''<remarks/>
        Public Event IsNewKeyCompleted As IsNewKeyCompletedEventHandler
        
        '''<remarks/>
        Public Event GetFLockRelayDataCompleted As GetFLockRelayDataCompletedEventHandler
        
        '''<remarks/>
        Public Event GetFLockRelaysAndAccessesCompleted As GetFLockRelaysAndAccessesCompletedEventHandler
        
        '''<remarks/>
        Public Event GetSecurityAccessVersionRenewDataCompleted As GetSecurityAccessVersionRenewDataCompletedEventHandler
        
        '''<remarks/>
        Public Event UpdateSecurityAccessVersionRenewDataCompleted As UpdateSecurityAccessVersionRenewDataCompletedEventHandler
        
        '''<remarks/>
        Public Event GetPersonWithSecurityAccessListByPersonIdsCompleted As GetPersonWithSecurityAccessListByPersonIdsCompletedEventHandler
        
        '''<remarks/>
        Public Event UpdateLockRelayDataCompleted As UpdateLockRelayDataCompletedEventHandler
        
        '''<remarks/>
        Public Event CanAddPersonCompleted As CanAddPersonCompletedEventHandler
        
        '''<remarks/>
        Public Event GetOnlineSecurityAccessGroupsByLockGroupCompleted As GetOnlineSecurityAccessGroupsByLockGroupCompletedEventHandler
        
        '''<remarks/>
        Public Event InsertOnlineSecurityAccessGroupsCompleted As InsertOnlineSecurityAccessGroupsCompletedEventHandler
        
        '''<remarks/>
        Public Event GetOnlineSecurityAccessGroupAccessCodeCompleted As GetOnlineSecurityAccessGroupAccessCodeCompletedEventHandler
        
        '''<remarks/>
        Public Event SaveOnlineSecurityAccessGroupListCompleted As SaveOnlineSecurityAccessGroupListCompletedEventHandler
        
        '''<remarks/>
        Public Event GetOnlineSecurityAccessGroupsByCalendarDataCompleted As GetOnlineSecurityAccessGroupsByCalendarDataCompletedEventHandler
        
        '''<remarks/>
        Public Event GetFNKeyOnlineAccessCodeCompleted As GetFNKeyOnlineAccessCodeCompletedEventHandler
        
        '''<remarks/>
        Public Event IsFlocksConnectedToOnlineFProgKeyCompleted As IsFlocksConnectedToOnlineFProgKeyCompletedEventHandler
        
        '''<remarks/>
        Public Event GetFlocksConnectedToOnlineFProgKeyCompleted As GetFlocksConnectedToOnlineFProgKeyCompletedEventHandler
        
        '''<remarks/>
        Public Event UpdateFNKeyOnlineAccessCodeAndTypeCompleted As UpdateFNKeyOnlineAccessCodeAndTypeCompletedEventHandler
        
        '''<remarks/>
        Public Event ZalrorioUserGroupInsertUpdateCompleted As ZalrorioUserGroupInsertUpdateCompletedEventHandler
        
        '''<remarks/>
        Public Event ZalrorioUserGroupDeleteCompleted As ZalrorioUserGroupDeleteCompletedEventHandler
        
        '''<remarks/>
        Public Event GetFLockBasicDataByDefaultProgramStationFProgKeyIDCompleted As GetFLockBasicDataByDefaultProgramStationFProgKeyIDCompletedEventHandler
        
        '''<remarks/>
        Public Event UpdateDefaultProgramStationFProgKeyIDsCompleted As UpdateDefaultProgramStationFProgKeyIDsCompletedEventHandler
        
        '''<remarks/>
        Public Event GetLocksWithCancellableRemoveJobsCompleted As GetLocksWithCancellableRemoveJobsCompletedEventHandler
        
        '''<remarks/>
        Public Event CancelRemoveJobsCompleted As CancelRemoveJobsCompletedEventHandler
        
        '''<remarks/>
        Public Event GenerateNewCodeGroupPINCodeCompleted As GenerateNewCodeGroupPINCodeCompletedEventHandler
        
        '''<remarks/>
        Public Event IsUniqueCodeGroupPINCodeCompleted As IsUniqueCodeGroupPINCodeCompletedEventHandler
        
        '''<remarks/>
        Public Event UpdatePersonAlertOptionsCompleted As UpdatePersonAlertOptionsCompletedEventHandler
        
        '''<remarks/>
        Public Event GetPersonAlertOptionsCompleted As GetPersonAlertOptionsCompletedEventHandler
        
        '''<remarks/>
        Public Event GetKeyErrorCodeCompleted As GetKeyErrorCodeCompletedEventHandler
        
        '''<remarks/>
        Public Event GetLoggedUserPersonDataCompleted As GetLoggedUserPersonDataCompletedEventHandler
        
        '''<remarks/>
        Public Event CanAddKeyWithIndividualLockAccessesCompleted As CanAddKeyWithIndividualLockAccessesCompletedEventHandler
        
        '''<remarks/>
        Public Event InsertNewNKeyForLockCompleted As InsertNewNKeyForLockCompletedEventHandler
        
        '''<remarks/>
        Public Event GetRealEstateDataCompleted As GetRealEstateDataCompletedEventHandler
        
        '''<remarks/>
        Public Event SaveRealEstateTreeCompleted As SaveRealEstateTreeCompletedEventHandler
        
        '''<remarks/>
        Public Event GetFLocksSelectionByRealEstateCompleted As GetFLocksSelectionByRealEstateCompletedEventHandler
        
        '''<remarks/>
        Public Event UpdateFLockRealEstateCompleted As UpdateFLockRealEstateCompletedEventHandler
        
        '''<remarks/>
        Public Event UpdateSecurityAccessRealEstateCompleted As UpdateSecurityAccessRealEstateCompletedEventHandler
        
        '''<remarks/>
        Public Event UpdateFNKeyRealEstateCompleted As UpdateFNKeyRealEstateCompletedEventHandler
        
        '''<remarks/>
        Public Event CanRealEstateDeleteCompleted As CanRealEstateDeleteCompletedEventHandler
        
        '''<remarks/>
        Public Event GetFNKeySelectionByRealEstateCompleted As GetFNKeySelectionByRealEstateCompletedEventHandler
        
        '''<remarks/>
        Public Event GetFloorPlanByRealEstateCompleted As GetFloorPlanByRealEstateCompletedEventHandler
        
        '''<remarks/>
        Public Event UpdateLocationPictureRealEstateCompleted As UpdateLocationPictureRealEstateCompletedEventHandler
        
        '''<remarks/>
        Public Event CanMakeReplacingKeyCompleted As CanMakeReplacingKeyCompletedEventHandler
        
        '''<remarks/>
        Public Event ReplaceKeyCompleted As ReplaceKeyCompletedEventHandler
        
        '''<remarks/>
        Public Event GetFNKeyOutsideUserSpaceAccessCountCompleted As GetFNKeyOutsideUserSpaceAccessCountCompletedEventHandler
        
        '''<remarks/>
        Public Event CanFLockSpaceUpdateCompleted As CanFLockSpaceUpdateCompletedEventHandler
        
        '''<remarks/>
        Public Event CanFLockRealEstateUpdateCompleted As CanFLockRealEstateUpdateCompletedEventHandler
        
        '''<remarks/>
        Public Event CanSecurityAccessRealEstateUpdateCompleted As CanSecurityAccessRealEstateUpdateCompletedEventHandler
        
        '''<remarks/>
        Public Event GetOnlineConnectionDataByGuidCompleted As GetOnlineConnectionDataByGuidCompletedEventHandler
        
        '''<remarks/>
        Public Event GetFLockBasicDataByOnlineBoardCompleted As GetFLockBasicDataByOnlineBoardCompletedEventHandler
        
        '''<remarks/>
        Public Event GetFLockBasicConnectedToOnlineCompleted As GetFLockBasicConnectedToOnlineCompletedEventHandler
        
        '''<remarks/>
        Public Event UpdateOnlineConnectionDataCompleted As UpdateOnlineConnectionDataCompletedEventHandler
        
        '''<remarks/>
        Public Event GetOnlineBoardSettingsDataCompleted As GetOnlineBoardSettingsDataCompletedEventHandler
        
        '''<remarks/>
        Public Event GetOnlineBoardAndUserByLockGroupCompleted As GetOnlineBoardAndUserByLockGroupCompletedEventHandler
        
        '''<remarks/>
        Public Event GetOnlineBoardAndUserByLockGroupAndTypeCompleted As GetOnlineBoardAndUserByLockGroupAndTypeCompletedEventHandler
        
        '''<remarks/>
        Public Event GetOnlineBoardAndUserByLockGroupAndTypesCompleted As GetOnlineBoardAndUserByLockGroupAndTypesCompletedEventHandler
        
        '''<remarks/>
        Public Event CanUserAccountFromOnlineCompleted As CanUserAccountFromOnlineCompletedEventHandler
        
        '''<remarks/>
        Public Event GetUserListByLockGroupAndUserTypeCompleted As GetUserListByLockGroupAndUserTypeCompletedEventHandler
        
        '''<remarks/>
        Public Event GetFLockRequestTypeCompleted As GetFLockRequestTypeCompletedEventHandler
        
        '''<remarks/>
        Public Event GetOnlineTokenRequestTypeCompleted As GetOnlineTokenRequestTypeCompletedEventHandler
        
        '''<remarks/>
        Public Event MakeOnlineTokenSocketRequestCompleted As MakeOnlineTokenSocketRequestCompletedEventHandler
        
        '''<remarks/>
        Public Event CheckOnlineLicenseLimitCompleted As CheckOnlineLicenseLimitCompletedEventHandler
        
        '''<remarks/>
        Public Event UpdateOnlineLicenseModeCompleted As UpdateOnlineLicenseModeCompletedEventHandler
        
        '''<remarks/>
        Public Event GetSystemTimeZonesCompleted As GetSystemTimeZonesCompletedEventHandler
        
        '''<remarks/>
        Public Event GetUTCTimeAndDaylightDatesCompleted As GetUTCTimeAndDaylightDatesCompletedEventHandler
        
        '''<remarks/>
        Public Event GetFLockBasicDataByFLockIDListCompleted As GetFLockBasicDataByFLockIDListCompletedEventHandler
        
        '''<remarks/>
        Public Event GetFLockHistoryDataCompleted As GetFLockHistoryDataCompletedEventHandler
        
        '''<remarks/>
        Public Event GetFNKeyHistoryDataCompleted As GetFNKeyHistoryDataCompletedEventHandler
        
        '''<remarks/>
        Public Event UpdateLocationPictureSpaceCompleted As UpdateLocationPictureSpaceCompletedEventHandler
        
        '''<remarks/>
        Public Event UpdateFProgKeySpaceCompleted As UpdateFProgKeySpaceCompletedEventHandler
        
        '''<remarks/>
        Public Event UpdateFProgKeyRealEstateCompleted As UpdateFProgKeyRealEstateCompletedEventHandler
        
        '''<remarks/>
        Public Event UpdateSecurityAccessModeCompleted As UpdateSecurityAccessModeCompletedEventHandler
        
        '''<remarks/>
        Public Event GetJobsCompleted As GetJobsCompletedEventHandler
        
        '''<remarks/>
        Public Event CheckReplacingKeySecurityAccessesCompleted As CheckReplacingKeySecurityAccessesCompletedEventHandler
        
        '''<remarks/>
        Public Event GetSpaceCountByLockGroupCompleted As GetSpaceCountByLockGroupCompletedEventHandler
        
        '''<remarks/>
        Public Event GetReportTextByLockGroupCompleted As GetReportTextByLockGroupCompletedEventHandler
        
        '''<remarks/>
        Public Event GetReportDefaultTextCompleted As GetReportDefaultTextCompletedEventHandler
        
        '''<remarks/>
        Public Event SaveReportTextChagesCompleted As SaveReportTextChagesCompletedEventHandler
        
        '''<remarks/>
        Public Event SaveProgramStationChangesCompleted As SaveProgramStationChangesCompletedEventHandler
        
        '''<remarks/>
        Public Event GetApplicationLicenseCountCompleted As GetApplicationLicenseCountCompletedEventHandler
        
        '''<remarks/>
        Public Event CanAddNewLocksCompleted As CanAddNewLocksCompletedEventHandler
        
        '''<remarks/>
        Public Event MakeCopyFromLocksCompleted As MakeCopyFromLocksCompletedEventHandler
        
        '''<remarks/>
        Public Event GetFactorySettingsPacketCompleted As GetFactorySettingsPacketCompletedEventHandler
        
        '''<remarks/>
        Public Event UpdateFactorySettingsPacketCompleted As UpdateFactorySettingsPacketCompletedEventHandler
        
        '''<remarks/>
        Public Event GetOrderedLockDataByLocksCompleted As GetOrderedLockDataByLocksCompletedEventHandler
        
        '''<remarks/>
        Public Event InsertUserRDOCompleted As InsertUserRDOCompletedEventHandler
        
        '''<remarks/>
        Public Event HasStoredUserRDOCompleted As HasStoredUserRDOCompletedEventHandler
        
        '''<remarks/>
        Public Event GetLogDeleteCustomValueCompleted As GetLogDeleteCustomValueCompletedEventHandler
        
        '''<remarks/>
        Public Event SetLogDeleteCustomValueCompleted As SetLogDeleteCustomValueCompletedEventHandler
        
        '''<remarks/>
        Public Event GetCustomValueCompleted As GetCustomValueCompletedEventHandler
        
        '''<remarks/>
        Public Event SetCustomValueCompleted As SetCustomValueCompletedEventHandler
        
        '''<remarks/>
        Public Event ReTransferAllNortecKeysCompleted As ReTransferAllNortecKeysCompletedEventHandler
        
        '''<remarks/>
        Public Event ManageLockLogPacketCompleted As ManageLockLogPacketCompletedEventHandler
        
        '''<remarks/>
        Public Event TakeJobsCompleted As TakeJobsCompletedEventHandler
        
        '''<remarks/>
        Public Event TakeJobsByOriginalFLockIDListCompleted As TakeJobsByOriginalFLockIDListCompletedEventHandler
        
        '''<remarks/>
        Public Event SetLocksStatesToTransferredToProgrammingKeyIFCompleted As SetLocksStatesToTransferredToProgrammingKeyIFCompletedEventHandler
        
        '''<remarks/>
        Public Event JobsProgrammedCompleted As JobsProgrammedCompletedEventHandler
        
        '''<remarks/>
        Public Event IsLockGroupFProgKeyCompleted As IsLockGroupFProgKeyCompletedEventHandler
        
        '''<remarks/>
        Public Event GetFLockPropertiesByFLockCompleted As GetFLockPropertiesByFLockCompletedEventHandler
        
        '''<remarks/>
        Public Event GetFProgKeyByLockGroupAndKeyIdCompleted As GetFProgKeyByLockGroupAndKeyIdCompletedEventHandler
        
        '''<remarks/>
        Public Event CanSecurityAccessEditCompleted As CanSecurityAccessEditCompletedEventHandler
        
        '''<remarks/>
        Public Event UpdateLockToSecurityAccessCompleted As UpdateLockToSecurityAccessCompletedEventHandler
        
        '''<remarks/>
        Public Event UpdateKeyToSecurityAccessCompleted As UpdateKeyToSecurityAccessCompletedEventHandler
        
        '''<remarks/>
        Public Event GetFNKeySelectionCanEditSecurityAccessCompleted As GetFNKeySelectionCanEditSecurityAccessCompletedEventHandler
        
        '''<remarks/>
        Public Event GetFLockBasicDataBySerialNumberCompleted As GetFLockBasicDataBySerialNumberCompletedEventHandler
        
        '''<remarks/>
        Public Event GetFLockFirstTimeProgrammingListCompleted As GetFLockFirstTimeProgrammingListCompletedEventHandler
        
        '''<remarks/>
        Public Event GetFLockBasicDataCanEditSecurityAccessesCompleted As GetFLockBasicDataCanEditSecurityAccessesCompletedEventHandler
        
        '''<remarks/>
        Public Event GetSpaceDataByLockGroupUserCompleted As GetSpaceDataByLockGroupUserCompletedEventHandler
        
        '''<remarks/>
        Public Event UpdateSpaceUserLinksCompleted As UpdateSpaceUserLinksCompletedEventHandler
        
        '''<remarks/>
        Public Event UpdateUserSpaceLinksCompleted As UpdateUserSpaceLinksCompletedEventHandler
        
        '''<remarks/>
        Public Event DoesUserSpaceLinksMatchCompleted As DoesUserSpaceLinksMatchCompletedEventHandler
        
        '''<remarks/>
        Public Event DoesSpaceUserLinksMatchCompleted As DoesSpaceUserLinksMatchCompletedEventHandler
        
        '''<remarks/>
        Public Event DoesSpaceUserHaveOtherSpaceCompleted As DoesSpaceUserHaveOtherSpaceCompletedEventHandler
        
        '''<remarks/>
        Public Event GetSBEventLogSelectionDataCompleted As GetSBEventLogSelectionDataCompletedEventHandler
        
        '''<remarks/>
        Public Event GetSecurityAccessAttributeBySpaceCompleted As GetSecurityAccessAttributeBySpaceCompletedEventHandler
        
        '''<remarks/>
        Public Event GetSecurityAccessAttributeSelectionByLockGroupCompleted As GetSecurityAccessAttributeSelectionByLockGroupCompletedEventHandler
        
        '''<remarks/>
        Public Event UpdateSecurityAccessesSpaceCompleted As UpdateSecurityAccessesSpaceCompletedEventHandler
        
        '''<remarks/>
        Public Event GetFLockBasicDataByLockGroupCompleted As GetFLockBasicDataByLockGroupCompletedEventHandler
        
        '''<remarks/>
        Public Event UpdateFLockSpaceCompleted As UpdateFLockSpaceCompletedEventHandler
        
        '''<remarks/>
        Public Event CanMakeCopiesFromKeysCompleted As CanMakeCopiesFromKeysCompletedEventHandler
        
        '''<remarks/>
        Public Event CanLockProgramCompleted As CanLockProgramCompletedEventHandler
        
        '''<remarks/>
        Public Event GetPersonBasicDataByCustomerAndIsUserCompleted As GetPersonBasicDataByCustomerAndIsUserCompletedEventHandler
        
        '''<remarks/>
        Public Event GetPersonBasicDataByCustomerCompleted As GetPersonBasicDataByCustomerCompletedEventHandler
        
        '''<remarks/>
        Public Event GetPersonBasicDataByRoleListCompleted As GetPersonBasicDataByRoleListCompletedEventHandler
        
        '''<remarks/>
        Public Event UpdatePersonSecurityRoleByRoleCompleted As UpdatePersonSecurityRoleByRoleCompletedEventHandler
        
        '''<remarks/>
        Public Event CanSecurityAccessSpaceUpdateCompleted As CanSecurityAccessSpaceUpdateCompletedEventHandler
        
        '''<remarks/>
        Public Event GetReportCompleted As GetReportCompletedEventHandler
        
        '''<remarks/>
        Public Event GetFLockBasicDataBySecurityRoleCompleted As GetFLockBasicDataBySecurityRoleCompletedEventHandler
        
        '''<remarks/>
        Public Event GetDefaultSecurityAccessAttributeByLockGroupCompleted As GetDefaultSecurityAccessAttributeByLockGroupCompletedEventHandler
        
        '''<remarks/>
        Public Event GetPacketHeaderDataByProgramStationCompleted As GetPacketHeaderDataByProgramStationCompletedEventHandler
        
        '''<remarks/>
        Public Event GetPacketHeaderDataByCanSetProgramStationCompleted As GetPacketHeaderDataByCanSetProgramStationCompletedEventHandler
        
        '''<remarks/>
        Public Event GetPacketHeaderDataByCanSetProgramStationV2Completed As GetPacketHeaderDataByCanSetProgramStationV2CompletedEventHandler
        
        '''<remarks/>
        Public Event GetAdapterFlashPacketHeaderDataByLockGroupCompleted As GetAdapterFlashPacketHeaderDataByLockGroupCompletedEventHandler
        
        '''<remarks/>
        Public Event SaveKeyProgrammingPacketCompleted As SaveKeyProgrammingPacketCompletedEventHandler
        
        '''<remarks/>
        Public Event OrderKeyWithPacketCompleted As OrderKeyWithPacketCompletedEventHandler
        
        '''<remarks/>
        Public Event TakeKeyJobCompleted As TakeKeyJobCompletedEventHandler
        
        '''<remarks/>
        Public Event ManageKeyAckPacketCompleted As ManageKeyAckPacketCompletedEventHandler
        
        '''<remarks/>
        Public Event SetKeyTransferredToProgrammingKeyIFCompleted As SetKeyTransferredToProgrammingKeyIFCompletedEventHandler
        
        '''<remarks/>
        Public Event GetRequiredAdapterVersionCompleted As GetRequiredAdapterVersionCompletedEventHandler
        
        '''<remarks/>
        Public Event UpdateAdapterVersionCompleted As UpdateAdapterVersionCompletedEventHandler
        
        '''<remarks/>
        Public Event GetFLockHasNotSerialnumberByFLockListCompleted As GetFLockHasNotSerialnumberByFLockListCompletedEventHandler
        
        '''<remarks/>
        Public Event MakeLockSocketRequestCompleted As MakeLockSocketRequestCompletedEventHandler
        
        '''<remarks/>
        Public Event GetObsoleteProgrammingPacketsBySourceCompleted As GetObsoleteProgrammingPacketsBySourceCompletedEventHandler
        
        '''<remarks/>
        Public Event GetFLocksSelectionByFLockListCompleted As GetFLocksSelectionByFLockListCompletedEventHandler
        
        '''<remarks/>
        Public Event GetFLockDataByFLockCompleted As GetFLockDataByFLockCompletedEventHandler
        
        '''<remarks/>
        Public Event UpdateFlockDataCompleted As UpdateFlockDataCompletedEventHandler
        
        '''<remarks/>
        Public Event IsOnlineUserCompleted As IsOnlineUserCompletedEventHandler
        
        '''<remarks/>
        Public Event GetOnlineLockUserIDListByLockGroupCompleted As GetOnlineLockUserIDListByLockGroupCompletedEventHandler
        
        '''<remarks/>
        Public Event GetProgramStartHTMLFileIFCompleted As GetProgramStartHTMLFileIFCompletedEventHandler
        
        '''<remarks/>
        Public Event GetKeyTimeLimitCompleted As GetKeyTimeLimitCompletedEventHandler
        
        '''<remarks/>
        Public Event GetLockTimeLimitCompleted As GetLockTimeLimitCompletedEventHandler
        
        '''<remarks/>
        Public Event CanLockSetTimeLimitCompleted As CanLockSetTimeLimitCompletedEventHandler
        
        '''<remarks/>
        Public Event GetTimeLimitLockCountCompleted As GetTimeLimitLockCountCompletedEventHandler
        
        '''<remarks/>
        Public Event CanAddIndividualLockAccessCompleted As CanAddIndividualLockAccessCompletedEventHandler
        
        '''<remarks/>
        Public Event AddIndividualLockAccessCompleted As AddIndividualLockAccessCompletedEventHandler
        
        '''<remarks/>
        Public Event MakeKeyClearingPacketCompleted As MakeKeyClearingPacketCompletedEventHandler
        
        '''<remarks/>
        Public Event GetLockGroupByUserCompleted As GetLockGroupByUserCompletedEventHandler
        
        '''<remarks/>
        Public Event GetStartPageDataByLockGroupAndUserCompleted As GetStartPageDataByLockGroupAndUserCompletedEventHandler
        
        '''<remarks/>
        Public Event CanLockPublishCompleted As CanLockPublishCompletedEventHandler
        
        '''<remarks/>
        Public Event CanKeyPublishCompleted As CanKeyPublishCompletedEventHandler
        
        '''<remarks/>
        Public Event CanKeyProgramCompleted As CanKeyProgramCompletedEventHandler
        
        '''<remarks/>
        Public Event GetRdlCompleted As GetRdlCompletedEventHandler
        
        '''<remarks/>
        Public Event SaveRdlCompleted As SaveRdlCompletedEventHandler
        
        '''<remarks/>
        Public Event SetUserRights_CYCompleted As SetUserRights_CYCompletedEventHandler
        
        '''<remarks/>
        Public Event GetLockGroupByFProgKeyRomIDCompleted As GetLockGroupByFProgKeyRomIDCompletedEventHandler
        
        '''<remarks/>
        Public Event GetLocksAndAccessesByLockGroupCompleted As GetLocksAndAccessesByLockGroupCompletedEventHandler
        
        '''<remarks/>
        Public Event InsertUpdateFloorPlanCompleted As InsertUpdateFloorPlanCompletedEventHandler
        
        '''<remarks/>
        Public Event SetFloorPlanLockPointerSizeCompleted As SetFloorPlanLockPointerSizeCompletedEventHandler
        
        '''<remarks/>
        Public Event GetFloorPlanLockPointerSizeCompleted As GetFloorPlanLockPointerSizeCompletedEventHandler
        
        '''<remarks/>
        Public Event GetFloorPlanImageCompleted As GetFloorPlanImageCompletedEventHandler
        
        '''<remarks/>
        Public Event GetFloorPlanByLockGroupCompleted As GetFloorPlanByLockGroupCompletedEventHandler
        
        '''<remarks/>
        Public Event SaveLocationPicutrePointCompleted As SaveLocationPicutrePointCompletedEventHandler
        
        '''<remarks/>
        Public Event IsSessionValidCompleted As IsSessionValidCompletedEventHandler
        
        '''<remarks/>
        Public Event GetCompanyLogoCompleted As GetCompanyLogoCompletedEventHandler
        
        '''<remarks/>
        Public Event GetCompanyReportingLogoCompleted As GetCompanyReportingLogoCompletedEventHandler
        
        '''<remarks/>
        Public Event GetFProgKeyCanDeleteByLockGroupCompleted As GetFProgKeyCanDeleteByLockGroupCompletedEventHandler
        
        '''<remarks/>
        Public Event CanFProgKeyDeleteCompleted As CanFProgKeyDeleteCompletedEventHandler
        
        '''<remarks/>
        Public Event CanFProgKeyRemoveInitializationDataCompleted As CanFProgKeyRemoveInitializationDataCompletedEventHandler
        
        '''<remarks/>
        Public Event CanFProgKeyAddInitializationDataCompleted As CanFProgKeyAddInitializationDataCompletedEventHandler
        
        '''<remarks/>
        Public Event CanFProgKeyAddFactorySettingsDataCompleted As CanFProgKeyAddFactorySettingsDataCompletedEventHandler
        
        '''<remarks/>
        Public Event GetFProgKeyCanAddFactorySettingsDataByLockGroupCompleted As GetFProgKeyCanAddFactorySettingsDataByLockGroupCompletedEventHandler
        
        '''<remarks/>
        Public Event GetSecurityAccessAttributeByLocksAndAttributesCompleted As GetSecurityAccessAttributeByLocksAndAttributesCompletedEventHandler
        
        '''<remarks/>
        Public Event AddLockSecurityAccessesCompleted As AddLockSecurityAccessesCompletedEventHandler
        
        '''<remarks/>
        Public Event RemoveLockSecurityAccessesCompleted As RemoveLockSecurityAccessesCompletedEventHandler
        
        '''<remarks/>
        Public Event LocksHasSelectedTooManyAccessesCompleted As LocksHasSelectedTooManyAccessesCompletedEventHandler
        
        '''<remarks/>
        Public Event UpdateFProgKeyTypeCompleted As UpdateFProgKeyTypeCompletedEventHandler
        
        '''<remarks/>
        Public Event DeleteFProgKeyCompleted As DeleteFProgKeyCompletedEventHandler
        
        '''<remarks/>
        Public Event AddFNKeySecurityAccessesCompleted As AddFNKeySecurityAccessesCompletedEventHandler
        
        '''<remarks/>
        Public Event RemoveKeySecurityAccessesCompleted As RemoveKeySecurityAccessesCompletedEventHandler
        
        '''<remarks/>
        Public Event KeysHasSelectedTooManyAccessesCompleted As KeysHasSelectedTooManyAccessesCompletedEventHandler
        
        '''<remarks/>
        Public Event GetSecurityAccessAttributeByKeysAndAttributesCompleted As GetSecurityAccessAttributeByKeysAndAttributesCompletedEventHandler
        
        '''<remarks/>
        Public Event LockGroupHasMastersCompleted As LockGroupHasMastersCompletedEventHandler
        
        '''<remarks/>
        Public Event RemoveLocationPicturePointCompleted As RemoveLocationPicturePointCompletedEventHandler
        
        '''<remarks/>
        Public Event GetOnlineBasicListByNotFloorPlanCompleted As GetOnlineBasicListByNotFloorPlanCompletedEventHandler
        
        '''<remarks/>
        Public Event GetOnlineBasicListBySpaceCompleted As GetOnlineBasicListBySpaceCompletedEventHandler
        
        '''<remarks/>
        Public Event GetOnlineProgramStationsForUserCompleted As GetOnlineProgramStationsForUserCompletedEventHandler
        
        '''<remarks/>
        Public Event GetRemoteStationsForUserCompleted As GetRemoteStationsForUserCompletedEventHandler
        
        '''<remarks/>
        Public Event GetLocationPictureListByFLoorPlanCompleted As GetLocationPictureListByFLoorPlanCompletedEventHandler
        
        '''<remarks/>
        Public Event EditFloorPlanNameCompleted As EditFloorPlanNameCompletedEventHandler
        
        '''<remarks/>
        Public Event DeleteFloorPlanCompleted As DeleteFloorPlanCompletedEventHandler
        
        '''<remarks/>
        Public Event GetLockBasicDataHasNoFloorPlanByLockGroupCompleted As GetLockBasicDataHasNoFloorPlanByLockGroupCompletedEventHandler
        
        '''<remarks/>
        Public Event UpdateLockGroupCompleted As UpdateLockGroupCompletedEventHandler
        
        '''<remarks/>
        Public Event GetLockLimitByLockGroupCompleted As GetLockLimitByLockGroupCompletedEventHandler
        
        '''<remarks/>
        Public Event GetLockGroupsAndLimitsCompleted As GetLockGroupsAndLimitsCompletedEventHandler
        
        '''<remarks/>
        Public Event GetLockLimitDataByLockGroupCompleted As GetLockLimitDataByLockGroupCompletedEventHandler
        
        '''<remarks/>
        Public Event GetKeyLimitDataByLockGroupCompleted As GetKeyLimitDataByLockGroupCompletedEventHandler
        
        '''<remarks/>
        Public Event AddKeyLimitCompleted As AddKeyLimitCompletedEventHandler
        
        '''<remarks/>
        Public Event AddLockLimitCompleted As AddLockLimitCompletedEventHandler
        
        '''<remarks/>
        Public Event HasUserIDCompleted As HasUserIDCompletedEventHandler
        
        '''<remarks/>
        Public Event GetFLockLogSelectionByLockGroupCompleted As GetFLockLogSelectionByLockGroupCompletedEventHandler
        
        '''<remarks/>
        Public Event GetFLockLogFNKeySelectionByFLockCompleted As GetFLockLogFNKeySelectionByFLockCompletedEventHandler
        
        '''<remarks/>
        Public Event GetFLockBasicDataByFNKeyAndSecurityAccessCompleted As GetFLockBasicDataByFNKeyAndSecurityAccessCompletedEventHandler
        
        '''<remarks/>
        Public Event SaveFrontPageImageCompleted As SaveFrontPageImageCompletedEventHandler
        
        '''<remarks/>
        Public Event UpdateLockAckPacketHandleNrCompleted As UpdateLockAckPacketHandleNrCompletedEventHandler
        
        '''<remarks/>
        Public Event GetFLockBasicDataByFLockCompleted As GetFLockBasicDataByFLockCompletedEventHandler
        
        '''<remarks/>
        Public Event FNKeyHasBlackListAccessesCompleted As FNKeyHasBlackListAccessesCompletedEventHandler
        
        '''<remarks/>
        Public Event GetLocksAndKeysByLockGroupCompleted As GetLocksAndKeysByLockGroupCompletedEventHandler
        
        '''<remarks/>
        Public Event GetLocksAndPersonsByLockGroupCompleted As GetLocksAndPersonsByLockGroupCompletedEventHandler
        
        '''<remarks/>
        Public Event GetKeysAndAccessesByLockGroupCompleted As GetKeysAndAccessesByLockGroupCompletedEventHandler
        
        '''<remarks/>
        Public Event GetFNKeySecurityAccessAttributeCompleted As GetFNKeySecurityAccessAttributeCompletedEventHandler
        
        '''<remarks/>
        Public Event GetPersonRoleSecurityAccessAttributeCompleted As GetPersonRoleSecurityAccessAttributeCompletedEventHandler
        
        '''<remarks/>
        Public Event GetPersonSecurityAccessAttributeCompleted As GetPersonSecurityAccessAttributeCompletedEventHandler
        
        '''<remarks/>
        Public Event SaveFNKeySelectionCompleted As SaveFNKeySelectionCompletedEventHandler
        
        '''<remarks/>
        Public Event CanPersonRoleDeleteCompleted As CanPersonRoleDeleteCompletedEventHandler
        
        '''<remarks/>
        Public Event UpdateKeyAfterProgrammingCompleted As UpdateKeyAfterProgrammingCompletedEventHandler
        
        '''<remarks/>
        Public Event GetFNKeyPlannedDataByLockGroupCompleted As GetFNKeyPlannedDataByLockGroupCompletedEventHandler
        
        '''<remarks/>
        Public Event GetFNKeyCanReturnSelectionByLockGroupCompleted As GetFNKeyCanReturnSelectionByLockGroupCompletedEventHandler
        
        '''<remarks/>
        Public Event ReturnKeyCompleted As ReturnKeyCompletedEventHandler
        
        '''<remarks/>
        Public Event GetSecurityAccessListByLockGroupCompleted As GetSecurityAccessListByLockGroupCompletedEventHandler
        
        '''<remarks/>
        Public Event CanSecurityAccessDeleteCompleted As CanSecurityAccessDeleteCompletedEventHandler
        
        '''<remarks/>
        Public Event CanSecurityAccessInsertCompleted As CanSecurityAccessInsertCompletedEventHandler
        
        '''<remarks/>
        Public Event CanKeyDeleteCompleted As CanKeyDeleteCompletedEventHandler
        
        '''<remarks/>
        Public Event CanFProgKeyAddCompleted As CanFProgKeyAddCompletedEventHandler
        
        '''<remarks/>
        Public Event GetFNKeyCanProgramCompleted As GetFNKeyCanProgramCompletedEventHandler
        
        '''<remarks/>
        Public Event GetFNKeySelectionCanSetToBlackListCompleted As GetFNKeySelectionCanSetToBlackListCompletedEventHandler
        
        '''<remarks/>
        Public Event SaveSecurityAccessListCompleted As SaveSecurityAccessListCompletedEventHandler
        
        '''<remarks/>
        Public Event SavePersonRoleListCompleted As SavePersonRoleListCompletedEventHandler
        
        '''<remarks/>
        Public Event CanPersonRoleAddCompleted As CanPersonRoleAddCompletedEventHandler
        
        '''<remarks/>
        Public Event SpaceUsageCompleted As SpaceUsageCompletedEventHandler
        
        '''<remarks/>
        Public Event CanSpaceAddCompleted As CanSpaceAddCompletedEventHandler
        
        '''<remarks/>
        Public Event SaveSpaceListCompleted As SaveSpaceListCompletedEventHandler
        
        '''<remarks/>
        Public Event GetBlackListSelectionCompleted As GetBlackListSelectionCompletedEventHandler
        
        '''<remarks/>
        Public Event CanBlackListDeleteCompleted As CanBlackListDeleteCompletedEventHandler
        
        '''<remarks/>
        Public Event CanPersonDeleteCompleted As CanPersonDeleteCompletedEventHandler
        
        '''<remarks/>
        Public Event CanUserDeleteCompleted As CanUserDeleteCompletedEventHandler
        
        '''<remarks/>
        Public Event CanLockDeleteCompleted As CanLockDeleteCompletedEventHandler
        
        '''<remarks/>
        Public Event GetBlackListSelectionbyFLockCompleted As GetBlackListSelectionbyFLockCompletedEventHandler
        
        '''<remarks/>
        Public Event GetFLockBlackListCountCompleted As GetFLockBlackListCountCompletedEventHandler
        
        '''<remarks/>
        Public Event InsertToBlackListCompleted As InsertToBlackListCompletedEventHandler
        
        '''<remarks/>
        Public Event DeleteItemFromBlackListCompleted As DeleteItemFromBlackListCompletedEventHandler
        
        '''<remarks/>
        Public Event CanBlackListAddCompleted As CanBlackListAddCompletedEventHandler
        
        '''<remarks/>
        Public Event GetSecurityAccessAttributeByCanSetToBlackListCompleted As GetSecurityAccessAttributeByCanSetToBlackListCompletedEventHandler
        
        '''<remarks/>
        Public Event GetFLockBasicDataByBlackListCompleted As GetFLockBasicDataByBlackListCompletedEventHandler
        
        '''<remarks/>
        Public Event GetFLockBasicDataAndClearingLocksDataByBlackListCompleted As GetFLockBasicDataAndClearingLocksDataByBlackListCompletedEventHandler
        
        '''<remarks/>
        Public Event GetFLockBasicDataByFNKeyAndSettingSecurityAccessToBlackListCompleted As GetFLockBasicDataByFNKeyAndSettingSecurityAccessToBlackListCompletedEventHandler
        
        '''<remarks/>
        Public Event HandOverKeyCompleted As HandOverKeyCompletedEventHandler
        
        '''<remarks/>
        Public Event CanKeyHandOverCompleted As CanKeyHandOverCompletedEventHandler
        
        '''<remarks/>
        Public Event GetFNKeyCanHandOverSelectionByLockGroupCompleted As GetFNKeyCanHandOverSelectionByLockGroupCompletedEventHandler
        
        '''<remarks/>
        Public Event GetPersonBasicDataByFNKeyCompleted As GetPersonBasicDataByFNKeyCompletedEventHandler
        
        '''<remarks/>
        Public Event UpdateFNKeyPersonCompleted As UpdateFNKeyPersonCompletedEventHandler
        
        '''<remarks/>
        Public Event GetFNKeyCanLinkToPersonByLockGroupCompleted As GetFNKeyCanLinkToPersonByLockGroupCompletedEventHandler
        
        '''<remarks/>
        Public Event GetFNKeyBySecurityAccessCompleted As GetFNKeyBySecurityAccessCompletedEventHandler
        
        '''<remarks/>
        Public Event GetFNKeyByFNKeyCompleted As GetFNKeyByFNKeyCompletedEventHandler
        
        '''<remarks/>
        Public Event UpdatePersonSecurityRoleCompleted As UpdatePersonSecurityRoleCompletedEventHandler
        
        '''<remarks/>
        Public Event GetSecurityRoleByPersonListCompleted As GetSecurityRoleByPersonListCompletedEventHandler
        
        '''<remarks/>
        Public Event UpdateSecurityRoleAccessesCompleted As UpdateSecurityRoleAccessesCompletedEventHandler
        
        '''<remarks/>
        Public Event GetPersonRoleSecurityAccessAttributeByRoleDTCompleted As GetPersonRoleSecurityAccessAttributeByRoleDTCompletedEventHandler
        
        '''<remarks/>
        Public Event GetFLockBySpaceCompleted As GetFLockBySpaceCompletedEventHandler
        
        '''<remarks/>
        Public Event GetFLockListByCanChangeAndActiveMaintenanceCallCompleted As GetFLockListByCanChangeAndActiveMaintenanceCallCompletedEventHandler
        
        '''<remarks/>
        Public Event GetFLockCanRemoveFromUseCompleted As GetFLockCanRemoveFromUseCompletedEventHandler
        
        '''<remarks/>
        Public Event GetUserRightsCompleted As GetUserRightsCompletedEventHandler
        
        '''<remarks/>
        Public Event UpdateUserRightsCompleted As UpdateUserRightsCompletedEventHandler
        
        '''<remarks/>
        Public Event GetFProgKeyByLockGroupUserCompleted As GetFProgKeyByLockGroupUserCompletedEventHandler
        
        '''<remarks/>
        Public Event GetFLocksSelectionByFLockCompleted As GetFLocksSelectionByFLockCompletedEventHandler
        
        '''<remarks/>
        Public Event CopyFNKeyExtCompleted As CopyFNKeyExtCompletedEventHandler
        
        '''<remarks/>
        Public Event CanAddNewKeyCompleted As CanAddNewKeyCompletedEventHandler
        
        '''<remarks/>
        Public Event CanEditKeySecurityAccessesCompleted As CanEditKeySecurityAccessesCompletedEventHandler
        
        '''<remarks/>
        Public Event GetFLockBasicDataByPersonCompleted As GetFLockBasicDataByPersonCompletedEventHandler
        
        '''<remarks/>
        Public Event GetFProgKeyAndUserByLockGroupCompleted As GetFProgKeyAndUserByLockGroupCompletedEventHandler
        
        '''<remarks/>
        Public Event CanLockSecurityAccessEditCompleted As CanLockSecurityAccessEditCompletedEventHandler
        
        '''<remarks/>
        Public Event CanLockRemoveFromUseCompleted As CanLockRemoveFromUseCompletedEventHandler
        
        '''<remarks/>
        Public Event CanKeyReturnCompleted As CanKeyReturnCompletedEventHandler
        
        '''<remarks/>
        Public Event CanKeyLinkToPersonCompleted As CanKeyLinkToPersonCompletedEventHandler
        
        '''<remarks/>
        Public Event CreateSessionCompleted As CreateSessionCompletedEventHandler
        
        '''<remarks/>
        Public Event CreateSession2Completed As CreateSession2CompletedEventHandler
        
        '''<remarks/>
        Public Event KillSessionCompleted As KillSessionCompletedEventHandler
        
        '''<remarks/>
        Public Event HelloWCompleted As HelloWCompletedEventHandler
        
        '''<remarks/>
        Public Event GetCustomerPersonListCompleted As GetCustomerPersonListCompletedEventHandler
        
        '''<remarks/>
        Public Event GetPersonBasicDataBySpaceLinkCompleted As GetPersonBasicDataBySpaceLinkCompletedEventHandler
        
        '''<remarks/>
        Public Event GetCustomerPersonListWithoutUsersByLockGroupCompleted As GetCustomerPersonListWithoutUsersByLockGroupCompletedEventHandler
        
        '''<remarks/>
        Public Event GetPersonCompleted As GetPersonCompletedEventHandler
        
        '''<remarks/>
        Public Event InsertPersonExtCompleted As InsertPersonExtCompletedEventHandler
        
        '''<remarks/>
        Public Event DeletePersonCompleted As DeletePersonCompletedEventHandler
        
        '''<remarks/>
        Public Event GetSecurityRoleByLockGroupCompleted As GetSecurityRoleByLockGroupCompletedEventHandler
        
        '''<remarks/>
        Public Event InsertSecurityRoleExtCompleted As InsertSecurityRoleExtCompletedEventHandler
        
        '''<remarks/>
        Public Event GetFNKeyByRomIdCompleted As GetFNKeyByRomIdCompletedEventHandler
        
        '''<remarks/>
        Public Event InsertNewNKeyExtCompleted As InsertNewNKeyExtCompletedEventHandler
        
        '''<remarks/>
        Public Event GetSpaceByCustomerCompleted As GetSpaceByCustomerCompletedEventHandler
        
        '''<remarks/>
        Public Event InsertSpaceCompleted As InsertSpaceCompletedEventHandler
        
        '''<remarks/>
        Public Event GetFProgKeyAllDataByFProgKeyIDCompleted As GetFProgKeyAllDataByFProgKeyIDCompletedEventHandler
        
        '''<remarks/>
        Public Event GetFProgKeyDataByFProgKeyCompleted As GetFProgKeyDataByFProgKeyCompletedEventHandler
        
        '''<remarks/>
        Public Event GetFProgKeyByLockGroupCompleted As GetFProgKeyByLockGroupCompletedEventHandler
        
        '''<remarks/>
        Public Event InsertNewLockCompleted As InsertNewLockCompletedEventHandler
        
        '''<remarks/>
        Public Event InsertNewLockExtCompleted As InsertNewLockExtCompletedEventHandler
        
        '''<remarks/>
        Public Event InsertSecurityAccessCompleted As InsertSecurityAccessCompletedEventHandler
        
        '''<remarks/>
        Public Event GetSecurityAccessesLocksCompleted As GetSecurityAccessesLocksCompletedEventHandler
        
        '''<remarks/>
        Public Event GetSecurityAccessCompleted As GetSecurityAccessCompletedEventHandler
        
        '''<remarks/>
        Public Event GetSecurityAccessByLockGroupAndTypeCompleted As GetSecurityAccessByLockGroupAndTypeCompletedEventHandler
        
        '''<remarks/>
        Public Event GetSecurityAccessAttributeCompleted As GetSecurityAccessAttributeCompletedEventHandler
        
        '''<remarks/>
        Public Event UpdateFNKeySecurityAccessesCompleted As UpdateFNKeySecurityAccessesCompletedEventHandler
        
        '''<remarks/>
        Public Event UpdateLockSecurityAccessesCompleted As UpdateLockSecurityAccessesCompletedEventHandler
        
        '''<remarks/>
        Public Event GetFLockBySecurityAccessCompleted As GetFLockBySecurityAccessCompletedEventHandler
        
        '''<remarks/>
        Public Event GetFLockByFNKeyCompleted As GetFLockByFNKeyCompletedEventHandler
        
        '''<remarks/>
        Public Event SaveLockProgrammingPacketCompleted As SaveLockProgrammingPacketCompletedEventHandler
        
        '''<remarks/>
        Public Event GetSecurityAccessesByRoleCompleted As GetSecurityAccessesByRoleCompletedEventHandler
        
        '''<remarks/>
        Public Event GetLockGroupByIDCompleted As GetLockGroupByIDCompletedEventHandler
        
        '''<remarks/>
        Public Event ManageAckPacketCompleted As ManageAckPacketCompletedEventHandler
        
        '''<remarks/>
        Public Event SaveAckPacketCompleted As SaveAckPacketCompletedEventHandler
        
        '''<remarks/>
        Public Event OrderLockCompleted As OrderLockCompletedEventHandler
        
        '''<remarks/>
        Public Event SetLockToClearingCompleted As SetLockToClearingCompletedEventHandler
        
        '''<remarks/>
        Public Event PollAckPacketsCompleted As PollAckPacketsCompletedEventHandler
        
        '''<remarks/>
        Public Event GetFLocksSelectionCompleted As GetFLocksSelectionCompletedEventHandler
        
        '''<remarks/>
        Public Event SaveFLockSelectionCompleted As SaveFLockSelectionCompletedEventHandler
        
        '''<remarks/>
        Public Event SaveCustomerPersonListCompleted As SaveCustomerPersonListCompletedEventHandler
        
        '''<remarks/>
        Public Event SaveCustomerUserListCompleted As SaveCustomerUserListCompletedEventHandler
        
        '''<remarks/>
        Public Event GetUserListByCustomerCompleted As GetUserListByCustomerCompletedEventHandler
        
        '''<remarks/>
        Public Event GetUserListByLockGroupCompleted As GetUserListByLockGroupCompletedEventHandler
        
        '''<remarks/>
        Public Event GetZalrorioUserGroupListCompleted As GetZalrorioUserGroupListCompletedEventHandler
        
        '''<remarks/>
        Public Event InsertUserCompleted As InsertUserCompletedEventHandler
        
        '''<remarks/>
        Public Event GetFProgKeyByLockGroupAndTypeCompleted As GetFProgKeyByLockGroupAndTypeCompletedEventHandler
        
        '''<remarks/>
        Public Event CanAddUserCompleted As CanAddUserCompletedEventHandler
        
        '''<remarks/>
        Public Event GetZalrorioUserByLockGroupAndZalrorioUserIDCompleted As GetZalrorioUserByLockGroupAndZalrorioUserIDCompletedEventHandler
        
        '''<remarks/>
        Public Event GetFNKeyBasicDataByFLockCompleted As GetFNKeyBasicDataByFLockCompletedEventHandler
        
        '''<remarks/>
        Public Event GetFLockSecurityAccessAttributeCompleted As GetFLockSecurityAccessAttributeCompletedEventHandler
        
        '''<remarks/>
        Public Event GetPersonBasicDataByFLockCompleted As GetPersonBasicDataByFLockCompletedEventHandler
        
        '''<remarks/>
        Public Event GetFNKeyAndBlackListFNKeyByPersonCompleted As GetFNKeyAndBlackListFNKeyByPersonCompletedEventHandler
        
        '''<remarks/>
        Public Event ChangeUserPWCompleted As ChangeUserPWCompletedEventHandler
        
        '''<remarks/>
        Public Event GetPlannedLockDataByLockGroupCompleted As GetPlannedLockDataByLockGroupCompletedEventHandler
        
        '''<remarks/>
        Public Event GetOrderedLockDataByLockGroupCompleted As GetOrderedLockDataByLockGroupCompletedEventHandler
        
        '''<remarks/>
        Public Event InsertNewFProgKeyCompleted As InsertNewFProgKeyCompletedEventHandler
        
        '''<remarks/>
        Public Event SaveFProgKeyListCompleted As SaveFProgKeyListCompletedEventHandler
        
        '''<remarks/>
        Public Event GetActiveSecurityAccessAttributeByLockGroupCompleted As GetActiveSecurityAccessAttributeByLockGroupCompletedEventHandler
        
        '''<remarks/>
        Public Event DoesLocksSecurityAccessMatchCompleted As DoesLocksSecurityAccessMatchCompletedEventHandler
        
        '''<remarks/>
        Public Event DoesKeysSecurityAccessMatchCompleted As DoesKeysSecurityAccessMatchCompletedEventHandler
        
        '''<remarks/>
        Public Event GetFLockDataListsCompleted As GetFLockDataListsCompletedEventHandler
        
        '''<remarks/>
        Public Event CanAddNewLockCompleted As CanAddNewLockCompletedEventHandler
        
    End Class
    
End Namespace
