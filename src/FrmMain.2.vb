Imports System.Data.SqlTypes
Imports System.IO.Ports
Imports System.Threading

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    'WithEventsイベントハンドル変数を使って宣言された場合ドロップダウンリストからイベントを選ぶことができる
End Class
