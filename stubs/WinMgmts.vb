' A stand-in for WMI's "WinMgmts:" moniker: Form1's GetObject binds to this module before
' Microsoft.VisualBasic's, which would need COM. The program asks for no other moniker.
Imports System.Management

Module WinMgmts
    Public Function GetObject(PathName As String) As Object
        Return New WmiServices
    End Function
End Module

Class WmiServices
    Public Function InstancesOf(className As String) As ManagementObjectCollection
        Return New ManagementClass(className).GetInstances()
    End Function
End Class
