Imports System.Reflection
Imports System.Threading.Tasks

''' <summary>
''' Shared set-up: a working folder outside the source tree (the program writes C:\AW_Multi\Data
''' there), a fresh registry, the device file the instrument stand-in reads, and the comm task.
''' </summary>
Public MustInherit Class ProgramTestBase
    Implements IDisposable

    Protected Shared ReadOnly WorkDir As String = Path.Combine(Path.GetTempPath(), "awmulti-tests")
    Protected ReadOnly DeviceFile As String = Path.Combine(WorkDir, "device.txt")
    Private mCommTask As Task

    Protected Sub New()
        Directory.CreateDirectory(WorkDir)
        Directory.SetCurrentDirectory(WorkDir)
        SetCells("")
        Environment.SetEnvironmentVariable("AW_DEVICE", DeviceFile)
        Try
            DeleteSetting("AW-Multi")
        Catch ex As ArgumentException
        End Try
        SaveSetting("AW-Multi", "SYSTEM", "Version", "0.06")
        SetData = New ClsSetData
        MakerSetData = New ClsMakerSetData
        Load_Registry()
    End Sub

    ''' <summary>Writes the device file: 16 channels, the ambient line, then the given cell lines.</summary>
    Protected Sub SetCells(ByVal cells As String)
        ' Written aside and swapped in whole, so the stand-in never reads half a file; retried while
        ' the stand-in on the comm thread has the file open.
        Dim temp As String = DeviceFile & ".new"
        File.WriteAllText(temp, "channels 16" & vbLf & "ambient 24.8 45.5" & vbLf & cells)
        If Not File.Exists(DeviceFile) Then
            File.Move(temp, DeviceFile)
            Return
        End If
        WaitFor(Function()
                    Try
                        File.Replace(temp, DeviceFile, Nothing)
                        Return True
                    Catch ex As IOException
                        Return False
                    End Try
                End Function)
    End Sub

    ''' <summary>Opens the device and reads RID, as FrmMain_Shown does.</summary>
    Protected Sub OpenDevice()
        Assert.Equal(FTD2XX.FT_RESULT_t.FT_OK, Comm_DeviceCheck())
        Dim rdt As String = ""
        Assert.Equal(EnumCOMM_RESPONSE.COMM_RES_OK, Comm_RID(rdt))
        Dim f As String() = rdt.Split(","c)
        DeviceInfo.Version = "V" & f(1)
        DeviceInfo.UseCH = CInt(f(6))
        DeviceInfo.UseCH_Select = DeviceInfo.UseCH - 4
    End Sub

    Protected Sub StartComm()
        CommLoop = True
        mCommTask = Task.Run(AddressOf CommTask)
    End Sub

    ''' <summary>Waits while a request flag stays raised, as the forms do.</summary>
    Protected Shared Sub WaitFor(ByVal done As Func(Of Boolean), Optional ByVal seconds As Integer = 10)
        Dim limit As DateTime = DateTime.Now.AddSeconds(seconds)
        Do Until done()
            If DateTime.Now > limit Then Throw New TimeoutException()
            Application.DoEvents()
            Threading.Thread.Sleep(5)
        Loop
    End Sub

    ''' <summary>Answers the next file dialog with the given path, as a user typing it and pressing
    ''' Save/Open (Mono's FileDialog parts); dispose the timer after the call that opens the dialog.</summary>
    Protected Shared Function AnswerFileDialog(ByVal dlg As FileDialog, ByVal path As String) As Timer
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick,
            Sub()
                Dim part As Func(Of String, Object) = Function(name) GetType(FileDialog).GetField(name, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(dlg)
                Dim form As Form = DirectCast(part("form"), Form)
                If form Is Nothing OrElse Not form.Visible Then Return
                t.Stop()
                DirectCast(part("fileNameComboBox"), ComboBox).Text = path
                DirectCast(part("openSaveButton"), Button).PerformClick()
            End Sub
        t.Start()
        Return t
    End Function

    Protected Shared Function CallPrivate(ByVal target As Object, ByVal name As String, ParamArray args As Object()) As Object
        Return target.GetType().GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).Invoke(target, args)
    End Function

    Protected Shared Function GetField(ByVal target As Object, ByVal name As String) As Object
        Return target.GetType().GetField(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).GetValue(target)
    End Function

    Public Overridable Sub Dispose() Implements IDisposable.Dispose
        CommLoop = False
        If mCommTask IsNot Nothing Then mCommTask.Wait(5000)
        Usb_DeviceClose()
    End Sub
End Class

''' <summary>
''' Answers the program's message boxes while it is alive, and keeps their texts.
''' </summary>
Public Class MessageAnswerer
    Implements IDisposable

    Public ReadOnly Texts As New List(Of String)
    Public Answer As DialogResult
    Private WithEvents mTimer As New Timer With {.Interval = 20}

    Public Sub New(Optional ByVal answer As DialogResult = DialogResult.Yes)
        Me.Answer = answer
        mTimer.Start()
    End Sub

    Private Sub mTimer_Tick(sender As Object, e As EventArgs) Handles mTimer.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If f.GetType().Name = "MessageBoxForm" AndAlso f.Visible Then
                Dim field As FieldInfo = f.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
                Texts.Add(f.Text & ": " & CStr(field.GetValue(f)))
                f.DialogResult = Answer
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        mTimer.Stop()
    End Sub
End Class
