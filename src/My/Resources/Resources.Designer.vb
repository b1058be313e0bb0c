Namespace My.Resources

    '''<summary>
    '''  ローカライズされた文字列などを検索するための、厳密に型指定されたリソース クラスです。
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "17.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        '''<summary>
        '''  このクラスで使用されているキャッシュされた ResourceManager インスタンスを返します。
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("AW_Multi.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property

        '''<summary>
        '''  現在のスレッドの CurrentUICulture プロパティをオーバーライドします。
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

        Friend ReadOnly Property APP_TITLE() As String
            Get
                Return ResourceManager.GetString("APP_TITLE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property AW_DISP_2DIGIT() As String
            Get
                Return ResourceManager.GetString("AW_DISP_2DIGIT", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property AW_DISP_3DIGIT() As String
            Get
                Return ResourceManager.GetString("AW_DISP_3DIGIT", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Cell() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Cell", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property CELL_STATUS_0() As String
            Get
                Return ResourceManager.GetString("CELL_STATUS_0", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CELL_STATUS_1() As String
            Get
                Return ResourceManager.GetString("CELL_STATUS_1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CELL_STATUS_2() As String
            Get
                Return ResourceManager.GetString("CELL_STATUS_2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CELL_STATUS_3() As String
            Get
                Return ResourceManager.GetString("CELL_STATUS_3", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CELL_STATUS_4() As String
            Get
                Return ResourceManager.GetString("CELL_STATUS_4", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CELL_TYPE_AD() As String
            Get
                Return ResourceManager.GetString("CELL_TYPE_AD", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CELL_TYPE_SHT3X() As String
            Get
                Return ResourceManager.GetString("CELL_TYPE_SHT3X", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CH_SELECT_BULK() As String
            Get
                Return ResourceManager.GetString("CH_SELECT_BULK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CLOCK_DATETIME_FORMAT() As String
            Get
                Return ResourceManager.GetString("CLOCK_DATETIME_FORMAT", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CSV_CONVERT_MEASURE_DATA_FILE_NAME() As String
            Get
                Return ResourceManager.GetString("CSV_CONVERT_MEASURE_DATA_FILE_NAME", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CSV_FILE_FILTER() As String
            Get
                Return ResourceManager.GetString("CSV_FILE_FILTER", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CSV_FILE_SAVE_TITLE() As String
            Get
                Return ResourceManager.GetString("CSV_FILE_SAVE_TITLE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CSV_QUICK_ITEM_TITLE() As String
            Get
                Return ResourceManager.GetString("CSV_QUICK_ITEM_TITLE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CSV_STABILITY_ITEM_TITLE() As String
            Get
                Return ResourceManager.GetString("CSV_STABILITY_ITEM_TITLE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DATA_FILE_FILTER() As String
            Get
                Return ResourceManager.GetString("DATA_FILE_FILTER", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DLGMSG_CANCEL_FILESAVE() As String
            Get
                Return ResourceManager.GetString("DLGMSG_CANCEL_FILESAVE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DLGMSG_CANCEL_SAMPLE() As String
            Get
                Return ResourceManager.GetString("DLGMSG_CANCEL_SAMPLE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DLGMSG_CHANGE_LANGUAGE() As String
            Get
                Return ResourceManager.GetString("DLGMSG_CHANGE_LANGUAGE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DLGMSG_ERROR_ADJ_RANGE() As String
            Get
                Return ResourceManager.GetString("DLGMSG_ERROR_ADJ_RANGE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DLGMSG_ERROR_AW_RANGE() As String
            Get
                Return ResourceManager.GetString("DLGMSG_ERROR_AW_RANGE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DLGMSG_ERROR_AW_SETTING() As String
            Get
                Return ResourceManager.GetString("DLGMSG_ERROR_AW_SETTING", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DLGMSG_ERROR_CELL_ALREADY_CONNECT() As String
            Get
                Return ResourceManager.GetString("DLGMSG_ERROR_CELL_ALREADY_CONNECT", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DLGMSG_ERROR_CELL_DATAFILE() As String
            Get
                Return ResourceManager.GetString("DLGMSG_ERROR_CELL_DATAFILE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DLGMSG_ERROR_CELL_DISCONNECT() As String
            Get
                Return ResourceManager.GetString("DLGMSG_ERROR_CELL_DISCONNECT", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DLGMSG_ERROR_COMM_CTRL() As String
            Get
                Return ResourceManager.GetString("DLGMSG_ERROR_COMM_CTRL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DLGMSG_ERROR_COMM_IO() As String
            Get
                Return ResourceManager.GetString("DLGMSG_ERROR_COMM_IO", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DLGMSG_ERROR_COMM_LOGDATA() As String
            Get
                Return ResourceManager.GetString("DLGMSG_ERROR_COMM_LOGDATA", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DLGMSG_ERROR_COMM_NORESPONSE() As String
            Get
                Return ResourceManager.GetString("DLGMSG_ERROR_COMM_NORESPONSE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DLGMSG_ERROR_COMM_TIMEOUT() As String
            Get
                Return ResourceManager.GetString("DLGMSG_ERROR_COMM_TIMEOUT", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DLGMSG_ERROR_DATA() As String
            Get
                Return ResourceManager.GetString("DLGMSG_ERROR_DATA", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DLGMSG_ERROR_DEVICEINFO() As String
            Get
                Return ResourceManager.GetString("DLGMSG_ERROR_DEVICEINFO", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DLGMSG_ERROR_DEVICENONE() As String
            Get
                Return ResourceManager.GetString("DLGMSG_ERROR_DEVICENONE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DLGMSG_ERROR_FILESAVE() As String
            Get
                Return ResourceManager.GetString("DLGMSG_ERROR_FILESAVE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DLGMSG_ERROR_GETLOG() As String
            Get
                Return ResourceManager.GetString("DLGMSG_ERROR_GETLOG", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DLGMSG_ERROR_LOGFILEERASE() As String
            Get
                Return ResourceManager.GetString("DLGMSG_ERROR_LOGFILEERASE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DLGMSG_ERROR_SETCLOCK() As String
            Get
                Return ResourceManager.GetString("DLGMSG_ERROR_SETCLOCK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DLGMSG_ERROR_STDAW_SET() As String
            Get
                Return ResourceManager.GetString("DLGMSG_ERROR_STDAW_SET", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DLGMSG_FINISH_ALL_POINT() As String
            Get
                Return ResourceManager.GetString("DLGMSG_FINISH_ALL_POINT", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DLGMSG_FINISH_CALDATA_FILESAVE() As String
            Get
                Return ResourceManager.GetString("DLGMSG_FINISH_CALDATA_FILESAVE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DLGMSG_FINISH_CELLDATA_CELLSAVE() As String
            Get
                Return ResourceManager.GetString("DLGMSG_FINISH_CELLDATA_CELLSAVE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DLGMSG_FINISH_CELLDATA_FILESAVE() As String
            Get
                Return ResourceManager.GetString("DLGMSG_FINISH_CELLDATA_FILESAVE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DLGMSG_FINISH_CELLDATA_INIT_ADJ() As String
            Get
                Return ResourceManager.GetString("DLGMSG_FINISH_CELLDATA_INIT_ADJ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DLGMSG_FINISH_CELLDATA_INIT_SPAN() As String
            Get
                Return ResourceManager.GetString("DLGMSG_FINISH_CELLDATA_INIT_SPAN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DLGMSG_FINISH_CELLDATA_INIT_SPAN_ADJ() As String
            Get
                Return ResourceManager.GetString("DLGMSG_FINISH_CELLDATA_INIT_SPAN_ADJ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DLGMSG_FINISH_COEFSRESET_QUICK() As String
            Get
                Return ResourceManager.GetString("DLGMSG_FINISH_COEFSRESET_QUICK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DLGMSG_FINISH_COEFSRESET_STABILITY() As String
            Get
                Return ResourceManager.GetString("DLGMSG_FINISH_COEFSRESET_STABILITY", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DLGMSG_FINISH_CSVFILE_ADD() As String
            Get
                Return ResourceManager.GetString("DLGMSG_FINISH_CSVFILE_ADD", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DLGMSG_FINISH_CSVFILE_SAVE() As String
            Get
                Return ResourceManager.GetString("DLGMSG_FINISH_CSVFILE_SAVE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DLGMSG_FINISH_GET_AWADJUST() As String
            Get
                Return ResourceManager.GetString("DLGMSG_FINISH_GET_AWADJUST", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DLGMSG_FINISH_HUMI_COEFSSET() As String
            Get
                Return ResourceManager.GetString("DLGMSG_FINISH_HUMI_COEFSSET", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DLGMSG_FINISH_LOGDATA_FILESAVE() As String
            Get
                Return ResourceManager.GetString("DLGMSG_FINISH_LOGDATA_FILESAVE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DLGMSG_FINISH_LOGFILEERASE() As String
            Get
                Return ResourceManager.GetString("DLGMSG_FINISH_LOGFILEERASE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DLGMSG_FINISH_MEASURECONDITION() As String
            Get
                Return ResourceManager.GetString("DLGMSG_FINISH_MEASURECONDITION", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DLGMSG_FINISH_MEASUREDATA_FILESAVE() As String
            Get
                Return ResourceManager.GetString("DLGMSG_FINISH_MEASUREDATA_FILESAVE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DLGMSG_FINISH_MEASUREMODE() As String
            Get
                Return ResourceManager.GetString("DLGMSG_FINISH_MEASUREMODE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DLGMSG_FINISH_QUICK_MODE_TIME_SELECT() As String
            Get
                Return ResourceManager.GetString("DLGMSG_FINISH_QUICK_MODE_TIME_SELECT", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DLGMSG_FINISH_RESPONSETIME_ADJVALUE() As String
            Get
                Return ResourceManager.GetString("DLGMSG_FINISH_RESPONSETIME_ADJVALUE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DLGMSG_FINISH_SET_AW_COEFS() As String
            Get
                Return ResourceManager.GetString("DLGMSG_FINISH_SET_AW_COEFS", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DLGMSG_FINISH_SET_AWADJUST() As String
            Get
                Return ResourceManager.GetString("DLGMSG_FINISH_SET_AWADJUST", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DLGMSG_FINISH_SET_AWADJUST_QUICK() As String
            Get
                Return ResourceManager.GetString("DLGMSG_FINISH_SET_AWADJUST_QUICK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DLGMSG_FINISH_SET_AWADJUST_STABILITY() As String
            Get
                Return ResourceManager.GetString("DLGMSG_FINISH_SET_AWADJUST_STABILITY", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DLGMSG_FINISH_SET_AWDIGIT() As String
            Get
                Return ResourceManager.GetString("DLGMSG_FINISH_SET_AWDIGIT", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DLGMSG_FINISH_SETCALCOEFSALARM() As String
            Get
                Return ResourceManager.GetString("DLGMSG_FINISH_SETCALCOEFSALARM", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DLGMSG_FINISH_SETCELLTEMPMONITOR() As String
            Get
                Return ResourceManager.GetString("DLGMSG_FINISH_SETCELLTEMPMONITOR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DLGMSG_INFO_POINT_START() As String
            Get
                Return ResourceManager.GetString("DLGMSG_INFO_POINT_START", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DLGMSG_QUERY_APPLICATION_EXIT() As String
            Get
                Return ResourceManager.GetString("DLGMSG_QUERY_APPLICATION_EXIT", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DLGMSG_QUERY_CALHUMI_CANCEL() As String
            Get
                Return ResourceManager.GetString("DLGMSG_QUERY_CALHUMI_CANCEL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DLGMSG_QUERY_CELL_RESET() As String
            Get
                Return ResourceManager.GetString("DLGMSG_QUERY_CELL_RESET", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DLGMSG_QUERY_COEFSRESET_QUICK() As String
            Get
                Return ResourceManager.GetString("DLGMSG_QUERY_COEFSRESET_QUICK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DLGMSG_QUERY_COEFSRESET_STABILITY() As String
            Get
                Return ResourceManager.GetString("DLGMSG_QUERY_COEFSRESET_STABILITY", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DLGMSG_QUERY_DATAFILEDELETE() As String
            Get
                Return ResourceManager.GetString("DLGMSG_QUERY_DATAFILEDELETE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DLGMSG_QUERY_DATANOTSAVE() As String
            Get
                Return ResourceManager.GetString("DLGMSG_QUERY_DATANOTSAVE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DLGMSG_QUERY_MEASURE_CONDITION_SET() As String
            Get
                Return ResourceManager.GetString("DLGMSG_QUERY_MEASURE_CONDITION_SET", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DLGMSG_QUERY_MEASUREDATA_NOTSAVE() As String
            Get
                Return ResourceManager.GetString("DLGMSG_QUERY_MEASUREDATA_NOTSAVE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DLGMSG_QUERY_RESPONSETIME_ADJVALUE_NOTSAVE() As String
            Get
                Return ResourceManager.GetString("DLGMSG_QUERY_RESPONSETIME_ADJVALUE_NOTSAVE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DLGMSG_REGISTRY_NEWMAKE() As String
            Get
                Return ResourceManager.GetString("DLGMSG_REGISTRY_NEWMAKE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DLGMSG_REGISTRY_NEWMAKE_FINISH() As String
            Get
                Return ResourceManager.GetString("DLGMSG_REGISTRY_NEWMAKE_FINISH", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DLGMSG_REGISTRY_UPDATE() As String
            Get
                Return ResourceManager.GetString("DLGMSG_REGISTRY_UPDATE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DLGMSG_REGISTRY_UPDATE_FINISH() As String
            Get
                Return ResourceManager.GetString("DLGMSG_REGISTRY_UPDATE_FINISH", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DLGMSG_STOP_SAMPLE() As String
            Get
                Return ResourceManager.GetString("DLGMSG_STOP_SAMPLE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DLGMSG_TITLE_CHANGE_LANGUAGE() As String
            Get
                Return ResourceManager.GetString("DLGMSG_TITLE_CHANGE_LANGUAGE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DLGMSG_TITLE_COEFSRESET() As String
            Get
                Return ResourceManager.GetString("DLGMSG_TITLE_COEFSRESET", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DLGMSG_TITLE_CSVFILE_CONVERT() As String
            Get
                Return ResourceManager.GetString("DLGMSG_TITLE_CSVFILE_CONVERT", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DLGMSG_TITLE_ERROR_ADJ_SETTING() As String
            Get
                Return ResourceManager.GetString("DLGMSG_TITLE_ERROR_ADJ_SETTING", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DLGMSG_TITLE_ERROR_AW_SETTING() As String
            Get
                Return ResourceManager.GetString("DLGMSG_TITLE_ERROR_AW_SETTING", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DLGMSG_TITLE_ERROR_CELL_DATAFILE() As String
            Get
                Return ResourceManager.GetString("DLGMSG_TITLE_ERROR_CELL_DATAFILE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DLGMSG_TITLE_ERROR_CELL_DISCONNECT() As String
            Get
                Return ResourceManager.GetString("DLGMSG_TITLE_ERROR_CELL_DISCONNECT", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DLGMSG_TITLE_ERROR_CELL_STATUS() As String
            Get
                Return ResourceManager.GetString("DLGMSG_TITLE_ERROR_CELL_STATUS", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DLGMSG_TITLE_ERROR_COMM() As String
            Get
                Return ResourceManager.GetString("DLGMSG_TITLE_ERROR_COMM", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DLGMSG_TITLE_ERROR_DATA() As String
            Get
                Return ResourceManager.GetString("DLGMSG_TITLE_ERROR_DATA", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DLGMSG_TITLE_ERROR_DEVICEINFO() As String
            Get
                Return ResourceManager.GetString("DLGMSG_TITLE_ERROR_DEVICEINFO", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DLGMSG_TITLE_ERROR_DEVICENONE() As String
            Get
                Return ResourceManager.GetString("DLGMSG_TITLE_ERROR_DEVICENONE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DLGMSG_TITLE_ERROR_GETLOG() As String
            Get
                Return ResourceManager.GetString("DLGMSG_TITLE_ERROR_GETLOG", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DLGMSG_TITLE_ERROR_LOGFILEERASE() As String
            Get
                Return ResourceManager.GetString("DLGMSG_TITLE_ERROR_LOGFILEERASE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DLGMSG_TITLE_ERROR_SETCLOCK() As String
            Get
                Return ResourceManager.GetString("DLGMSG_TITLE_ERROR_SETCLOCK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DLGMSG_TITLE_ERROR_STDAW_SET() As String
            Get
                Return ResourceManager.GetString("DLGMSG_TITLE_ERROR_STDAW_SET", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DLGMSG_TITLE_FILESAVE() As String
            Get
                Return ResourceManager.GetString("DLGMSG_TITLE_FILESAVE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DLGMSG_TITLE_FINISH_ALL_POINT() As String
            Get
                Return ResourceManager.GetString("DLGMSG_TITLE_FINISH_ALL_POINT", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DLGMSG_TITLE_FINISH_CELLDATA_INIT() As String
            Get
                Return ResourceManager.GetString("DLGMSG_TITLE_FINISH_CELLDATA_INIT", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DLGMSG_TITLE_FINISH_CELLDATA_SAVE() As String
            Get
                Return ResourceManager.GetString("DLGMSG_TITLE_FINISH_CELLDATA_SAVE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DLGMSG_TITLE_FINISH_GET_AWADJUST() As String
            Get
                Return ResourceManager.GetString("DLGMSG_TITLE_FINISH_GET_AWADJUST", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DLGMSG_TITLE_FINISH_HUMI_COEFSSET() As String
            Get
                Return ResourceManager.GetString("DLGMSG_TITLE_FINISH_HUMI_COEFSSET", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DLGMSG_TITLE_FINISH_LOGFILEERASE() As String
            Get
                Return ResourceManager.GetString("DLGMSG_TITLE_FINISH_LOGFILEERASE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DLGMSG_TITLE_FINISH_MEASURECONDITION() As String
            Get
                Return ResourceManager.GetString("DLGMSG_TITLE_FINISH_MEASURECONDITION", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DLGMSG_TITLE_FINISH_MEASUREMODE() As String
            Get
                Return ResourceManager.GetString("DLGMSG_TITLE_FINISH_MEASUREMODE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DLGMSG_TITLE_FINISH_QUICK_MODE_TIME_SELECT() As String
            Get
                Return ResourceManager.GetString("DLGMSG_TITLE_FINISH_QUICK_MODE_TIME_SELECT", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DLGMSG_TITLE_FINISH_RESPONSETIME_ADJVALUE() As String
            Get
                Return ResourceManager.GetString("DLGMSG_TITLE_FINISH_RESPONSETIME_ADJVALUE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DLGMSG_TITLE_FINISH_SET_AW_COEFS() As String
            Get
                Return ResourceManager.GetString("DLGMSG_TITLE_FINISH_SET_AW_COEFS", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DLGMSG_TITLE_FINISH_SET_AWADJUST() As String
            Get
                Return ResourceManager.GetString("DLGMSG_TITLE_FINISH_SET_AWADJUST", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DLGMSG_TITLE_FINISH_SET_AWADJUST_QUICK() As String
            Get
                Return ResourceManager.GetString("DLGMSG_TITLE_FINISH_SET_AWADJUST_QUICK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DLGMSG_TITLE_FINISH_SET_AWADJUST_STABILITY() As String
            Get
                Return ResourceManager.GetString("DLGMSG_TITLE_FINISH_SET_AWADJUST_STABILITY", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DLGMSG_TITLE_FINISH_SET_AWDIGIT() As String
            Get
                Return ResourceManager.GetString("DLGMSG_TITLE_FINISH_SET_AWDIGIT", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DLGMSG_TITLE_FINISH_SETCALCOEFSALARM() As String
            Get
                Return ResourceManager.GetString("DLGMSG_TITLE_FINISH_SETCALCOEFSALARM", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DLGMSG_TITLE_FINISH_SETCELLTEMPMONITOR() As String
            Get
                Return ResourceManager.GetString("DLGMSG_TITLE_FINISH_SETCELLTEMPMONITOR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DLGMSG_TITLE_INFO_POINT_START() As String
            Get
                Return ResourceManager.GetString("DLGMSG_TITLE_INFO_POINT_START", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DLGMSG_TITLE_QUERY_APPLICATION_EXIT() As String
            Get
                Return ResourceManager.GetString("DLGMSG_TITLE_QUERY_APPLICATION_EXIT", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DLGMSG_TITLE_QUERY_CALHUMI_CANCEL() As String
            Get
                Return ResourceManager.GetString("DLGMSG_TITLE_QUERY_CALHUMI_CANCEL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DLGMSG_TITLE_QUERY_CELL_RESET() As String
            Get
                Return ResourceManager.GetString("DLGMSG_TITLE_QUERY_CELL_RESET", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DLGMSG_TITLE_QUERY_COEFSRESET() As String
            Get
                Return ResourceManager.GetString("DLGMSG_TITLE_QUERY_COEFSRESET", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DLGMSG_TITLE_QUERY_DATAFILEDELETE() As String
            Get
                Return ResourceManager.GetString("DLGMSG_TITLE_QUERY_DATAFILEDELETE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DLGMSG_TITLE_QUERY_DATANOTSAVE() As String
            Get
                Return ResourceManager.GetString("DLGMSG_TITLE_QUERY_DATANOTSAVE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DLGMSG_TITLE_QUERY_MEASURE_CONDITION_SET() As String
            Get
                Return ResourceManager.GetString("DLGMSG_TITLE_QUERY_MEASURE_CONDITION_SET", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DLGMSG_TITLE_QUERY_RESPONSETIME_ADJVALUE_NOTSAVE() As String
            Get
                Return ResourceManager.GetString("DLGMSG_TITLE_QUERY_RESPONSETIME_ADJVALUE_NOTSAVE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DLGMSG_TITLE_REGISTRY_NEWMAKE() As String
            Get
                Return ResourceManager.GetString("DLGMSG_TITLE_REGISTRY_NEWMAKE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DLGMSG_TITLE_REGISTRY_NEWMAKE_FINISH() As String
            Get
                Return ResourceManager.GetString("DLGMSG_TITLE_REGISTRY_NEWMAKE_FINISH", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DLGMSG_TITLE_REGISTRY_UPDATE() As String
            Get
                Return ResourceManager.GetString("DLGMSG_TITLE_REGISTRY_UPDATE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DLGMSG_TITLE_REGISTRY_UPDATE_FINISH() As String
            Get
                Return ResourceManager.GetString("DLGMSG_TITLE_REGISTRY_UPDATE_FINISH", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DLGMSG_TITLE_STOP_SAMPLE() As String
            Get
                Return ResourceManager.GetString("DLGMSG_TITLE_STOP_SAMPLE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FILE_TITLE_AW_DISP_DIGIT() As String
            Get
                Return ResourceManager.GetString("FILE_TITLE_AW_DISP_DIGIT", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FILE_TITLE_AW_VALUE() As String
            Get
                Return ResourceManager.GetString("FILE_TITLE_AW_VALUE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FILE_TITLE_CALDATA_ITEM_TITLE() As String
            Get
                Return ResourceManager.GetString("FILE_TITLE_CALDATA_ITEM_TITLE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FILE_TITLE_CELL_COEFS_ALARM() As String
            Get
                Return ResourceManager.GetString("FILE_TITLE_CELL_COEFS_ALARM", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FILE_TITLE_CELL_DATA_FILE() As String
            Get
                Return ResourceManager.GetString("FILE_TITLE_CELL_DATA_FILE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FILE_TITLE_CELL_QUICK_COEFS() As String
            Get
                Return ResourceManager.GetString("FILE_TITLE_CELL_QUICK_COEFS", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FILE_TITLE_CELL_STABILITY_COEFS() As String
            Get
                Return ResourceManager.GetString("FILE_TITLE_CELL_STABILITY_COEFS", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FILE_TITLE_CELL_TEMP_ERROR() As String
            Get
                Return ResourceManager.GetString("FILE_TITLE_CELL_TEMP_ERROR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FILE_TITLE_CELL_TEMP_MAX() As String
            Get
                Return ResourceManager.GetString("FILE_TITLE_CELL_TEMP_MAX", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FILE_TITLE_CELL_TEMP_MIN() As String
            Get
                Return ResourceManager.GetString("FILE_TITLE_CELL_TEMP_MIN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FILE_TITLE_CELL_TEMP_VALUE() As String
            Get
                Return ResourceManager.GetString("FILE_TITLE_CELL_TEMP_VALUE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FILE_TITLE_CELL_TYPE() As String
            Get
                Return ResourceManager.GetString("FILE_TITLE_CELL_TYPE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FILE_TITLE_COMMENT() As String
            Get
                Return ResourceManager.GetString("FILE_TITLE_COMMENT", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FILE_TITLE_FILE_NAME() As String
            Get
                Return ResourceManager.GetString("FILE_TITLE_FILE_NAME", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FILE_TITLE_HUMI_VALUE() As String
            Get
                Return ResourceManager.GetString("FILE_TITLE_HUMI_VALUE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FILE_TITLE_JUDGE_RANGE() As String
            Get
                Return ResourceManager.GetString("FILE_TITLE_JUDGE_RANGE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FILE_TITLE_JUDGE_TIME() As String
            Get
                Return ResourceManager.GetString("FILE_TITLE_JUDGE_TIME", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FILE_TITLE_LOG_DATA_COUNT() As String
            Get
                Return ResourceManager.GetString("FILE_TITLE_LOG_DATA_COUNT", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FILE_TITLE_LOG_INTERVAL() As String
            Get
                Return ResourceManager.GetString("FILE_TITLE_LOG_INTERVAL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FILE_TITLE_MAKER_CELL_DATA_FILE() As String
            Get
                Return ResourceManager.GetString("FILE_TITLE_MAKER_CELL_DATA_FILE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FILE_TITLE_MAKER_CELL_QUICK() As String
            Get
                Return ResourceManager.GetString("FILE_TITLE_MAKER_CELL_QUICK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FILE_TITLE_MAKER_CELL_STABILITY() As String
            Get
                Return ResourceManager.GetString("FILE_TITLE_MAKER_CELL_STABILITY", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FILE_TITLE_MEASURE_5MIN_VALUE() As String
            Get
                Return ResourceManager.GetString("FILE_TITLE_MEASURE_5MIN_VALUE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FILE_TITLE_MEASURE_DATA_FILE_NAME() As String
            Get
                Return ResourceManager.GetString("FILE_TITLE_MEASURE_DATA_FILE_NAME", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FILE_TITLE_MEASURE_DATA_ITEM() As String
            Get
                Return ResourceManager.GetString("FILE_TITLE_MEASURE_DATA_ITEM", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FILE_TITLE_MEASURE_DATETIME() As String
            Get
                Return ResourceManager.GetString("FILE_TITLE_MEASURE_DATETIME", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FILE_TITLE_MEASURE_LOG() As String
            Get
                Return ResourceManager.GetString("FILE_TITLE_MEASURE_LOG", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FILE_TITLE_MEASURE_MODE() As String
            Get
                Return ResourceManager.GetString("FILE_TITLE_MEASURE_MODE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FILE_TITLE_MEASURE_REGULATION_TIME() As String
            Get
                Return ResourceManager.GetString("FILE_TITLE_MEASURE_REGULATION_TIME", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FILE_TITLE_MEASURE_TIME() As String
            Get
                Return ResourceManager.GetString("FILE_TITLE_MEASURE_TIME", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FILE_TITLE_MEASURE_TIME_VALUE() As String
            Get
                Return ResourceManager.GetString("FILE_TITLE_MEASURE_TIME_VALUE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FILE_TITLE_MEASURE_VALUE() As String
            Get
                Return ResourceManager.GetString("FILE_TITLE_MEASURE_VALUE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FILE_TITLE_OPERATOR_NAME() As String
            Get
                Return ResourceManager.GetString("FILE_TITLE_OPERATOR_NAME", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FILE_TITLE_PERSON() As String
            Get
                Return ResourceManager.GetString("FILE_TITLE_PERSON", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FILE_TITLE_RESPONSE_TIME_ADJ_VALUE() As String
            Get
                Return ResourceManager.GetString("FILE_TITLE_RESPONSE_TIME_ADJ_VALUE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FILE_TITLE_RESPONSE_TIME_FILE_SAVE_ITEM() As String
            Get
                Return ResourceManager.GetString("FILE_TITLE_RESPONSE_TIME_FILE_SAVE_ITEM", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FILE_TITLE_SAVE_FILE_NAME() As String
            Get
                Return ResourceManager.GetString("FILE_TITLE_SAVE_FILE_NAME", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FILE_TITLE_SAVE_INTERVAL() As String
            Get
                Return ResourceManager.GetString("FILE_TITLE_SAVE_INTERVAL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FILE_TITLE_SERIAL_NO() As String
            Get
                Return ResourceManager.GetString("FILE_TITLE_SERIAL_NO", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FILE_TITLE_STDAW() As String
            Get
                Return ResourceManager.GetString("FILE_TITLE_STDAW", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FILE_TITLE_TEMP_VALUE() As String
            Get
                Return ResourceManager.GetString("FILE_TITLE_TEMP_VALUE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property GRAPH_DATETIME_FORMAT() As String
            Get
                Return ResourceManager.GetString("GRAPH_DATETIME_FORMAT", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property GRAPH_TITLE_X_AXIS() As String
            Get
                Return ResourceManager.GetString("GRAPH_TITLE_X_AXIS", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property GRAPH_TITLE_Y_AXIS() As String
            Get
                Return ResourceManager.GetString("GRAPH_TITLE_Y_AXIS", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property imgBack() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("imgBack", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property imgCal() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("imgCal", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property imgCell() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("imgCell", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property imgCellLoad() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("imgCellLoad", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property imgCellSave() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("imgCellSave", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property imgClock() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("imgClock", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property imgConvert() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("imgConvert", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property imgDataManage() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("imgDataManage", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property imgDelete() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("imgDelete", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property imgDownload() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("imgDownload", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property imgExit() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("imgExit", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property imgFileLoad() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("imgFileLoad", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property imgFileManage() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("imgFileManage", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property imgFileSave() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("imgFileSave", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property imgGraph() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("imgGraph", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property imgInfo() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("imgInfo", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property imgOperateLog() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("imgOperateLog", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property imgPrint() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("imgPrint", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property imgZalmerix() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("imgZalmerix", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property imgStart() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("imgStart", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property imgStop() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("imgStop", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property LABEL_GET_LOGDATA_START() As String
            Get
                Return ResourceManager.GetString("LABEL_GET_LOGDATA_START", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property LABEL_GET_LOGDATA_STOP() As String
            Get
                Return ResourceManager.GetString("LABEL_GET_LOGDATA_STOP", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property LINE_TYPE_0() As String
            Get
                Return ResourceManager.GetString("LINE_TYPE_0", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property LINE_TYPE_1() As String
            Get
                Return ResourceManager.GetString("LINE_TYPE_1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property LINE_TYPE_2() As String
            Get
                Return ResourceManager.GetString("LINE_TYPE_2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property LINE_TYPE_3() As String
            Get
                Return ResourceManager.GetString("LINE_TYPE_3", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property LINE_TYPE_4() As String
            Get
                Return ResourceManager.GetString("LINE_TYPE_4", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property LOGDATA_DATE_FORMAT() As String
            Get
                Return ResourceManager.GetString("LOGDATA_DATE_FORMAT", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property LOGDATA_DATETIME_FORMAT() As String
            Get
                Return ResourceManager.GetString("LOGDATA_DATETIME_FORMAT", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property LOGDATA_TIME_FORMAT() As String
            Get
                Return ResourceManager.GetString("LOGDATA_TIME_FORMAT", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property LOGFILE_DATETIME_FORMAT() As String
            Get
                Return ResourceManager.GetString("LOGFILE_DATETIME_FORMAT", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MAKER_CELL_DATA_FILE_FILTER() As String
            Get
                Return ResourceManager.GetString("MAKER_CELL_DATA_FILE_FILTER", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MSG_DATA_PROCESSING() As String
            Get
                Return ResourceManager.GetString("MSG_DATA_PROCESSING", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MSG_ERROR_COMM() As String
            Get
                Return ResourceManager.GetString("MSG_ERROR_COMM", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MSG_ERROR_HUMI_COEFS() As String
            Get
                Return ResourceManager.GetString("MSG_ERROR_HUMI_COEFS", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MSG_ERROR_NOTACCEPT() As String
            Get
                Return ResourceManager.GetString("MSG_ERROR_NOTACCEPT", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MSG_EXEC_SAMPLE() As String
            Get
                Return ResourceManager.GetString("MSG_EXEC_SAMPLE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MSG_FINISH_CAL_COEFS() As String
            Get
                Return ResourceManager.GetString("MSG_FINISH_CAL_COEFS", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MSG_FINISH_HUMI_COEFS() As String
            Get
                Return ResourceManager.GetString("MSG_FINISH_HUMI_COEFS", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MSG_FINISH_SAMPLE() As String
            Get
                Return ResourceManager.GetString("MSG_FINISH_SAMPLE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MSG_MODE_QUICK() As String
            Get
                Return ResourceManager.GetString("MSG_MODE_QUICK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MSG_MODE_STABILITY() As String
            Get
                Return ResourceManager.GetString("MSG_MODE_STABILITY", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MSG_NO_FINISH_POINT() As String
            Get
                Return ResourceManager.GetString("MSG_NO_FINISH_POINT", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MSG_NO_SAMPLE() As String
            Get
                Return ResourceManager.GetString("MSG_NO_SAMPLE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MSG_NONE() As String
            Get
                Return ResourceManager.GetString("MSG_NONE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MSG_STATUS_AGING() As String
            Get
                Return ResourceManager.GetString("MSG_STATUS_AGING", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MSG_STATUS_CELL_READY() As String
            Get
                Return ResourceManager.GetString("MSG_STATUS_CELL_READY", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MSG_STATUS_SAMPLE_FINISH() As String
            Get
                Return ResourceManager.GetString("MSG_STATUS_SAMPLE_FINISH", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MSG_STATUS_SAMPLING() As String
            Get
                Return ResourceManager.GetString("MSG_STATUS_SAMPLING", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MSG_YES() As String
            Get
                Return ResourceManager.GetString("MSG_YES", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PRINT_TITLE_CELL_TEMP() As String
            Get
                Return ResourceManager.GetString("PRINT_TITLE_CELL_TEMP", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PRINT_TITLE_COMMENT() As String
            Get
                Return ResourceManager.GetString("PRINT_TITLE_COMMENT", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PRINT_TITLE_HUMI() As String
            Get
                Return ResourceManager.GetString("PRINT_TITLE_HUMI", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PRINT_TITLE_JUDGE_RANGE() As String
            Get
                Return ResourceManager.GetString("PRINT_TITLE_JUDGE_RANGE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PRINT_TITLE_JUDGE_TIME() As String
            Get
                Return ResourceManager.GetString("PRINT_TITLE_JUDGE_TIME", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PRINT_TITLE_LOG_INTERVAL() As String
            Get
                Return ResourceManager.GetString("PRINT_TITLE_LOG_INTERVAL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PRINT_TITLE_MEASURE_DATETIME() As String
            Get
                Return ResourceManager.GetString("PRINT_TITLE_MEASURE_DATETIME", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PRINT_TITLE_MEASURE_MODE() As String
            Get
                Return ResourceManager.GetString("PRINT_TITLE_MEASURE_MODE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PRINT_TITLE_MEASURE_VALUE() As String
            Get
                Return ResourceManager.GetString("PRINT_TITLE_MEASURE_VALUE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PRINT_TITLE_PERSON() As String
            Get
                Return ResourceManager.GetString("PRINT_TITLE_PERSON", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PRINT_TITLE_SERIAL_NO() As String
            Get
                Return ResourceManager.GetString("PRINT_TITLE_SERIAL_NO", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PRINT_TITLE_TEMP() As String
            Get
                Return ResourceManager.GetString("PRINT_TITLE_TEMP", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property QUICK_MODE_TIME_SELECT_CUSTOM() As String
            Get
                Return ResourceManager.GetString("QUICK_MODE_TIME_SELECT_CUSTOM", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property QUICK_MODE_TIME_SELECT_DEFAULT() As String
            Get
                Return ResourceManager.GetString("QUICK_MODE_TIME_SELECT_DEFAULT", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ZALMERIX_LOGO() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ZALMERIX_LOGO", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property SOUND_CONDITION_ALL() As String
            Get
                Return ResourceManager.GetString("SOUND_CONDITION_ALL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SOUND_CONDITION_CH() As String
            Get
                Return ResourceManager.GetString("SOUND_CONDITION_CH", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SOUND_CONDITION_NONE() As String
            Get
                Return ResourceManager.GetString("SOUND_CONDITION_NONE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property START_MODE_ALL() As String
            Get
                Return ResourceManager.GetString("START_MODE_ALL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property START_MODE_CH() As String
            Get
                Return ResourceManager.GetString("START_MODE_CH", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_START_BTN() As String
            Get
                Return ResourceManager.GetString("STR_START_BTN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_STOP_BTN() As String
            Get
                Return ResourceManager.GetString("STR_STOP_BTN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TITLE_CALIB_COEFS() As String
            Get
                Return ResourceManager.GetString("TITLE_CALIB_COEFS", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TITLE_CALIB_DATE() As String
            Get
                Return ResourceManager.GetString("TITLE_CALIB_DATE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TITLE_CALIB_LINE_TYPE() As String
            Get
                Return ResourceManager.GetString("TITLE_CALIB_LINE_TYPE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TITLE_CALIB_MODE() As String
            Get
                Return ResourceManager.GetString("TITLE_CALIB_MODE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TOOLTIP_MSG_AGING_TIME() As String
            Get
                Return ResourceManager.GetString("TOOLTIP_MSG_AGING_TIME", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TOOLTIP_MSG_LOGINTERVAL_TIME() As String
            Get
                Return ResourceManager.GetString("TOOLTIP_MSG_LOGINTERVAL_TIME", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TOOLTIP_MSG_MEASURE_TIME() As String
            Get
                Return ResourceManager.GetString("TOOLTIP_MSG_MEASURE_TIME", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TOOLTIP_MSG_STABILITY_TIME() As String
            Get
                Return ResourceManager.GetString("TOOLTIP_MSG_STABILITY_TIME", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TOOLTIP_MSG_TOLERANCE_AW() As String
            Get
                Return ResourceManager.GetString("TOOLTIP_MSG_TOLERANCE_AW", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property USB_CONNECT_ERROR() As String
            Get
                Return ResourceManager.GetString("USB_CONNECT_ERROR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property USER_CELL_DATA_FILE_FILTER() As String
            Get
                Return ResourceManager.GetString("USER_CELL_DATA_FILE_FILTER", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property USER_LINE_TYPE_0() As String
            Get
                Return ResourceManager.GetString("USER_LINE_TYPE_0", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property USER_LINE_TYPE_1() As String
            Get
                Return ResourceManager.GetString("USER_LINE_TYPE_1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property USER_LINE_TYPE_2() As String
            Get
                Return ResourceManager.GetString("USER_LINE_TYPE_2", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
