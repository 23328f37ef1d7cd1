' A stand-in for WMI, which is Windows's own and not to be had elsewhere: only what Form1 calls,
' answered from what Linux shows in sysfs, under /sys or the folder that SYSFS_ROOT names.
' It holds nothing unmanaged, so its Dispose, which Form1 calls as WMI asks, has nothing to release.
Imports System.Dynamic
Imports System.IO

Namespace Global.System.Management

    Public Class ManagementClass
        Implements IDisposable
        Private ReadOnly className As String

        Public Sub New(path As String)
            className = path
        End Sub

        Public Function GetInstances() As ManagementObjectCollection
            Dim sysfs As String = If(Environment.GetEnvironmentVariable("SYSFS_ROOT"), "/sys")
            Dim instances As New ManagementObjectCollection
            Select Case className
                Case "Win32_BIOS"
                    Dim serial As String = Path.Combine(sysfs, "class/dmi/id/product_serial")
                    If File.Exists(serial) Then
                        instances.Add(New ManagementObject(New Dictionary(Of String, Object) From {
                            {"SerialNumber", File.ReadAllText(serial).Trim()}}))
                    End If
                Case "Win32_NetworkAdapterConfiguration"
                    Dim net As String = Path.Combine(sysfs, "class/net")
                    If Not Directory.Exists(net) Then Exit Select
                    ' WMI lists adapters by Index; sysfs names that number ifindex.
                    For Each adapter In Directory.GetDirectories(net).OrderBy(Function(d) Integer.Parse(File.ReadAllText(Path.Combine(d, "ifindex"))))
                        instances.Add(New ManagementObject(New Dictionary(Of String, Object) From {
                            {"MacAddress", File.ReadAllText(Path.Combine(adapter, "address")).Trim().ToUpperInvariant()},
                            {"IPEnabled", File.ReadAllText(Path.Combine(adapter, "operstate")).Trim() = "up"}}))
                    Next
            End Select
            Return instances
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    Public Class ManagementObjectCollection
        Inherits List(Of ManagementObject)
        Implements IDisposable

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    ' Read by name, as mo("MacAddress"), or late-bound, as item.SerialNumber.
    Public Class ManagementObject
        Inherits DynamicObject
        Implements IDisposable
        Private ReadOnly properties As Dictionary(Of String, Object)

        Friend Sub New(properties As Dictionary(Of String, Object))
            Me.properties = properties
        End Sub

        Default Public ReadOnly Property Item(propertyName As String) As Object
            Get
                Return properties(propertyName)
            End Get
        End Property

        Public Overrides Function TryGetMember(binder As GetMemberBinder, ByRef result As Object) As Boolean
            Return properties.TryGetValue(binder.Name, result)
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class
End Namespace
