Namespace talveVio

    ' The handlers of the proxy's Completed events.
    Public Delegate Sub AddFNKeySecurityAccessesCompletedEventHandler(ByVal sender As Object, ByVal e As AddFNKeySecurityAccessesCompletedEventArgs)
    ''' <summary>
    ''' Delegates declared this way are multicast, so AddHandler can attach several methods to one
    ''' event of this type. They run in the order attached, and if one throws, the methods attached
    ''' after it do not run for that raise.
    ''' </summary>
    Public Delegate Sub AddIndividualLockAccessCompletedEventHandler(ByVal sender As Object, ByVal e As AddIndividualLockAccessCompletedEventArgs)
    ''' <summary>
    ''' Under VB relaxed delegate conversion, AddressOf can bind this delegate to a method whose e
    ''' parameter is a wider type such as EventArgs or Object. It can also bind a method with no
    ''' parameters at all, when the handler needs neither argument.
    ''' </summary>
    Public Delegate Sub AddKeyLimitCompletedEventHandler(ByVal sender As Object, ByVal e As AddKeyLimitCompletedEventArgs)
    ''' <summary>
    ''' sender is declared only as Object. A handler that needs the object that raised the event
    ''' must convert it with DirectCast or TryCast, because the delegate fixes nothing about its
    ''' type.
    ''' </summary>
    Public Delegate Sub AddLockLimitCompletedEventHandler(ByVal sender As Object, ByVal e As AddLockLimitCompletedEventArgs)
    Public Delegate Sub AddLockSecurityAccessesCompletedEventHandler(ByVal sender As Object, ByVal e As AddLockSecurityAccessesCompletedEventArgs)
    ''' <summary>
    ''' The declarations are sorted by name without regard to case, with digits before letters.
    ''' Comparing CreateSession2Completed with CreateSessionCompleted, the first difference is 2
    ''' against C, so CreateSession2 comes first. CanCancelChangeJobs precedes CancelChangeJobs
    ''' because, with case ignored, the fifth letters are a against e. A new delegate belongs at its
    ''' sorted place so it can be found among this many.
    ''' </summary>
    Public Delegate Sub CanAddIndividualLockAccessCompletedEventHandler(ByVal sender As Object, ByVal e As CanAddIndividualLockAccessCompletedEventArgs)
    ''' <summary>
    ''' Each e parameter is typed with the delegate's name, with EventHandler replaced by EventArgs.
    ''' The exception is the twelve delegates in this file that take
    ''' System.ComponentModel.AsyncCompletedEventArgs directly. The delegate name therefore tells
    ''' which args class a handler must accept.
    ''' </summary>
    Public Delegate Sub CanAddKeyWithIndividualLockAccessesCompletedEventHandler(ByVal sender As Object, ByVal e As CanAddKeyWithIndividualLockAccessesCompletedEventArgs)
    ''' <summary>
    ''' Attaching the same method twice with AddHandler to an event of this type makes it run twice
    ''' per raise. Each RemoveHandler call then removes only one of the two attachments.
    ''' </summary>
    Public Delegate Sub CanAddNewKeyCompletedEventHandler(ByVal sender As Object, ByVal e As CanAddNewKeyCompletedEventArgs)
    ''' <summary>
    ''' RemoveHandler matches on both the method and the object it belongs to, so detaching needs
    ''' the same method on the same instance. Removing a handler that was never attached does
    ''' nothing and raises no error.
    ''' </summary>
    Public Delegate Sub CanAddNewLockCompletedEventHandler(ByVal sender As Object, ByVal e As CanAddNewLockCompletedEventArgs)
    ''' <summary>
    ''' A handler written as a lambda cannot be detached by writing the same lambda again, since
    ''' each lambda yields a new delegate. If the handler must be removed later, keep the delegate
    ''' in a variable of this type and pass that variable to both AddHandler and RemoveHandler.
    ''' </summary>
    Public Delegate Sub CanAddNewLocksCompletedEventHandler(ByVal sender As Object, ByVal e As CanAddNewLocksCompletedEventArgs)
    ''' <summary>
    ''' Attaching an instance method keeps that method's object reachable for as long as the raising
    ''' object holds the delegate. A listener that should go away must therefore be detached first,
    ''' or it stays in memory alongside the event source.
    ''' </summary>
    Public Delegate Sub CanAddPersonCompletedEventHandler(ByVal sender As Object, ByVal e As CanAddPersonCompletedEventArgs)
    ''' <summary>
    ''' With Option Strict On, relaxed conversion allows only widening. A method whose e parameter
    ''' is a type narrower than CanAddUserCompletedEventArgs cannot be bound to this delegate.
    ''' </summary>
    Public Delegate Sub CanAddUserCompletedEventHandler(ByVal sender As Object, ByVal e As CanAddUserCompletedEventArgs)
    ''' <summary>
    ''' A single method declared with e As Object can be bound to every delegate in this file
    ''' through relaxed conversion, since any args type widens to Object. Such a handler has to test
    ''' the type of e itself before reading anything from it.
    ''' </summary>
    Public Delegate Sub CanBlackListAddCompletedEventHandler(ByVal sender As Object, ByVal e As CanBlackListAddCompletedEventArgs)
    Public Delegate Sub CanBlackListDeleteCompletedEventHandler(ByVal sender As Object, ByVal e As CanBlackListDeleteCompletedEventArgs)
    ''' <summary>
    ''' CanCancelChangeJobs receives an args type of its own, while the CancelChangeJobs handler
    ''' below receives only the base AsyncCompletedEventArgs. Only the check's handler gets a type
    ''' specific to its call; the cancel handler can inspect just Error, Cancelled and UserState.
    ''' </summary>
    Public Delegate Sub CanCancelChangeJobsCompletedEventHandler(ByVal sender As Object, ByVal e As CanCancelChangeJobsCompletedEventArgs)
    ''' <summary>
    ''' Here e is the library's AsyncCompletedEventArgs. Error is Nothing when the call succeeded
    ''' and holds the exception otherwise, Cancelled reports a cancelled call, and UserState returns
    ''' the object supplied when the call was started. A handler should check Error and Cancelled
    ''' before treating the work as done.
    ''' </summary>
    Public Delegate Sub CancelChangeJobsCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    ''' <summary>
    ''' This delegate has the same signature as CancelChangeJobsCompletedEventHandler yet is a
    ''' distinct type. One method can be bound to both with AddressOf, but a delegate of one type
    ''' cannot be assigned to a variable of the other without wrapping it in a new delegate.
    ''' </summary>
    Public Delegate Sub CancelRemoveJobsCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    Public Delegate Sub CanEditKeySecurityAccessesCompletedEventHandler(ByVal sender As Object, ByVal e As CanEditKeySecurityAccessesCompletedEventArgs)
    Public Delegate Sub CanFLockRealEstateUpdateCompletedEventHandler(ByVal sender As Object, ByVal e As CanFLockRealEstateUpdateCompletedEventArgs)
    Public Delegate Sub CanFLockSpaceUpdateCompletedEventHandler(ByVal sender As Object, ByVal e As CanFLockSpaceUpdateCompletedEventArgs)
    Public Delegate Sub CanFProgKeyAddCompletedEventHandler(ByVal sender As Object, ByVal e As CanFProgKeyAddCompletedEventArgs)
    Public Delegate Sub CanFProgKeyAddFactorySettingsDataCompletedEventHandler(ByVal sender As Object, ByVal e As CanFProgKeyAddFactorySettingsDataCompletedEventArgs)
    Public Delegate Sub CanFProgKeyAddInitializationDataCompletedEventHandler(ByVal sender As Object, ByVal e As CanFProgKeyAddInitializationDataCompletedEventArgs)
    Public Delegate Sub CanFProgKeyDeleteCompletedEventHandler(ByVal sender As Object, ByVal e As CanFProgKeyDeleteCompletedEventArgs)
    Public Delegate Sub CanFProgKeyRemoveInitializationDataCompletedEventHandler(ByVal sender As Object, ByVal e As CanFProgKeyRemoveInitializationDataCompletedEventArgs)
    ''' <summary>
    ''' Parameter names play no part in matching a handler to this delegate; only the parameter
    ''' types count. A handler may therefore name its arguments differently from sender and e.
    ''' </summary>
    Public Delegate Sub CanKeyDeleteCompletedEventHandler(ByVal sender As Object, ByVal e As CanKeyDeleteCompletedEventArgs)
    Public Delegate Sub CanKeyHandOverCompletedEventHandler(ByVal sender As Object, ByVal e As CanKeyHandOverCompletedEventArgs)
    Public Delegate Sub CanKeyLinkToPersonCompletedEventHandler(ByVal sender As Object, ByVal e As CanKeyLinkToPersonCompletedEventArgs)
    ''' <summary>
    ''' Relaxed conversion also lets a Function be bound to this Sub delegate. Its return value is
    ''' discarded each time the event is raised.
    ''' </summary>
    Public Delegate Sub CanKeyProgramCompletedEventHandler(ByVal sender As Object, ByVal e As CanKeyProgramCompletedEventArgs)
    Public Delegate Sub CanKeyPublishCompletedEventHandler(ByVal sender As Object, ByVal e As CanKeyPublishCompletedEventArgs)
    Public Delegate Sub CanKeyReturnCompletedEventHandler(ByVal sender As Object, ByVal e As CanKeyReturnCompletedEventArgs)
    Public Delegate Sub CanLockDeleteCompletedEventHandler(ByVal sender As Object, ByVal e As CanLockDeleteCompletedEventArgs)
    ''' <summary>
    ''' An Async Sub handler hands control back to the raiser at its first Await. Exceptions it
    ''' throws after that point do not reach the code that raised the event, and code after the
    ''' raise may run before the handler finishes.
    ''' </summary>
    Public Delegate Sub CanLockProgramCompletedEventHandler(ByVal sender As Object, ByVal e As CanLockProgramCompletedEventArgs)
    Public Delegate Sub CanLockPublishCompletedEventHandler(ByVal sender As Object, ByVal e As CanLockPublishCompletedEventArgs)
    Public Delegate Sub CanLockRemoveFromUseCompletedEventHandler(ByVal sender As Object, ByVal e As CanLockRemoveFromUseCompletedEventArgs)
    Public Delegate Sub CanLockSecurityAccessEditCompletedEventHandler(ByVal sender As Object, ByVal e As CanLockSecurityAccessEditCompletedEventArgs)
    Public Delegate Sub CanLockSetTimeLimitCompletedEventHandler(ByVal sender As Object, ByVal e As CanLockSetTimeLimitCompletedEventArgs)
    ''' <summary>
    ''' Raising an event of this type with RaiseEvent when no handler is attached does nothing and
    ''' throws nothing. The raising code needs no check for an empty handler list.
    ''' </summary>
    Public Delegate Sub CanMakeCopiesFromKeysCompletedEventHandler(ByVal sender As Object, ByVal e As CanMakeCopiesFromKeysCompletedEventArgs)
    Public Delegate Sub CanMakeReplacingKeyCompletedEventHandler(ByVal sender As Object, ByVal e As CanMakeReplacingKeyCompletedEventArgs)
    Public Delegate Sub CanPersonDeleteCompletedEventHandler(ByVal sender As Object, ByVal e As CanPersonDeleteCompletedEventArgs)
    Public Delegate Sub CanPersonRoleAddCompletedEventHandler(ByVal sender As Object, ByVal e As CanPersonRoleAddCompletedEventArgs)
    Public Delegate Sub CanPersonRoleDeleteCompletedEventHandler(ByVal sender As Object, ByVal e As CanPersonRoleDeleteCompletedEventArgs)
    Public Delegate Sub CanRealEstateDeleteCompletedEventHandler(ByVal sender As Object, ByVal e As CanRealEstateDeleteCompletedEventArgs)
    ''' <summary>
    ''' The handler for this check receives an args type specific to its call.
    ''' SetSecurityAccessAsDefaultCompletedEventHandler, further down, receives only the base
    ''' AsyncCompletedEventArgs.
    ''' </summary>
    Public Delegate Sub CanSecurityAccessBeDefaultCompletedEventHandler(ByVal sender As Object, ByVal e As CanSecurityAccessBeDefaultCompletedEventArgs)
    Public Delegate Sub CanSecurityAccessDeleteCompletedEventHandler(ByVal sender As Object, ByVal e As CanSecurityAccessDeleteCompletedEventArgs)
    Public Delegate Sub CanSecurityAccessEditCompletedEventHandler(ByVal sender As Object, ByVal e As CanSecurityAccessEditCompletedEventArgs)
    Public Delegate Sub CanSecurityAccessInsertCompletedEventHandler(ByVal sender As Object, ByVal e As CanSecurityAccessInsertCompletedEventArgs)
    Public Delegate Sub CanSecurityAccessRealEstateUpdateCompletedEventHandler(ByVal sender As Object, ByVal e As CanSecurityAccessRealEstateUpdateCompletedEventArgs)
    Public Delegate Sub CanSecurityAccessSpaceUpdateCompletedEventHandler(ByVal sender As Object, ByVal e As CanSecurityAccessSpaceUpdateCompletedEventArgs)
    Public Delegate Sub CanSpaceAddCompletedEventHandler(ByVal sender As Object, ByVal e As CanSpaceAddCompletedEventArgs)
    Public Delegate Sub CanUserAccountFromOnlineCompletedEventHandler(ByVal sender As Object, ByVal e As CanUserAccountFromOnlineCompletedEventArgs)
    Public Delegate Sub CanUserDeleteCompletedEventHandler(ByVal sender As Object, ByVal e As CanUserDeleteCompletedEventArgs)
    Public Delegate Sub ChangeUserPWCompletedEventHandler(ByVal sender As Object, ByVal e As ChangeUserPWCompletedEventArgs)
    Public Delegate Sub CheckOnlineLicenseLimitCompletedEventHandler(ByVal sender As Object, ByVal e As CheckOnlineLicenseLimitCompletedEventArgs)
    Public Delegate Sub CheckReplacingKeySecurityAccessesCompletedEventHandler(ByVal sender As Object, ByVal e As CheckReplacingKeySecurityAccessesCompletedEventArgs)
    Public Delegate Sub CopyFNKeyExtCompletedEventHandler(ByVal sender As Object, ByVal e As CopyFNKeyExtCompletedEventArgs)
    ''' <summary>
    ''' CreateSession2 and CreateSession are separate delegate types with separate args types. A
    ''' handler must be attached to each call's event on its own, and one method serves both only if
    ''' its e parameter is declared wide enough to accept either args type.
    ''' </summary>
    Public Delegate Sub CreateSession2CompletedEventHandler(ByVal sender As Object, ByVal e As CreateSession2CompletedEventArgs)
    Public Delegate Sub CreateSessionCompletedEventHandler(ByVal sender As Object, ByVal e As CreateSessionCompletedEventArgs)
    Public Delegate Sub DeleteFloorPlanCompletedEventHandler(ByVal sender As Object, ByVal e As DeleteFloorPlanCompletedEventArgs)
    Public Delegate Sub DeleteFProgKeyCompletedEventHandler(ByVal sender As Object, ByVal e As DeleteFProgKeyCompletedEventArgs)
    Public Delegate Sub DeleteItemFromBlackListCompletedEventHandler(ByVal sender As Object, ByVal e As DeleteItemFromBlackListCompletedEventArgs)
    Public Delegate Sub DeletePersonCompletedEventHandler(ByVal sender As Object, ByVal e As DeletePersonCompletedEventArgs)
    Public Delegate Sub DoesKeysSecurityAccessMatchCompletedEventHandler(ByVal sender As Object, ByVal e As DoesKeysSecurityAccessMatchCompletedEventArgs)
    Public Delegate Sub DoesLocksSecurityAccessMatchCompletedEventHandler(ByVal sender As Object, ByVal e As DoesLocksSecurityAccessMatchCompletedEventArgs)
    Public Delegate Sub DoesSpaceUserHaveOtherSpaceCompletedEventHandler(ByVal sender As Object, ByVal e As DoesSpaceUserHaveOtherSpaceCompletedEventArgs)
    Public Delegate Sub DoesSpaceUserLinksMatchCompletedEventHandler(ByVal sender As Object, ByVal e As DoesSpaceUserLinksMatchCompletedEventArgs)
    Public Delegate Sub DoesUserSpaceLinksMatchCompletedEventHandler(ByVal sender As Object, ByVal e As DoesUserSpaceLinksMatchCompletedEventArgs)
    Public Delegate Sub EditFloorPlanNameCompletedEventHandler(ByVal sender As Object, ByVal e As EditFloorPlanNameCompletedEventArgs)
    Public Delegate Sub FNKeyHasBlackListAccessesCompletedEventHandler(ByVal sender As Object, ByVal e As FNKeyHasBlackListAccessesCompletedEventArgs)
    Public Delegate Sub GenerateNewCodeGroupPINCodeCompletedEventHandler(ByVal sender As Object, ByVal e As GenerateNewCodeGroupPINCodeCompletedEventArgs)
    ''' <summary>
    ''' Every Get delegate in this file, from GetActiveSecurityAccessAttributeByLockGroup through
    ''' GetZalrorioUserGroupList, takes its own args type. None of them uses the base
    ''' AsyncCompletedEventArgs.
    ''' </summary>
    Public Delegate Sub GetActiveSecurityAccessAttributeByLockGroupCompletedEventHandler(ByVal sender As Object, ByVal e As GetActiveSecurityAccessAttributeByLockGroupCompletedEventArgs)
    Public Delegate Sub GetAdapterFlashPacketHeaderDataByLockGroupCompletedEventHandler(ByVal sender As Object, ByVal e As GetAdapterFlashPacketHeaderDataByLockGroupCompletedEventArgs)
    Public Delegate Sub GetApplicationLicenseCountCompletedEventHandler(ByVal sender As Object, ByVal e As GetApplicationLicenseCountCompletedEventArgs)
    Public Delegate Sub GetBlackListSelectionbyFLockCompletedEventHandler(ByVal sender As Object, ByVal e As GetBlackListSelectionbyFLockCompletedEventArgs)
    Public Delegate Sub GetBlackListSelectionCompletedEventHandler(ByVal sender As Object, ByVal e As GetBlackListSelectionCompletedEventArgs)
    Public Delegate Sub GetCancellableChangeJobsCompletedEventHandler(ByVal sender As Object, ByVal e As GetCancellableChangeJobsCompletedEventArgs)
    Public Delegate Sub GetCompanyLogoCompletedEventHandler(ByVal sender As Object, ByVal e As GetCompanyLogoCompletedEventArgs)
    Public Delegate Sub GetCompanyReportingLogoCompletedEventHandler(ByVal sender As Object, ByVal e As GetCompanyReportingLogoCompletedEventArgs)
    Public Delegate Sub GetCustomerPersonListCompletedEventHandler(ByVal sender As Object, ByVal e As GetCustomerPersonListCompletedEventArgs)
    Public Delegate Sub GetCustomerPersonListWithoutUsersByLockGroupCompletedEventHandler(ByVal sender As Object, ByVal e As GetCustomerPersonListWithoutUsersByLockGroupCompletedEventArgs)
    ''' <summary>
    ''' This read handler receives its own args type. The SetCustomValue handler receives only the
    ''' base AsyncCompletedEventArgs, so there is no matching result type on the write side.
    ''' </summary>
    Public Delegate Sub GetCustomValueCompletedEventHandler(ByVal sender As Object, ByVal e As GetCustomValueCompletedEventArgs)
    Public Delegate Sub GetDefaultSecurityAccessAttributeByLockGroupCompletedEventHandler(ByVal sender As Object, ByVal e As GetDefaultSecurityAccessAttributeByLockGroupCompletedEventArgs)
    Public Delegate Sub GetDefaultSecurityAccessesCompletedEventHandler(ByVal sender As Object, ByVal e As GetDefaultSecurityAccessesCompletedEventArgs)
    ''' <summary>
    ''' Its counterpart UpdateFactorySettingsPacketCompletedEventHandler reports through the base
    ''' AsyncCompletedEventArgs alone. Only this read call's handler gets a dedicated args type.
    ''' </summary>
    Public Delegate Sub GetFactorySettingsPacketCompletedEventHandler(ByVal sender As Object, ByVal e As GetFactorySettingsPacketCompletedEventArgs)
    Public Delegate Sub GetFLockBasicConnectedToOnlineCompletedEventHandler(ByVal sender As Object, ByVal e As GetFLockBasicConnectedToOnlineCompletedEventArgs)
    Public Delegate Sub GetFLockBasicDataAndClearingLocksDataByBlackListCompletedEventHandler(ByVal sender As Object, ByVal e As GetFLockBasicDataAndClearingLocksDataByBlackListCompletedEventArgs)
    Public Delegate Sub GetFLockBasicDataByBlackListCompletedEventHandler(ByVal sender As Object, ByVal e As GetFLockBasicDataByBlackListCompletedEventArgs)
    Public Delegate Sub GetFLockBasicDataByDefaultProgramStationFProgKeyIDCompletedEventHandler(ByVal sender As Object, ByVal e As GetFLockBasicDataByDefaultProgramStationFProgKeyIDCompletedEventArgs)
    Public Delegate Sub GetFLockBasicDataByFLockCompletedEventHandler(ByVal sender As Object, ByVal e As GetFLockBasicDataByFLockCompletedEventArgs)
    Public Delegate Sub GetFLockBasicDataByFLockIDListCompletedEventHandler(ByVal sender As Object, ByVal e As GetFLockBasicDataByFLockIDListCompletedEventArgs)
    Public Delegate Sub GetFLockBasicDataByFNKeyAndSecurityAccessCompletedEventHandler(ByVal sender As Object, ByVal e As GetFLockBasicDataByFNKeyAndSecurityAccessCompletedEventArgs)
    Public Delegate Sub GetFLockBasicDataByFNKeyAndSettingSecurityAccessToBlackListCompletedEventHandler(ByVal sender As Object, ByVal e As GetFLockBasicDataByFNKeyAndSettingSecurityAccessToBlackListCompletedEventArgs)
    Public Delegate Sub GetFLockBasicDataByLockGroupCompletedEventHandler(ByVal sender As Object, ByVal e As GetFLockBasicDataByLockGroupCompletedEventArgs)
    Public Delegate Sub GetFLockBasicDataByOnlineBoardCompletedEventHandler(ByVal sender As Object, ByVal e As GetFLockBasicDataByOnlineBoardCompletedEventArgs)
    Public Delegate Sub GetFLockBasicDataByPersonCompletedEventHandler(ByVal sender As Object, ByVal e As GetFLockBasicDataByPersonCompletedEventArgs)
    Public Delegate Sub GetFLockBasicDataBySecurityRoleCompletedEventHandler(ByVal sender As Object, ByVal e As GetFLockBasicDataBySecurityRoleCompletedEventArgs)
    Public Delegate Sub GetFLockBasicDataBySerialNumberCompletedEventHandler(ByVal sender As Object, ByVal e As GetFLockBasicDataBySerialNumberCompletedEventArgs)
    Public Delegate Sub GetFLockBasicDataCanEditSecurityAccessesCompletedEventHandler(ByVal sender As Object, ByVal e As GetFLockBasicDataCanEditSecurityAccessesCompletedEventArgs)
    Public Delegate Sub GetFLockBlackListCountCompletedEventHandler(ByVal sender As Object, ByVal e As GetFLockBlackListCountCompletedEventArgs)
    Public Delegate Sub GetFLockByFNKeyCompletedEventHandler(ByVal sender As Object, ByVal e As GetFLockByFNKeyCompletedEventArgs)
    Public Delegate Sub GetFLockBySecurityAccessCompletedEventHandler(ByVal sender As Object, ByVal e As GetFLockBySecurityAccessCompletedEventArgs)
    Public Delegate Sub GetFLockBySpaceCompletedEventHandler(ByVal sender As Object, ByVal e As GetFLockBySpaceCompletedEventArgs)
    Public Delegate Sub GetFLockCanRemoveFromUseCompletedEventHandler(ByVal sender As Object, ByVal e As GetFLockCanRemoveFromUseCompletedEventArgs)
    Public Delegate Sub GetFLockDataByFLockCompletedEventHandler(ByVal sender As Object, ByVal e As GetFLockDataByFLockCompletedEventArgs)
    Public Delegate Sub GetFLockDataListsCompletedEventHandler(ByVal sender As Object, ByVal e As GetFLockDataListsCompletedEventArgs)
    Public Delegate Sub GetFLockFirstTimeProgrammingListCompletedEventHandler(ByVal sender As Object, ByVal e As GetFLockFirstTimeProgrammingListCompletedEventArgs)
    Public Delegate Sub GetFLockHasNotSerialnumberByFLockListCompletedEventHandler(ByVal sender As Object, ByVal e As GetFLockHasNotSerialnumberByFLockListCompletedEventArgs)
    Public Delegate Sub GetFLockHistoryDataCompletedEventHandler(ByVal sender As Object, ByVal e As GetFLockHistoryDataCompletedEventArgs)
    Public Delegate Sub GetFLockListByCanChangeAndActiveMaintenanceCallCompletedEventHandler(ByVal sender As Object, ByVal e As GetFLockListByCanChangeAndActiveMaintenanceCallCompletedEventArgs)
    Public Delegate Sub GetFLockLogFNKeySelectionByFLockCompletedEventHandler(ByVal sender As Object, ByVal e As GetFLockLogFNKeySelectionByFLockCompletedEventArgs)
    Public Delegate Sub GetFLockLogSelectionByLockGroupCompletedEventHandler(ByVal sender As Object, ByVal e As GetFLockLogSelectionByLockGroupCompletedEventArgs)
    Public Delegate Sub GetFLockPropertiesByFLockCompletedEventHandler(ByVal sender As Object, ByVal e As GetFLockPropertiesByFLockCompletedEventArgs)
    Public Delegate Sub GetFLockRelayDataCompletedEventHandler(ByVal sender As Object, ByVal e As GetFLockRelayDataCompletedEventArgs)
    Public Delegate Sub GetFLockRelaysAndAccessesCompletedEventHandler(ByVal sender As Object, ByVal e As GetFLockRelaysAndAccessesCompletedEventArgs)
    Public Delegate Sub GetFLockRequestTypeCompletedEventHandler(ByVal sender As Object, ByVal e As GetFLockRequestTypeCompletedEventArgs)
    Public Delegate Sub GetFlocksConnectedToOnlineFProgKeyCompletedEventHandler(ByVal sender As Object, ByVal e As GetFlocksConnectedToOnlineFProgKeyCompletedEventArgs)
    Public Delegate Sub GetFLockSecurityAccessAttributeCompletedEventHandler(ByVal sender As Object, ByVal e As GetFLockSecurityAccessAttributeCompletedEventArgs)
    Public Delegate Sub GetFLocksSelectionByFLockCompletedEventHandler(ByVal sender As Object, ByVal e As GetFLocksSelectionByFLockCompletedEventArgs)
    Public Delegate Sub GetFLocksSelectionByFLockListCompletedEventHandler(ByVal sender As Object, ByVal e As GetFLocksSelectionByFLockListCompletedEventArgs)
    Public Delegate Sub GetFLocksSelectionByRealEstateCompletedEventHandler(ByVal sender As Object, ByVal e As GetFLocksSelectionByRealEstateCompletedEventArgs)
    Public Delegate Sub GetFLocksSelectionCompletedEventHandler(ByVal sender As Object, ByVal e As GetFLocksSelectionCompletedEventArgs)
    Public Delegate Sub GetFloorPlanByLockGroupCompletedEventHandler(ByVal sender As Object, ByVal e As GetFloorPlanByLockGroupCompletedEventArgs)
    Public Delegate Sub GetFloorPlanByRealEstateCompletedEventHandler(ByVal sender As Object, ByVal e As GetFloorPlanByRealEstateCompletedEventArgs)
    Public Delegate Sub GetFloorPlanImageCompletedEventHandler(ByVal sender As Object, ByVal e As GetFloorPlanImageCompletedEventArgs)
    Public Delegate Sub GetFloorPlanLockPointerSizeCompletedEventHandler(ByVal sender As Object, ByVal e As GetFloorPlanLockPointerSizeCompletedEventArgs)
    Public Delegate Sub GetFNKeyAndBlackListFNKeyByPersonCompletedEventHandler(ByVal sender As Object, ByVal e As GetFNKeyAndBlackListFNKeyByPersonCompletedEventArgs)
    Public Delegate Sub GetFNKeyBasicDataByFLockCompletedEventHandler(ByVal sender As Object, ByVal e As GetFNKeyBasicDataByFLockCompletedEventArgs)
    Public Delegate Sub GetFNKeyByFNKeyCompletedEventHandler(ByVal sender As Object, ByVal e As GetFNKeyByFNKeyCompletedEventArgs)
    Public Delegate Sub GetFNKeyByRomIdCompletedEventHandler(ByVal sender As Object, ByVal e As GetFNKeyByRomIdCompletedEventArgs)
    Public Delegate Sub GetFNKeyBySecurityAccessCompletedEventHandler(ByVal sender As Object, ByVal e As GetFNKeyBySecurityAccessCompletedEventArgs)
    Public Delegate Sub GetFNKeyCanHandOverSelectionByLockGroupCompletedEventHandler(ByVal sender As Object, ByVal e As GetFNKeyCanHandOverSelectionByLockGroupCompletedEventArgs)
    Public Delegate Sub GetFNKeyCanLinkToPersonByLockGroupCompletedEventHandler(ByVal sender As Object, ByVal e As GetFNKeyCanLinkToPersonByLockGroupCompletedEventArgs)
    Public Delegate Sub GetFNKeyCanProgramCompletedEventHandler(ByVal sender As Object, ByVal e As GetFNKeyCanProgramCompletedEventArgs)
    Public Delegate Sub GetFNKeyCanReturnSelectionByLockGroupCompletedEventHandler(ByVal sender As Object, ByVal e As GetFNKeyCanReturnSelectionByLockGroupCompletedEventArgs)
    Public Delegate Sub GetFNKeyHistoryDataCompletedEventHandler(ByVal sender As Object, ByVal e As GetFNKeyHistoryDataCompletedEventArgs)
    ''' <summary>
    ''' The related UpdateFNKeyOnlineAccessCodeAndTypeCompletedEventHandler takes the base
    ''' AsyncCompletedEventArgs. This handler, by contrast, gets its own
    ''' GetFNKeyOnlineAccessCodeCompletedEventArgs.
    ''' </summary>
    Public Delegate Sub GetFNKeyOnlineAccessCodeCompletedEventHandler(ByVal sender As Object, ByVal e As GetFNKeyOnlineAccessCodeCompletedEventArgs)
    Public Delegate Sub GetFNKeyOutsideUserSpaceAccessCountCompletedEventHandler(ByVal sender As Object, ByVal e As GetFNKeyOutsideUserSpaceAccessCountCompletedEventArgs)
    Public Delegate Sub GetFNKeyPlannedDataByLockGroupCompletedEventHandler(ByVal sender As Object, ByVal e As GetFNKeyPlannedDataByLockGroupCompletedEventArgs)
    Public Delegate Sub GetFNKeySecurityAccessAttributeCompletedEventHandler(ByVal sender As Object, ByVal e As GetFNKeySecurityAccessAttributeCompletedEventArgs)
    Public Delegate Sub GetFNKeySelectionByRealEstateCompletedEventHandler(ByVal sender As Object, ByVal e As GetFNKeySelectionByRealEstateCompletedEventArgs)
    Public Delegate Sub GetFNKeySelectionCanEditSecurityAccessCompletedEventHandler(ByVal sender As Object, ByVal e As GetFNKeySelectionCanEditSecurityAccessCompletedEventArgs)
    Public Delegate Sub GetFNKeySelectionCanSetToBlackListCompletedEventHandler(ByVal sender As Object, ByVal e As GetFNKeySelectionCanSetToBlackListCompletedEventArgs)
    Public Delegate Sub GetFProgKeyAllDataByFProgKeyIDCompletedEventHandler(ByVal sender As Object, ByVal e As GetFProgKeyAllDataByFProgKeyIDCompletedEventArgs)
    Public Delegate Sub GetFProgKeyAndUserByLockGroupCompletedEventHandler(ByVal sender As Object, ByVal e As GetFProgKeyAndUserByLockGroupCompletedEventArgs)
    Public Delegate Sub GetFProgKeyByLockGroupAndKeyIdCompletedEventHandler(ByVal sender As Object, ByVal e As GetFProgKeyByLockGroupAndKeyIdCompletedEventArgs)
    Public Delegate Sub GetFProgKeyByLockGroupAndTypeCompletedEventHandler(ByVal sender As Object, ByVal e As GetFProgKeyByLockGroupAndTypeCompletedEventArgs)
    Public Delegate Sub GetFProgKeyByLockGroupCompletedEventHandler(ByVal sender As Object, ByVal e As GetFProgKeyByLockGroupCompletedEventArgs)
    Public Delegate Sub GetFProgKeyByLockGroupUserCompletedEventHandler(ByVal sender As Object, ByVal e As GetFProgKeyByLockGroupUserCompletedEventArgs)
    Public Delegate Sub GetFProgKeyCanAddFactorySettingsDataByLockGroupCompletedEventHandler(ByVal sender As Object, ByVal e As GetFProgKeyCanAddFactorySettingsDataByLockGroupCompletedEventArgs)
    Public Delegate Sub GetFProgKeyCanDeleteByLockGroupCompletedEventHandler(ByVal sender As Object, ByVal e As GetFProgKeyCanDeleteByLockGroupCompletedEventArgs)
    Public Delegate Sub GetFProgKeyDataByFProgKeyCompletedEventHandler(ByVal sender As Object, ByVal e As GetFProgKeyDataByFProgKeyCompletedEventArgs)
    ''' <summary>
    ''' A class that holds the raising object in a WithEvents field can attach a method to this
    ''' event with a Handles clause. Assigning a new object to that field detaches the method from
    ''' the old object and attaches it to the new one.
    ''' </summary>
    Public Delegate Sub GetJobsCompletedEventHandler(ByVal sender As Object, ByVal e As GetJobsCompletedEventArgs)
    Public Delegate Sub GetKeyErrorCodeCompletedEventHandler(ByVal sender As Object, ByVal e As GetKeyErrorCodeCompletedEventArgs)
    Public Delegate Sub GetKeyLimitDataByLockGroupCompletedEventHandler(ByVal sender As Object, ByVal e As GetKeyLimitDataByLockGroupCompletedEventArgs)
    Public Delegate Sub GetKeysAndAccessesByLockGroupCompletedEventHandler(ByVal sender As Object, ByVal e As GetKeysAndAccessesByLockGroupCompletedEventArgs)
    Public Delegate Sub GetKeyTimeLimitCompletedEventHandler(ByVal sender As Object, ByVal e As GetKeyTimeLimitCompletedEventArgs)
    Public Delegate Sub GetLatestLLocksByFLocksCompletedEventHandler(ByVal sender As Object, ByVal e As GetLatestLLocksByFLocksCompletedEventArgs)
    Public Delegate Sub GetLocationPictureListByFLoorPlanCompletedEventHandler(ByVal sender As Object, ByVal e As GetLocationPictureListByFLoorPlanCompletedEventArgs)
    Public Delegate Sub GetLockBasicDataHasNoFloorPlanByLockGroupCompletedEventHandler(ByVal sender As Object, ByVal e As GetLockBasicDataHasNoFloorPlanByLockGroupCompletedEventArgs)
    Public Delegate Sub GetLockGroupByFProgKeyRomIDCompletedEventHandler(ByVal sender As Object, ByVal e As GetLockGroupByFProgKeyRomIDCompletedEventArgs)
    Public Delegate Sub GetLockGroupByIDCompletedEventHandler(ByVal sender As Object, ByVal e As GetLockGroupByIDCompletedEventArgs)
    Public Delegate Sub GetLockGroupByUserCompletedEventHandler(ByVal sender As Object, ByVal e As GetLockGroupByUserCompletedEventArgs)
    Public Delegate Sub GetLockGroupsAndLimitsCompletedEventHandler(ByVal sender As Object, ByVal e As GetLockGroupsAndLimitsCompletedEventArgs)
    Public Delegate Sub GetLockLimitByLockGroupCompletedEventHandler(ByVal sender As Object, ByVal e As GetLockLimitByLockGroupCompletedEventArgs)
    Public Delegate Sub GetLockLimitDataByLockGroupCompletedEventHandler(ByVal sender As Object, ByVal e As GetLockLimitDataByLockGroupCompletedEventArgs)
    Public Delegate Sub GetLocksAndAccessesByLockGroupCompletedEventHandler(ByVal sender As Object, ByVal e As GetLocksAndAccessesByLockGroupCompletedEventArgs)
    Public Delegate Sub GetLocksAndKeysByLockGroupCompletedEventHandler(ByVal sender As Object, ByVal e As GetLocksAndKeysByLockGroupCompletedEventArgs)
    Public Delegate Sub GetLocksAndPersonsByLockGroupCompletedEventHandler(ByVal sender As Object, ByVal e As GetLocksAndPersonsByLockGroupCompletedEventArgs)
    Public Delegate Sub GetLocksWithCancellableRemoveJobsCompletedEventHandler(ByVal sender As Object, ByVal e As GetLocksWithCancellableRemoveJobsCompletedEventArgs)
    Public Delegate Sub GetLockTimeLimitCompletedEventHandler(ByVal sender As Object, ByVal e As GetLockTimeLimitCompletedEventArgs)
    ''' <summary>
    ''' The paired SetLogDeleteCustomValue handler gets only the base AsyncCompletedEventArgs. This
    ''' read handler gets its own args type.
    ''' </summary>
    Public Delegate Sub GetLogDeleteCustomValueCompletedEventHandler(ByVal sender As Object, ByVal e As GetLogDeleteCustomValueCompletedEventArgs)
    Public Delegate Sub GetLoggedUserPersonDataCompletedEventHandler(ByVal sender As Object, ByVal e As GetLoggedUserPersonDataCompletedEventArgs)
    Public Delegate Sub GetObsoleteProgrammingPacketsBySourceCompletedEventHandler(ByVal sender As Object, ByVal e As GetObsoleteProgrammingPacketsBySourceCompletedEventArgs)
    Public Delegate Sub GetOnlineBasicListByNotFloorPlanCompletedEventHandler(ByVal sender As Object, ByVal e As GetOnlineBasicListByNotFloorPlanCompletedEventArgs)
    Public Delegate Sub GetOnlineBasicListBySpaceCompletedEventHandler(ByVal sender As Object, ByVal e As GetOnlineBasicListBySpaceCompletedEventArgs)
    Public Delegate Sub GetOnlineBoardAndUserByLockGroupAndTypeCompletedEventHandler(ByVal sender As Object, ByVal e As GetOnlineBoardAndUserByLockGroupAndTypeCompletedEventArgs)
    Public Delegate Sub GetOnlineBoardAndUserByLockGroupAndTypesCompletedEventHandler(ByVal sender As Object, ByVal e As GetOnlineBoardAndUserByLockGroupAndTypesCompletedEventArgs)
    Public Delegate Sub GetOnlineBoardAndUserByLockGroupCompletedEventHandler(ByVal sender As Object, ByVal e As GetOnlineBoardAndUserByLockGroupCompletedEventArgs)
    Public Delegate Sub GetOnlineBoardSettingsDataCompletedEventHandler(ByVal sender As Object, ByVal e As GetOnlineBoardSettingsDataCompletedEventArgs)
    Public Delegate Sub GetOnlineConnectionDataByGuidCompletedEventHandler(ByVal sender As Object, ByVal e As GetOnlineConnectionDataByGuidCompletedEventArgs)
    Public Delegate Sub GetOnlineConnectionNotConnectedLocksByFLockIDsCompletedEventHandler(ByVal sender As Object, ByVal e As GetOnlineConnectionNotConnectedLocksByFLockIDsCompletedEventArgs)
    Public Delegate Sub GetOnlineLockUserIDListByLockGroupCompletedEventHandler(ByVal sender As Object, ByVal e As GetOnlineLockUserIDListByLockGroupCompletedEventArgs)
    Public Delegate Sub GetOnlineProgramStationsForUserCompletedEventHandler(ByVal sender As Object, ByVal e As GetOnlineProgramStationsForUserCompletedEventArgs)
    Public Delegate Sub GetOnlineSecurityAccessGroupAccessCodeCompletedEventHandler(ByVal sender As Object, ByVal e As GetOnlineSecurityAccessGroupAccessCodeCompletedEventArgs)
    Public Delegate Sub GetOnlineSecurityAccessGroupsByCalendarDataCompletedEventHandler(ByVal sender As Object, ByVal e As GetOnlineSecurityAccessGroupsByCalendarDataCompletedEventArgs)
    Public Delegate Sub GetOnlineSecurityAccessGroupsByLockGroupCompletedEventHandler(ByVal sender As Object, ByVal e As GetOnlineSecurityAccessGroupsByLockGroupCompletedEventArgs)
    Public Delegate Sub GetOnlineTokenRequestTypeCompletedEventHandler(ByVal sender As Object, ByVal e As GetOnlineTokenRequestTypeCompletedEventArgs)
    Public Delegate Sub GetOrderedLockDataByLockGroupCompletedEventHandler(ByVal sender As Object, ByVal e As GetOrderedLockDataByLockGroupCompletedEventArgs)
    Public Delegate Sub GetOrderedLockDataByLocksCompletedEventHandler(ByVal sender As Object, ByVal e As GetOrderedLockDataByLocksCompletedEventArgs)
    Public Delegate Sub GetPacketHeaderDataByCanSetProgramStationCompletedEventHandler(ByVal sender As Object, ByVal e As GetPacketHeaderDataByCanSetProgramStationCompletedEventArgs)
    Public Delegate Sub GetPacketHeaderDataByCanSetProgramStationV2CompletedEventHandler(ByVal sender As Object, ByVal e As GetPacketHeaderDataByCanSetProgramStationV2CompletedEventArgs)
    Public Delegate Sub GetPacketHeaderDataByProgramStationCompletedEventHandler(ByVal sender As Object, ByVal e As GetPacketHeaderDataByProgramStationCompletedEventArgs)
    ''' <summary>
    ''' UpdatePersonAlertOptionsCompletedEventHandler, the related write, takes the base
    ''' AsyncCompletedEventArgs. This read takes its own args type.
    ''' </summary>
    Public Delegate Sub GetPersonAlertOptionsCompletedEventHandler(ByVal sender As Object, ByVal e As GetPersonAlertOptionsCompletedEventArgs)
    Public Delegate Sub GetPersonBasicDataByCustomerAndIsUserCompletedEventHandler(ByVal sender As Object, ByVal e As GetPersonBasicDataByCustomerAndIsUserCompletedEventArgs)
    Public Delegate Sub GetPersonBasicDataByCustomerCompletedEventHandler(ByVal sender As Object, ByVal e As GetPersonBasicDataByCustomerCompletedEventArgs)
    Public Delegate Sub GetPersonBasicDataByFLockCompletedEventHandler(ByVal sender As Object, ByVal e As GetPersonBasicDataByFLockCompletedEventArgs)
    Public Delegate Sub GetPersonBasicDataByFNKeyCompletedEventHandler(ByVal sender As Object, ByVal e As GetPersonBasicDataByFNKeyCompletedEventArgs)
    Public Delegate Sub GetPersonBasicDataByRoleListCompletedEventHandler(ByVal sender As Object, ByVal e As GetPersonBasicDataByRoleListCompletedEventArgs)
    Public Delegate Sub GetPersonBasicDataBySpaceLinkCompletedEventHandler(ByVal sender As Object, ByVal e As GetPersonBasicDataBySpaceLinkCompletedEventArgs)
    Public Delegate Sub GetPersonCompletedEventHandler(ByVal sender As Object, ByVal e As GetPersonCompletedEventArgs)
    Public Delegate Sub GetPersonNortecActivationCodeCompletedEventHandler(ByVal sender As Object, ByVal e As GetPersonNortecActivationCodeCompletedEventArgs)
    Public Delegate Sub GetPersonRoleSecurityAccessAttributeByRoleDTCompletedEventHandler(ByVal sender As Object, ByVal e As GetPersonRoleSecurityAccessAttributeByRoleDTCompletedEventArgs)
    Public Delegate Sub GetPersonRoleSecurityAccessAttributeCompletedEventHandler(ByVal sender As Object, ByVal e As GetPersonRoleSecurityAccessAttributeCompletedEventArgs)
    Public Delegate Sub GetPersonSecurityAccessAttributeCompletedEventHandler(ByVal sender As Object, ByVal e As GetPersonSecurityAccessAttributeCompletedEventArgs)
    Public Delegate Sub GetPersonWithSecurityAccessListByPersonIdsCompletedEventHandler(ByVal sender As Object, ByVal e As GetPersonWithSecurityAccessListByPersonIdsCompletedEventArgs)
    Public Delegate Sub GetPlannedLockDataByLockGroupCompletedEventHandler(ByVal sender As Object, ByVal e As GetPlannedLockDataByLockGroupCompletedEventArgs)
    Public Delegate Sub GetProgramStartHTMLFileIFCompletedEventHandler(ByVal sender As Object, ByVal e As GetProgramStartHTMLFileIFCompletedEventArgs)
    Public Delegate Sub GetRdlCompletedEventHandler(ByVal sender As Object, ByVal e As GetRdlCompletedEventArgs)
    Public Delegate Sub GetRealEstateDataCompletedEventHandler(ByVal sender As Object, ByVal e As GetRealEstateDataCompletedEventArgs)
    Public Delegate Sub GetRemoteStationsForUserCompletedEventHandler(ByVal sender As Object, ByVal e As GetRemoteStationsForUserCompletedEventArgs)
    Public Delegate Sub GetReportCompletedEventHandler(ByVal sender As Object, ByVal e As GetReportCompletedEventArgs)
    Public Delegate Sub GetReportDefaultTextCompletedEventHandler(ByVal sender As Object, ByVal e As GetReportDefaultTextCompletedEventArgs)
    Public Delegate Sub GetReportTextByLockGroupCompletedEventHandler(ByVal sender As Object, ByVal e As GetReportTextByLockGroupCompletedEventArgs)
    Public Delegate Sub GetRequiredAdapterVersionCompletedEventHandler(ByVal sender As Object, ByVal e As GetRequiredAdapterVersionCompletedEventArgs)
    Public Delegate Sub GetSBEventLogSelectionDataCompletedEventHandler(ByVal sender As Object, ByVal e As GetSBEventLogSelectionDataCompletedEventArgs)
    Public Delegate Sub GetSecurityAccessAttributeByCanSetToBlackListCompletedEventHandler(ByVal sender As Object, ByVal e As GetSecurityAccessAttributeByCanSetToBlackListCompletedEventArgs)
    Public Delegate Sub GetSecurityAccessAttributeByKeysAndAttributesCompletedEventHandler(ByVal sender As Object, ByVal e As GetSecurityAccessAttributeByKeysAndAttributesCompletedEventArgs)
    Public Delegate Sub GetSecurityAccessAttributeByLocksAndAttributesCompletedEventHandler(ByVal sender As Object, ByVal e As GetSecurityAccessAttributeByLocksAndAttributesCompletedEventArgs)
    Public Delegate Sub GetSecurityAccessAttributeBySpaceCompletedEventHandler(ByVal sender As Object, ByVal e As GetSecurityAccessAttributeBySpaceCompletedEventArgs)
    Public Delegate Sub GetSecurityAccessAttributeCompletedEventHandler(ByVal sender As Object, ByVal e As GetSecurityAccessAttributeCompletedEventArgs)
    Public Delegate Sub GetSecurityAccessAttributeSelectionByLockGroupCompletedEventHandler(ByVal sender As Object, ByVal e As GetSecurityAccessAttributeSelectionByLockGroupCompletedEventArgs)
    Public Delegate Sub GetSecurityAccessByLockGroupAndTypeCompletedEventHandler(ByVal sender As Object, ByVal e As GetSecurityAccessByLockGroupAndTypeCompletedEventArgs)
    Public Delegate Sub GetSecurityAccessCompletedEventHandler(ByVal sender As Object, ByVal e As GetSecurityAccessCompletedEventArgs)
    Public Delegate Sub GetSecurityAccessesByRoleCompletedEventHandler(ByVal sender As Object, ByVal e As GetSecurityAccessesByRoleCompletedEventArgs)
    Public Delegate Sub GetSecurityAccessesLocksCompletedEventHandler(ByVal sender As Object, ByVal e As GetSecurityAccessesLocksCompletedEventArgs)
    Public Delegate Sub GetSecurityAccessListByLockGroupCompletedEventHandler(ByVal sender As Object, ByVal e As GetSecurityAccessListByLockGroupCompletedEventArgs)
    Public Delegate Sub GetSecurityAccessVersionRenewDataCompletedEventHandler(ByVal sender As Object, ByVal e As GetSecurityAccessVersionRenewDataCompletedEventArgs)
    Public Delegate Sub GetSecurityRoleByLockGroupCompletedEventHandler(ByVal sender As Object, ByVal e As GetSecurityRoleByLockGroupCompletedEventArgs)
    Public Delegate Sub GetSecurityRoleByPersonListCompletedEventHandler(ByVal sender As Object, ByVal e As GetSecurityRoleByPersonListCompletedEventArgs)
    Public Delegate Sub GetSpaceByCustomerCompletedEventHandler(ByVal sender As Object, ByVal e As GetSpaceByCustomerCompletedEventArgs)
    Public Delegate Sub GetSpaceCountByLockGroupCompletedEventHandler(ByVal sender As Object, ByVal e As GetSpaceCountByLockGroupCompletedEventArgs)
    Public Delegate Sub GetSpaceDataByLockGroupUserCompletedEventHandler(ByVal sender As Object, ByVal e As GetSpaceDataByLockGroupUserCompletedEventArgs)
    Public Delegate Sub GetStartPageDataByLockGroupAndUserCompletedEventHandler(ByVal sender As Object, ByVal e As GetStartPageDataByLockGroupAndUserCompletedEventArgs)
    Public Delegate Sub GetSystemTimeZonesCompletedEventHandler(ByVal sender As Object, ByVal e As GetSystemTimeZonesCompletedEventArgs)
    Public Delegate Sub GetTimeLimitLockCountCompletedEventHandler(ByVal sender As Object, ByVal e As GetTimeLimitLockCountCompletedEventArgs)
    Public Delegate Sub GetUserListByCustomerCompletedEventHandler(ByVal sender As Object, ByVal e As GetUserListByCustomerCompletedEventArgs)
    Public Delegate Sub GetUserListByLockGroupAndUserTypeCompletedEventHandler(ByVal sender As Object, ByVal e As GetUserListByLockGroupAndUserTypeCompletedEventArgs)
    Public Delegate Sub GetUserListByLockGroupCompletedEventHandler(ByVal sender As Object, ByVal e As GetUserListByLockGroupCompletedEventArgs)
    Public Delegate Sub GetUserRightsCompletedEventHandler(ByVal sender As Object, ByVal e As GetUserRightsCompletedEventArgs)
    Public Delegate Sub GetUTCTimeAndDaylightDatesCompletedEventHandler(ByVal sender As Object, ByVal e As GetUTCTimeAndDaylightDatesCompletedEventArgs)
    Public Delegate Sub GetZalrorioUserByLockGroupAndZalrorioUserIDCompletedEventHandler(ByVal sender As Object, ByVal e As GetZalrorioUserByLockGroupAndZalrorioUserIDCompletedEventArgs)
    ''' <summary>
    ''' The two Zalrorio user group writes at the end of the list, ZalrorioUserGroupDelete and
    ''' ZalrorioUserGroupInsertUpdate, report through the base AsyncCompletedEventArgs. This list
    ''' read has its own args type.
    ''' </summary>
    Public Delegate Sub GetZalrorioUserGroupListCompletedEventHandler(ByVal sender As Object, ByVal e As GetZalrorioUserGroupListCompletedEventArgs)
    Public Delegate Sub HandOverKeyCompletedEventHandler(ByVal sender As Object, ByVal e As HandOverKeyCompletedEventArgs)
    ''' <summary>
    ''' HasStoredUserRDO's handler receives its own args type. InsertUserRDO's handler receives only
    ''' the base AsyncCompletedEventArgs.
    ''' </summary>
    Public Delegate Sub HasStoredUserRDOCompletedEventHandler(ByVal sender As Object, ByVal e As HasStoredUserRDOCompletedEventArgs)
    Public Delegate Sub HasUserIDCompletedEventHandler(ByVal sender As Object, ByVal e As HasUserIDCompletedEventArgs)
    Public Delegate Sub HelloWCompletedEventHandler(ByVal sender As Object, ByVal e As HelloWCompletedEventArgs)
    ''' <summary>
    ''' Among the Insert delegates, from InsertNewFProgKey through InsertUserRDO, only InsertUserRDO
    ''' takes the base AsyncCompletedEventArgs. All the others take their own args types.
    ''' </summary>
    Public Delegate Sub InsertNewFProgKeyCompletedEventHandler(ByVal sender As Object, ByVal e As InsertNewFProgKeyCompletedEventArgs)
    Public Delegate Sub InsertNewLockCompletedEventHandler(ByVal sender As Object, ByVal e As InsertNewLockCompletedEventArgs)
    Public Delegate Sub InsertNewLockExtCompletedEventHandler(ByVal sender As Object, ByVal e As InsertNewLockExtCompletedEventArgs)
    Public Delegate Sub InsertNewNKeyExtCompletedEventHandler(ByVal sender As Object, ByVal e As InsertNewNKeyExtCompletedEventArgs)
    Public Delegate Sub InsertNewNKeyForLockCompletedEventHandler(ByVal sender As Object, ByVal e As InsertNewNKeyForLockCompletedEventArgs)
    Public Delegate Sub InsertOnlineSecurityAccessGroupsCompletedEventHandler(ByVal sender As Object, ByVal e As InsertOnlineSecurityAccessGroupsCompletedEventArgs)
    Public Delegate Sub InsertPersonExtCompletedEventHandler(ByVal sender As Object, ByVal e As InsertPersonExtCompletedEventArgs)
    Public Delegate Sub InsertSecurityAccessCompletedEventHandler(ByVal sender As Object, ByVal e As InsertSecurityAccessCompletedEventArgs)
    Public Delegate Sub InsertSecurityRoleExtCompletedEventHandler(ByVal sender As Object, ByVal e As InsertSecurityRoleExtCompletedEventArgs)
    Public Delegate Sub InsertSpaceCompletedEventHandler(ByVal sender As Object, ByVal e As InsertSpaceCompletedEventArgs)
    Public Delegate Sub InsertToBlackListCompletedEventHandler(ByVal sender As Object, ByVal e As InsertToBlackListCompletedEventArgs)
    Public Delegate Sub InsertUpdateFloorPlanCompletedEventHandler(ByVal sender As Object, ByVal e As InsertUpdateFloorPlanCompletedEventArgs)
    Public Delegate Sub InsertUserCompletedEventHandler(ByVal sender As Object, ByVal e As InsertUserCompletedEventArgs)
    ''' <summary>
    ''' Success shows here only as Error being Nothing and Cancelled being False. The event args
    ''' carry no call-specific type for this insert.
    ''' </summary>
    Public Delegate Sub InsertUserRDOCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    ''' <summary>
    ''' All six Is delegates, from IsFlocksConnectedToOnlineFProgKey through
    ''' IsUniqueCodeGroupPINCode, take their own args types.
    ''' </summary>
    Public Delegate Sub IsFlocksConnectedToOnlineFProgKeyCompletedEventHandler(ByVal sender As Object, ByVal e As IsFlocksConnectedToOnlineFProgKeyCompletedEventArgs)
    Public Delegate Sub IsLockGroupFProgKeyCompletedEventHandler(ByVal sender As Object, ByVal e As IsLockGroupFProgKeyCompletedEventArgs)
    Public Delegate Sub IsNewKeyCompletedEventHandler(ByVal sender As Object, ByVal e As IsNewKeyCompletedEventArgs)
    Public Delegate Sub IsOnlineUserCompletedEventHandler(ByVal sender As Object, ByVal e As IsOnlineUserCompletedEventArgs)
    Public Delegate Sub IsSessionValidCompletedEventHandler(ByVal sender As Object, ByVal e As IsSessionValidCompletedEventArgs)
    Public Delegate Sub IsUniqueCodeGroupPINCodeCompletedEventHandler(ByVal sender As Object, ByVal e As IsUniqueCodeGroupPINCodeCompletedEventArgs)
    Public Delegate Sub JobsProgrammedCompletedEventHandler(ByVal sender As Object, ByVal e As JobsProgrammedCompletedEventArgs)
    Public Delegate Sub KeysHasSelectedTooManyAccessesCompletedEventHandler(ByVal sender As Object, ByVal e As KeysHasSelectedTooManyAccessesCompletedEventArgs)
    Public Delegate Sub KillSessionCompletedEventHandler(ByVal sender As Object, ByVal e As KillSessionCompletedEventArgs)
    Public Delegate Sub LockGroupHasMastersCompletedEventHandler(ByVal sender As Object, ByVal e As LockGroupHasMastersCompletedEventArgs)
    Public Delegate Sub LocksHasSelectedTooManyAccessesCompletedEventHandler(ByVal sender As Object, ByVal e As LocksHasSelectedTooManyAccessesCompletedEventArgs)
    Public Delegate Sub MakeCopyFromLocksCompletedEventHandler(ByVal sender As Object, ByVal e As MakeCopyFromLocksCompletedEventArgs)
    Public Delegate Sub MakeKeyClearingPacketCompletedEventHandler(ByVal sender As Object, ByVal e As MakeKeyClearingPacketCompletedEventArgs)
    Public Delegate Sub MakeLockSocketRequestCompletedEventHandler(ByVal sender As Object, ByVal e As MakeLockSocketRequestCompletedEventArgs)
    Public Delegate Sub MakeOnlineTokenSocketRequestCompletedEventHandler(ByVal sender As Object, ByVal e As MakeOnlineTokenSocketRequestCompletedEventArgs)
    Public Delegate Sub ManageAckPacketCompletedEventHandler(ByVal sender As Object, ByVal e As ManageAckPacketCompletedEventArgs)
    Public Delegate Sub ManageKeyAckPacketCompletedEventHandler(ByVal sender As Object, ByVal e As ManageKeyAckPacketCompletedEventArgs)
    Public Delegate Sub ManageLockLogPacketCompletedEventHandler(ByVal sender As Object, ByVal e As ManageLockLogPacketCompletedEventArgs)
    ''' <summary>
    ''' Delegate instances are immutable: AddHandler and RemoveHandler each build a new combined
    ''' delegate. A reference to the handler list taken before such a change keeps the old list when
    ''' invoked.
    ''' </summary>
    Public Delegate Sub OrderKeyWithPacketCompletedEventHandler(ByVal sender As Object, ByVal e As OrderKeyWithPacketCompletedEventArgs)
    Public Delegate Sub OrderLockCompletedEventHandler(ByVal sender As Object, ByVal e As OrderLockCompletedEventArgs)
    ''' <summary>
    ''' A raiser that must reach every handler even when one throws can walk GetInvocationList. It
    ''' then calls each delegate inside its own Try, instead of invoking the combined delegate once.
    ''' </summary>
    Public Delegate Sub PollAckPacketsCompletedEventHandler(ByVal sender As Object, ByVal e As PollAckPacketsCompletedEventArgs)
    Public Delegate Sub RemoveKeySecurityAccessesCompletedEventHandler(ByVal sender As Object, ByVal e As RemoveKeySecurityAccessesCompletedEventArgs)
    Public Delegate Sub RemoveLocationPicturePointCompletedEventHandler(ByVal sender As Object, ByVal e As RemoveLocationPicturePointCompletedEventArgs)
    Public Delegate Sub RemoveLockSecurityAccessesCompletedEventHandler(ByVal sender As Object, ByVal e As RemoveLockSecurityAccessesCompletedEventArgs)
    Public Delegate Sub ReplaceKeyCompletedEventHandler(ByVal sender As Object, ByVal e As ReplaceKeyCompletedEventArgs)
    ''' <summary>
    ''' UserState returns whatever object was passed when the call was started. This lets one
    ''' handler of this type tell several concurrent calls apart, since the base args carry nothing
    ''' else to identify the call.
    ''' </summary>
    Public Delegate Sub ReTransferAllNortecKeysCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    Public Delegate Sub ReturnKeyCompletedEventHandler(ByVal sender As Object, ByVal e As ReturnKeyCompletedEventArgs)
    ''' <summary>
    ''' Each of the Save delegates, from SaveAckPacket through SaveSpaceList, takes its own args
    ''' type.
    ''' </summary>
    Public Delegate Sub SaveAckPacketCompletedEventHandler(ByVal sender As Object, ByVal e As SaveAckPacketCompletedEventArgs)
    Public Delegate Sub SaveCustomerPersonListCompletedEventHandler(ByVal sender As Object, ByVal e As SaveCustomerPersonListCompletedEventArgs)
    Public Delegate Sub SaveCustomerUserListCompletedEventHandler(ByVal sender As Object, ByVal e As SaveCustomerUserListCompletedEventArgs)
    ''' <summary>
    ''' An event of this delegate type may also be declared as a Custom Event, with its own
    ''' AddHandler, RemoveHandler and RaiseEvent blocks. The delegate then fixes only the handler
    ''' signature, and the event source decides how handlers are stored and called.
    ''' </summary>
    Public Delegate Sub SaveFLockSelectionCompletedEventHandler(ByVal sender As Object, ByVal e As SaveFLockSelectionCompletedEventArgs)
    Public Delegate Sub SaveFNKeySelectionCompletedEventHandler(ByVal sender As Object, ByVal e As SaveFNKeySelectionCompletedEventArgs)
    Public Delegate Sub SaveFProgKeyListCompletedEventHandler(ByVal sender As Object, ByVal e As SaveFProgKeyListCompletedEventArgs)
    Public Delegate Sub SaveFrontPageImageCompletedEventHandler(ByVal sender As Object, ByVal e As SaveFrontPageImageCompletedEventArgs)
    Public Delegate Sub SaveKeyProgrammingPacketCompletedEventHandler(ByVal sender As Object, ByVal e As SaveKeyProgrammingPacketCompletedEventArgs)
    Public Delegate Sub SaveLocationPicutrePointCompletedEventHandler(ByVal sender As Object, ByVal e As SaveLocationPicutrePointCompletedEventArgs)
    Public Delegate Sub SaveLockProgrammingPacketCompletedEventHandler(ByVal sender As Object, ByVal e As SaveLockProgrammingPacketCompletedEventArgs)
    Public Delegate Sub SaveOnlineSecurityAccessGroupListCompletedEventHandler(ByVal sender As Object, ByVal e As SaveOnlineSecurityAccessGroupListCompletedEventArgs)
    ''' <summary>
    ''' A Shared method bound with AddressOf has no target object. Attaching it keeps no listener
    ''' instance alive, unlike an instance method.
    ''' </summary>
    Public Delegate Sub SavePersonRoleListCompletedEventHandler(ByVal sender As Object, ByVal e As SavePersonRoleListCompletedEventArgs)
    Public Delegate Sub SaveProgramStationChangesCompletedEventHandler(ByVal sender As Object, ByVal e As SaveProgramStationChangesCompletedEventArgs)
    Public Delegate Sub SaveRdlCompletedEventHandler(ByVal sender As Object, ByVal e As SaveRdlCompletedEventArgs)
    Public Delegate Sub SaveRealEstateTreeCompletedEventHandler(ByVal sender As Object, ByVal e As SaveRealEstateTreeCompletedEventArgs)
    Public Delegate Sub SaveReportTextChagesCompletedEventHandler(ByVal sender As Object, ByVal e As SaveReportTextChagesCompletedEventArgs)
    Public Delegate Sub SaveSecurityAccessListCompletedEventHandler(ByVal sender As Object, ByVal e As SaveSecurityAccessListCompletedEventArgs)
    Public Delegate Sub SaveSpaceListCompletedEventHandler(ByVal sender As Object, ByVal e As SaveSpaceListCompletedEventArgs)
    ''' <summary>
    ''' SetCustomValue's handler gets only the base AsyncCompletedEventArgs. The matching
    ''' GetCustomValue handler gets its own args type, so of the two only the read's handler
    ''' receives a type specific to its call.
    ''' </summary>
    Public Delegate Sub SetCustomValueCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    ''' <summary>
    ''' Of the eight Set delegates, SetCustomValue, SetLogDeleteCustomValue and
    ''' SetSecurityAccessAsDefault take the base AsyncCompletedEventArgs. This one and the remaining
    ''' four take their own args types.
    ''' </summary>
    Public Delegate Sub SetFloorPlanLockPointerSizeCompletedEventHandler(ByVal sender As Object, ByVal e As SetFloorPlanLockPointerSizeCompletedEventArgs)
    Public Delegate Sub SetKeyTransferredToProgrammingKeyIFCompletedEventHandler(ByVal sender As Object, ByVal e As SetKeyTransferredToProgrammingKeyIFCompletedEventArgs)
    Public Delegate Sub SetLocksStatesToTransferredToProgrammingKeyIFCompletedEventHandler(ByVal sender As Object, ByVal e As SetLocksStatesToTransferredToProgrammingKeyIFCompletedEventArgs)
    Public Delegate Sub SetLockToClearingCompletedEventHandler(ByVal sender As Object, ByVal e As SetLockToClearingCompletedEventArgs)
    ''' <summary>
    ''' This write handler gets only the base AsyncCompletedEventArgs.
    ''' GetLogDeleteCustomValueCompletedEventHandler has its own args type.
    ''' </summary>
    Public Delegate Sub SetLogDeleteCustomValueCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    ''' <summary>
    ''' SetSecurityAccessAsDefault reports through the base AsyncCompletedEventArgs alone.
    ''' CanSecurityAccessBeDefaultCompletedEventHandler, by contrast, passes its own args type.
    ''' </summary>
    Public Delegate Sub SetSecurityAccessAsDefaultCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    Public Delegate Sub SetUserRights_CYCompletedEventHandler(ByVal sender As Object, ByVal e As SetUserRights_CYCompletedEventArgs)
    Public Delegate Sub SpaceUsageCompletedEventHandler(ByVal sender As Object, ByVal e As SpaceUsageCompletedEventArgs)
    ''' <summary>
    ''' This delegate and TakeJobsCompletedEventHandler below have different args types. A method
    ''' written for one binds to the other only if its e parameter is declared wide enough for both.
    ''' </summary>
    Public Delegate Sub TakeJobsByOriginalFLockIDListCompletedEventHandler(ByVal sender As Object, ByVal e As TakeJobsByOriginalFLockIDListCompletedEventArgs)
    Public Delegate Sub TakeJobsCompletedEventHandler(ByVal sender As Object, ByVal e As TakeJobsCompletedEventArgs)
    Public Delegate Sub TakeKeyJobCompletedEventHandler(ByVal sender As Object, ByVal e As TakeKeyJobCompletedEventArgs)
    ''' <summary>
    ''' Of the Update delegates, from UpdateAdapterVersion through UpdateUserSpaceLinks, three take
    ''' the base AsyncCompletedEventArgs: UpdateFactorySettingsPacket,
    ''' UpdateFNKeyOnlineAccessCodeAndType and UpdatePersonAlertOptions. The rest each take their
    ''' own args type.
    ''' </summary>
    Public Delegate Sub UpdateAdapterVersionCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateAdapterVersionCompletedEventArgs)
    Public Delegate Sub UpdateDefaultProgramStationFProgKeyIDsCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateDefaultProgramStationFProgKeyIDsCompletedEventArgs)
    ''' <summary>
    ''' UpdateFactorySettingsPacket reports through the base args only.
    ''' GetFactorySettingsPacketCompletedEventHandler carries its own args type.
    ''' </summary>
    Public Delegate Sub UpdateFactorySettingsPacketCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    Public Delegate Sub UpdateFlockDataCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateFlockDataCompletedEventArgs)
    Public Delegate Sub UpdateFLockRealEstateCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateFLockRealEstateCompletedEventArgs)
    Public Delegate Sub UpdateFLockSpaceCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateFLockSpaceCompletedEventArgs)
    ''' <summary>
    ''' UpdateFNKeyOnlineAccessCodeAndType gets only the base args.
    ''' GetFNKeyOnlineAccessCodeCompletedEventHandler has its own args type.
    ''' </summary>
    Public Delegate Sub UpdateFNKeyOnlineAccessCodeAndTypeCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    Public Delegate Sub UpdateFNKeyPersonCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateFNKeyPersonCompletedEventArgs)
    Public Delegate Sub UpdateFNKeyRealEstateCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateFNKeyRealEstateCompletedEventArgs)
    Public Delegate Sub UpdateFNKeySecurityAccessesCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateFNKeySecurityAccessesCompletedEventArgs)
    Public Delegate Sub UpdateFProgKeyRealEstateCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateFProgKeyRealEstateCompletedEventArgs)
    Public Delegate Sub UpdateFProgKeySpaceCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateFProgKeySpaceCompletedEventArgs)
    Public Delegate Sub UpdateFProgKeyTypeCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateFProgKeyTypeCompletedEventArgs)
    Public Delegate Sub UpdateKeyAfterProgrammingCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateKeyAfterProgrammingCompletedEventArgs)
    Public Delegate Sub UpdateKeyToSecurityAccessCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateKeyToSecurityAccessCompletedEventArgs)
    Public Delegate Sub UpdateLocationPictureRealEstateCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateLocationPictureRealEstateCompletedEventArgs)
    Public Delegate Sub UpdateLocationPictureSpaceCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateLocationPictureSpaceCompletedEventArgs)
    Public Delegate Sub UpdateLockAckPacketHandleNrCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateLockAckPacketHandleNrCompletedEventArgs)
    Public Delegate Sub UpdateLockGroupCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateLockGroupCompletedEventArgs)
    Public Delegate Sub UpdateLockRelayDataCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateLockRelayDataCompletedEventArgs)
    Public Delegate Sub UpdateLockSecurityAccessesCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateLockSecurityAccessesCompletedEventArgs)
    Public Delegate Sub UpdateLockToSecurityAccessCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateLockToSecurityAccessCompletedEventArgs)
    Public Delegate Sub UpdateOnlineConnectionDataCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateOnlineConnectionDataCompletedEventArgs)
    Public Delegate Sub UpdateOnlineLicenseModeCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateOnlineLicenseModeCompletedEventArgs)
    ''' <summary>
    ''' Only Error, Cancelled and UserState reach this handler.
    ''' GetPersonAlertOptionsCompletedEventHandler, the matching read, receives its own args type.
    ''' </summary>
    Public Delegate Sub UpdatePersonAlertOptionsCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    Public Delegate Sub UpdatePersonSecurityRoleByRoleCompletedEventHandler(ByVal sender As Object, ByVal e As UpdatePersonSecurityRoleByRoleCompletedEventArgs)
    Public Delegate Sub UpdatePersonSecurityRoleCompletedEventHandler(ByVal sender As Object, ByVal e As UpdatePersonSecurityRoleCompletedEventArgs)
    Public Delegate Sub UpdateSecurityAccessesSpaceCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateSecurityAccessesSpaceCompletedEventArgs)
    Public Delegate Sub UpdateSecurityAccessModeCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateSecurityAccessModeCompletedEventArgs)
    Public Delegate Sub UpdateSecurityAccessRealEstateCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateSecurityAccessRealEstateCompletedEventArgs)
    Public Delegate Sub UpdateSecurityAccessVersionRenewDataCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateSecurityAccessVersionRenewDataCompletedEventArgs)
    Public Delegate Sub UpdateSecurityRoleAccessesCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateSecurityRoleAccessesCompletedEventArgs)
    Public Delegate Sub UpdateSpaceUserLinksCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateSpaceUserLinksCompletedEventArgs)
    Public Delegate Sub UpdateUserRightsCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateUserRightsCompletedEventArgs)
    Public Delegate Sub UpdateUserSpaceLinksCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateUserSpaceLinksCompletedEventArgs)
    ''' <summary>
    ''' This delegate and the next share the signature (Object, AsyncCompletedEventArgs) with the
    ''' other ten base-args delegates in this file. One method with that signature can therefore be
    ''' bound to all twelve, though each delegate type stays distinct.
    ''' </summary>
    Public Delegate Sub ZalrorioUserGroupDeleteCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    ''' <summary>
    ''' As with the group delete above, a handler here learns only whether the call failed or was
    ''' cancelled, and which UserState started it.
    ''' </summary>
    Public Delegate Sub ZalrorioUserGroupInsertUpdateCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

    ''' <summary>
    ''' SerializableAttribute marks the class for runtime serializers, while XmlTypeAttribute sets
    ''' the XML namespace that XmlSerializer pairs with the class name when writing or reading the
    ''' type. XmlSerializer itself needs only a public parameterless constructor, which this class
    ''' has implicitly because it declares none.
    ''' </summary>
    <System.SerializableAttribute(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class AutomaticAlertInfo
    End Class

    ''' <summary>
    ''' With no public fields or properties, XmlSerializer writes an instance as an element with no
    ''' content and maps nothing from child elements when reading. By default, unknown child
    ''' elements are skipped and only reported through the serializer's UnknownElement event.
    ''' </summary>
    <System.SerializableAttribute(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class CreateSessionResult
    End Class

    ''' <summary>
    ''' Declaring any constructor with parameters here removes the implicit parameterless one, and
    ''' XmlSerializer could then no longer create the type. Keep a public parameterless constructor
    ''' beside any new one.
    ''' </summary>
    <System.SerializableAttribute(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class SignalingServerParam
    End Class

    ''' <summary>
    ''' Every class and enum in this file uses the same XML namespace, so within it XmlSerializer
    ''' tells them apart by name alone. Two types mapped to the same name in that namespace would
    ''' clash when one serializer handles both.
    ''' </summary>
    <System.SerializableAttribute(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class LockAddCopyModifiedField
    End Class

    ''' <summary>
    ''' The next two classes derive from this one, so a variable or member typed CustomValueItemBase
    ''' can hold either. XmlSerializer handles a derived instance in a base-typed member only if the
    ''' derived type is made known to it, for example through XmlInclude on the base or extra types
    ''' given to the serializer's constructor.
    ''' </summary>
    <System.SerializableAttribute(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class CustomValueItemBase
    End Class

    ''' <summary>
    ''' SerializableAttribute is not inherited, so this derived class needs its own mark even though
    ''' its base carries one. Without it, runtime serialization of an instance of this class would
    ''' fail.
    ''' </summary>
    <System.SerializableAttribute(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class CustomValueItemLogDeleteSettings
        Inherits CustomValueItemBase
    End Class

    ''' <summary>
    ''' Neither derived class adds members, so an instance differs from the base and its sibling
    ''' only in its type. Code can test that type with TypeOf ... Is, and XmlSerializer records it
    ''' as xsi:type when it writes the instance through a base-typed member.
    ''' </summary>
    <System.SerializableAttribute(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class CustomValueItemNortecTransferSettings
        Inherits CustomValueItemBase
    End Class

    ''' <summary>
    ''' The enum's underlying type is Integer by default. Enums need no SerializableAttribute to be
    ''' serialized by the runtime, so only the XML namespace is set here.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Enum FNKeyOnlineAccessType
        ''' <summary>
        ''' Zero is the default of any field or variable of an enum type, so a value of this type
        ''' that was never assigned reads as None.
        ''' </summary>
        None = 0
    End Enum

    ''' <summary>
    ''' XmlSerializer writes enum values by member name, not by number, so values of this type
    ''' appear in XML as text.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Enum KeyProgramErrorType
        ''' <summary>
        ''' For this type, 0 is written as the text None. An Integer cast to this type that matches
        ''' no member, such as 2, cannot be written and makes serialization throw.
        ''' </summary>
        None = 0
    End Enum

    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Enum enuKeySecurityAccessEditErrorType
        ''' <summary>
        ''' CType from Integer accepts any number, including ones with no member here.
        ''' [Enum].IsDefined with this type and the value tells whether a received number is None or
        ''' falls outside the named set.
        ''' </summary>
        None = 0
    End Enum

    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Enum enuKeySecurityAccessMatchErrorType
        ''' <summary>
        ''' ToString returns the member name for a named value and the number otherwise.
        ''' enuKeySecurityAccessMatchErrorType.None.ToString() gives None, while CType(3,
        ''' enuKeySecurityAccessMatchErrorType).ToString() gives 3.
        ''' </summary>
        None = 0
    End Enum

    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Enum enuTooManyAccessesEditingType
        ''' <summary>
        ''' [Enum].Parse accepts the text None and returns 0 for this type, but throws
        ''' ArgumentException for a name that matches no member. [Enum].TryParse returns False in
        ''' that case instead of throwing.
        ''' </summary>
        None = 0
    End Enum

    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Enum enuTooManyAccessesError
        ''' <summary>
        ''' Without a FlagsAttribute, values are not treated as combinations. XmlSerializer writes a
        ''' single member name, not the space-separated list of names it uses for a flags enum.
        ''' </summary>
        None = 0
    End Enum

    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Enum pniFProgKeyCanDeleteErrorType
        ''' <summary>
        ''' With no XmlEnumAttribute, the XML text for a member is its name. Renaming None would
        ''' change the text on the wire even though its number stays 0.
        ''' </summary>
        None = 0
    End Enum

    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Enum pniKeyPublishErrorType
        ''' <summary>
        ''' When reading XML, XmlSerializer maps text to a member by name. Text that names no member
        ''' of pniKeyPublishErrorType, including a number written as text, makes deserialization
        ''' throw.
        ''' </summary>
        None = 0
    End Enum

    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Enum pniLockPublishErrorType
        ''' <summary>
        ''' A comparison such as value = pniLockPublishErrorType.None is True only for 0. Any other
        ''' number, with or without a named member, compares unequal.
        ''' </summary>
        None = 0
    End Enum

    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Enum pniLockSecurityAccessEditErrorType
        ''' <summary>
        ''' Under Option Strict On, an Integer must be converted to this type explicitly. The
        ''' reverse, CInt of a value of this type, always succeeds and yields 0 for None.
        ''' </summary>
        None = 0
    End Enum

    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Enum pniProgrammingKeyType
        ''' <summary>
        ''' A Select Case over this type that lists only None needs a Case Else to catch numbers
        ''' arriving without a named member.
        ''' </summary>
        None = 0
    End Enum

    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Enum pniSecurityAccessStatus
        ''' <summary>
        ''' An enum value is copied on assignment and passed ByVal as a copy. Changing a local of
        ''' this type therefore never alters the field it was read from.
        ''' </summary>
        None = 0
    End Enum

    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Enum pniSecurityAccessType
        ''' <summary>
        ''' None carries the explicit value 0, so adding members around it leaves its number
        ''' unchanged. A member added after it without its own value takes 1, and each later one
        ''' counts up from the member before it.
        ''' </summary>
        None = 0
    End Enum
End Namespace
