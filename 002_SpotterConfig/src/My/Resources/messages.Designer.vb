Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "2.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Friend Class messages

        Private Shared resourceMan As Global.System.Resources.ResourceManager

        Private Shared resourceCulture As Global.System.Globalization.CultureInfo

        Friend Sub New()
            MyBase.New()
        End Sub

        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("SpotterConfig.messages", GetType(messages).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property

        '''<summary>
        '''  Overrides the current thread's CurrentUICulture property for all
        '''  resource lookups using this strongly typed resource class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend Shared Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property

        Friend Shared ReadOnly Property bd_BackgroundFileBrowseDialogFilter() As String
            Get
                Return ResourceManager.GetString("bd_BackgroundFileBrowseDialogFilter", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bd_BackgroundFileBrowseDialogTitle() As String
            Get
                Return ResourceManager.GetString("bd_BackgroundFileBrowseDialogTitle", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bd_PilfiusCommandBrowseDialogFilter() As String
            Get
                Return ResourceManager.GetString("bd_PilfiusCommandBrowseDialogFilter", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bd_PilfiusCommandBrowseDialogTitle() As String
            Get
                Return ResourceManager.GetString("bd_PilfiusCommandBrowseDialogTitle", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bd_SelectPilfiusPath() As String
            Get
                Return ResourceManager.GetString("bd_SelectPilfiusPath", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bd_SetupFileBrowseDialogFilter() As String
            Get
                Return ResourceManager.GetString("bd_SetupFileBrowseDialogFilter", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bd_SetupFileBrowseDialogTitle() As String
            Get
                Return ResourceManager.GetString("bd_SetupFileBrowseDialogTitle", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bd_SetupSaveDialogFilter() As String
            Get
                Return ResourceManager.GetString("bd_SetupSaveDialogFilter", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cm_analizeRace_4() As String
            Get
                Return ResourceManager.GetString("cm_analizeRace_4", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cm_damage_3() As String
            Get
                Return ResourceManager.GetString("cm_damage_3", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cm_dq_driver_15() As String
            Get
                Return ResourceManager.GetString("cm_dq_driver_15", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cm_Driverbest_27() As String
            Get
                Return ResourceManager.GetString("cm_Driverbest_27", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cm_EngineTimeLife_17() As String
            Get
                Return ResourceManager.GetString("cm_EngineTimeLife_17", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cm_exitPit_11() As String
            Get
                Return ResourceManager.GetString("cm_exitPit_11", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cm_finishRaceSuggestion_18() As String
            Get
                Return ResourceManager.GetString("cm_finishRaceSuggestion_18", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cm_Fuel_25() As String
            Get
                Return ResourceManager.GetString("cm_Fuel_25", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cm_Gap_21() As String
            Get
                Return ResourceManager.GetString("cm_Gap_21", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cm_GapRace_23() As String
            Get
                Return ResourceManager.GetString("cm_GapRace_23", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cm_inBox_2() As String
            Get
                Return ResourceManager.GetString("cm_inBox_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cm_InfoTele_24() As String
            Get
                Return ResourceManager.GetString("cm_InfoTele_24", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cm_lapToGo_6() As String
            Get
                Return ResourceManager.GetString("cm_lapToGo_6", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cm_nascarRules_7() As String
            Get
                Return ResourceManager.GetString("cm_nascarRules_7", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cm_out_1() As String
            Get
                Return ResourceManager.GetString("cm_out_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cm_penalty_14() As String
            Get
                Return ResourceManager.GetString("cm_penalty_14", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cm_pitLine_12() As String
            Get
                Return ResourceManager.GetString("cm_pitLine_12", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cm_Position_20() As String
            Get
                Return ResourceManager.GetString("cm_Position_20", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cm_Prediction_28() As String
            Get
                Return ResourceManager.GetString("cm_Prediction_28", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cm_raceStanding_8() As String
            Get
                Return ResourceManager.GetString("cm_raceStanding_8", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cm_startingRace_13() As String
            Get
                Return ResourceManager.GetString("cm_startingRace_13", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cm_StartRaceWarning_22() As String
            Get
                Return ResourceManager.GetString("cm_StartRaceWarning_22", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cm_tempAssist_9() As String
            Get
                Return ResourceManager.GetString("cm_tempAssist_9", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cm_timeSession_5() As String
            Get
                Return ResourceManager.GetString("cm_timeSession_5", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cm_TrackOut_19() As String
            Get
                Return ResourceManager.GetString("cm_TrackOut_19", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cm_trafficSession_16() As String
            Get
                Return ResourceManager.GetString("cm_trafficSession_16", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cm_Tyres_26() As String
            Get
                Return ResourceManager.GetString("cm_Tyres_26", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cm_yellowFlag_10() As String
            Get
                Return ResourceManager.GetString("cm_yellowFlag_10", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mb_BackgroundFileNotFound() As String
            Get
                Return ResourceManager.GetString("mb_BackgroundFileNotFound", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mb_ErrorsInValuesDetected() As String
            Get
                Return ResourceManager.GetString("mb_ErrorsInValuesDetected", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mb_HelpFileNotFound() As String
            Get
                Return ResourceManager.GetString("mb_HelpFileNotFound", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mb_KeyAlreadyUsed() As String
            Get
                Return ResourceManager.GetString("mb_KeyAlreadyUsed", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mb_LoadError() As String
            Get
                Return ResourceManager.GetString("mb_LoadError", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mb_NoFilesInSoundPack() As String
            Get
                Return ResourceManager.GetString("mb_NoFilesInSoundPack", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mb_NoHelpDefinedForSection() As String
            Get
                Return ResourceManager.GetString("mb_NoHelpDefinedForSection", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mb_PilfiusPathNotFound() As String
            Get
                Return ResourceManager.GetString("mb_PilfiusPathNotFound", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mb_PitFolderNotFound() As String
            Get
                Return ResourceManager.GetString("mb_PitFolderNotFound", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mb_PLRChangeSuccessfull() As String
            Get
                Return ResourceManager.GetString("mb_PLRChangeSuccessfull", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mb_PLRInvalidValues() As String
            Get
                Return ResourceManager.GetString("mb_PLRInvalidValues", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mb_PreviewUtilityNotFound() As String
            Get
                Return ResourceManager.GetString("mb_PreviewUtilityNotFound", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mb_ProfileDeletionConfirmation() As String
            Get
                Return ResourceManager.GetString("mb_ProfileDeletionConfirmation", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mb_ProfileIniNotFound() As String
            Get
                Return ResourceManager.GetString("mb_ProfileIniNotFound", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mb_SaveChangesToProfile() As String
            Get
                Return ResourceManager.GetString("mb_SaveChangesToProfile", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mb_SettingsSaved() As String
            Get
                Return ResourceManager.GetString("mb_SettingsSaved", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mb_SetupFileNotFound() As String
            Get
                Return ResourceManager.GetString("mb_SetupFileNotFound", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mb_Title() As String
            Get
                Return ResourceManager.GetString("mb_Title", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mb_UnableToStartApplication() As String
            Get
                Return ResourceManager.GetString("mb_UnableToStartApplication", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mb_UserCommandListCannotBeUsed() As String
            Get
                Return ResourceManager.GetString("mb_UserCommandListCannotBeUsed", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mb_UserCommandListNotFound() As String
            Get
                Return ResourceManager.GetString("mb_UserCommandListNotFound", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property NA() As String
            Get
                Return ResourceManager.GetString("NA", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SetupCurrentlyLoadedInGame() As String
            Get
                Return ResourceManager.GetString("SetupCurrentlyLoadedInGame", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property vc_all_repair() As String
            Get
                Return ResourceManager.GetString("vc_all_repair", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property vc_body_repair() As String
            Get
                Return ResourceManager.GetString("vc_body_repair", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property vc_call() As String
            Get
                Return ResourceManager.GetString("vc_call", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property vc_change() As String
            Get
                Return ResourceManager.GetString("vc_change", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property vc_damage() As String
            Get
                Return ResourceManager.GetString("vc_damage", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property vc_engine_temp() As String
            Get
                Return ResourceManager.GetString("vc_engine_temp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property vc_finish_change() As String
            Get
                Return ResourceManager.GetString("vc_finish_change", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property vc_Fuel_Commands() As String
            Get
                Return ResourceManager.GetString("vc_Fuel_Commands", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property vc_leader_driver() As String
            Get
                Return ResourceManager.GetString("vc_leader_driver", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property vc_next_driver() As String
            Get
                Return ResourceManager.GetString("vc_next_driver", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property vc_no() As String
            Get
                Return ResourceManager.GetString("vc_no", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property vc_onepit() As String
            Get
                Return ResourceManager.GetString("vc_onepit", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property vc_pitcancel() As String
            Get
                Return ResourceManager.GetString("vc_pitcancel", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property vc_pitrequest() As String
            Get
                Return ResourceManager.GetString("vc_pitrequest", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property vc_position() As String
            Get
                Return ResourceManager.GetString("vc_position", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property vc_previous_driver() As String
            Get
                Return ResourceManager.GetString("vc_previous_driver", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property vc_qualy_traffic() As String
            Get
                Return ResourceManager.GetString("vc_qualy_traffic", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property vc_repeat_damage() As String
            Get
                Return ResourceManager.GetString("vc_repeat_damage", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property vc_repeat_strategy() As String
            Get
                Return ResourceManager.GetString("vc_repeat_strategy", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property vc_startpitrecord() As String
            Get
                Return ResourceManager.GetString("vc_startpitrecord", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property vc_threepit() As String
            Get
                Return ResourceManager.GetString("vc_threepit", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property vc_twopit() As String
            Get
                Return ResourceManager.GetString("vc_twopit", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property vc_tyre_temp() As String
            Get
                Return ResourceManager.GetString("vc_tyre_temp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property vc_yes() As String
            Get
                Return ResourceManager.GetString("vc_yes", resourceCulture)
            End Get
        End Property
    End Class
End Namespace
