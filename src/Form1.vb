' On load, fills the form's labels with the BIOS serial number, OS name, a MAC address and service
' pack, reading the serial and MAC through WMI.
Imports System.Management

Public Class Form1
    Dim CI As New Microsoft.VisualBasic.Devices.ComputerInfo()
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblSystemSerialNumbers.Text = SystemSerialNumber()
        Los.Text = CI.OSFullName
        Tmacaddress.Text = Get_MACAddress()
        Lsp.Text = Environment.OSVersion.ServicePack
    End Sub
    Private Function SystemSerialNumber() As String
        Dim service = GetObject("WinMgmts:")
        Dim output As String = ""
        For Each item In service.InstancesOf("Win32_BIOS")
            output &= ", " & item.SerialNumber
        Next
        ' Every serial was prefixed with ", ", so this drops the leading one: serials A and B give
        ' "A, B"; no BIOS instances leaves an empty string.
        If output.Length > 0 Then output = output.Substring(2)
        Return output
    End Function
    Private Function Get_MACAddress() As String
        Dim macAddress As String = String.Empty
        Using mc As ManagementClass = New ManagementClass("Win32_NetworkAdapterConfiguration")
            Dim mo As ManagementObject
            Using moc As ManagementObjectCollection = mc.GetInstances()
                For Each mo In moc
                    Using mo
                        ' Each IP-enabled adapter overwrites the result, so the last one
                        ' enumerated wins; with none, an empty string is returned.
                        If CBool(mo("IPEnabled")) = True Then macAddress = mo("MacAddress").ToString
                    End Using
                Next
            End Using
        End Using
        Return macAddress
    End Function
End Class
