' Stand-in for FTDI's D2XX driver (module FTD2XX) and the 16-cell Aw instrument behind it.
' Each frame written gets one reply frame at once, read back by the next FT_Read_String.
' The cells come from the text file named by the environment variable AW_DEVICE, re-read at every
' status poll (RCS):
'   channels 16          optional: the channel count RID reports (4..16)
'   ambient 24.8 45.5    room temperature in degC, humidity in %RH
'   1 0.753 25.1         cell number, Aw, cell temperature in degC
'   3 0.852 24.0 start   "start": the cell's own start key (per-channel start mode)
' With AW_DEVICE unset or naming no file no device is attached; a file deleted after the device
' was opened is an unplugged device, whose writes and reads fail with FT_IO_ERROR. What the PC
' writes is kept while the program runs.
Imports System.Globalization
Imports System.IO
Imports System.Threading

Module FTD2XX
    Public Enum FT_RESULT_t
        FT_OK = 0
        FT_INVALID_HANDLE = 1
        FT_DEVICE_NOT_FOUND = 2
        FT_DEVICE_NOT_OPENED = 3
        FT_IO_ERROR = 4
    End Enum

    Public Const FT_OPEN_BY_SERIAL_NUMBER As Integer = 1
    Public Const FT_OPEN_BY_DESCRIPTION As Integer = 2
    Public Const FT_PURGE_RX As Integer = 1
    Public Const FT_PURGE_TX As Integer = 2

    Private Class Coef
        Public Aw As Single
        Public a As Single = 1
        Public b As Single
    End Class

    Private Class Cell
        Public Present As Boolean
        Public Aw As Single
        Public Temp As Single
        Public StartKey As Boolean
        Public Status As Integer
        Public Since As DateTime
        Public DropUntil As DateTime
        ' セルデータ (RCD)
        Public SerialNo As Integer
        Public LineType(1) As Integer                   '0:Quick 1:Stability
        Public Coefs(1, 2) As Coef                      '(mode, 1..2)
        Public StdAw(1, 3) As Single                    '(mode, 1..3)
        Public RespTime(2) As Single                    '5min値, 測定時間値, 補正値
        Public Comment As String = ""
        Public OperatorName As String = ""
        ' メーカー補正 (RNA/RTA)
        Public AdjLineType(1) As Integer
        Public Adj(1, 4) As Coef
    End Class

    Private ReadOnly mLock As New Object
    Private mCells(16) As Cell
    Private mReply As String = ""
    Private mChannels As Integer = 16
    Private mTemp As Single = 25
    Private mHumi As Single = 50
    Private mStartMode As Integer = 1
    Private mAgingMinutes As Integer = 1
    Private mCalMode As Integer
    Private mAlarm(1) As Integer

    Private Function DeviceFile() As String
        Dim path As String = Environment.GetEnvironmentVariable("AW_DEVICE")
        If String.IsNullOrEmpty(path) OrElse Not File.Exists(path) Then Return Nothing
        Return path
    End Function

    Public Function FT_CreateDeviceInfoList(ByRef lngNumDevs As Integer) As Integer
        lngNumDevs = If(DeviceFile() Is Nothing, 0, 1)
        Return FT_RESULT_t.FT_OK
    End Function

    ''' <summary>
    ''' The device index is ignored, and every open in this stub hands out the fixed handle 1,
    ''' whereas the real FT_OpenByIndex opens the device at that index and returns a handle of its
    ''' own.
    ''' </summary>
    Public Function FT_OpenByIndex(ByVal intDeviceNumber As Integer, ByRef lngHandle As Integer) As Integer
        Return Open(lngHandle)
    End Function

    ''' <summary>
    ''' The serial number and flags are ignored, so any serial opens the one simulated device; the
    ''' real driver fails to open when no attached device has that serial number.
    ''' </summary>
    Public Function FT_OpenBySerialNumber(ByVal SerialNumber As String, ByVal lngFlags As Integer, ByRef lngHandle As Integer) As Integer
        Return Open(lngHandle)
    End Function

    Public Function FT_OpenByDescription(ByVal Description As String, ByVal lngFlags As Integer, ByRef lngHandle As Integer) As Integer
        If Description <> "COMM-01" Then Return FT_RESULT_t.FT_DEVICE_NOT_FOUND
        Return Open(lngHandle)
    End Function

    Private Function Open(ByRef lngHandle As Integer) As Integer
        If DeviceFile() Is Nothing Then Return FT_RESULT_t.FT_DEVICE_NOT_FOUND
        lngHandle = 1
        SyncLock mLock
            mReply = ""
            LoadDevice()
        End SyncLock
        Return FT_RESULT_t.FT_OK
    End Function

    ''' <summary>
    ''' No handle is released here, and later writes and reads keep working as long as the AW_DEVICE
    ''' file exists; with the real driver a closed handle can no longer be used.
    ''' </summary>
    Public Function FT_Close(ByVal lngHandle As Integer) As Integer
        Return FT_RESULT_t.FT_OK
    End Function

    ''' <summary>
    ''' Baud rate, data characteristics and timeouts are all accepted and discarded in this stub;
    ''' the real driver applies them to the port.
    ''' </summary>
    Public Function FT_SetBaudRate(ByVal lngHandle As Integer, ByVal lngBaudRate As Integer) As Integer
        Return FT_RESULT_t.FT_OK
    End Function

    Public Function FT_SetDataCharacteristics(ByVal lngHandle As Integer, ByVal byWordLength As Byte, ByVal byStopBits As Byte, ByVal byParity As Byte) As Integer
        Return FT_RESULT_t.FT_OK
    End Function

    Public Function FT_SetTimeouts(ByVal lngHandle As Integer, ByVal lngReadTimeout As Integer, ByVal lngWriteTimeout As Integer) As Integer
        Return FT_RESULT_t.FT_OK
    End Function

    ''' <summary>
    ''' The mask is ignored, so RX, TX or both clear the one pending reply alike, while the real
    ''' FT_Purge clears only the buffers the mask names.
    ''' </summary>
    Public Function FT_Purge(ByVal lngHandle As Integer, ByVal lngMask As Integer) As Integer
        SyncLock mLock
            mReply = ""
        End SyncLock
        Return FT_RESULT_t.FT_OK
    End Function

    Public Function FT_Write_String(ByVal lngHandle As Integer, ByVal lpszBuffer As String, ByVal lngBufferSize As Integer, ByRef lngBytesWritten As Integer) As Integer
        Dim st As Integer = lpszBuffer.IndexOf(ChrW(2))
        Dim ed As Integer = lpszBuffer.IndexOf(ChrW(3))
        ' The handle is never checked, so any value works; the real driver rejects an invalid
        ' handle.
        If DeviceFile() Is Nothing Then Return FT_RESULT_t.FT_IO_ERROR
        SyncLock mLock
            If st < 0 OrElse ed < st Then
                mReply = ""
            Else
                mReply = Frame(Answer(lpszBuffer.Substring(st + 1, ed - st - 1)))
            End If
        End SyncLock
        ' This reports the caller's buffer size as written, not the string's length; the real
        ' driver reports the bytes actually sent.
        lngBytesWritten = lngBufferSize
        Return FT_RESULT_t.FT_OK
    End Function

    ''' <summary>
    ''' The buffer size and the read timeout are ignored: after a fixed 5 ms sleep the whole pending
    ''' reply is returned, or an empty string if there is none. The real FT_Read waits up to the
    ''' timeout for the requested number of bytes.
    ''' </summary>
    Public Function FT_Read_String(ByVal lngHandle As Integer, ByRef lpszBuffer As String, ByVal lngBufferSize As Integer, ByRef lngBytesReturned As Integer) As Integer
        Thread.Sleep(5)
        If DeviceFile() Is Nothing Then Return FT_RESULT_t.FT_IO_ERROR
        SyncLock mLock
            lpszBuffer = mReply
            lngBytesReturned = mReply.Length
            mReply = ""
        End SyncLock
        Return FT_RESULT_t.FT_OK
    End Function

    Private Function Frame(ByVal body As String) As String
        Dim bcc As Integer = 0
        For Each c As Char In ChrW(2) & body & ChrW(3)
            bcc = bcc Xor AscW(c)
        Next
        Return ChrW(2) & body & ChrW(3) & bcc.ToString("X2") & ChrW(4)
    End Function

    ''' <summary>
    ''' 装置ファイルを読み、セルの有無と測定値を更新する。
    ''' </summary>
    Private Sub LoadDevice()
        Dim seen(16) As Boolean
        Dim path As String = DeviceFile()
        Dim lines As String() = {}
        If path IsNot Nothing Then
            Try
                lines = File.ReadAllLines(path)
            Catch ex As IOException
                Return      ' being written: keep the last reading
            End Try
            For Each line As String In lines
                Dim f As String() = line.Split(New Char() {" "c, ControlChars.Tab}, StringSplitOptions.RemoveEmptyEntries)
                If f.Length = 0 Then Continue For
                Select Case f(0).ToLowerInvariant()
                    Case "channels"
                        mChannels = Math.Min(Math.Max(CInt(f(1)), 4), 16)
                    Case "ambient"
                        mTemp = Num(f(1))
                        mHumi = Num(f(2))
                    Case Else
                        Dim cn As Integer
                        If Integer.TryParse(f(0), cn) AndAlso cn >= 1 AndAlso cn <= 16 AndAlso f.Length >= 3 Then
                            Dim c As Cell = GetCell(cn)
                            seen(cn) = True
                            c.Aw = Num(f(1))
                            c.Temp = Num(f(2))
                            c.StartKey = f.Length >= 4 AndAlso f(3).ToLowerInvariant() = "start"
                        End If
                End Select
            Next
        End If
        For cn As Integer = 1 To 16
            Dim c As Cell = GetCell(cn)
            If seen(cn) And Not c.Present Then
                c.Status = 3
                c.Since = DateTime.Now
            ElseIf c.Present And Not seen(cn) Then
                c.Status = 0
            End If
            c.Present = seen(cn)
        Next
    End Sub

    Private Function Num(ByVal s As String) As Single
        Return Single.Parse(s, CultureInfo.InvariantCulture)
    End Function

    Private Function GetCell(ByVal cn As Integer) As Cell
        If mCells(cn) Is Nothing Then
            Dim c As New Cell With {.SerialNo = cn}
            For m As Integer = 0 To 1
                For i As Integer = 0 To 4
                    If i <= 2 Then c.Coefs(m, i) = New Coef
                    c.Adj(m, i) = New Coef
                Next
            Next
            mCells(cn) = c
        End If
        Return mCells(cn)
    End Function

    ''' <summary>
    ''' 経過時間でセルの状態を進める: 4(エージング) → 6(測定中)。
    ''' </summary>
    Private Sub Advance(ByVal c As Cell)
        Dim now As DateTime = DateTime.Now
        If c.Status = 3 And mStartMode = 0 And c.StartKey Then
            c.Status = 4
            c.Since = now
        End If
        If c.Status = 4 AndAlso now >= c.Since.AddMinutes(mAgingMinutes) Then
            c.Status = 6
            c.Since = now
        End If
    End Sub

    ''' <summary>
    ''' コマンド本文 ("XXX:params") に対する応答本文を返す。
    ''' </summary>
    Private Function Answer(ByVal cmd As String) As String
        Dim name As String = If(cmd.Length >= 4, cmd.Substring(0, 4), cmd)
        Dim p As String() = If(cmd.Length > 4, cmd.Substring(4).Split(","c), New String() {})
        Dim sb As New Text.StringBuilder("0")
        Select Case name
            Case "RID:"
                Return String.Format("0,1.00,{0},1,5,10,{1},AWMT", mStartMode, mChannels)
            Case "RCS:"
                LoadDevice()
                For cn As Integer = 1 To 16
                    Dim c As Cell = GetCell(cn)
                    Advance(c)
                    If c.Present And DateTime.Now >= c.DropUntil Then
                        sb.Append(",1" & Hex(c.Status) & "00")
                    Else
                        sb.Append(",0000")
                    End If
                Next
            Case "RMM:"
                For cn As Integer = 1 To 16
                    Dim c As Cell = GetCell(cn)
                    If c.Present Then
                        sb.Append("," & CInt(c.Aw * 1000).ToString("0000") & "," & Tenths(c.Temp))
                    Else
                        sb.Append(",0000,0000")
                    End If
                Next
                sb.Append("," & Tenths(mTemp) & "," & Tenths(mHumi))
            Case "CMF:"
                Dim flags As String = If(p.Length > 0, p(0), "")
                For cn As Integer = 1 To Math.Min(16, flags.Length)
                    If flags(cn - 1) = "1"c AndAlso GetCell(cn).Status >= 4 AndAlso GetCell(cn).Status <= 7 Then GetCell(cn).Status = 8
                Next
            Case "AST:"
                For cn As Integer = 1 To 16
                    If GetCell(cn).Present And GetCell(cn).Status = 3 Then
                        GetCell(cn).Status = 4
                        GetCell(cn).Since = DateTime.Now
                    End If
                Next
            Case "ASP:"
                For cn As Integer = 1 To 16
                    If GetCell(cn).Status >= 4 And GetCell(cn).Status <= 6 Then GetCell(cn).Status = 3
                Next
            Case "CAS:"
                For cn As Integer = 1 To 16
                    Dim c As Cell = GetCell(cn)
                    If c.Present Then
                        c.Status = 3
                        c.DropUntil = DateTime.Now.AddSeconds(2)
                    End If
                Next
            Case "WMM:"
                mStartMode = CInt(p(0))
            Case "WTM:"
                mAgingMinutes = CInt(p(0))
            Case "WCA:"
                mAlarm(0) = CInt(p(0))
                mAlarm(1) = CInt(p(1))
            Case "CAL:"
                mCalMode = CInt(p(0))
            Case "RCD:"
                Dim c As Cell = GetCell(CInt(p(0)) + 1)
                sb.Append("," & c.SerialNo.ToString("000000"))
                For Each m As Integer In New Integer() {0, 1}
                    sb.Append("," & c.LineType(m))
                    For i As Integer = 1 To 2
                        sb.Append(CoefText(c.Coefs(m, i)))
                    Next
                Next
                For i As Integer = 0 To 2
                    sb.Append("," & CInt(c.RespTime(i) * 1000).ToString(" 0000;-0000"))
                Next
                sb.Append("," & c.Comment.PadRight(16) & "," & c.OperatorName.PadRight(16))
                For m As Integer = 0 To 1
                    For i As Integer = 1 To 3
                        sb.Append("," & CInt(c.StdAw(m, i) * 1000).ToString("0000"))
                    Next
                Next
            Case "WCD:", "WHC:"
                Dim c As Cell = GetCell(CInt(p(1)) + 1)
                Dim kind As Integer = CInt(p(0))
                If name = "WCD:" And kind = 1 Or name = "WCD:" And kind = 2 Then
                    SetCoefs(c, kind - 1, p, 2)
                ElseIf name = "WHC:" And kind = 1 Then
                    SetCoefs(c, CInt(p(2)), p, 3)
                ElseIf kind = 0 Then
                    c.SerialNo = CInt(p(2))
                ElseIf name = "WCD:" And kind = 3 Then
                    For i As Integer = 0 To 1
                        c.RespTime(i) = CInt(p(2 + i).Replace(" ", "")) / 1000.0F
                    Next
                    c.RespTime(2) = CInt(p(4)) / 1000.0F
                    c.Comment = p(5).Trim()
                    c.OperatorName = p(6).Trim()
                ElseIf name = "WHC:" And kind = 2 Then
                    c.Comment = p(2).Trim()
                    c.OperatorName = p(3).Trim()
                ElseIf name = "WCD:" And kind = 4 Then
                    For i As Integer = 0 To 5
                        c.StdAw(i \ 3, i Mod 3 + 1) = CInt(p(2 + i)) / 1000.0F
                    Next
                ElseIf name = "WHC:" And kind = 3 Then
                    For i As Integer = 1 To 3
                        c.StdAw(CInt(p(2)), i) = CInt(p(2 + i)) / 1000.0F
                    Next
                Else
                    Return "2"
                End If
            Case "WRA:"
                Dim c As Cell = GetCell(CInt(p(0)) + 1)
                For i As Integer = 0 To 2
                    c.RespTime(i) = CInt(p(1 + i)) / 1000.0F
                Next
            Case "WNA:", "WTA:"
                Dim c As Cell = GetCell(CInt(p(0)) + 1)
                Dim m As Integer = If(name = "WNA:", 0, 1)
                c.AdjLineType(m) = CInt(p(1))
                For i As Integer = 0 To 4
                    c.Adj(m, i) = New Coef With {.Aw = CInt(p(2 + i * 3)) / 1000.0F, .a = HexSingle(p(3 + i * 3)), .b = HexSingle(p(4 + i * 3))}
                Next
            Case "RNA:", "RTA:"
                Dim c As Cell = GetCell(CInt(p(0)) + 1)
                Dim m As Integer = If(name = "RNA:", 0, 1)
                sb.Append("," & c.AdjLineType(m))
                For i As Integer = 0 To 4
                    sb.Append(CoefText(c.Adj(m, i)))
                Next
            Case "SCI:"
                Dim c As Cell = GetCell(CInt(p(0)) + 1)
                For m As Integer = 0 To 1
                    If p(1 + m) = "1" Then ResetCoefs(c, m)
                Next
                If p(3) = "1" Then ReDim c.RespTime(2)
            Case "HCI:"
                ResetCoefs(GetCell(CInt(p(0)) + 1), CInt(p(1)))
            Case Else
                Return "9"
        End Select
        Return sb.ToString()
    End Function

    Private Sub SetCoefs(ByVal c As Cell, ByVal m As Integer, ByVal p As String(), ByVal first As Integer)
        c.LineType(m) = CInt(p(first))
        For i As Integer = 1 To 2
            Dim k As Integer = first + 1 + (i - 1) * 3
            c.Coefs(m, i) = New Coef With {.Aw = CInt(p(k)) / 1000.0F, .a = HexSingle(p(k + 1)), .b = HexSingle(p(k + 2))}
        Next
    End Sub

    Private Sub ResetCoefs(ByVal c As Cell, ByVal m As Integer)
        c.LineType(m) = 0
        For i As Integer = 1 To 2
            c.Coefs(m, i) = New Coef
        Next
        For i As Integer = 1 To 3
            c.StdAw(m, i) = 0
        Next
    End Sub

    Private Function CoefText(ByVal k As Coef) As String
        Return "," & CInt(k.Aw * 1000).ToString("0000") & "," & CInt(k.a * 100000).ToString("0000000;-0000000") & "," & CInt(k.b * 100000).ToString("00000000;-0000000")
    End Function

    Private Function Tenths(ByVal v As Single) As String
        Return CInt(v * 10).ToString("0000;-000")
    End Function

    Private Function HexSingle(ByVal h As String) As Single
        Return BitConverter.ToSingle(BitConverter.GetBytes(Convert.ToUInt32(h, 16)), 0)
    End Function
End Module
