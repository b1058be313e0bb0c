' Shows every dialog the program raises to the user. Each function is a thin wrapper: it pulls a
' localized title and body from My.Resources, passes them to MsgBox with a fixed style, and hands
' the clicked button back to the caller. Functions in the Information, Cancel and Error regions
' pass no button flag, so they show an OK-only box and return MsgBoxResult.Ok. Most functions in
' the Query region add Yes/No buttons, and their caller must branch on Yes or No. Several
' completion notices take an Integer status and append an OK or NG marker, and two take lists of
' OK and NG items to build a multi-line summary.
Imports System.Windows.Forms
''' <summary>
''' As a Module, every function here is shared and can be called unqualified from any form. No
''' fields are kept, so calls carry no state and may come in any order.
''' </summary>
Module modDispMessage

#Region "通知メッセージの表示 - Information"
    ''' <summary>
    ''' Information style with no button flag yields an OK-only box, so the value returned is
    ''' MsgBoxResult.Ok however the user closes it.
    ''' </summary>
    Public Function DispMessage_Info_ChangeLanguage() As MsgBoxResult
        Dim Title As String
        ' Title and body come from separate resource keys, so each can be translated on its own.
        ' Both are looked up in the resource culture current at the moment of the call.
        Title = My.Resources.DLGMSG_TITLE_CHANGE_LANGUAGE

        Dim Result As MsgBoxResult = MsgBox(My.Resources.DLGMSG_CHANGE_LANGUAGE, MsgBoxStyle.Information, Title)
        Return Result
    End Function

    ''' <summary>
    ''' Registry notices come in two pairs, a start notice and a finish notice, one pair for
    ''' creating and one for updating. Every notice has its own title key.
    ''' </summary>
    Public Function DispMessage_Registry_NewMake() As MsgBoxResult
        Dim Title As String
        Title = My.Resources.DLGMSG_TITLE_REGISTRY_NEWMAKE

        Dim Result As MsgBoxResult = MsgBox(My.Resources.DLGMSG_REGISTRY_NEWMAKE, MsgBoxStyle.Information, Title)
        Return Result
    End Function

    Public Function DispMessage_Registry_NewMake_Finish() As MsgBoxResult
        Dim Title As String
        Title = My.Resources.DLGMSG_TITLE_REGISTRY_NEWMAKE_FINISH

        Dim Result As MsgBoxResult = MsgBox(My.Resources.DLGMSG_REGISTRY_NEWMAKE_FINISH, MsgBoxStyle.Information, Title)
        Return Result
    End Function

    Public Function DispMessage_Registry_Update() As MsgBoxResult
        Dim Title As String
        Title = My.Resources.DLGMSG_TITLE_REGISTRY_UPDATE

        Dim Result As MsgBoxResult = MsgBox(My.Resources.DLGMSG_REGISTRY_UPDATE, MsgBoxStyle.Information, Title)
        Return Result
    End Function
    ''' <summary>
    ''' Finish counterpart of the update notice, with a separate title key so the two can read
    ''' differently.
    ''' </summary>
    Public Function DispMessage_Registry_Update_Finish() As MsgBoxResult
        Dim Title As String
        Title = My.Resources.DLGMSG_TITLE_REGISTRY_UPDATE_FINISH

        Dim Result As MsgBoxResult = MsgBox(My.Resources.DLGMSG_REGISTRY_UPDATE_FINISH, MsgBoxStyle.Information, Title)
        Return Result
    End Function

    ''' <summary>
    ''' The three file-save notices share DLGMSG_TITLE_FILESAVE and differ only in body text.
    ''' Changing that key also retitles the cancelled-save and save-error dialogs further down.
    ''' </summary>
    Public Function DispMessage_Finish_CalData_FileSave() As MsgBoxResult
        Dim Title As String
        Title = My.Resources.DLGMSG_TITLE_FILESAVE

        Dim Result As MsgBoxResult = MsgBox(My.Resources.DLGMSG_FINISH_CALDATA_FILESAVE, MsgBoxStyle.Information, Title)
        Return Result
    End Function
    Public Function DispMessage_Finish_LogData_FileSave() As MsgBoxResult
        Dim Title As String
        Title = My.Resources.DLGMSG_TITLE_FILESAVE

        Dim Result As MsgBoxResult = MsgBox(My.Resources.DLGMSG_FINISH_LOGDATA_FILESAVE, MsgBoxStyle.Information, Title)
        Return Result
    End Function
    Public Function DispMessage_Finish_MeasureData_FileSave() As MsgBoxResult
        Dim Title As String
        Title = My.Resources.DLGMSG_TITLE_FILESAVE

        Dim Result As MsgBoxResult = MsgBox(My.Resources.DLGMSG_FINISH_MEASUREDATA_FILESAVE, MsgBoxStyle.Information, Title)
        Return Result
    End Function
    ''' <summary>
    ''' Both CSV notices share the DLGMSG_TITLE_CSVFILE_CONVERT title and differ only in the saved
    ''' versus added body.
    ''' </summary>
    Public Function DispMessage_Finish_CSVFileSave() As MsgBoxResult
        Dim Title As String
        Title = My.Resources.DLGMSG_TITLE_CSVFILE_CONVERT

        Dim Result As MsgBoxResult = MsgBox(My.Resources.DLGMSG_FINISH_CSVFILE_SAVE, MsgBoxStyle.Information, Title)
        Return Result
    End Function
    Public Function DispMessage_Finish_CSVFileAdd() As MsgBoxResult
        Dim Title As String
        Title = My.Resources.DLGMSG_TITLE_CSVFILE_CONVERT

        Dim Result As MsgBoxResult = MsgBox(My.Resources.DLGMSG_FINISH_CSVFILE_ADD, MsgBoxStyle.Information, Title)
        Return Result
    End Function
    ''' <summary>
    ''' mode selects only the body; the title is the same either way. 0 selects the quick text, and
    ''' every other value, for example 1 or -1, falls through to the stability text.
    ''' </summary>
    Public Function DispMessage_Finish_CoefsReset(mode As Integer) As MsgBoxResult
        Dim Title As String
        Title = My.Resources.DLGMSG_TITLE_COEFSRESET
        Dim CoefsReset As String
        ' Only exactly 0 counts as quick mode, and there is no range check on mode.
        If mode = 0 Then
            CoefsReset = My.Resources.DLGMSG_FINISH_COEFSRESET_QUICK
        Else
            CoefsReset = My.Resources.DLGMSG_FINISH_COEFSRESET_STABILITY
        End If

        Dim Result As MsgBoxResult = MsgBox(CoefsReset, MsgBoxStyle.Information, Title)
        Return Result
    End Function

    ''' <summary>
    ''' result is declared ByRef but is only read here, so the caller's variable comes back
    ''' unchanged.
    ''' </summary>
    Public Function DispMessage_Finish_MeasureConditionSet(ByRef result As Integer) As MsgBoxResult
        Dim Title As String
        Dim message As String
        Title = My.Resources.DLGMSG_TITLE_FINISH_MEASURECONDITION
        message = My.Resources.DLGMSG_FINISH_MEASURECONDITION
        ' The marker is appended directly after the resource text with no separator, so any
        ' spacing or line break before it must already be in the resource string. For result 1 the
        ' body ends in OK plus CRLF, and for 0 it ends in NG plus CRLF. Any other value, such as 2
        ' or -1, matches no case, and the bare resource text is shown.
        Select Case result
            Case 0
                message = message & ("NG" + vbCrLf)
            Case 1
                message = message & ("OK" + vbCrLf)
        End Select
        Dim MsgResult As MsgBoxResult = MsgBox(message, MsgBoxStyle.Information, Title)
        Return MsgResult
    End Function

    ''' <summary>
    ''' Same OK/NG status pattern as the measurement-condition notice, with its own title and body
    ''' keys.
    ''' </summary>
    Public Function DispMessage_Finish_MakerSetup_Set_CalCoefsAlarm(ByRef result As Integer) As MsgBoxResult
        Dim Title As String
        Dim message As String
        Title = My.Resources.DLGMSG_TITLE_FINISH_SETCALCOEFSALARM
        message = My.Resources.DLGMSG_FINISH_SETCALCOEFSALARM
        Select Case result
            Case 0
                message = message & ("NG" + vbCrLf)
            Case 1
                message = message & ("OK" + vbCrLf)
        End Select
        Dim MsgResult As MsgBoxResult = MsgBox(message, MsgBoxStyle.Information, Title)
        Return MsgResult
    End Function

    ''' <summary>
    ''' Same status pattern, with the cell-temperature-monitor title and body keys.
    ''' </summary>
    Public Function DispMessage_Finish_MakerSetup_Set_CellTempMonitorRange(ByRef result As Integer) As MsgBoxResult
        Dim Title As String
        Dim message As String
        Title = My.Resources.DLGMSG_TITLE_FINISH_SETCELLTEMPMONITOR
        message = My.Resources.DLGMSG_FINISH_SETCELLTEMPMONITOR
        Select Case result
            Case 0
                message = message & ("NG" + vbCrLf)
            Case 1
                message = message & ("OK" + vbCrLf)
        End Select
        Dim MsgResult As MsgBoxResult = MsgBox(message, MsgBoxStyle.Information, Title)
        Return MsgResult
    End Function

    ''' <summary>
    ''' Same status pattern, with the AW display-digit title and body keys.
    ''' </summary>
    Public Function DispMessage_Finish_MakerSetup_Set_AwDispDigit(ByRef result As Integer) As MsgBoxResult
        Dim Title As String
        Dim message As String
        Title = My.Resources.DLGMSG_TITLE_FINISH_SET_AWDIGIT
        message = My.Resources.DLGMSG_FINISH_SET_AWDIGIT
        Select Case result
            Case 0
                message = message & ("NG" + vbCrLf)
            Case 1
                message = message & ("OK" + vbCrLf)
        End Select
        Dim MsgResult As MsgBoxResult = MsgBox(message, MsgBoxStyle.Information, Title)
        Return MsgResult
    End Function
    ''' <summary>
    ''' Builds the body in three parts: the resource text, then a line starting "OK：" with OKList,
    ''' then a line starting "NG：" with NGList, each ended by CRLF. With OKList "1,2" and NGList
    ''' "3", the last two lines read OK：1,2 and NG：3. The lists are inserted verbatim, so the caller
    ''' chooses their separator, and an empty list leaves just the label.
    ''' </summary>
    Public Function DispMessage_Finish_MakerSetup_Set_QuickMode_AwAdjust(OKList As String, NGList As String) As MsgBoxResult
        Dim Title As String
        Dim message As String

        Title = My.Resources.DLGMSG_TITLE_FINISH_SET_AWADJUST_QUICK
        ' The label colons are full-width characters hard-coded in the source, so they do not
        ' change with the UI language as the resource text does.
        message = My.Resources.DLGMSG_FINISH_SET_AWADJUST_QUICK + vbCrLf +
                  "OK：" + OKList + vbCrLf +
                  "NG：" + NGList + vbCrLf
        Dim Result As MsgBoxResult = MsgBox(message, MsgBoxStyle.Information, Title)
        Return Result
    End Function

    ''' <summary>
    ''' Stability-mode counterpart of the quick-mode summary, with the same layout and different
    ''' resource keys. Keep both layouts in step if either one changes.
    ''' </summary>
    Public Function DispMessage_Finish_MakerSetup_Set_StabilityMode_AwAdjust(OKList As String, NGList As String) As MsgBoxResult
        Dim Title As String
        Dim message As String

        Title = My.Resources.DLGMSG_TITLE_FINISH_SET_AWADJUST_STABILITY
        message = My.Resources.DLGMSG_FINISH_SET_AWADJUST_STABILITY + vbCrLf +
                  "OK：" + OKList + vbCrLf +
                  "NG：" + NGList + vbCrLf
        Dim Result As MsgBoxResult = MsgBox(message, MsgBoxStyle.Information, Title)
        Return Result
    End Function

    ''' <summary>
    ''' Read-side AW adjustment notice; it uses the same OK/NG suffix rule as the set-side notice
    ''' below.
    ''' </summary>
    Public Function DispMessage_Finish_MakerSetup_Get_AwAdjust(ByRef result As Integer) As MsgBoxResult
        Dim Title As String
        Dim message As String
        Title = My.Resources.DLGMSG_TITLE_FINISH_GET_AWADJUST
        message = My.Resources.DLGMSG_FINISH_GET_AWADJUST
        Select Case result
            Case 0
                message = message & ("NG" + vbCrLf)
            Case 1
                message = message & ("OK" + vbCrLf)
        End Select
        Dim MsgResult As MsgBoxResult = MsgBox(message, MsgBoxStyle.Information, Title)
        Return MsgResult
    End Function

    ''' <summary>
    ''' Set-side AW adjustment notice, without a mode, as opposed to the quick and stability
    ''' summaries above.
    ''' </summary>
    Public Function DispMessage_Finish_MakerSetup_Set_AwAdjust(ByRef result As Integer) As MsgBoxResult
        Dim Title As String
        Dim message As String
        Title = My.Resources.DLGMSG_TITLE_FINISH_SET_AWADJUST
        message = My.Resources.DLGMSG_FINISH_SET_AWADJUST
        Select Case result
            Case 0
                message = message & ("NG" + vbCrLf)
            Case 1
                message = message & ("OK" + vbCrLf)
        End Select
        Dim MsgResult As MsgBoxResult = MsgBox(message, MsgBoxStyle.Information, Title)
        Return MsgResult
    End Function

    ''' <summary>
    ''' Response-time adjustment notice; a status other than 0 or 1 shows the bare resource text.
    ''' </summary>
    Public Function DispMessage_Finish_ResponseTimeAdjValue(ByRef result As Integer) As MsgBoxResult
        Dim Title As String
        Dim message As String
        Title = My.Resources.DLGMSG_TITLE_FINISH_RESPONSETIME_ADJVALUE
        message = My.Resources.DLGMSG_FINISH_RESPONSETIME_ADJVALUE
        Select Case result
            Case 0
                message = message & ("NG" + vbCrLf)
            Case 1
                message = message & ("OK" + vbCrLf)
        End Select
        Dim MsgResult As MsgBoxResult = MsgBox(message, MsgBoxStyle.Information, Title)
        Return MsgResult
    End Function


    ''' <summary>
    ''' Unlike the other status notices, result is passed ByVal here. The suffix rule is the same: 0
    ''' gives NG, 1 gives OK, anything else adds nothing.
    ''' </summary>
    Public Function DispMessage_Finish_Set_AwCoefs(result As Integer) As MsgBoxResult
        Dim Title As String
        Dim message As String
        Title = My.Resources.DLGMSG_TITLE_FINISH_SET_AW_COEFS
        message = My.Resources.DLGMSG_FINISH_SET_AW_COEFS
        Select Case result
            Case 0
                message = message & ("NG" + vbCrLf)
            Case 1
                message = message & ("OK" + vbCrLf)
        End Select
        Dim MsgResult As MsgBoxResult = MsgBox(message, MsgBoxStyle.Information, Title)
        Return MsgResult
    End Function

    ''' <summary>
    ''' The file-level and per-cell save notices share DLGMSG_TITLE_FINISH_CELLDATA_SAVE but use
    ''' different bodies. Only the per-cell one below appends a status.
    ''' </summary>
    Public Function DispMessage_Finish_CellData_SaveFile() As MsgBoxResult
        Dim Title As String
        Title = My.Resources.DLGMSG_TITLE_FINISH_CELLDATA_SAVE

        Dim Result As MsgBoxResult = MsgBox(My.Resources.DLGMSG_FINISH_CELLDATA_FILESAVE, MsgBoxStyle.Information, Title)
        Return Result
    End Function

    ''' <summary>
    ''' Per-cell save result, with the same 0→NG, 1→OK suffix rule and no suffix for other values.
    ''' </summary>
    Public Function DispMessage_Finish_CellData_SaveCell(ByRef result As Integer) As MsgBoxResult
        Dim Title As String
        Dim message As String
        Title = My.Resources.DLGMSG_TITLE_FINISH_CELLDATA_SAVE
        message = My.Resources.DLGMSG_FINISH_CELLDATA_CELLSAVE
        Select Case result
            Case 0
                message = message & ("NG" + vbCrLf)
            Case 1
                message = message & ("OK" + vbCrLf)
        End Select
        Dim MsgResult As MsgBoxResult = MsgBox(message, MsgBoxStyle.Information, Title)
        Return MsgResult
    End Function

    ''' <summary>
    ''' Chooses one of three bodies from three flags. Either span flag with adj set gives the
    ''' span-and-adjust text. Either span flag without adj gives the span text. adj alone gives the
    ''' adjust text. For q_span False, s_span True and adj False, the first test passes, adj fails,
    ''' and the span text is shown.
    ''' </summary>
    Public Function DispMessage_Finish_CellData_Initialize(q_span As Boolean, s_span As Boolean, adj As Boolean) As MsgBoxResult
        Dim Title As String
        Dim message As String
        Dim Result As MsgBoxResult
        Title = My.Resources.DLGMSG_TITLE_FINISH_CELLDATA_INIT
        ' The body starts empty so the all-False case still has a value. With no flag set, the box
        ' shows only the title and an empty body.
        message = ""
        ' q_span and s_span are treated alike: which one is set never changes the text, only
        ' whether at least one is.
        If (q_span = True) Or (s_span = True) Then
            If adj = True Then
                message = My.Resources.DLGMSG_FINISH_CELLDATA_INIT_SPAN_ADJ
            Else
                message = My.Resources.DLGMSG_FINISH_CELLDATA_INIT_SPAN
            End If
        Else
            If adj = True Then
                message = My.Resources.DLGMSG_FINISH_CELLDATA_INIT_ADJ
            End If
        End If
        Result = MsgBox(message, MsgBoxStyle.Information, Title)
        Return Result
    End Function

    Public Function DispMessage_Finish_QuickModeTimeSelect() As MsgBoxResult
        Dim Title As String
        Title = My.Resources.DLGMSG_TITLE_FINISH_QUICK_MODE_TIME_SELECT

        ' The format string's {0} placeholder receives the entry of
        ' ModConst.QUICK_MODE_TIME_SELECT picked by modData.MakerSetData.QuickModeTimeSelect. The
        ' setting must therefore already be stored when this is called, or the notice names the
        ' previous choice.
        Dim Result As MsgBoxResult = MsgBox(String.Format(My.Resources.DLGMSG_FINISH_QUICK_MODE_TIME_SELECT, ModConst.QUICK_MODE_TIME_SELECT(modData.MakerSetData.QuickModeTimeSelect)), MsgBoxStyle.Information, Title)
        Return Result
    End Function

#End Region

#Region "通知メッセージの表示 - Query"
    ''' <summary>
    ''' Although it sits in the Query region, this one shows only an OK button, so it returns Ok and
    ''' the user cannot decline it.
    ''' </summary>
    Public Function DispMessage_Stop_Sample() As MsgBoxResult
        Dim Title As String
        Title = My.Resources.DLGMSG_TITLE_STOP_SAMPLE

        Dim Result As MsgBoxResult = MsgBox(My.Resources.DLGMSG_STOP_SAMPLE, MsgBoxStyle.Information, Title)
        Return Result
    End Function
    Public Function DispMessage_Query_MeasureConditionSet() As MsgBoxResult
        Dim Title As String
        Title = My.Resources.DLGMSG_TITLE_QUERY_MEASURE_CONDITION_SET

        ' Returns MsgBoxResult.Yes or MsgBoxResult.No, so callers must compare against one of
        ' those. A YesNo box has no Cancel button, and its close button is disabled, so no third
        ' answer can come back.
        Dim Result As MsgBoxResult = MsgBox(My.Resources.DLGMSG_QUERY_MEASURE_CONDITION_SET, MsgBoxStyle.Question Or MsgBoxStyle.YesNo Or MsgBoxStyle.Critical, Title)
        Return Result
    End Function

    Public Function DispMessage_Query_DataNotSave() As MsgBoxResult
        Dim Title As String
        Title = My.Resources.DLGMSG_TITLE_QUERY_DATANOTSAVE

        ' Same Yes/No pattern, with the data-not-saved title and body.
        Dim Result As MsgBoxResult = MsgBox(My.Resources.DLGMSG_QUERY_DATANOTSAVE, MsgBoxStyle.Question Or MsgBoxStyle.YesNo Or MsgBoxStyle.Critical, Title)
        Return Result
    End Function
    Public Function DispMessage_Query_DataFileDelete() As MsgBoxResult
        Dim Title As String
        Title = My.Resources.DLGMSG_TITLE_QUERY_DATAFILEDELETE

        ' Yes/No confirmation using the data-file-delete keys; the result is the only signal the
        ' caller gets.
        Dim Result As MsgBoxResult = MsgBox(My.Resources.DLGMSG_QUERY_DATAFILEDELETE, MsgBoxStyle.Question Or MsgBoxStyle.YesNo Or MsgBoxStyle.Critical, Title)
        Return Result
    End Function
    Public Function DispMessage_Query_CalcHumi_Cancel() As MsgBoxResult
        Dim Title As String
        Title = My.Resources.DLGMSG_TITLE_QUERY_CALHUMI_CANCEL

        ' Yes/No confirmation using the calc-humidity cancel keys.
        Dim Result As MsgBoxResult = MsgBox(My.Resources.DLGMSG_QUERY_CALHUMI_CANCEL, MsgBoxStyle.Question Or MsgBoxStyle.YesNo Or MsgBoxStyle.Critical, Title)
        Return Result
    End Function
    ''' <summary>
    ''' mode is read as in the coefs-reset finish notice, with 0 for quick and anything else for
    ''' stability, so the query and finish texts pair up for the same mode value. Unlike most
    ''' queries here, this one uses the Information icon with its Yes/No buttons.
    ''' </summary>
    Public Function DispMessage_Query_CoefsReset(mode As Integer) As MsgBoxResult
        Dim Title As String
        Title = My.Resources.DLGMSG_TITLE_QUERY_COEFSRESET

        Dim CoefsReset As String
        If mode = 0 Then
            CoefsReset = My.Resources.DLGMSG_QUERY_COEFSRESET_QUICK
        Else
            CoefsReset = My.Resources.DLGMSG_QUERY_COEFSRESET_STABILITY
        End If
        Dim Result As MsgBoxResult = MsgBox(CoefsReset, MsgBoxStyle.Information Or MsgBoxStyle.YesNo, Title)
        Return Result
    End Function
    Public Function DispMessage_Query_ApplicationExit() As MsgBoxResult
        Dim Title As String
        ' Writes the current UI culture, current culture and invariant culture names to the
        ' console before the dialog appears. These show which resource language the title and body
        ' are drawn from; the output has no effect on the dialog itself.
        Console.WriteLine("CurrentUICulture:" + Globalization.CultureInfo.CurrentUICulture.ToString)
        Console.WriteLine("CurrentCulture:" + Globalization.CultureInfo.CurrentCulture.ToString)
        Console.WriteLine("InvaliantCulture:" + Globalization.CultureInfo.InvariantCulture.ToString)
        Title = My.Resources.DLGMSG_TITLE_QUERY_APPLICATION_EXIT

        ' Information icon with Yes/No buttons, so the caller gets Yes or No back.
        Dim Result As MsgBoxResult = MsgBox(My.Resources.DLGMSG_QUERY_APPLICATION_EXIT, MsgBoxStyle.Information Or MsgBoxStyle.YesNo, Title)
        Return Result
    End Function


    ''' <summary>
    ''' Reuses the data-not-saved title but shows the measurement-data body, so the two unsaved-data
    ''' queries look the same in the title bar.
    ''' </summary>
    Public Function DispMessage_Query_CSVDataNotSave() As MsgBoxResult
        Dim Title As String
        Title = My.Resources.DLGMSG_TITLE_QUERY_DATANOTSAVE

        Dim Result As MsgBoxResult = MsgBox(My.Resources.DLGMSG_QUERY_MEASUREDATA_NOTSAVE, MsgBoxStyle.Question Or MsgBoxStyle.YesNo Or MsgBoxStyle.Critical, Title)
        Return Result
    End Function

    ''' <summary>
    ''' Yes/No query for unsaved response-time adjustment values, with its own title key.
    ''' </summary>
    Public Function DispMessage_Query_ResponseTimeAdjValueNotSave() As MsgBoxResult
        Dim Title As String
        Title = My.Resources.DLGMSG_TITLE_QUERY_RESPONSETIME_ADJVALUE_NOTSAVE

        Dim Result As MsgBoxResult = MsgBox(My.Resources.DLGMSG_QUERY_RESPONSETIME_ADJVALUE_NOTSAVE, MsgBoxStyle.Question Or MsgBoxStyle.YesNo Or MsgBoxStyle.Critical, Title)
        Return Result
    End Function

    ''' <summary>
    ''' Yes/No query using the cell-reset keys; it returns Yes or No.
    ''' </summary>
    Public Function DispMessage_Query_CellReset() As MsgBoxResult
        Dim Title As String
        Title = My.Resources.DLGMSG_TITLE_QUERY_CELL_RESET

        Dim Result As MsgBoxResult = MsgBox(My.Resources.DLGMSG_QUERY_CELL_RESET, MsgBoxStyle.Question Or MsgBoxStyle.YesNo Or MsgBoxStyle.Critical, Title)
        Return Result
    End Function

#End Region

#Region "通知メッセージの表示 - Cancel"
    ''' <summary>
    ''' Reports a cancelled save under the shared file-save title, in an OK-only box.
    ''' </summary>
    Public Function DispMessage_Cancel_FileSave() As MsgBoxResult
        Dim Title As String
        Title = My.Resources.DLGMSG_TITLE_FILESAVE

        Dim Result As MsgBoxResult = MsgBox(My.Resources.DLGMSG_CANCEL_FILESAVE, MsgBoxStyle.Information, Title)
        Return Result

    End Function
#End Region

#Region "通知メッセージの表示 - Error"
    ''' <summary>
    ''' Every function in this region uses the Critical icon with an OK-only box. Each therefore
    ''' returns Ok and only pauses the caller until the user acknowledges it.
    ''' </summary>
    Public Function DispMessage_Error_Info() As MsgBoxResult
        Dim Title As String
        Title = My.Resources.DLGMSG_TITLE_ERROR_DEVICEINFO
        Dim Result As MsgBoxResult = MsgBox(My.Resources.DLGMSG_ERROR_DEVICEINFO, MsgBoxStyle.Critical, Title)
        Return Result
    End Function
    ''' <summary>
    ''' Device-none error with its own title key.
    ''' </summary>
    Public Function DispMessage_Error_UsbDeviceNone() As MsgBoxResult
        Dim Title As String
        Title = My.Resources.DLGMSG_TITLE_ERROR_DEVICENONE

        Dim Result As MsgBoxResult = MsgBox(My.Resources.DLGMSG_ERROR_DEVICENONE, MsgBoxStyle.Critical, Title)
        Return Result
    End Function
    ''' <summary>
    ''' Log-file-erase error with its own title key.
    ''' </summary>
    Public Function DispMessage_Error_LogFileErase() As MsgBoxResult
        Dim Title As String
        Title = My.Resources.DLGMSG_TITLE_ERROR_LOGFILEERASE

        Dim Result As MsgBoxResult = MsgBox(My.Resources.DLGMSG_ERROR_LOGFILEERASE, MsgBoxStyle.Critical, Title)
        Return Result
    End Function
    ''' <summary>
    ''' Set-clock error with its own title key.
    ''' </summary>
    Public Function DispMessage_Error_SetClock() As MsgBoxResult
        Dim Title As String
        Title = My.Resources.DLGMSG_TITLE_ERROR_SETCLOCK

        Dim Result As MsgBoxResult = MsgBox(My.Resources.DLGMSG_ERROR_SETCLOCK, MsgBoxStyle.Critical, Title)
        Return Result
    End Function
    ''' <summary>
    ''' Get-log error with its own title key.
    ''' </summary>
    Public Function DispMessage_Error_GetLog() As MsgBoxResult
        Dim Title As String
        Title = My.Resources.DLGMSG_TITLE_ERROR_GETLOG

        Dim Result As MsgBoxResult = MsgBox(My.Resources.DLGMSG_ERROR_GETLOG, MsgBoxStyle.Critical, Title)
        Return Result
    End Function

    ''' <summary>
    ''' Shows the cell-disconnect title and body pair.
    ''' </summary>
    Public Function DispMessage_Error_NotAccept() As MsgBoxResult
        Dim Title As String
        Title = My.Resources.DLGMSG_TITLE_ERROR_CELL_DISCONNECT

        Dim Result As MsgBoxResult = MsgBox(My.Resources.DLGMSG_ERROR_CELL_DISCONNECT, MsgBoxStyle.Critical, Title)
        Return Result
    End Function
    ''' <summary>
    ''' The three communication errors share DLGMSG_TITLE_ERROR_COMM and differ only in body: no
    ''' response, timeout, or I/O.
    ''' </summary>
    Public Function DispMessage_Error_NoResponse() As MsgBoxResult
        Dim Title As String
        Title = My.Resources.DLGMSG_TITLE_ERROR_COMM

        Dim Result As MsgBoxResult = MsgBox(My.Resources.DLGMSG_ERROR_COMM_NORESPONSE, MsgBoxStyle.Critical, Title)
        Return Result
    End Function
    Public Function DispMessage_Error_CommTimeout() As MsgBoxResult
        Dim Title As String
        Title = My.Resources.DLGMSG_TITLE_ERROR_COMM

        Dim Result As MsgBoxResult = MsgBox(My.Resources.DLGMSG_ERROR_COMM_TIMEOUT, MsgBoxStyle.Critical, Title)
        Return Result
    End Function
    Public Function DispMessage_Error_CommIo() As MsgBoxResult
        Dim Title As String
        Title = My.Resources.DLGMSG_TITLE_ERROR_COMM

        Dim Result As MsgBoxResult = MsgBox(My.Resources.DLGMSG_ERROR_COMM_IO, MsgBoxStyle.Critical, Title)
        Return Result
    End Function

    ''' <summary>
    ''' Uses the application title APP_TITLE rather than an error-specific title key, with the
    ''' log-data communication body.
    ''' </summary>
    Public Function DispMessage_Error_LogData() As MsgBoxResult
        Dim Title As String
        Title = My.Resources.APP_TITLE

        Dim Result As MsgBoxResult = MsgBox(My.Resources.DLGMSG_ERROR_COMM_LOGDATA, MsgBoxStyle.Critical, Title)
        Return Result
    End Function
    ''' <summary>
    ''' Save failure under the shared file-save title, paired with the success and cancel notices
    ''' that use the same title.
    ''' </summary>
    Public Function DispMessage_Error_FileSave() As MsgBoxResult
        Dim Title As String
        Title = My.Resources.DLGMSG_TITLE_FILESAVE

        Dim Result As MsgBoxResult = MsgBox(My.Resources.DLGMSG_ERROR_FILESAVE, MsgBoxStyle.Critical, Title)
        Return Result
    End Function

    ''' <summary>
    ''' Shows the generic data-error pair; no details of the offending value are passed in or shown.
    ''' </summary>
    Public Function DispMessage_Error_String() As MsgBoxResult
        Dim Title As String
        Title = My.Resources.DLGMSG_TITLE_ERROR_DATA

        Dim Result As MsgBoxResult = MsgBox(My.Resources.DLGMSG_ERROR_DATA, MsgBoxStyle.Critical, Title)
        Return Result
    End Function
    ''' <summary>
    ''' Both AW errors share DLGMSG_TITLE_ERROR_AW_SETTING; the range variant below differs only in
    ''' its body.
    ''' </summary>
    Public Function DispMessage_Error_Aw_Setting() As MsgBoxResult
        Dim Title As String
        Title = My.Resources.DLGMSG_TITLE_ERROR_AW_SETTING

        Dim Result As MsgBoxResult = MsgBox(My.Resources.DLGMSG_ERROR_AW_SETTING, MsgBoxStyle.Critical, Title)
        Return Result
    End Function
    Public Function DispMessage_Error_Aw_Range() As MsgBoxResult
        Dim Title As String
        Title = My.Resources.DLGMSG_TITLE_ERROR_AW_SETTING

        Dim Result As MsgBoxResult = MsgBox(My.Resources.DLGMSG_ERROR_AW_RANGE, MsgBoxStyle.Critical, Title)
        Return Result
    End Function
    ''' <summary>
    ''' Adjustment range error, with its own title key separate from the AW pair.
    ''' </summary>
    Public Function DispMessage_Error_Adj_Range() As MsgBoxResult
        Dim Title As String
        Title = My.Resources.DLGMSG_TITLE_ERROR_ADJ_SETTING

        Dim Result As MsgBoxResult = MsgBox(My.Resources.DLGMSG_ERROR_ADJ_RANGE, MsgBoxStyle.Critical, Title)
        Return Result
    End Function
    ''' <summary>
    ''' The title is the cell-status key, while the body is the already-connected text.
    ''' </summary>
    Public Function DispMessage_Error_CellConnect() As MsgBoxResult
        Dim Title As String
        Title = My.Resources.DLGMSG_TITLE_ERROR_CELL_STATUS

        Dim Result As MsgBoxResult = MsgBox(My.Resources.DLGMSG_ERROR_CELL_ALREADY_CONNECT, MsgBoxStyle.Critical, Title)
        Return Result
    End Function
    ''' <summary>
    ''' Cell data-file error with its own title and body keys.
    ''' </summary>
    Public Function DispMessage_Error_CellDataFile() As MsgBoxResult
        Dim Title As String
        Title = My.Resources.DLGMSG_TITLE_ERROR_CELL_DATAFILE

        Dim Result As MsgBoxResult = MsgBox(My.Resources.DLGMSG_ERROR_CELL_DATAFILE, MsgBoxStyle.Critical, Title)
        Return Result
    End Function
    ''' <summary>
    ''' Shares the communication error title with the other comm errors but uses the
    ''' DLGMSG_ERROR_COMM_CTRL body.
    ''' </summary>
    Public Function DispMessage_Error_CommIO_FormExit() As MsgBoxResult
        Dim Title As String
        Title = My.Resources.DLGMSG_TITLE_ERROR_COMM

        Dim Result As MsgBoxResult = MsgBox(My.Resources.DLGMSG_ERROR_COMM_CTRL, MsgBoxStyle.Critical, Title)
        Return Result
    End Function
#End Region

End Module
