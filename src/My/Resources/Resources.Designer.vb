Option Strict On
Option Explicit On

Namespace My.Resources
    
    '''<summary>
    '''  强类型资源类，用于查找本地化的字符串等。
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "2.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module Resources
        
        Private resourceMan As Global.System.Resources.ResourceManager
        
        Private resourceCulture As Global.System.Globalization.CultureInfo
        
        '''<summary>
        '''  返回此类使用的缓存的 ResourceManager 实例。
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("Ra2AIEdit.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property
        
        '''<summary>
        '''  使用此强类型资源类，为所有资源查找
        '''  重写当前线程的 CurrentUICulture 属性。
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property
        
        Friend ReadOnly Property AITriggerTypes_Add_Example() As String
            Get
                Return ResourceManager.GetString("AITriggerTypes_Add_Example", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CheckForError_Check_AITriggerType() As String
            Get
                Return ResourceManager.GetString("CheckForError_Check_AITriggerType", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CheckForError_Check_Finish() As String
            Get
                Return ResourceManager.GetString("CheckForError_Check_Finish", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CheckForError_Check_TaskForce() As String
            Get
                Return ResourceManager.GetString("CheckForError_Check_TaskForce", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CheckForError_Check_TeamType() As String
            Get
                Return ResourceManager.GetString("CheckForError_Check_TeamType", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CheckForError_Info_Error_AITriggerType_Country_Not_Exist() As String
            Get
                Return ResourceManager.GetString("CheckForError_Info_Error_AITriggerType_Country_Not_Exist", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CheckForError_Info_Error_AITriggerType_TeamTypes_Not_Exist() As String
            Get
                Return ResourceManager.GetString("CheckForError_Info_Error_AITriggerType_TeamTypes_Not_Exist", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CheckForError_Info_Error_AITriggerType_TeamTypes2_Not_Exist() As String
            Get
                Return ResourceManager.GetString("CheckForError_Info_Error_AITriggerType_TeamTypes2_Not_Exist", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CheckForError_Info_Error_AITriggerType_Trigger_Wrong() As String
            Get
                Return ResourceManager.GetString("CheckForError_Info_Error_AITriggerType_Trigger_Wrong", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CheckForError_Info_Error_AITriggerType_Unknown() As String
            Get
                Return ResourceManager.GetString("CheckForError_Info_Error_AITriggerType_Unknown", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CheckForError_Info_Error_TaskForce_Unit() As String
            Get
                Return ResourceManager.GetString("CheckForError_Info_Error_TaskForce_Unit", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CheckForError_Info_Error_TaskForce_Unknown() As String
            Get
                Return ResourceManager.GetString("CheckForError_Info_Error_TaskForce_Unknown", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CheckForError_Info_Error_TeamType_Script_Not_Exist() As String
            Get
                Return ResourceManager.GetString("CheckForError_Info_Error_TeamType_Script_Not_Exist", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CheckForError_Info_Error_TeamType_TaskForce_Not_Exist() As String
            Get
                Return ResourceManager.GetString("CheckForError_Info_Error_TeamType_TaskForce_Not_Exist", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CheckForError_Info_Error_TeamType_Unknown() As String
            Get
                Return ResourceManager.GetString("CheckForError_Info_Error_TeamType_Unknown", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CheckForError_Info_No_Rules() As String
            Get
                Return ResourceManager.GetString("CheckForError_Info_No_Rules", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CheckForError_Info_Warning_TaskForce_Group() As String
            Get
                Return ResourceManager.GetString("CheckForError_Info_Warning_TaskForce_Group", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CheckForError_Info_Warning_TeamType_Droppod() As String
            Get
                Return ResourceManager.GetString("CheckForError_Info_Warning_TeamType_Droppod", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CheckForError_Info_Warning_TeamType_House() As String
            Get
                Return ResourceManager.GetString("CheckForError_Info_Warning_TeamType_House", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CheckForError_Info_Warning_TeamType_House_Maybe_TS() As String
            Get
                Return ResourceManager.GetString("CheckForError_Info_Warning_TeamType_House_Maybe_TS", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CheckForError_Info_Warning_TeamType_IonImmune() As String
            Get
                Return ResourceManager.GetString("CheckForError_Info_Warning_TeamType_IonImmune", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CheckForError_Info_Warning_TeamType_MindControlDecision() As String
            Get
                Return ResourceManager.GetString("CheckForError_Info_Warning_TeamType_MindControlDecision", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CheckForError_Info_Warning_TeamType_OnTransOnly() As String
            Get
                Return ResourceManager.GetString("CheckForError_Info_Warning_TeamType_OnTransOnly", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CheckForError_Info_Warning_TeamType_VeteranLevel() As String
            Get
                Return ResourceManager.GetString("CheckForError_Info_Warning_TeamType_VeteranLevel", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Form_AddButton() As String
            Get
                Return ResourceManager.GetString("Form_AddButton", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Form_AITriggerTypesForm_AIEasyLabel() As String
            Get
                Return ResourceManager.GetString("Form_AITriggerTypesForm_AIEasyLabel", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Form_AITriggerTypesForm_AIHardLabel() As String
            Get
                Return ResourceManager.GetString("Form_AITriggerTypesForm_AIHardLabel", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Form_AITriggerTypesForm_AIMediumLabel() As String
            Get
                Return ResourceManager.GetString("Form_AITriggerTypesForm_AIMediumLabel", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Form_AITriggerTypesForm_AIUseLabel() As String
            Get
                Return ResourceManager.GetString("Form_AITriggerTypesForm_AIUseLabel", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Form_AITriggerTypesForm_CountryLabel() As String
            Get
                Return ResourceManager.GetString("Form_AITriggerTypesForm_CountryLabel", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Form_AITriggerTypesForm_DefendLabel() As String
            Get
                Return ResourceManager.GetString("Form_AITriggerTypesForm_DefendLabel", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Form_AITriggerTypesForm_DivideLabel() As String
            Get
                Return ResourceManager.GetString("Form_AITriggerTypesForm_DivideLabel", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Form_AITriggerTypesForm_HouseLabel() As String
            Get
                Return ResourceManager.GetString("Form_AITriggerTypesForm_HouseLabel", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Form_AITriggerTypesForm_ListLabel() As String
            Get
                Return ResourceManager.GetString("Form_AITriggerTypesForm_ListLabel", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Form_AITriggerTypesForm_MaxSpecificLabel() As String
            Get
                Return ResourceManager.GetString("Form_AITriggerTypesForm_MaxSpecificLabel", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Form_AITriggerTypesForm_MinSpecificLabel() As String
            Get
                Return ResourceManager.GetString("Form_AITriggerTypesForm_MinSpecificLabel", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Form_AITriggerTypesForm_ModeLabel() As String
            Get
                Return ResourceManager.GetString("Form_AITriggerTypesForm_ModeLabel", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Form_AITriggerTypesForm_NumberLabel() As String
            Get
                Return ResourceManager.GetString("Form_AITriggerTypesForm_NumberLabel", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Form_AITriggerTypesForm_SkirmishLabel() As String
            Get
                Return ResourceManager.GetString("Form_AITriggerTypesForm_SkirmishLabel", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Form_AITriggerTypesForm_SpecificLabel() As String
            Get
                Return ResourceManager.GetString("Form_AITriggerTypesForm_SpecificLabel", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Form_AITriggerTypesForm_TeamTypes2Label() As String
            Get
                Return ResourceManager.GetString("Form_AITriggerTypesForm_TeamTypes2Label", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Form_AITriggerTypesForm_TeamTypesLabel() As String
            Get
                Return ResourceManager.GetString("Form_AITriggerTypesForm_TeamTypesLabel", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Form_AITriggerTypesForm_TechLevelLabel() As String
            Get
                Return ResourceManager.GetString("Form_AITriggerTypesForm_TechLevelLabel", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Form_AITriggerTypesForm_TypeLabel() As String
            Get
                Return ResourceManager.GetString("Form_AITriggerTypesForm_TypeLabel", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Form_AITriggerTypesForm_XValueLabel() As String
            Get
                Return ResourceManager.GetString("Form_AITriggerTypesForm_XValueLabel", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Form_AutoSaveLabel() As String
            Get
                Return ResourceManager.GetString("Form_AutoSaveLabel", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Form_ChangeButton() As String
            Get
                Return ResourceManager.GetString("Form_ChangeButton", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Form_CheckForError_CopyButton() As String
            Get
                Return ResourceManager.GetString("Form_CheckForError_CopyButton", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Form_CheckForError_ErrorListLabel() As String
            Get
                Return ResourceManager.GetString("Form_CheckForError_ErrorListLabel", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Form_CheckForError_RefurbishButton() As String
            Get
                Return ResourceManager.GetString("Form_CheckForError_RefurbishButton", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Form_CheckForError_Title() As String
            Get
                Return ResourceManager.GetString("Form_CheckForError_Title", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Form_CopyButton() As String
            Get
                Return ResourceManager.GetString("Form_CopyButton", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Form_DeleteButton() As String
            Get
                Return ResourceManager.GetString("Form_DeleteButton", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Form_FindBoxLabel() As String
            Get
                Return ResourceManager.GetString("Form_FindBoxLabel", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Form_Mid_Menu_Edit() As String
            Get
                Return ResourceManager.GetString("Form_Mid_Menu_Edit", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Form_Mid_Menu_Edit_AITriggerTypes() As String
            Get
                Return ResourceManager.GetString("Form_Mid_Menu_Edit_AITriggerTypes", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Form_Mid_Menu_Edit_ScriptTypes() As String
            Get
                Return ResourceManager.GetString("Form_Mid_Menu_Edit_ScriptTypes", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Form_Mid_Menu_Edit_TaskForces() As String
            Get
                Return ResourceManager.GetString("Form_Mid_Menu_Edit_TaskForces", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Form_Mid_Menu_Edit_TeamTypes() As String
            Get
                Return ResourceManager.GetString("Form_Mid_Menu_Edit_TeamTypes", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Form_Mid_Menu_File() As String
            Get
                Return ResourceManager.GetString("Form_Mid_Menu_File", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Form_Mid_Menu_File_Close() As String
            Get
                Return ResourceManager.GetString("Form_Mid_Menu_File_Close", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Form_Mid_Menu_File_CSFFile() As String
            Get
                Return ResourceManager.GetString("Form_Mid_Menu_File_CSFFile", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Form_Mid_Menu_File_Exit() As String
            Get
                Return ResourceManager.GetString("Form_Mid_Menu_File_Exit", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Form_Mid_Menu_File_Open() As String
            Get
                Return ResourceManager.GetString("Form_Mid_Menu_File_Open", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Form_Mid_Menu_File_RulesFile() As String
            Get
                Return ResourceManager.GetString("Form_Mid_Menu_File_RulesFile", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Form_Mid_Menu_File_Save() As String
            Get
                Return ResourceManager.GetString("Form_Mid_Menu_File_Save", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Form_Mid_Menu_File_SaveAs() As String
            Get
                Return ResourceManager.GetString("Form_Mid_Menu_File_SaveAs", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Form_Mid_Menu_Tool() As String
            Get
                Return ResourceManager.GetString("Form_Mid_Menu_Tool", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Form_Mid_Menu_Tool_CheckError() As String
            Get
                Return ResourceManager.GetString("Form_Mid_Menu_Tool_CheckError", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Form_Mid_Menu_Tool_Find() As String
            Get
                Return ResourceManager.GetString("Form_Mid_Menu_Tool_Find", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Form_Mid_Menu_Tool_Option() As String
            Get
                Return ResourceManager.GetString("Form_Mid_Menu_Tool_Option", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Form_Mid_Title() As String
            Get
                Return ResourceManager.GetString("Form_Mid_Title", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Form_NoteLabel() As String
            Get
                Return ResourceManager.GetString("Form_NoteLabel", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Form_Option_AutoBackup_OpenLabel() As String
            Get
                Return ResourceManager.GetString("Form_Option_AutoBackup_OpenLabel", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Form_Option_AutoBackup_PathLabel() As String
            Get
                Return ResourceManager.GetString("Form_Option_AutoBackup_PathLabel", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Form_Option_AutoBackupLabel() As String
            Get
                Return ResourceManager.GetString("Form_Option_AutoBackupLabel", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Form_Option_CancelButton() As String
            Get
                Return ResourceManager.GetString("Form_Option_CancelButton", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Form_Option_CSFFile_PathLabel() As String
            Get
                Return ResourceManager.GetString("Form_Option_CSFFile_PathLabel", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Form_Option_Normal_OpenSound() As String
            Get
                Return ResourceManager.GetString("Form_Option_Normal_OpenSound", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Form_Option_Normal_UseMsgBox() As String
            Get
                Return ResourceManager.GetString("Form_Option_Normal_UseMsgBox", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Form_Option_NormalLabel() As String
            Get
                Return ResourceManager.GetString("Form_Option_NormalLabel", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Form_Option_OKButton() As String
            Get
                Return ResourceManager.GetString("Form_Option_OKButton", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Form_Option_RulesFile_PathLabel() As String
            Get
                Return ResourceManager.GetString("Form_Option_RulesFile_PathLabel", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Form_Option_RulesFileLabel() As String
            Get
                Return ResourceManager.GetString("Form_Option_RulesFileLabel", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Form_Option_Scan() As String
            Get
                Return ResourceManager.GetString("Form_Option_Scan", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Form_Option_Title() As String
            Get
                Return ResourceManager.GetString("Form_Option_Title", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Form_SaveButton() As String
            Get
                Return ResourceManager.GetString("Form_SaveButton", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Form_ScriptTypes_CommandXLabel() As String
            Get
                Return ResourceManager.GetString("Form_ScriptTypes_CommandXLabel", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Form_ScriptTypes_CommandYLabel() As String
            Get
                Return ResourceManager.GetString("Form_ScriptTypes_CommandYLabel", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Form_ScriptTypes_LineNumberLabel() As String
            Get
                Return ResourceManager.GetString("Form_ScriptTypes_LineNumberLabel", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Form_ScriptTypes_ListLabel() As String
            Get
                Return ResourceManager.GetString("Form_ScriptTypes_ListLabel", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Form_ScriptTypes_NumberLabel() As String
            Get
                Return ResourceManager.GetString("Form_ScriptTypes_NumberLabel", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Form_ScriptTypes_ScriptTypeListLabel() As String
            Get
                Return ResourceManager.GetString("Form_ScriptTypes_ScriptTypeListLabel", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Form_TableLabel() As String
            Get
                Return ResourceManager.GetString("Form_TableLabel", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Form_TaskForces_GroupLabel() As String
            Get
                Return ResourceManager.GetString("Form_TaskForces_GroupLabel", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Form_TaskForces_ListLabel() As String
            Get
                Return ResourceManager.GetString("Form_TaskForces_ListLabel", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Form_TaskForces_TaskForceListLabel() As String
            Get
                Return ResourceManager.GetString("Form_TaskForces_TaskForceListLabel", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Form_TaskForces_UnitNameLabel() As String
            Get
                Return ResourceManager.GetString("Form_TaskForces_UnitNameLabel", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Form_TaskForces_UnitNumberLabel() As String
            Get
                Return ResourceManager.GetString("Form_TaskForces_UnitNumberLabel", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Form_TeamTypes_ItemLabel() As String
            Get
                Return ResourceManager.GetString("Form_TeamTypes_ItemLabel", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Form_TeamTypes_ListLabel() As String
            Get
                Return ResourceManager.GetString("Form_TeamTypes_ListLabel", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Form_TeamTypes_NoteLabel() As String
            Get
                Return ResourceManager.GetString("Form_TeamTypes_NoteLabel", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Form_TeamTypes_ValueLabel() As String
            Get
                Return ResourceManager.GetString("Form_TeamTypes_ValueLabel", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Form_TeamTypes_ValueTypeLabel() As String
            Get
                Return ResourceManager.GetString("Form_TeamTypes_ValueTypeLabel", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Icon_Ra2() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("Icon_Ra2", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend ReadOnly Property Info_Add_Table_Error_Format() As String
            Get
                Return ResourceManager.GetString("Info_Add_Table_Error_Format", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Info_Add_Table_Error_Repeat() As String
            Get
                Return ResourceManager.GetString("Info_Add_Table_Error_Repeat", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Info_Add_Table_Successful() As String
            Get
                Return ResourceManager.GetString("Info_Add_Table_Successful", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Info_AI_File_Not_Exist() As String
            Get
                Return ResourceManager.GetString("Info_AI_File_Not_Exist", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Info_File_Not_Exist() As String
            Get
                Return ResourceManager.GetString("Info_File_Not_Exist", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Info_Having_Found_Note() As String
            Get
                Return ResourceManager.GetString("Info_Having_Found_Note", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Info_Having_Found_Table() As String
            Get
                Return ResourceManager.GetString("Info_Having_Found_Table", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Info_Having_Loaded_File() As String
            Get
                Return ResourceManager.GetString("Info_Having_Loaded_File", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Info_Having_Loaded_Information_File() As String
            Get
                Return ResourceManager.GetString("Info_Having_Loaded_Information_File", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Info_Having_Loaded_Rules_File() As String
            Get
                Return ResourceManager.GetString("Info_Having_Loaded_Rules_File", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Info_Having_Not_Found() As String
            Get
                Return ResourceManager.GetString("Info_Having_Not_Found", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Info_Information_File_Not_Exist() As String
            Get
                Return ResourceManager.GetString("Info_Information_File_Not_Exist", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Info_Loading_File() As String
            Get
                Return ResourceManager.GetString("Info_Loading_File", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Info_NoBackupFile() As String
            Get
                Return ResourceManager.GetString("Info_NoBackupFile", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Info_Rules_File_Cancel() As String
            Get
                Return ResourceManager.GetString("Info_Rules_File_Cancel", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Info_Rules_File_Not_Exist() As String
            Get
                Return ResourceManager.GetString("Info_Rules_File_Not_Exist", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Information_File_Name() As String
            Get
                Return ResourceManager.GetString("Information_File_Name", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property OpenDialog_AI_Filter() As String
            Get
                Return ResourceManager.GetString("OpenDialog_AI_Filter", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property OpenDialog_CSF_Filter() As String
            Get
                Return ResourceManager.GetString("OpenDialog_CSF_Filter", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property OpenDialog_Rules_Filter() As String
            Get
                Return ResourceManager.GetString("OpenDialog_Rules_Filter", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property OpenRulesToolStripMenuItem() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("OpenRulesToolStripMenuItem", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Prompt_Sure_to_CleanBackup() As String
            Get
                Return ResourceManager.GetString("Prompt_Sure_to_CleanBackup", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Prompt_Sure_to_save() As String
            Get
                Return ResourceManager.GetString("Prompt_Sure_to_save", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Prompt_Sure_to_save_Close() As String
            Get
                Return ResourceManager.GetString("Prompt_Sure_to_save_Close", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Reg_Environment() As String
            Get
                Return ResourceManager.GetString("Reg_Environment", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Reg_Path_Temp() As String
            Get
                Return ResourceManager.GetString("Reg_Path_Temp", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Reg_Ring_Beep() As String
            Get
                Return ResourceManager.GetString("Reg_Ring_Beep", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Reg_Ring_Error() As String
            Get
                Return ResourceManager.GetString("Reg_Ring_Error", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property SaveDialog_AI_Filter() As String
            Get
                Return ResourceManager.GetString("SaveDialog_AI_Filter", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
