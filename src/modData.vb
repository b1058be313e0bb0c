''' <summary>
''' Holds program-wide state as Public module fields visible throughout the program, plus two
''' helpers. One helper fills AppPath from the running assembly's location; the other checks that
''' text contains only letters, digits, underscore and space.
''' </summary>
Module modData

    Public AppPath As String
    Public OperatorInfo As modUserType.OperatorInfo_t
    Public SystemPassword As String
    Public DataSaveFolder As String
    Public CsvConvert_MeasureDataFileName As String
    Public SetData As New ClsSetData
    Public MakerSetData As New ClsMakerSetData
    ''' <summary>
    ''' An upper bound of 16 gives 17 slots, indices 0 to 16.
    ''' </summary>
    Public CellStatus(16) As modUserType.CellStatus_t
    ''' <summary>
    ''' Declared with upper bounds, so the array is 14 by 17.
    ''' </summary>
    Public ChConfig(13, 16) As Integer '13は条数　16はLite/MINI/MULTI
    Public Graph_DataSet As DataSet

    'グローバル変数
    Public RetryCount As Short '各通信関数用のリトライカウンタ
    Public LogFileInfo As modUserType.LogFileInfo_t
    Public DeviceInfo As modUserType.DeviceInfo_t
    Public Temp As Single
    Public Humi As Single
    Public FileSetting As modUserType.FileSetting_t

    'ファイルリストの中からアプリケーションの実行されているフォルダーを取得する
    Public Sub GetAppPath()
        Dim FileList() As String = System.Reflection.Assembly.GetExecutingAssembly.Location.Split("\"c)
        Dim i As Short

        ' Drops the last path part and keeps the trailing backslash: "C:\App\bin\x.exe" gives
        ' "C:\App\bin\".
        AppPath = ""
        For i = 0 To UBound(FileList) - 1
            AppPath = AppPath & FileList(i) & "\"
        Next i

    End Sub

    ''' <summary>
    ''' 英数アンダーバー空白以外の文字が含まれているかを判定します。
    ''' </summary>
    ''' <returns>英数アンダーバー空白のみならTrueを返す</returns>
    Public Function IsAscNum(ByVal str As String) As Boolean
        Dim i As Integer '文字位置カウンタ用(Int32)
        Dim c As String '対象文字を格納する
        Dim chk As Boolean = True '判定条件（エラー時にFalse）

        ' An empty string skips the loop and returns True; "a-b" stops at "-" and returns False.
        If str.Length > 0 Then
            For i = 0 To str.Length - 1
                c = str.Substring(i, 1)
                If (c >= "A" And c <= "Z") Or
                    (c >= "a" And c <= "z") Or
                    (c >= "0" And c <= "9") Or
                    (c = "_") Or (c = " ") Then
                Else
                    chk = False
                    Exit For
                End If
            Next
        End If

        IsAscNum = chk
    End Function

End Module
