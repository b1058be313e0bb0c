' Stand-in for WMI (System.Management), which Mono does not implement. It answers only what the
' program asks: Win32_OperatingSystem's OSLanguage, taken as the LCID of the installed UI culture
' (LANG=ja_JP.UTF-8 gives 1041, an English locale 1033).
Imports System.Globalization

Namespace Global.System.Management
    Public Class ManagementClass
        Private ReadOnly mPath As String

        Public Sub New(ByVal path As String)
            mPath = path
        End Sub

        Public Function GetInstances() As ManagementObjectCollection
            Dim list As New ManagementObjectCollection
            If mPath = "Win32_OperatingSystem" Then
                Dim os As New ManagementObject
                os.Properties("OSLanguage") = CUInt(CultureInfo.InstalledUICulture.LCID)
                list.Add(os)
            End If
            Return list
        End Function

        ' Holds no handle; the real class releases its WMI connection here.
        Public Sub Dispose()
        End Sub
    End Class

    Public Class ManagementObjectCollection
        Inherits Collections.Generic.List(Of ManagementObject)

        Public Sub Dispose()
            Clear()
        End Sub
    End Class

    Public Class ManagementObject
        Friend ReadOnly Properties As New Collections.Generic.Dictionary(Of String, Object)

        Default Public ReadOnly Property Item(ByVal propertyName As String) As Object
            Get
                Return Properties(propertyName)
            End Get
        End Property
    End Class
End Namespace
