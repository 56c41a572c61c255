Partial Module xF
#Region "Prompts"
    ' Each prompt asks the user and hands back the button pressed; the callers decide what it means.

    Public Function Ask_SaveOpenFile() As MsgBoxResult
        ' Offers three buttons, so the result can be Yes, No or Cancel and each caller has to tell
        ' all three apart; every other prompt here offers only Yes and No.
        Return MsgBox("The handling file has changed. Would you like to save the changes?", MsgBoxStyle.Question + MsgBoxStyle.YesNoCancel, "Save Changes")
    End Function

    Public Function Ask_SaveGTABeforePlaying() As MsgBoxResult
        ' Same buttons and nearly the same wording as Ask_SaveOpenFile, so a caller can treat the
        ' three results the same way it treats that prompt's results.
        Return MsgBox("The handling file has changed. Would you like to save the changes before playing?", MsgBoxStyle.Question + MsgBoxStyle.YesNoCancel, "Save Changes")
    End Function

    Public Function Ask_RunGTA() As MsgBoxResult
        ' Only Yes or No can come back, so a caller can test for Yes alone and treat every other
        ' result as a refusal.
        Return MsgBox("Would you like to start the game now?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Play")
    End Function

    Public Function Ask_RestoreDefaultSettings() As MsgBoxResult
        Return MsgBox("Restore the default handling of the selected vehicles?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Restore Default Settings")
    End Function

    Public Function Ask_RestoreDefaultSettingsCancel() As MsgBoxResult
        Return MsgBox("Cancel and undo the changes made so far?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Cancel")
    End Function

    Public Function Ask_DeleteStartupProgram() As MsgBoxResult
        Return MsgBox("Delete the selected startup program?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Delete Startup Program")
    End Function

    Public Function Ask_ChangeReadOnly() As MsgBoxResult
        ' Only asks. Any change to the file's attributes after a Yes is up to the caller.
        Return MsgBox("The handling file is read-only. Would you like to make it writable?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Read-Only File")
    End Function

    Public Function Ask_PasteFlags() As MsgBoxResult
        Return MsgBox("Paste the flags too?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Paste Flags")
    End Function

    Public Function Ask_DeleteSelection() As MsgBoxResult
        Return MsgBox("Delete the selected saved settings?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Delete Saved Settings")
    End Function

    Public Function Ask_EditMultipleVehicles(ByVal mode As String) As MsgBoxResult
        ' mode is shown between literal quote marks, because a doubled quote inside a VB string is
        ' a single quote character: mode "Paste" gives the question Apply "Paste" to every
        ' selected vehicle?
        Return MsgBox("Apply """ & mode & """ to every selected vehicle?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Edit Multiple Vehicles")
    End Function
#End Region
End Module
