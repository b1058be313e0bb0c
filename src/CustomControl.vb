''' <summary>
''' シリアル番号入力用: 値を Length 桁のゼロ埋めで表示する NumericUpDown。
''' </summary>
Public Class CustomControl
    Inherits NumericUpDown

    Private mLength As Integer = 1

    Public Property Length() As Integer
        Get
            Return mLength
        End Get
        Set(ByVal value As Integer)
            mLength = value
            ' Redraws the text at once, so a new width shows without waiting for a value change.
            UpdateEditText()
        End Set
    End Property

    Protected Overrides Sub UpdateEditText()
        ' Truncates the value, then zero-pads it to at least one digit. For example, a Length of 4
        ' shows 42.7 as "0042".
        Me.Text = Decimal.Truncate(Me.Value).ToString(New String("0"c, Math.Max(mLength, 1)))
    End Sub
End Class
