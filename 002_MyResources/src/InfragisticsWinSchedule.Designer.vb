Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "16.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Class InfragisticsWinSchedule
        
        Private Shared resourceMan As Global.System.Resources.ResourceManager
        
        Private Shared resourceCulture As Global.System.Globalization.CultureInfo
        
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>  _
        Friend Sub New()
            MyBase.New
        End Sub
        
        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("talnotec.win.infra.resources.InfragisticsWinSchedule", GetType(InfragisticsWinSchedule).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property
        
        '''<summary>
        '''  Overrides the current thread's CurrentUICulture property for all
        '''  resource lookups using this strongly typed resource class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Shared Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property
        
        Public Shared ReadOnly Property Accessible_DefaultAction_ScrollNext() As String
            Get
                Return ResourceManager.GetString("Accessible_DefaultAction_ScrollNext", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Accessible_DefaultAction_ScrollPrevious() As String
            Get
                Return ResourceManager.GetString("Accessible_DefaultAction_ScrollPrevious", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Accessible_Name_ScrollNext() As String
            Get
                Return ResourceManager.GetString("Accessible_Name_ScrollNext", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Accessible_Name_ScrollPrevious() As String
            Get
                Return ResourceManager.GetString("Accessible_Name_ScrollPrevious", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Accessible_Name_Week() As String
            Get
                Return ResourceManager.GetString("Accessible_Name_Week", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Accessible_Name_WeekOf() As String
            Get
                Return ResourceManager.GetString("Accessible_Name_WeekOf", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ActivitiesDataBindingBase_P_DateMembersDeserializationMode() As String
            Get
                Return ResourceManager.GetString("ActivitiesDataBindingBase_P_DateMembersDeserializationMode", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ActivityScrollButtonAccessibleObject_DefaultAction() As String
            Get
                Return ResourceManager.GetString("ActivityScrollButtonAccessibleObject_DefaultAction", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ActivityScrollButtonAccessibleObject_Description() As String
            Get
                Return ResourceManager.GetString("ActivityScrollButtonAccessibleObject_Description", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ActivityScrollButtonAccessibleObject_Name() As String
            Get
                Return ResourceManager.GetString("ActivityScrollButtonAccessibleObject_Name", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ActivityScrollButtonUIElement_ToolTipText() As String
            Get
                Return ResourceManager.GetString("ActivityScrollButtonUIElement_ToolTipText", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property AdditionalIntervalsTypeConverter_DefaultText() As String
            Get
                Return ResourceManager.GetString("AdditionalIntervalsTypeConverter_DefaultText", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property AllDayEventAreaDayUIElementAccessibleObject_DisplayName() As String
            Get
                Return ResourceManager.GetString("AllDayEventAreaDayUIElementAccessibleObject_DisplayName", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property AllDayEventUIElementAccessibleObject_Appointment_DisplayName() As String
            Get
                Return ResourceManager.GetString("AllDayEventUIElementAccessibleObject_Appointment_DisplayName", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property AllDayEventUIElementAccessibleObject_Holiday_DisplayName() As String
            Get
                Return ResourceManager.GetString("AllDayEventUIElementAccessibleObject_Holiday_DisplayName", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property AppointmentAccessibleObject_DefaultAction() As String
            Get
                Return ResourceManager.GetString("AppointmentAccessibleObject_DefaultAction", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property AppointmentDialog_ValidateAppointment_Message_InvalidTime() As String
            Get
                Return ResourceManager.GetString("AppointmentDialog_ValidateAppointment_Message_InvalidTime", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property AppointmentDialog_ValidateAppointment_Message_LogicalDayDuration() As String
            Get
                Return ResourceManager.GetString("AppointmentDialog_ValidateAppointment_Message_LogicalDayDuration", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property AppointmentDialog_ValidateAppointment_Message_LogicalDayOffset() As String
            Get
                Return ResourceManager.GetString("AppointmentDialog_ValidateAppointment_Message_LogicalDayOffset", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property AppointmentDialog_ValidateAppointment_Title() As String
            Get
                Return ResourceManager.GetString("AppointmentDialog_ValidateAppointment_Title", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property AppointmentDialogActionFileDialogDefaultExt() As String
            Get
                Return ResourceManager.GetString("AppointmentDialogActionFileDialogDefaultExt", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property AppointmentDialogActionFileDialogFilter() As String
            Get
                Return ResourceManager.GetString("AppointmentDialogActionFileDialogFilter", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property AppointmentDialogActionFileDialogTitle() As String
            Get
                Return ResourceManager.GetString("AppointmentDialogActionFileDialogTitle", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property AppointmentDialogBeforeDeleteChangedItem() As String
            Get
                Return ResourceManager.GetString("AppointmentDialogBeforeDeleteChangedItem", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property AppointmentDialogContentsHaveChanged() As String
            Get
                Return ResourceManager.GetString("AppointmentDialogContentsHaveChanged", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property AppointmentDialogEndTimeBeforeStartTimeError() As String
            Get
                Return ResourceManager.GetString("AppointmentDialogEndTimeBeforeStartTimeError", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property AppointmentDialogInvalidTimeError() As String
            Get
                Return ResourceManager.GetString("AppointmentDialogInvalidTimeError", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property AppointmentDialogMessageTitle() As String
            Get
                Return ResourceManager.GetString("AppointmentDialogMessageTitle", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property AppointmentDialogReminderTimeInvalid() As String
            Get
                Return ResourceManager.GetString("AppointmentDialogReminderTimeInvalid", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property AppointmentDialogReminderTimePastError() As String
            Get
                Return ResourceManager.GetString("AppointmentDialogReminderTimePastError", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property AppointmentDialogSaveChangesPrompt() As String
            Get
                Return ResourceManager.GetString("AppointmentDialogSaveChangesPrompt", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property AppointmentDialogTitleAllDayEvent() As String
            Get
                Return ResourceManager.GetString("AppointmentDialogTitleAllDayEvent", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property AppointmentDialogTitleAllDayEventLocked() As String
            Get
                Return ResourceManager.GetString("AppointmentDialogTitleAllDayEventLocked", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property AppointmentDialogTitleAllDayEventUntitled() As String
            Get
                Return ResourceManager.GetString("AppointmentDialogTitleAllDayEventUntitled", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property AppointmentDialogTitleAllDayEventUntitledLocked() As String
            Get
                Return ResourceManager.GetString("AppointmentDialogTitleAllDayEventUntitledLocked", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property AppointmentDialogTitleAppointment() As String
            Get
                Return ResourceManager.GetString("AppointmentDialogTitleAppointment", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property AppointmentDialogTitleAppointmentLocked() As String
            Get
                Return ResourceManager.GetString("AppointmentDialogTitleAppointmentLocked", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property AppointmentDialogTitleAppointmentUntitled() As String
            Get
                Return ResourceManager.GetString("AppointmentDialogTitleAppointmentUntitled", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property AppointmentDialogTitleAppointmentUntitledLocked() As String
            Get
                Return ResourceManager.GetString("AppointmentDialogTitleAppointmentUntitledLocked", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property AppointmentDialogWarningAdjacentAppointment() As String
            Get
                Return ResourceManager.GetString("AppointmentDialogWarningAdjacentAppointment", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property AppointmentDialogWarningAdjacentRecurrence_Multiple() As String
            Get
                Return ResourceManager.GetString("AppointmentDialogWarningAdjacentRecurrence_Multiple", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property AppointmentDialogWarningAdjacentRecurrence_Single() As String
            Get
                Return ResourceManager.GetString("AppointmentDialogWarningAdjacentRecurrence_Single", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property AppointmentDialogWarningAdjacentRecurrence_Unknown() As String
            Get
                Return ResourceManager.GetString("AppointmentDialogWarningAdjacentRecurrence_Unknown", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property AppointmentDialogWarningAllOccurrencesInPast() As String
            Get
                Return ResourceManager.GetString("AppointmentDialogWarningAllOccurrencesInPast", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property AppointmentDialogWarningConflict() As String
            Get
                Return ResourceManager.GetString("AppointmentDialogWarningConflict", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property AppointmentDialogWarningConflictingRecurrence_Multiple() As String
            Get
                Return ResourceManager.GetString("AppointmentDialogWarningConflictingRecurrence_Multiple", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property AppointmentDialogWarningConflictingRecurrence_Single() As String
            Get
                Return ResourceManager.GetString("AppointmentDialogWarningConflictingRecurrence_Single", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property AppointmentDialogWarningConflictingRecurrence_Unknown() As String
            Get
                Return ResourceManager.GetString("AppointmentDialogWarningConflictingRecurrence_Unknown", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property AppointmentDialogWarningPastAppointment() As String
            Get
                Return ResourceManager.GetString("AppointmentDialogWarningPastAppointment", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property AppointmentRecurrence_Exception_CannotDeserializeEmptyByteArray() As String
            Get
                Return ResourceManager.GetString("AppointmentRecurrence_Exception_CannotDeserializeEmptyByteArray", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property AppointmentUIElementAccessibleObject_DisplayName() As String
            Get
                Return ResourceManager.GetString("AppointmentUIElementAccessibleObject_DisplayName", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ClickToAddAppointment_Text() As String
            Get
                Return ResourceManager.GetString("ClickToAddAppointment_Text", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ClickToAddEvent_Text() As String
            Get
                Return ResourceManager.GetString("ClickToAddEvent_Text", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ColumnHeaderAccessibleObject_DefaultAction() As String
            Get
                Return ResourceManager.GetString("ColumnHeaderAccessibleObject_DefaultAction", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property DateContinuationUIElement_FromStartDate() As String
            Get
                Return ResourceManager.GetString("DateContinuationUIElement_FromStartDate", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property DateContinuationUIElement_ToEndDate() As String
            Get
                Return ResourceManager.GetString("DateContinuationUIElement_ToEndDate", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property DateNavigationButtonAccessibleObject_Backward_Name() As String
            Get
                Return ResourceManager.GetString("DateNavigationButtonAccessibleObject_Backward_Name", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property DateNavigationButtonAccessibleObject_DefaultAction() As String
            Get
                Return ResourceManager.GetString("DateNavigationButtonAccessibleObject_DefaultAction", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property DateNavigationButtonAccessibleObject_Description_Prefix() As String
            Get
                Return ResourceManager.GetString("DateNavigationButtonAccessibleObject_Description_Prefix", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property DateNavigationButtonAccessibleObject_Forward_Name() As String
            Get
                Return ResourceManager.GetString("DateNavigationButtonAccessibleObject_Forward_Name", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property DateTimeContinuationUIElement_ToolTipTextFormat_End_DateAndTime() As String
            Get
                Return ResourceManager.GetString("DateTimeContinuationUIElement_ToolTipTextFormat_End_DateAndTime", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property DateTimeContinuationUIElement_ToolTipTextFormat_End_DateOnly() As String
            Get
                Return ResourceManager.GetString("DateTimeContinuationUIElement_ToolTipTextFormat_End_DateOnly", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property DateTimeContinuationUIElement_ToolTipTextFormat_Start_DateAndTime() As String
            Get
                Return ResourceManager.GetString("DateTimeContinuationUIElement_ToolTipTextFormat_Start_DateAndTime", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property DateTimeContinuationUIElement_ToolTipTextFormat_Start_DateOnly() As String
            Get
                Return ResourceManager.GetString("DateTimeContinuationUIElement_ToolTipTextFormat_Start_DateOnly", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property DateTimeInterval_HeaderTextFormat_Exception() As String
            Get
                Return ResourceManager.GetString("DateTimeInterval_HeaderTextFormat_Exception", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property DateTimeIntervalLabelUIElement_ToolTipText_Prefix() As String
            Get
                Return ResourceManager.GetString("DateTimeIntervalLabelUIElement_ToolTipText_Prefix", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property DayHeaderUIElementAccessibleObject_DisplayName() As String
            Get
                Return ResourceManager.GetString("DayHeaderUIElementAccessibleObject_DisplayName", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property DayUIElementAccessibleObject_DisplayName() As String
            Get
                Return ResourceManager.GetString("DayUIElementAccessibleObject_DisplayName", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property DayView_DesignTime_Grouping_Prompt() As String
            Get
                Return ResourceManager.GetString("DayView_DesignTime_Grouping_Prompt", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property DayViewAccessibleObject_DisplayName() As String
            Get
                Return ResourceManager.GetString("DayViewAccessibleObject_DisplayName", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property DefaultAction_Press() As String
            Get
                Return ResourceManager.GetString("DefaultAction_Press", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property DefaultAction_Select() As String
            Get
                Return ResourceManager.GetString("DefaultAction_Select", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property DefaultAppointmentSubject() As String
            Get
                Return ResourceManager.GetString("DefaultAppointmentSubject", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property DeleteSelectedDay() As String
            Get
                Return ResourceManager.GetString("DeleteSelectedDay", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property GroupUIElementAccessibleObject_DisplayName_Date() As String
            Get
                Return ResourceManager.GetString("GroupUIElementAccessibleObject_DisplayName_Date", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property GroupUIElementAccessibleObject_DisplayName_Owner() As String
            Get
                Return ResourceManager.GetString("GroupUIElementAccessibleObject_DisplayName_Owner", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LDR_AppointmentDialog_AccessibleDescription() As String
            Get
                Return ResourceManager.GetString("LDR_AppointmentDialog_AccessibleDescription", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LDR_AppointmentDialog_Action() As String
            Get
                Return ResourceManager.GetString("LDR_AppointmentDialog_Action", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LDR_AppointmentDialog_ActionEnabled() As String
            Get
                Return ResourceManager.GetString("LDR_AppointmentDialog_ActionEnabled", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LDR_AppointmentDialog_ActionEnabled_AccessibleDescription() As String
            Get
                Return ResourceManager.GetString("LDR_AppointmentDialog_ActionEnabled_AccessibleDescription", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LDR_AppointmentDialog_AllDayEvent() As String
            Get
                Return ResourceManager.GetString("LDR_AppointmentDialog_AllDayEvent", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LDR_AppointmentDialog_AllDayEvent_AccessibleDescription() As String
            Get
                Return ResourceManager.GetString("LDR_AppointmentDialog_AllDayEvent_AccessibleDescription", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LDR_AppointmentDialog_Appointment() As String
            Get
                Return ResourceManager.GetString("LDR_AppointmentDialog_Appointment", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LDR_AppointmentDialog_BarColor() As String
            Get
                Return ResourceManager.GetString("LDR_AppointmentDialog_BarColor", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LDR_AppointmentDialog_BarColor_AccessibleDescription() As String
            Get
                Return ResourceManager.GetString("LDR_AppointmentDialog_BarColor_AccessibleDescription", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LDR_AppointmentDialog_Close() As String
            Get
                Return ResourceManager.GetString("LDR_AppointmentDialog_Close", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LDR_AppointmentDialog_Close_AccessibleDescription() As String
            Get
                Return ResourceManager.GetString("LDR_AppointmentDialog_Close_AccessibleDescription", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LDR_AppointmentDialog_colSubject_Text() As String
            Get
                Return ResourceManager.GetString("LDR_AppointmentDialog_colSubject_Text", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LDR_AppointmentDialog_Copy() As String
            Get
                Return ResourceManager.GetString("LDR_AppointmentDialog_Copy", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LDR_AppointmentDialog_Copy_AccessibleDescription() As String
            Get
                Return ResourceManager.GetString("LDR_AppointmentDialog_Copy_AccessibleDescription", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LDR_AppointmentDialog_Custom() As String
            Get
                Return ResourceManager.GetString("LDR_AppointmentDialog_Custom", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LDR_AppointmentDialog_Cut() As String
            Get
                Return ResourceManager.GetString("LDR_AppointmentDialog_Cut", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LDR_AppointmentDialog_Cut_AccessibleDescription() As String
            Get
                Return ResourceManager.GetString("LDR_AppointmentDialog_Cut_AccessibleDescription", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LDR_AppointmentDialog_Delete() As String
            Get
                Return ResourceManager.GetString("LDR_AppointmentDialog_Delete", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LDR_AppointmentDialog_Delete_AccessibleDescription() As String
            Get
                Return ResourceManager.GetString("LDR_AppointmentDialog_Delete_AccessibleDescription", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LDR_AppointmentDialog_Description() As String
            Get
                Return ResourceManager.GetString("LDR_AppointmentDialog_Description", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LDR_AppointmentDialog_Edit() As String
            Get
                Return ResourceManager.GetString("LDR_AppointmentDialog_Edit", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LDR_AppointmentDialog_Edit_AccessibleDescription() As String
            Get
                Return ResourceManager.GetString("LDR_AppointmentDialog_Edit_AccessibleDescription", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LDR_AppointmentDialog_EndTime() As String
            Get
                Return ResourceManager.GetString("LDR_AppointmentDialog_EndTime", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LDR_AppointmentDialog_EndTime_AccessibleDescription() As String
            Get
                Return ResourceManager.GetString("LDR_AppointmentDialog_EndTime_AccessibleDescription", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LDR_AppointmentDialog_File() As String
            Get
                Return ResourceManager.GetString("LDR_AppointmentDialog_File", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LDR_AppointmentDialog_File_AccessibleDescription() As String
            Get
                Return ResourceManager.GetString("LDR_AppointmentDialog_File_AccessibleDescription", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LDR_AppointmentDialog_Location() As String
            Get
                Return ResourceManager.GetString("LDR_AppointmentDialog_Location", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LDR_AppointmentDialog_Location_AccessibleDescription() As String
            Get
                Return ResourceManager.GetString("LDR_AppointmentDialog_Location_AccessibleDescription", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LDR_AppointmentDialog_Parameters() As String
            Get
                Return ResourceManager.GetString("LDR_AppointmentDialog_Parameters", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LDR_AppointmentDialog_Parameters_AccessibleDescription() As String
            Get
                Return ResourceManager.GetString("LDR_AppointmentDialog_Parameters_AccessibleDescription", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LDR_AppointmentDialog_Paste() As String
            Get
                Return ResourceManager.GetString("LDR_AppointmentDialog_Paste", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LDR_AppointmentDialog_Paste_AccessibleDescription() As String
            Get
                Return ResourceManager.GetString("LDR_AppointmentDialog_Paste_AccessibleDescription", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LDR_AppointmentDialog_Program() As String
            Get
                Return ResourceManager.GetString("LDR_AppointmentDialog_Program", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LDR_AppointmentDialog_Program_AccessibleDescription() As String
            Get
                Return ResourceManager.GetString("LDR_AppointmentDialog_Program_AccessibleDescription", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LDR_AppointmentDialog_Recurrence() As String
            Get
                Return ResourceManager.GetString("LDR_AppointmentDialog_Recurrence", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LDR_AppointmentDialog_Recurrence_AccessibleDescription() As String
            Get
                Return ResourceManager.GetString("LDR_AppointmentDialog_Recurrence_AccessibleDescription", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LDR_AppointmentDialog_Refresh() As String
            Get
                Return ResourceManager.GetString("LDR_AppointmentDialog_Refresh", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LDR_AppointmentDialog_Refresh_AccessibleDescription() As String
            Get
                Return ResourceManager.GetString("LDR_AppointmentDialog_Refresh_AccessibleDescription", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LDR_AppointmentDialog_Reminder() As String
            Get
                Return ResourceManager.GetString("LDR_AppointmentDialog_Reminder", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LDR_AppointmentDialog_Reminder_AccessibleDescription() As String
            Get
                Return ResourceManager.GetString("LDR_AppointmentDialog_Reminder_AccessibleDescription", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LDR_AppointmentDialog_Save() As String
            Get
                Return ResourceManager.GetString("LDR_AppointmentDialog_Save", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LDR_AppointmentDialog_Save_AccessibleDescription() As String
            Get
                Return ResourceManager.GetString("LDR_AppointmentDialog_Save_AccessibleDescription", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LDR_AppointmentDialog_SaveAndClose() As String
            Get
                Return ResourceManager.GetString("LDR_AppointmentDialog_SaveAndClose", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LDR_AppointmentDialog_SaveAndClose_AccessibleDescription() As String
            Get
                Return ResourceManager.GetString("LDR_AppointmentDialog_SaveAndClose_AccessibleDescription", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LDR_AppointmentDialog_SelectAll() As String
            Get
                Return ResourceManager.GetString("LDR_AppointmentDialog_SelectAll", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LDR_AppointmentDialog_SelectAll_AccessibleDescription() As String
            Get
                Return ResourceManager.GetString("LDR_AppointmentDialog_SelectAll_AccessibleDescription", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LDR_AppointmentDialog_StartTime() As String
            Get
                Return ResourceManager.GetString("LDR_AppointmentDialog_StartTime", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LDR_AppointmentDialog_StartTime_AccessibleDescription() As String
            Get
                Return ResourceManager.GetString("LDR_AppointmentDialog_StartTime_AccessibleDescription", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LDR_AppointmentDialog_Subject() As String
            Get
                Return ResourceManager.GetString("LDR_AppointmentDialog_Subject", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LDR_AppointmentDialog_Subject_AccessibleDescription() As String
            Get
                Return ResourceManager.GetString("LDR_AppointmentDialog_Subject_AccessibleDescription", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LDR_AppointmentDialog_toolBarButtonDelete_Text() As String
            Get
                Return ResourceManager.GetString("LDR_AppointmentDialog_toolBarButtonDelete_Text", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LDR_AppointmentDialog_Undo() As String
            Get
                Return ResourceManager.GetString("LDR_AppointmentDialog_Undo", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LDR_AppointmentDialog_Undo_AccessibleDescription() As String
            Get
                Return ResourceManager.GetString("LDR_AppointmentDialog_Undo_AccessibleDescription", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LDR_DateButton_DefCaption_Active() As String
            Get
                Return ResourceManager.GetString("LDR_DateButton_DefCaption_Active", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LDR_DateButton_DefCaption_Custom() As String
            Get
                Return ResourceManager.GetString("LDR_DateButton_DefCaption_Custom", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LDR_DateButton_DefCaption_Max() As String
            Get
                Return ResourceManager.GetString("LDR_DateButton_DefCaption_Max", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LDR_DateButton_DefCaption_Min() As String
            Get
                Return ResourceManager.GetString("LDR_DateButton_DefCaption_Min", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LDR_DateButton_DefCaption_None() As String
            Get
                Return ResourceManager.GetString("LDR_DateButton_DefCaption_None", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LDR_DateButton_DefCaption_Today() As String
            Get
                Return ResourceManager.GetString("LDR_DateButton_DefCaption_Today", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LDR_P_AppointmentEditorComponent() As String
            Get
                Return ResourceManager.GetString("LDR_P_AppointmentEditorComponent", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LDR_P_AppointmentEditorControl() As String
            Get
                Return ResourceManager.GetString("LDR_P_AppointmentEditorControl", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LDR_P_NoteEditorControl() As String
            Get
                Return ResourceManager.GetString("LDR_P_NoteEditorControl", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LDR_P_ShowEditorButtons() As String
            Get
                Return ResourceManager.GetString("LDR_P_ShowEditorButtons", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LDR_TimeSlotRange_EndDateTime_Error() As String
            Get
                Return ResourceManager.GetString("LDR_TimeSlotRange_EndDateTime_Error", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LDR_TimeSlotRange_SetRange_EndDateTime_Error() As String
            Get
                Return ResourceManager.GetString("LDR_TimeSlotRange_SetRange_EndDateTime_Error", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LDR_TimeSlotRange_SetRange_StartDateTime_Error() As String
            Get
                Return ResourceManager.GetString("LDR_TimeSlotRange_SetRange_StartDateTime_Error", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LDR_TimeSlotRange_StartDateTime_Error() As String
            Get
                Return ResourceManager.GetString("LDR_TimeSlotRange_StartDateTime_Error", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LDR_UltraDayView_DeleteAppointmentsCaption() As String
            Get
                Return ResourceManager.GetString("LDR_UltraDayView_DeleteAppointmentsCaption", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LDR_UltraMonthViewSingle_DeleteActivitiesCaption() As String
            Get
                Return ResourceManager.GetString("LDR_UltraMonthViewSingle_DeleteActivitiesCaption", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LDR_UltraMonthViewSingle_DeleteActivitiesMsg() As String
            Get
                Return ResourceManager.GetString("LDR_UltraMonthViewSingle_DeleteActivitiesMsg", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LOC_Day() As String
            Get
                Return ResourceManager.GetString("LOC_Day", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LOC_Days() As String
            Get
                Return ResourceManager.GetString("LOC_Days", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LOC_DaysOfWeekCombo_Day() As String
            Get
                Return ResourceManager.GetString("LOC_DaysOfWeekCombo_Day", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LOC_DaysOfWeekCombo_Weekday() As String
            Get
                Return ResourceManager.GetString("LOC_DaysOfWeekCombo_Weekday", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LOC_DaysOfWeekCombo_WeekendDay() As String
            Get
                Return ResourceManager.GetString("LOC_DaysOfWeekCombo_WeekendDay", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LOC_First() As String
            Get
                Return ResourceManager.GetString("LOC_First", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LOC_Fourth() As String
            Get
                Return ResourceManager.GetString("LOC_Fourth", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LOC_Hour() As String
            Get
                Return ResourceManager.GetString("LOC_Hour", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LOC_Hours() As String
            Get
                Return ResourceManager.GetString("LOC_Hours", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LOC_Last() As String
            Get
                Return ResourceManager.GetString("LOC_Last", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LOC_Minute() As String
            Get
                Return ResourceManager.GetString("LOC_Minute", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LOC_Minutes() As String
            Get
                Return ResourceManager.GetString("LOC_Minutes", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LOC_Month() As String
            Get
                Return ResourceManager.GetString("LOC_Month", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LOC_Months() As String
            Get
                Return ResourceManager.GetString("LOC_Months", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LOC_Second() As String
            Get
                Return ResourceManager.GetString("LOC_Second", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LOC_Third() As String
            Get
                Return ResourceManager.GetString("LOC_Third", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LOC_Week() As String
            Get
                Return ResourceManager.GetString("LOC_Week", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LOC_Weeks() As String
            Get
                Return ResourceManager.GetString("LOC_Weeks", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LOC_Year() As String
            Get
                Return ResourceManager.GetString("LOC_Year", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LOC_Years() As String
            Get
                Return ResourceManager.GetString("LOC_Years", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LOC_ZeroMinutes() As String
            Get
                Return ResourceManager.GetString("LOC_ZeroMinutes", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LogicalDayDuration_TypeConverter_DefaultValueToken() As String
            Get
                Return ResourceManager.GetString("LogicalDayDuration_TypeConverter_DefaultValueToken", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LogicalDayOffset_TypeConverter_DefaultValueToken() As String
            Get
                Return ResourceManager.GetString("LogicalDayOffset_TypeConverter_DefaultValueToken", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property MaxSelectedDaysExceededError() As String
            Get
                Return ResourceManager.GetString("MaxSelectedDaysExceededError", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property MaxSelectedDaysExceededError_MessageBoxCaption() As String
            Get
                Return ResourceManager.GetString("MaxSelectedDaysExceededError_MessageBoxCaption", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property MonthScrollButtonUIElement_Accessibility_DisplayName() As String
            Get
                Return ResourceManager.GetString("MonthScrollButtonUIElement_Accessibility_DisplayName", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property MoreActivityIndicator_ToolTip_Text() As String
            Get
                Return ResourceManager.GetString("MoreActivityIndicator_ToolTip_Text", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property NotesDataBinding_P_AllPropertiesMember() As String
            Get
                Return ResourceManager.GetString("NotesDataBinding_P_AllPropertiesMember", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property NotesDataBinding_P_AllPropertiesMemberSerializationMode() As String
            Get
                Return ResourceManager.GetString("NotesDataBinding_P_AllPropertiesMemberSerializationMode", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property NotesDataBinding_P_DataKeyMember() As String
            Get
                Return ResourceManager.GetString("NotesDataBinding_P_DataKeyMember", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property NotesDataBinding_P_DateMember() As String
            Get
                Return ResourceManager.GetString("NotesDataBinding_P_DateMember", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property NotesDataBinding_P_DateMembersSerializationMode() As String
            Get
                Return ResourceManager.GetString("NotesDataBinding_P_DateMembersSerializationMode", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property NotesDataBinding_P_DateTimeFormatString() As String
            Get
                Return ResourceManager.GetString("NotesDataBinding_P_DateTimeFormatString", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property NotesDataBinding_P_DescriptionMember() As String
            Get
                Return ResourceManager.GetString("NotesDataBinding_P_DescriptionMember", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property NotesDataBinding_P_OwnerKeyMember() As String
            Get
                Return ResourceManager.GetString("NotesDataBinding_P_OwnerKeyMember", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Office2007MoreItemsIndicatorAccessibleObject_DefaultAction() As String
            Get
                Return ResourceManager.GetString("Office2007MoreItemsIndicatorAccessibleObject_DefaultAction", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Office2007MoreItemsIndicatorAccessibleObject_DisplayName() As String
            Get
                Return ResourceManager.GetString("Office2007MoreItemsIndicatorAccessibleObject_DisplayName", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Office2007MoreItemsIndicatorAccessibleObject_Down() As String
            Get
                Return ResourceManager.GetString("Office2007MoreItemsIndicatorAccessibleObject_Down", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Office2007MoreItemsIndicatorAccessibleObject_Up() As String
            Get
                Return ResourceManager.GetString("Office2007MoreItemsIndicatorAccessibleObject_Up", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Outlook2007COlorSchemeCollection_BaseColorNotFound() As String
            Get
                Return ResourceManager.GetString("Outlook2007COlorSchemeCollection_BaseColorNotFound", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property OwnerHeaderUIElementAccessibleObject_DisplayName() As String
            Get
                Return ResourceManager.GetString("OwnerHeaderUIElementAccessibleObject_DisplayName", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property PrintCalendarDetailsApptDescriptionRepeated() As String
            Get
                Return ResourceManager.GetString("PrintCalendarDetailsApptDescriptionRepeated", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property PrintCalendarDetailsApptSubjectLocationCombined() As String
            Get
                Return ResourceManager.GetString("PrintCalendarDetailsApptSubjectLocationCombined", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property PrintCalendarDetailsApptTimeRange() As String
            Get
                Return ResourceManager.GetString("PrintCalendarDetailsApptTimeRange", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property PrintCalendarDetailsApptTimeRangeAllDay() As String
            Get
                Return ResourceManager.GetString("PrintCalendarDetailsApptTimeRangeAllDay", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property PrintCalendarDetailsContinuedDateHeader() As String
            Get
                Return ResourceManager.GetString("PrintCalendarDetailsContinuedDateHeader", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property PrintCalendarInfoNotesAreaHeader() As String
            Get
                Return ResourceManager.GetString("PrintCalendarInfoNotesAreaHeader", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property PrintMemo_NoRecurrenceInformation() As String
            Get
                Return ResourceManager.GetString("PrintMemo_NoRecurrenceInformation", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property PrintMemo_RecurrenceDaily() As String
            Get
                Return ResourceManager.GetString("PrintMemo_RecurrenceDaily", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property PrintMemo_RecurrenceMonthly() As String
            Get
                Return ResourceManager.GetString("PrintMemo_RecurrenceMonthly", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property PrintMemo_RecurrenceWeekly() As String
            Get
                Return ResourceManager.GetString("PrintMemo_RecurrenceWeekly", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property PrintMemo_RecurrenceYearly() As String
            Get
                Return ResourceManager.GetString("PrintMemo_RecurrenceYearly", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property PrintMemoLabel_End() As String
            Get
                Return ResourceManager.GetString("PrintMemoLabel_End", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property PrintMemoLabel_Location() As String
            Get
                Return ResourceManager.GetString("PrintMemoLabel_Location", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property PrintMemoLabel_Recurrence() As String
            Get
                Return ResourceManager.GetString("PrintMemoLabel_Recurrence", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property PrintMemoLabel_RecurrencePattern() As String
            Get
                Return ResourceManager.GetString("PrintMemoLabel_RecurrencePattern", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property PrintMemoLabel_Start() As String
            Get
                Return ResourceManager.GetString("PrintMemoLabel_Start", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property PrintMemoLabel_Subject() As String
            Get
                Return ResourceManager.GetString("PrintMemoLabel_Subject", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property PrintNotesAreaHeader() As String
            Get
                Return ResourceManager.GetString("PrintNotesAreaHeader", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Project_DefaultName() As String
            Get
                Return ResourceManager.GetString("Project_DefaultName", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ProjectsCollection_Exception_CannotAddUnassignedProject() As String
            Get
                Return ResourceManager.GetString("ProjectsCollection_Exception_CannotAddUnassignedProject", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Recurrence_Daily() As String
            Get
                Return ResourceManager.GetString("Recurrence_Daily", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Recurrence_Daily_WithTime() As String
            Get
                Return ResourceManager.GetString("Recurrence_Daily_WithTime", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Recurrence_Day() As String
            Get
                Return ResourceManager.GetString("Recurrence_Day", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Recurrence_DayNumber() As String
            Get
                Return ResourceManager.GetString("Recurrence_DayNumber", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Recurrence_DayOfWeek2() As String
            Get
                Return ResourceManager.GetString("Recurrence_DayOfWeek2", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Recurrence_DayOfWeek3() As String
            Get
                Return ResourceManager.GetString("Recurrence_DayOfWeek3", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Recurrence_DayOfWeek4() As String
            Get
                Return ResourceManager.GetString("Recurrence_DayOfWeek4", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Recurrence_DayOfWeek5() As String
            Get
                Return ResourceManager.GetString("Recurrence_DayOfWeek5", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Recurrence_DayOfWeek6() As String
            Get
                Return ResourceManager.GetString("Recurrence_DayOfWeek6", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Recurrence_DayOfWeek7() As String
            Get
                Return ResourceManager.GetString("Recurrence_DayOfWeek7", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Recurrence_Every_Day() As String
            Get
                Return ResourceManager.GetString("Recurrence_Every_Day", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Recurrence_Every_Quantifier() As String
            Get
                Return ResourceManager.GetString("Recurrence_Every_Quantifier", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Recurrence_Every_Weekday() As String
            Get
                Return ResourceManager.GetString("Recurrence_Every_Weekday", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Recurrence_Monthly_Calculated() As String
            Get
                Return ResourceManager.GetString("Recurrence_Monthly_Calculated", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Recurrence_Monthly_Calculated_WithTime() As String
            Get
                Return ResourceManager.GetString("Recurrence_Monthly_Calculated_WithTime", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Recurrence_Monthly_Explicit() As String
            Get
                Return ResourceManager.GetString("Recurrence_Monthly_Explicit", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Recurrence_Monthly_Explicit_WithTime() As String
            Get
                Return ResourceManager.GetString("Recurrence_Monthly_Explicit_WithTime", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Recurrence_Time_At() As String
            Get
                Return ResourceManager.GetString("Recurrence_Time_At", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Recurrence_Time_From_For() As String
            Get
                Return ResourceManager.GetString("Recurrence_Time_From_For", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Recurrence_Time_From_To() As String
            Get
                Return ResourceManager.GetString("Recurrence_Time_From_To", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Recurrence_WeekDay() As String
            Get
                Return ResourceManager.GetString("Recurrence_WeekDay", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Recurrence_Weekend_Day() As String
            Get
                Return ResourceManager.GetString("Recurrence_Weekend_Day", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Recurrence_Weekly_n_Weeks() As String
            Get
                Return ResourceManager.GetString("Recurrence_Weekly_n_Weeks", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Recurrence_Weekly_n_Weeks_WithTime() As String
            Get
                Return ResourceManager.GetString("Recurrence_Weekly_n_Weeks_WithTime", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Recurrence_Weekly_One_Week() As String
            Get
                Return ResourceManager.GetString("Recurrence_Weekly_One_Week", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Recurrence_Weekly_One_Week_WithTime() As String
            Get
                Return ResourceManager.GetString("Recurrence_Weekly_One_Week_WithTime", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Recurrence_Yearly_Calculated() As String
            Get
                Return ResourceManager.GetString("Recurrence_Yearly_Calculated", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Recurrence_Yearly_Calculated_WithTime() As String
            Get
                Return ResourceManager.GetString("Recurrence_Yearly_Calculated_WithTime", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Recurrence_Yearly_Explicit() As String
            Get
                Return ResourceManager.GetString("Recurrence_Yearly_Explicit", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Recurrence_Yearly_Explicit_WithTime() As String
            Get
                Return ResourceManager.GetString("Recurrence_Yearly_Explicit_WithTime", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property RecurrenceDialog_Appointment_Duration_AccessibleDescription() As String
            Get
                Return ResourceManager.GetString("RecurrenceDialog_Appointment_Duration_AccessibleDescription", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property RecurrenceDialog_Appointment_End_AccessibleDescription() As String
            Get
                Return ResourceManager.GetString("RecurrenceDialog_Appointment_End_AccessibleDescription", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property RecurrenceDialog_Appointment_Start_AccessibleDescription() As String
            Get
                Return ResourceManager.GetString("RecurrenceDialog_Appointment_Start_AccessibleDescription", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property RecurrenceDialog_cmdCancel_Text() As String
            Get
                Return ResourceManager.GetString("RecurrenceDialog_cmdCancel_Text", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property RecurrenceDialog_cmdOk_Text() As String
            Get
                Return ResourceManager.GetString("RecurrenceDialog_cmdOk_Text", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property RecurrenceDialog_cmdRemoveRecurrence_Text() As String
            Get
                Return ResourceManager.GetString("RecurrenceDialog_cmdRemoveRecurrence_Text", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property RecurrenceDialog_Daily_AllDays_AccessibleDescription() As String
            Get
                Return ResourceManager.GetString("RecurrenceDialog_Daily_AllDays_AccessibleDescription", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property RecurrenceDialog_Daily_AllDays_AccessibleName() As String
            Get
                Return ResourceManager.GetString("RecurrenceDialog_Daily_AllDays_AccessibleName", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property RecurrenceDialog_Daily_Weekdays_AccessibleDescription() As String
            Get
                Return ResourceManager.GetString("RecurrenceDialog_Daily_Weekdays_AccessibleDescription", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property RecurrenceDialog_Error_DurationCannotExceedFrequency() As String
            Get
                Return ResourceManager.GetString("RecurrenceDialog_Error_DurationCannotExceedFrequency", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property RecurrenceDialog_Error_MessageBox_Caption() As String
            Get
                Return ResourceManager.GetString("RecurrenceDialog_Error_MessageBox_Caption", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property RecurrenceDialog_Error_RecurrencePatterIsInvalid() As String
            Get
                Return ResourceManager.GetString("RecurrenceDialog_Error_RecurrencePatterIsInvalid", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property RecurrenceDialog_fraAppointmentTime_Text() As String
            Get
                Return ResourceManager.GetString("RecurrenceDialog_fraAppointmentTime_Text", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property RecurrenceDialog_fraRecurrencePattern_Text() As String
            Get
                Return ResourceManager.GetString("RecurrenceDialog_fraRecurrencePattern_Text", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property RecurrenceDialog_fraRecurrenceRange_Text() As String
            Get
                Return ResourceManager.GetString("RecurrenceDialog_fraRecurrenceRange_Text", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property RecurrenceDialog_lblCalculatedYearly_Text() As String
            Get
                Return ResourceManager.GetString("RecurrenceDialog_lblCalculatedYearly_Text", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property RecurrenceDialog_lblEndTime_Text() As String
            Get
                Return ResourceManager.GetString("RecurrenceDialog_lblEndTime_Text", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property RecurrenceDialog_lblOccurrenceDuration_Text() As String
            Get
                Return ResourceManager.GetString("RecurrenceDialog_lblOccurrenceDuration_Text", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property RecurrenceDialog_lblOccurrenceStartTime_Text() As String
            Get
                Return ResourceManager.GetString("RecurrenceDialog_lblOccurrenceStartTime_Text", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property RecurrenceDialog_lblPatternInterval1_Weekly_Text() As String
            Get
                Return ResourceManager.GetString("RecurrenceDialog_lblPatternInterval1_Weekly_Text", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property RecurrenceDialog_lblPatternInterval1Monthly_Text() As String
            Get
                Return ResourceManager.GetString("RecurrenceDialog_lblPatternInterval1Monthly_Text", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property RecurrenceDialog_lblPatternInterval2Monthly_Text() As String
            Get
                Return ResourceManager.GetString("RecurrenceDialog_lblPatternInterval2Monthly_Text", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property RecurrenceDialog_lblPatternInterval2Weekly_Text() As String
            Get
                Return ResourceManager.GetString("RecurrenceDialog_lblPatternInterval2Weekly_Text", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property RecurrenceDialog_lblPatternInterval3Monthly_Text() As String
            Get
                Return ResourceManager.GetString("RecurrenceDialog_lblPatternInterval3Monthly_Text", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property RecurrenceDialog_lblPatternInterval4Monthly_Text() As String
            Get
                Return ResourceManager.GetString("RecurrenceDialog_lblPatternInterval4Monthly_Text", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property RecurrenceDialog_lblPatternIntervalDaily_Text() As String
            Get
                Return ResourceManager.GetString("RecurrenceDialog_lblPatternIntervalDaily_Text", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property RecurrenceDialog_lblRangeEndDate_Text() As String
            Get
                Return ResourceManager.GetString("RecurrenceDialog_lblRangeEndDate_Text", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property RecurrenceDialog_lblRangeMaxOccurrences_Text() As String
            Get
                Return ResourceManager.GetString("RecurrenceDialog_lblRangeMaxOccurrences_Text", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property RecurrenceDialog_lblRangeStartDate_Text() As String
            Get
                Return ResourceManager.GetString("RecurrenceDialog_lblRangeStartDate_Text", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property RecurrenceDialog_lblYearlyExplicitLabel_Text() As String
            Get
                Return ResourceManager.GetString("RecurrenceDialog_lblYearlyExplicitLabel_Text", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property RecurrenceDialog_MessageBox_Caption_DateRecurrence() As String
            Get
                Return ResourceManager.GetString("RecurrenceDialog_MessageBox_Caption_DateRecurrence", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property RecurrenceDialog_Monthly_DayOfWeek_AccessibleDescription() As String
            Get
                Return ResourceManager.GetString("RecurrenceDialog_Monthly_DayOfWeek_AccessibleDescription", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property RecurrenceDialog_Monthly_DayOfWeek_AccessibleName() As String
            Get
                Return ResourceManager.GetString("RecurrenceDialog_Monthly_DayOfWeek_AccessibleName", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property RecurrenceDialog_Monthly_Interval_AccessibleDescription() As String
            Get
                Return ResourceManager.GetString("RecurrenceDialog_Monthly_Interval_AccessibleDescription", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property RecurrenceDialog_Monthly_Interval_AccessibleName() As String
            Get
                Return ResourceManager.GetString("RecurrenceDialog_Monthly_Interval_AccessibleName", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property RecurrenceDialog_optAllDays_Text() As String
            Get
                Return ResourceManager.GetString("RecurrenceDialog_optAllDays_Text", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property RecurrenceDialog_optAllWeekdays_Text() As String
            Get
                Return ResourceManager.GetString("RecurrenceDialog_optAllWeekdays_Text", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property RecurrenceDialog_optCalculatedMonthly_Text() As String
            Get
                Return ResourceManager.GetString("RecurrenceDialog_optCalculatedMonthly_Text", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property RecurrenceDialog_optCalculatedYearly_Text() As String
            Get
                Return ResourceManager.GetString("RecurrenceDialog_optCalculatedYearly_Text", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property RecurrenceDialog_optDaily_Text() As String
            Get
                Return ResourceManager.GetString("RecurrenceDialog_optDaily_Text", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property RecurrenceDialog_optExplicitMonthly_Text() As String
            Get
                Return ResourceManager.GetString("RecurrenceDialog_optExplicitMonthly_Text", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property RecurrenceDialog_optExplicitYearly_Text() As String
            Get
                Return ResourceManager.GetString("RecurrenceDialog_optExplicitYearly_Text", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property RecurrenceDialog_optLimitByDate_Text() As String
            Get
                Return ResourceManager.GetString("RecurrenceDialog_optLimitByDate_Text", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property RecurrenceDialog_optLimitByNumberOfOccurrences_Text() As String
            Get
                Return ResourceManager.GetString("RecurrenceDialog_optLimitByNumberOfOccurrences_Text", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property RecurrenceDialog_optMonthly_Text() As String
            Get
                Return ResourceManager.GetString("RecurrenceDialog_optMonthly_Text", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property RecurrenceDialog_optNoLimit_Text() As String
            Get
                Return ResourceManager.GetString("RecurrenceDialog_optNoLimit_Text", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property RecurrenceDialog_optWeekly_Text() As String
            Get
                Return ResourceManager.GetString("RecurrenceDialog_optWeekly_Text", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property RecurrenceDialog_optYearly_Text() As String
            Get
                Return ResourceManager.GetString("RecurrenceDialog_optYearly_Text", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property RecurrenceDialog_Pattern_Daily_AccessibleDescription() As String
            Get
                Return ResourceManager.GetString("RecurrenceDialog_Pattern_Daily_AccessibleDescription", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property RecurrenceDialog_Pattern_Monthly_AccessibleDescription() As String
            Get
                Return ResourceManager.GetString("RecurrenceDialog_Pattern_Monthly_AccessibleDescription", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property RecurrenceDialog_Pattern_Weekly_AccessibleDescription() As String
            Get
                Return ResourceManager.GetString("RecurrenceDialog_Pattern_Weekly_AccessibleDescription", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property RecurrenceDialog_Pattern_Yearly_AccessibleDescription() As String
            Get
                Return ResourceManager.GetString("RecurrenceDialog_Pattern_Yearly_AccessibleDescription", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property RecurrenceDialog_Prompt_MessageBox_Caption() As String
            Get
                Return ResourceManager.GetString("RecurrenceDialog_Prompt_MessageBox_Caption", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property RecurrenceDialog_Prompt_OkToRemoveVariances() As String
            Get
                Return ResourceManager.GetString("RecurrenceDialog_Prompt_OkToRemoveVariances", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property RecurrenceDialog_Range_EndAfterOccurrences_AccessibleDescription() As String
            Get
                Return ResourceManager.GetString("RecurrenceDialog_Range_EndAfterOccurrences_AccessibleDescription", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property RecurrenceDialog_Range_EndByDate_AccessibleDescription() As String
            Get
                Return ResourceManager.GetString("RecurrenceDialog_Range_EndByDate_AccessibleDescription", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property RecurrenceDialog_Range_NoEnd_AccessibleDescription() As String
            Get
                Return ResourceManager.GetString("RecurrenceDialog_Range_NoEnd_AccessibleDescription", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property RecurrenceDialog_Range_Start_AccessibleDescription() As String
            Get
                Return ResourceManager.GetString("RecurrenceDialog_Range_Start_AccessibleDescription", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property RecurrenceDialog_RemoveRecurrence_AccessibleDescription() As String
            Get
                Return ResourceManager.GetString("RecurrenceDialog_RemoveRecurrence_AccessibleDescription", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property RecurrenceDialog_Title() As String
            Get
                Return ResourceManager.GetString("RecurrenceDialog_Title", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property RecurrenceDialog_Title_DateRecurrence() As String
            Get
                Return ResourceManager.GetString("RecurrenceDialog_Title_DateRecurrence", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property RecurrenceDialog_ValidateAppointmentRecurrence_Message_InvalidTime() As String
            Get
                Return ResourceManager.GetString("RecurrenceDialog_ValidateAppointmentRecurrence_Message_InvalidTime", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property RecurrenceDialog_ValidateAppointmentRecurrence_Message_LogicalDayDuration() As String
            Get
                Return ResourceManager.GetString("RecurrenceDialog_ValidateAppointmentRecurrence_Message_LogicalDayDuration", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property RecurrenceDialog_ValidateAppointmentRecurrence_Message_LogicalDayOffset() As String
            Get
                Return ResourceManager.GetString("RecurrenceDialog_ValidateAppointmentRecurrence_Message_LogicalDayOffset", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property RecurrenceDialog_ValidateAppointmentRecurrence_Title() As String
            Get
                Return ResourceManager.GetString("RecurrenceDialog_ValidateAppointmentRecurrence_Title", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property RecurrenceDialog_Warning_MessageBox_Caption() As String
            Get
                Return ResourceManager.GetString("RecurrenceDialog_Warning_MessageBox_Caption", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property RecurrenceDialog_Weekly_Interval_AccessibleDescription() As String
            Get
                Return ResourceManager.GetString("RecurrenceDialog_Weekly_Interval_AccessibleDescription", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property RecurrenceDialog_Weekly_Interval_AccessibleName() As String
            Get
                Return ResourceManager.GetString("RecurrenceDialog_Weekly_Interval_AccessibleName", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property RecurrenceDialog_Yearly_DayOfMonth_AccessibleDescription() As String
            Get
                Return ResourceManager.GetString("RecurrenceDialog_Yearly_DayOfMonth_AccessibleDescription", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property RecurrenceDialog_Yearly_DayOfMonth_AccessibleName() As String
            Get
                Return ResourceManager.GetString("RecurrenceDialog_Yearly_DayOfMonth_AccessibleName", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property RecurrenceDialog_Yearly_Explicit_AccessibleDescription() As String
            Get
                Return ResourceManager.GetString("RecurrenceDialog_Yearly_Explicit_AccessibleDescription", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property RecurrenceDialog_Yearly_Explicit_AccessibleName() As String
            Get
                Return ResourceManager.GetString("RecurrenceDialog_Yearly_Explicit_AccessibleName", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property RecurrenceEditTypeDialog_cmdCancel_Text() As String
            Get
                Return ResourceManager.GetString("RecurrenceEditTypeDialog_cmdCancel_Text", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property RecurrenceEditTypeDialog_cmdOk_Text() As String
            Get
                Return ResourceManager.GetString("RecurrenceEditTypeDialog_cmdOk_Text", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property RecurrenceEditTypeDialog_DeleteDescription() As String
            Get
                Return ResourceManager.GetString("RecurrenceEditTypeDialog_DeleteDescription", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property RecurrenceEditTypeDialog_DeleteTitle() As String
            Get
                Return ResourceManager.GetString("RecurrenceEditTypeDialog_DeleteTitle", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property RecurrenceEditTypeDialog_Exception_InvalidAppointment() As String
            Get
                Return ResourceManager.GetString("RecurrenceEditTypeDialog_Exception_InvalidAppointment", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property RecurrenceEditTypeDialog_OpenDescription() As String
            Get
                Return ResourceManager.GetString("RecurrenceEditTypeDialog_OpenDescription", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property RecurrenceEditTypeDialog_OpenTitle() As String
            Get
                Return ResourceManager.GetString("RecurrenceEditTypeDialog_OpenTitle", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property RecurrenceEditTypeDialog_optOccurrence_DeleteText() As String
            Get
                Return ResourceManager.GetString("RecurrenceEditTypeDialog_optOccurrence_DeleteText", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property RecurrenceEditTypeDialog_optOccurrence_OpenText() As String
            Get
                Return ResourceManager.GetString("RecurrenceEditTypeDialog_optOccurrence_OpenText", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property RecurrenceEditTypeDialog_optSeries_DeleteText() As String
            Get
                Return ResourceManager.GetString("RecurrenceEditTypeDialog_optSeries_DeleteText", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property RecurrenceEditTypeDialog_optSeries_OpenText() As String
            Get
                Return ResourceManager.GetString("RecurrenceEditTypeDialog_optSeries_OpenText", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Reminder_ToString_Prefix() As String
            Get
                Return ResourceManager.GetString("Reminder_ToString_Prefix", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ReminderClickSnooze() As String
            Get
                Return ResourceManager.GetString("ReminderClickSnooze", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ReminderDialogItemMultipleDaysBefore() As String
            Get
                Return ResourceManager.GetString("ReminderDialogItemMultipleDaysBefore", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ReminderDialogItemMultipleDaysOverdue() As String
            Get
                Return ResourceManager.GetString("ReminderDialogItemMultipleDaysOverdue", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ReminderDialogItemMultipleHoursBefore() As String
            Get
                Return ResourceManager.GetString("ReminderDialogItemMultipleHoursBefore", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ReminderDialogItemMultipleHoursOverdue() As String
            Get
                Return ResourceManager.GetString("ReminderDialogItemMultipleHoursOverdue", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ReminderDialogItemMultipleMinutesBefore() As String
            Get
                Return ResourceManager.GetString("ReminderDialogItemMultipleMinutesBefore", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ReminderDialogItemMultipleMinutesOverdue() As String
            Get
                Return ResourceManager.GetString("ReminderDialogItemMultipleMinutesOverdue", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ReminderDialogItemMultipleMonthsBefore() As String
            Get
                Return ResourceManager.GetString("ReminderDialogItemMultipleMonthsBefore", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ReminderDialogItemMultipleMonthsOverdue() As String
            Get
                Return ResourceManager.GetString("ReminderDialogItemMultipleMonthsOverdue", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ReminderDialogItemMultipleWeeksBefore() As String
            Get
                Return ResourceManager.GetString("ReminderDialogItemMultipleWeeksBefore", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ReminderDialogItemMultipleWeeksOverdue() As String
            Get
                Return ResourceManager.GetString("ReminderDialogItemMultipleWeeksOverdue", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ReminderDialogItemOneHourBefore() As String
            Get
                Return ResourceManager.GetString("ReminderDialogItemOneHourBefore", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ReminderDialogItemOneHourOverdue() As String
            Get
                Return ResourceManager.GetString("ReminderDialogItemOneHourOverdue", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ReminderDialogItemOneMinuteBefore() As String
            Get
                Return ResourceManager.GetString("ReminderDialogItemOneMinuteBefore", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ReminderDialogItemOneMinuteOverdue() As String
            Get
                Return ResourceManager.GetString("ReminderDialogItemOneMinuteOverdue", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ReminderDialogItemOneMonthBefore() As String
            Get
                Return ResourceManager.GetString("ReminderDialogItemOneMonthBefore", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ReminderDialogItemOneMonthOverdue() As String
            Get
                Return ResourceManager.GetString("ReminderDialogItemOneMonthOverdue", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ReminderDialogItemOneWeekBefore() As String
            Get
                Return ResourceManager.GetString("ReminderDialogItemOneWeekBefore", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ReminderDialogItemOneWeekOverdue() As String
            Get
                Return ResourceManager.GetString("ReminderDialogItemOneWeekOverdue", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ReminderDialogItemZeroDaysBefore() As String
            Get
                Return ResourceManager.GetString("ReminderDialogItemZeroDaysBefore", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ReminderDialogItemZeroDaysOverdue() As String
            Get
                Return ResourceManager.GetString("ReminderDialogItemZeroDaysOverdue", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ReminderDialogItemZeroHoursBefore() As String
            Get
                Return ResourceManager.GetString("ReminderDialogItemZeroHoursBefore", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ReminderDialogItemZeroHoursOverdue() As String
            Get
                Return ResourceManager.GetString("ReminderDialogItemZeroHoursOverdue", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ReminderDialogItemZeroMinutesBefore() As String
            Get
                Return ResourceManager.GetString("ReminderDialogItemZeroMinutesBefore", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ReminderDialogItemZeroMinutesOverdue() As String
            Get
                Return ResourceManager.GetString("ReminderDialogItemZeroMinutesOverdue", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ReminderDialogItemZeroMonthsBefore() As String
            Get
                Return ResourceManager.GetString("ReminderDialogItemZeroMonthsBefore", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ReminderDialogItemZeroMonthsOverdue() As String
            Get
                Return ResourceManager.GetString("ReminderDialogItemZeroMonthsOverdue", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ReminderDialogItemZeroWeeksBefore() As String
            Get
                Return ResourceManager.GetString("ReminderDialogItemZeroWeeksBefore", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ReminderDialogItemZeroWeeksOverdue() As String
            Get
                Return ResourceManager.GetString("ReminderDialogItemZeroWeeksOverdue", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ReminderDialogMessageTitle() As String
            Get
                Return ResourceManager.GetString("ReminderDialogMessageTitle", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ReminderDialogMultipleItemsSelectedLocation() As String
            Get
                Return ResourceManager.GetString("ReminderDialogMultipleItemsSelectedLocation", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ReminderDialogMultipleItemsSelectedStartTime() As String
            Get
                Return ResourceManager.GetString("ReminderDialogMultipleItemsSelectedStartTime", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ReminderDialogMultipleItemsSelectedSubject() As String
            Get
                Return ResourceManager.GetString("ReminderDialogMultipleItemsSelectedSubject", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ReminderDialogSingleItemSelectedLocation() As String
            Get
                Return ResourceManager.GetString("ReminderDialogSingleItemSelectedLocation", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ReminderDialogSingleItemSelectedStartTime() As String
            Get
                Return ResourceManager.GetString("ReminderDialogSingleItemSelectedStartTime", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ReminderDialogSingleItemSelectedSubject() As String
            Get
                Return ResourceManager.GetString("ReminderDialogSingleItemSelectedSubject", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ReminderDialogSnoozeTimeInvalid() As String
            Get
                Return ResourceManager.GetString("ReminderDialogSnoozeTimeInvalid", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ReminderDialogTitleMultipleReminders() As String
            Get
                Return ResourceManager.GetString("ReminderDialogTitleMultipleReminders", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ReminderDialogTitleSingleReminder() As String
            Get
                Return ResourceManager.GetString("ReminderDialogTitleSingleReminder", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ReminderDismiss() As String
            Get
                Return ResourceManager.GetString("ReminderDismiss", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ReminderDismiss_AccessibleDescription() As String
            Get
                Return ResourceManager.GetString("ReminderDismiss_AccessibleDescription", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ReminderDismissAll() As String
            Get
                Return ResourceManager.GetString("ReminderDismissAll", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ReminderDismissAll_AccessibleDescription() As String
            Get
                Return ResourceManager.GetString("ReminderDismissAll_AccessibleDescription", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ReminderDueIn() As String
            Get
                Return ResourceManager.GetString("ReminderDueIn", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ReminderOpenItem() As String
            Get
                Return ResourceManager.GetString("ReminderOpenItem", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ReminderOpenItem_AccessibleDescription() As String
            Get
                Return ResourceManager.GetString("ReminderOpenItem_AccessibleDescription", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ReminderSnooze() As String
            Get
                Return ResourceManager.GetString("ReminderSnooze", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ReminderSnooze_AccessibleDescription() As String
            Get
                Return ResourceManager.GetString("ReminderSnooze_AccessibleDescription", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ReminderSnoozeTimeBeforeAppointmentIndicator() As String
            Get
                Return ResourceManager.GetString("ReminderSnoozeTimeBeforeAppointmentIndicator", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ReminderSnoozeTimeDayAfterStart() As String
            Get
                Return ResourceManager.GetString("ReminderSnoozeTimeDayAfterStart", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ReminderSnoozeTimeDayBeforeStart() As String
            Get
                Return ResourceManager.GetString("ReminderSnoozeTimeDayBeforeStart", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ReminderSnoozeTimeDaysAfterStart() As String
            Get
                Return ResourceManager.GetString("ReminderSnoozeTimeDaysAfterStart", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ReminderSnoozeTimeDaysBeforeStart() As String
            Get
                Return ResourceManager.GetString("ReminderSnoozeTimeDaysBeforeStart", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ReminderSnoozeTimeDayUnit() As String
            Get
                Return ResourceManager.GetString("ReminderSnoozeTimeDayUnit", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ReminderSnoozeTimeHourAfterStart() As String
            Get
                Return ResourceManager.GetString("ReminderSnoozeTimeHourAfterStart", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ReminderSnoozeTimeHourBeforeStart() As String
            Get
                Return ResourceManager.GetString("ReminderSnoozeTimeHourBeforeStart", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ReminderSnoozeTimeHoursAfterStart() As String
            Get
                Return ResourceManager.GetString("ReminderSnoozeTimeHoursAfterStart", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ReminderSnoozeTimeHoursBeforeStart() As String
            Get
                Return ResourceManager.GetString("ReminderSnoozeTimeHoursBeforeStart", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ReminderSnoozeTimeHourUnit() As String
            Get
                Return ResourceManager.GetString("ReminderSnoozeTimeHourUnit", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ReminderSnoozeTimeMinuteAfterStart() As String
            Get
                Return ResourceManager.GetString("ReminderSnoozeTimeMinuteAfterStart", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ReminderSnoozeTimeMinuteBeforeStart() As String
            Get
                Return ResourceManager.GetString("ReminderSnoozeTimeMinuteBeforeStart", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ReminderSnoozeTimeMinutesAfterStart() As String
            Get
                Return ResourceManager.GetString("ReminderSnoozeTimeMinutesAfterStart", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ReminderSnoozeTimeMinutesBeforeStart() As String
            Get
                Return ResourceManager.GetString("ReminderSnoozeTimeMinutesBeforeStart", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ReminderSnoozeTimeMinuteUnit() As String
            Get
                Return ResourceManager.GetString("ReminderSnoozeTimeMinuteUnit", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ReminderSnoozeTimeMonthAfterStart() As String
            Get
                Return ResourceManager.GetString("ReminderSnoozeTimeMonthAfterStart", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ReminderSnoozeTimeMonthBeforeStart() As String
            Get
                Return ResourceManager.GetString("ReminderSnoozeTimeMonthBeforeStart", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ReminderSnoozeTimeMonthsAfterStart() As String
            Get
                Return ResourceManager.GetString("ReminderSnoozeTimeMonthsAfterStart", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ReminderSnoozeTimeMonthsBeforeStart() As String
            Get
                Return ResourceManager.GetString("ReminderSnoozeTimeMonthsBeforeStart", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ReminderSnoozeTimeMonthUnit() As String
            Get
                Return ResourceManager.GetString("ReminderSnoozeTimeMonthUnit", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ReminderSnoozeTimeWeekAfterStart() As String
            Get
                Return ResourceManager.GetString("ReminderSnoozeTimeWeekAfterStart", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ReminderSnoozeTimeWeekBeforeStart() As String
            Get
                Return ResourceManager.GetString("ReminderSnoozeTimeWeekBeforeStart", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ReminderSnoozeTimeWeeksAfterStart() As String
            Get
                Return ResourceManager.GetString("ReminderSnoozeTimeWeeksAfterStart", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ReminderSnoozeTimeWeeksBeforeStart() As String
            Get
                Return ResourceManager.GetString("ReminderSnoozeTimeWeeksBeforeStart", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ReminderSnoozeTimeWeekUnit() As String
            Get
                Return ResourceManager.GetString("ReminderSnoozeTimeWeekUnit", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ResourcesCollection_Exception_ParseFailed() As String
            Get
                Return ResourceManager.GetString("ResourcesCollection_Exception_ParseFailed", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property SelectedAppointmentsDeletingEventArgs_Default_Message_Caption() As String
            Get
                Return ResourceManager.GetString("SelectedAppointmentsDeletingEventArgs_Default_Message_Caption", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property SelectedAppointmentsDeletingEventArgs_Default_Message_Text() As String
            Get
                Return ResourceManager.GetString("SelectedAppointmentsDeletingEventArgs_Default_Message_Text", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property SelectedDayRangeCollectionEmpty() As String
            Get
                Return ResourceManager.GetString("SelectedDayRangeCollectionEmpty", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property SummaryTaskException_CannotChangeTime() As String
            Get
                Return ResourceManager.GetString("SummaryTaskException_CannotChangeTime", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property SummaryTaskException_CannotSetPercentComplete() As String
            Get
                Return ResourceManager.GetString("SummaryTaskException_CannotSetPercentComplete", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property SummaryTaskException_ConstraintInvalidForSummary() As String
            Get
                Return ResourceManager.GetString("SummaryTaskException_ConstraintInvalidForSummary", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Task_Exception_DurationCannotBeNegative() As String
            Get
                Return ResourceManager.GetString("Task_Exception_DurationCannotBeNegative", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Task_Exception_PercentCompleteOutOfRange() As String
            Get
                Return ResourceManager.GetString("Task_Exception_PercentCompleteOutOfRange", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property TaskConstraint_AsLateAsPossible_DisplayText() As String
            Get
                Return ResourceManager.GetString("TaskConstraint_AsLateAsPossible_DisplayText", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property TaskConstraint_AsSoonAsPossible_DisplayText() As String
            Get
                Return ResourceManager.GetString("TaskConstraint_AsSoonAsPossible_DisplayText", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property TaskConstraint_FinishNoEarlierThan_DisplayText() As String
            Get
                Return ResourceManager.GetString("TaskConstraint_FinishNoEarlierThan_DisplayText", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property TaskConstraint_FinishNoLaterThan_DisplayText() As String
            Get
                Return ResourceManager.GetString("TaskConstraint_FinishNoLaterThan_DisplayText", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property TaskConstraint_MustFinishOn_DisplayText() As String
            Get
                Return ResourceManager.GetString("TaskConstraint_MustFinishOn_DisplayText", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property TaskConstraint_MustStartOn_DisplayText() As String
            Get
                Return ResourceManager.GetString("TaskConstraint_MustStartOn_DisplayText", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property TaskConstraint_StartNoEarlierThan_DisplayText() As String
            Get
                Return ResourceManager.GetString("TaskConstraint_StartNoEarlierThan_DisplayText", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property TaskConstraint_StartNoLaterThan_DisplayText() As String
            Get
                Return ResourceManager.GetString("TaskConstraint_StartNoLaterThan_DisplayText", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property TaskConstraintViolation_DependencyConflict_Constraint() As String
            Get
                Return ResourceManager.GetString("TaskConstraintViolation_DependencyConflict_Constraint", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property TaskConstraintViolation_DependencyConflict_Dependency() As String
            Get
                Return ResourceManager.GetString("TaskConstraintViolation_DependencyConflict_Dependency", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property TaskConstraintViolation_DependencyConflict_Summary() As String
            Get
                Return ResourceManager.GetString("TaskConstraintViolation_DependencyConflict_Summary", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property TaskConstraintViolation_MessageBoxTitle() As String
            Get
                Return ResourceManager.GetString("TaskConstraintViolation_MessageBoxTitle", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property TaskConstraintViolation_StartDateTimeConflict() As String
            Get
                Return ResourceManager.GetString("TaskConstraintViolation_StartDateTimeConflict", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property TaskConstraintViolation_StartDateTimePrecedesProjectStartDate() As String
            Get
                Return ResourceManager.GetString("TaskConstraintViolation_StartDateTimePrecedesProjectStartDate", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property TaskConstraintViolation_SubTaskConflict() As String
            Get
                Return ResourceManager.GetString("TaskConstraintViolation_SubTaskConflict", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property TaskConstraintViolation_SummaryConflict() As String
            Get
                Return ResourceManager.GetString("TaskConstraintViolation_SummaryConflict", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property TaskDependenciesCollection_Exception_Duplicate() As String
            Get
                Return ResourceManager.GetString("TaskDependenciesCollection_Exception_Duplicate", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property TaskDependenciesCollection_Exception_ParseFailed() As String
            Get
                Return ResourceManager.GetString("TaskDependenciesCollection_Exception_ParseFailed", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property TaskDependencyException_CannotIndent() As String
            Get
                Return ResourceManager.GetString("TaskDependencyException_CannotIndent", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property TaskDependencyException_CannotLinkSelf() As String
            Get
                Return ResourceManager.GetString("TaskDependencyException_CannotLinkSelf", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property TaskDependencyException_CannotLinkSubTask() As String
            Get
                Return ResourceManager.GetString("TaskDependencyException_CannotLinkSubTask", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property TaskDependencyException_CannotOutdent() As String
            Get
                Return ResourceManager.GetString("TaskDependencyException_CannotOutdent", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property TaskDependencyException_CircularReference() As String
            Get
                Return ResourceManager.GetString("TaskDependencyException_CircularReference", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property TaskDependencyException_InvalidForSummary() As String
            Get
                Return ResourceManager.GetString("TaskDependencyException_InvalidForSummary", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property TaskDependencyException_ParseError() As String
            Get
                Return ResourceManager.GetString("TaskDependencyException_ParseError", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property TaskDependencyType_FinishToFinish_DisplayText_Long() As String
            Get
                Return ResourceManager.GetString("TaskDependencyType_FinishToFinish_DisplayText_Long", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property TaskDependencyType_FinishToFinish_DisplayText_Short() As String
            Get
                Return ResourceManager.GetString("TaskDependencyType_FinishToFinish_DisplayText_Short", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property TaskDependencyType_FinishToStart_DisplayText_Long() As String
            Get
                Return ResourceManager.GetString("TaskDependencyType_FinishToStart_DisplayText_Long", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property TaskDependencyType_FinishToStart_DisplayText_Short() As String
            Get
                Return ResourceManager.GetString("TaskDependencyType_FinishToStart_DisplayText_Short", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property TaskDependencyType_StartToFinish_DisplayText_Long() As String
            Get
                Return ResourceManager.GetString("TaskDependencyType_StartToFinish_DisplayText_Long", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property TaskDependencyType_StartToFinish_DisplayText_Short() As String
            Get
                Return ResourceManager.GetString("TaskDependencyType_StartToFinish_DisplayText_Short", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property TaskDependencyType_StartToStart_DisplayText_Long() As String
            Get
                Return ResourceManager.GetString("TaskDependencyType_StartToStart_DisplayText_Long", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property TaskDependencyType_StartToStart_DisplayText_Short() As String
            Get
                Return ResourceManager.GetString("TaskDependencyType_StartToStart_DisplayText_Short", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property TaskDialog_ErrorTitle() As String
            Get
                Return ResourceManager.GetString("TaskDialog_ErrorTitle", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property TaskDialog_InvalidRowNumberError() As String
            Get
                Return ResourceManager.GetString("TaskDialog_InvalidRowNumberError", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property TaskDialog_InvalidTaskDependencyTypeError() As String
            Get
                Return ResourceManager.GetString("TaskDialog_InvalidTaskDependencyTypeError", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property TaskDialog_InvalidTaskNameError() As String
            Get
                Return ResourceManager.GetString("TaskDialog_InvalidTaskNameError", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property TaskDialog_InvalidTaskNameOrRowNumber() As String
            Get
                Return ResourceManager.GetString("TaskDialog_InvalidTaskNameOrRowNumber", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property TaskDialog_UpdateFailedTitle() As String
            Get
                Return ResourceManager.GetString("TaskDialog_UpdateFailedTitle", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property TaskException_OutsideMinMaxRange() As String
            Get
                Return ResourceManager.GetString("TaskException_OutsideMinMaxRange", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property TaskException_StartDateTimeConflictsWithDependency() As String
            Get
                Return ResourceManager.GetString("TaskException_StartDateTimeConflictsWithDependency", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property TasksCollection_Exception_ParentingTaskToItself() As String
            Get
                Return ResourceManager.GetString("TasksCollection_Exception_ParentingTaskToItself", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property TasksCollection_Exception_TaskAlreadyParented() As String
            Get
                Return ResourceManager.GetString("TasksCollection_Exception_TaskAlreadyParented", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property TasksDataBinding_TaskDataError_DialogMessage() As String
            Get
                Return ResourceManager.GetString("TasksDataBinding_TaskDataError_DialogMessage", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property TasksDataBinding_TaskDataError_DialogTitle() As String
            Get
                Return ResourceManager.GetString("TasksDataBinding_TaskDataError_DialogTitle", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property TaskWorkingHourViolation_MessageBoxText_AddedToCollection_NonWorkDay() As String
            Get
                Return ResourceManager.GetString("TaskWorkingHourViolation_MessageBoxText_AddedToCollection_NonWorkDay", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property TaskWorkingHourViolation_MessageBoxText_AddedToCollection_NonWorkingHour() As String
            Get
                Return ResourceManager.GetString("TaskWorkingHourViolation_MessageBoxText_AddedToCollection_NonWorkingHour", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property TaskWorkingHourViolation_MessageBoxText_EndDateTime_NonWorkDay() As String
            Get
                Return ResourceManager.GetString("TaskWorkingHourViolation_MessageBoxText_EndDateTime_NonWorkDay", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property TaskWorkingHourViolation_MessageBoxText_EndDateTime_NonWorkingHour() As String
            Get
                Return ResourceManager.GetString("TaskWorkingHourViolation_MessageBoxText_EndDateTime_NonWorkingHour", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property TaskWorkingHourViolation_MessageBoxText_StartDateTime_NonWorkDay() As String
            Get
                Return ResourceManager.GetString("TaskWorkingHourViolation_MessageBoxText_StartDateTime_NonWorkDay", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property TaskWorkingHourViolation_MessageBoxText_StartDateTime_NonWorkingHour() As String
            Get
                Return ResourceManager.GetString("TaskWorkingHourViolation_MessageBoxText_StartDateTime_NonWorkingHour", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property TaskWorkingHourViolation_MessageBoxTitle() As String
            Get
                Return ResourceManager.GetString("TaskWorkingHourViolation_MessageBoxTitle", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property TimeSlotUIElementAccessibleObject_DisplayName() As String
            Get
                Return ResourceManager.GetString("TimeSlotUIElementAccessibleObject_DisplayName", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property TimeSpanEditor_cmdCancel_Text() As String
            Get
                Return ResourceManager.GetString("TimeSpanEditor_cmdCancel_Text", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property TimeSpanEditor_cmdOk_Text() As String
            Get
                Return ResourceManager.GetString("TimeSpanEditor_cmdOk_Text", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property TimeSpanEditor_lblDays_Text() As String
            Get
                Return ResourceManager.GetString("TimeSpanEditor_lblDays_Text", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property TimeSpanEditor_lblHours_Text() As String
            Get
                Return ResourceManager.GetString("TimeSpanEditor_lblHours_Text", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property TimeSpanEditor_lblMinutes_Text() As String
            Get
                Return ResourceManager.GetString("TimeSpanEditor_lblMinutes_Text", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property TimeSpanTypeConverter_Days() As String
            Get
                Return ResourceManager.GetString("TimeSpanTypeConverter_Days", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property TimeSpanTypeConverter_Hours() As String
            Get
                Return ResourceManager.GetString("TimeSpanTypeConverter_Hours", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property TimeSpanTypeConverter_Minutes() As String
            Get
                Return ResourceManager.GetString("TimeSpanTypeConverter_Minutes", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property TimeSpanTypeConverter_NoValue() As String
            Get
                Return ResourceManager.GetString("TimeSpanTypeConverter_NoValue", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property TimeSpanTypeConverter_Weeks() As String
            Get
                Return ResourceManager.GetString("TimeSpanTypeConverter_Weeks", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property TimeSpanUITypeConverter_ValueString() As String
            Get
                Return ResourceManager.GetString("TimeSpanUITypeConverter_ValueString", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property UltraCalendarInfo() As String
            Get
                Return ResourceManager.GetString("UltraCalendarInfo", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property UltraCalendarInfo_Exception_InvalidLogicalDayDuration() As String
            Get
                Return ResourceManager.GetString("UltraCalendarInfo_Exception_InvalidLogicalDayDuration", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property UltraCalendarInfo_Exception_InvalidLogicalDayOffset() As String
            Get
                Return ResourceManager.GetString("UltraCalendarInfo_Exception_InvalidLogicalDayOffset", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property UltraCalendarInfo_P_DataBindingsForNotes() As String
            Get
                Return ResourceManager.GetString("UltraCalendarInfo_P_DataBindingsForNotes", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property UltraCalendarInfo_TaskNonWorkingHourThreshold_Exception_ArgumentOutOfRange() As String
            Get
                Return ResourceManager.GetString("UltraCalendarInfo_TaskNonWorkingHourThreshold_Exception_ArgumentOutOfRange", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property UltraMonthViewSingle_E_WeekHeaderClicked() As String
            Get
                Return ResourceManager.GetString("UltraMonthViewSingle_E_WeekHeaderClicked", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property UltraMonthViewSingle_P_WeekHeaderDisplayStyle() As String
            Get
                Return ResourceManager.GetString("UltraMonthViewSingle_P_WeekHeaderDisplayStyle", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property UltraMonthViewSingleBase_P_ShowClickToAddIndicator() As String
            Get
                Return ResourceManager.GetString("UltraMonthViewSingleBase_P_ShowClickToAddIndicator", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property UltraTimelineView_E_DateTimeIntervalAssociatedWithOtherControl() As String
            Get
                Return ResourceManager.GetString("UltraTimelineView_E_DateTimeIntervalAssociatedWithOtherControl", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property UltraTimelineView_E_EnsureOwnerVisible() As String
            Get
                Return ResourceManager.GetString("UltraTimelineView_E_EnsureOwnerVisible", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property UltraTimelineView_Exception_BeginAppointmentEdit() As String
            Get
                Return ResourceManager.GetString("UltraTimelineView_Exception_BeginAppointmentEdit", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property UltraTimelineView_Exception_MinimumActivityDuration() As String
            Get
                Return ResourceManager.GetString("UltraTimelineView_Exception_MinimumActivityDuration", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property UltraTimelineView_Exception_MinimumAppointmentResizeDuration() As String
            Get
                Return ResourceManager.GetString("UltraTimelineView_Exception_MinimumAppointmentResizeDuration", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property UnassignedOwner_DefaultName() As String
            Get
                Return ResourceManager.GetString("UnassignedOwner_DefaultName", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property UnassignedProject_DefaultName() As String
            Get
                Return ResourceManager.GetString("UnassignedProject_DefaultName", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property WinScheduleAccessibleObject_DefaultAction_DoubleClick() As String
            Get
                Return ResourceManager.GetString("WinScheduleAccessibleObject_DefaultAction_DoubleClick", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property YearScrollButtonUIElement_Accessibility_DisplayName() As String
            Get
                Return ResourceManager.GetString("YearScrollButtonUIElement_Accessibility_DisplayName", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property YearScrollButtonUIElement_ToolTipText() As String
            Get
                Return ResourceManager.GetString("YearScrollButtonUIElement_ToolTipText", resourceCulture)
            End Get
        End Property
    End Class
End Namespace
