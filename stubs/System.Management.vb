' Stand-in for the framework's System.Management (WMI), which Mono does not implement.
' The operating system is a host, not rebuilt here: this answers only what clsLanguage asks of
' the class "Win32_OperatingSystem", its OSLanguage, as the locale ID of this machine's UI culture.
Namespace Global.System.Management

    Public Class ManagementClass
        Private ReadOnly sPath As String

        Public Sub New(ByVal path As String)
            sPath = path
        End Sub

        Public Function GetInstances() As ManagementObjectCollection
            Dim col As New ManagementObjectCollection
            If sPath = "Win32_OperatingSystem" Then
                Dim obj As New ManagementObject
                obj.Properties("OSLanguage") = Globalization.CultureInfo.CurrentUICulture.LCID
                col.Items.Add(obj)
            End If
            Return col
        End Function
    End Class

    Public Class ManagementObjectCollection
        Implements IEnumerable

        Friend ReadOnly Items As New List(Of ManagementObject)

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return Items.GetEnumerator()
        End Function
    End Class

    Public Class ManagementObject
        Implements IDisposable

        Friend ReadOnly Properties As New Dictionary(Of String, Object)

        Default Public ReadOnly Property Item(ByVal propertyName As String) As Object
            Get
                Return Properties(propertyName)
            End Get
        End Property

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

End Namespace
