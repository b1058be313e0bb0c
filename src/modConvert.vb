' Converts between numbers and hexadecimal text, and measures and cuts strings by Shift-JIS byte
' count rather than by character. The hex writers emit the last BitConverter byte first, so on a
' little-endian machine GetHexString(1.0F) gives "3F800000" and GetSingleFromHexString reads that
' text back. LeftB builds on MidB, and byte positions are 1-based throughout.
Imports System.Text

Module modConvert

    Public Function GetSingleFromHexString(ByVal str As String) As Single
        ' CLng parses the text as a hex literal. ToSingle then reads the first four bytes, which
        ' are the low 32 bits on a little-endian machine, so "3F800000" yields 1.0 and any higher
        ' digits are dropped.
        Dim num As Long = CLng("&H" & str)
        Dim bytes As Byte() = BitConverter.GetBytes(num)

        Return BitConverter.ToSingle(bytes, 0)
    End Function

    Public Function GetHexString(ByVal val As Single) As String
        Return GetHexString(BitConverter.GetBytes(val))
    End Function

    Public Function GetHexString(ByVal val As Double) As String
        Return GetHexString(BitConverter.GetBytes(val))
    End Function

    Public Function GetHexString(ByVal val As Short) As String
        Return GetHexString(BitConverter.GetBytes(val))
    End Function

    Public Function GetHexString(ByVal val As Integer) As String
        Return GetHexString(BitConverter.GetBytes(val))
    End Function

    Public Function GetHexString(ByVal val As Long) As String
        Return GetHexString(BitConverter.GetBytes(val))
    End Function

    ''' <summary>
    ''' Prepending each byte reverses the array: {&amp;H00, &amp;H00, &amp;H80, &amp;H3F} becomes
    ''' "3F800000". Each byte gives two uppercase digits, so a Single yields 8 characters and a
    ''' Double or Long 16.
    ''' </summary>
    Public Function GetHexString(ByVal val As Byte()) As String
        Dim i As Short
        Dim str As String = ""

        For i = 0 To val.Length - 1

            str = val(i).ToString("X2") & str
        Next

        Return str
    End Function

    Public Function GetByteString(ByVal val As String) As Byte()
        Dim i As Short
        Dim Result As Byte()

        ' Odd-length text gets a leading zero, so "ABC" becomes "0ABC" and yields {&H0A, &HBC};
        ' empty text gives an empty array. Bytes come out in text order, the reverse of the order
        ' GetHexString reads them.
        If (val.Length And 1) Then
            val = "0" & val
        End If

        ReDim Result(val.Length / 2 - 1)

        For i = 0 To val.Length / 2 - 1
            Result(i) = CType("&h" & val.Substring(i * 2, 2), Byte)
        Next

        Return Result
    End Function

    Public Function LenB(ByVal str As String) As Integer
        ' ASCII characters count 1 byte and full-width Japanese characters 2, so "ab測" gives 4.
        Return System.Text.Encoding.GetEncoding("Shift-JIS").GetByteCount(str)
    End Function

    Public Function MidB(ByVal str As String, ByVal start As Integer) As String
        Dim sjis As System.Text.Encoding = System.Text.Encoding.GetEncoding("Shift-JIS")
        Dim B As Byte() = sjis.GetBytes(str)

        ' start is a 1-based byte position and may fall inside a two-byte character.
        Return sjis.GetString(B, start - 1, B.Length - start + 1)
    End Function

    Public Function MidB(ByVal str As String, ByVal start As Integer, ByVal size As Integer) As String
        Dim sjis As System.Text.Encoding = System.Text.Encoding.GetEncoding("Shift-JIS")
        Dim B As Byte() = sjis.GetBytes(str)
        ' Clamps size to the bytes remaining: "abcd" with start 3 and size 5 gives "cd".
        If (B.Length - start + 1 < size) Then
            size = B.Length - start + 1
        End If

        Return sjis.GetString(B, start - 1, size)
    End Function

    Public Function LeftB(ByVal str As String, ByVal size As Integer) As String
        Return MidB(str, 1, size)
    End Function

    Public Function RightB(ByVal str As String, ByVal size As Integer) As String
        Dim sjis As System.Text.Encoding = System.Text.Encoding.GetEncoding("Shift-JIS")
        Dim B As Byte() = sjis.GetBytes(str)

        ' size is not clamped here, so it must not exceed the byte length of str.
        Return sjis.GetString(B, B.Length - size, size)
    End Function

End Module
