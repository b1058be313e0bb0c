Module UserDefine
    ''' <summary>
    ''' フォームの種類定義
    ''' </summary>
    Public Enum enumFORM
        ''' <summary>
        ''' Values count up from 0 in declaration order, so inserting a member renumbers the ones
        ''' after it.
        ''' </summary>
        FORM_MAIN ' メイン画面
        FORM_FILE_MANAGE ' ファイル管理
    End Enum

    ''' <summary>
    ''' 測定データ処理パートの定義
    ''' </summary>
    Public Enum enumDATAFLAG
        DATA_NONE
        DATA_GET ' 測定データ取り込み中
        DATA_SAVED ' 測定データ保存済み
    End Enum

End Module
