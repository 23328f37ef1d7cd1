Imports System.IO
Imports System.Windows.Forms
Imports Xunit

' Form1 as the program makes it and shows it, so that its Load runs. The tests of one class run
' one after another, so SYSFS_ROOT is theirs alone while they run.
Public Class Form1Tests
    Implements IDisposable

    ''' <summary>
    ''' Each test runs on a new instance of this class, so each gets its own empty folder under the
    ''' temp path, which Dispose deletes afterwards.
    ''' </summary>
    Private ReadOnly sysfs As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName

    <Fact>
    Public Sub StartShowsIconOperatingSystemAndServicePack()
        Using form As New lordelor.Form1()
            form.Show()
            Assert.Equal(16, form.Icon.Width)
            Assert.Equal(New Microsoft.VisualBasic.Devices.ComputerInfo().OSFullName, form.Controls("Los").Text)
            Assert.Equal(Environment.OSVersion.ServicePack, form.Controls("Lsp").Text)
        End Using
    End Sub

    <Fact>
    Public Sub ShowsSerialNumberAndMacAddressOfLastAdapterThatIsUp()
        Directory.CreateDirectory(Path.Combine(sysfs, "class/dmi/id"))
        ' The trailing newline matches how sysfs ends its files; GetInstances trims it, so the
        ' label reads SN-4711.
        File.WriteAllText(Path.Combine(sysfs, "class/dmi/id/product_serial"), "SN-4711" & vbLf)
        Adapter("lo", 1, "00:00:00:00:00:00", "unknown")
        ' By ifindex as a number, not by name or as text, enp0s3 is the last adapter that is up.
        Adapter("wlan0", 9, "3c:52:82:aa:bb:01", "up")
        Adapter("enp0s3", 10, "3c:52:82:aa:bb:02", "up")
        ' br0 has the highest ifindex, 11, but its operstate is down, so its IPEnabled is False.
        Adapter("br0", 11, "3c:52:82:aa:bb:03", "down")
        Using form = Shown()
            Assert.Equal("SN-4711", form.Controls("lblSystemSerialNumbers").Text)
            ' The address is written in lower case, and GetInstances upper-cases it to
            ' 3C:52:82:AA:BB:02.
            Assert.Equal("3C:52:82:AA:BB:02", form.Controls("Tmacaddress").Text)
        End Using
    End Sub

    <Fact>
    Public Sub LeavesSerialNumberAndMacAddressEmptyWhereTheMachineHasNone()
        ' No product_serial file is written, so Win32_BIOS yields no instance, and no adapter here
        ' has operstate up, so none has IPEnabled True.
        Adapter("lo", 1, "00:00:00:00:00:00", "unknown")
        Adapter("eth0", 2, "3c:52:82:aa:bb:01", "down")
        Using form = Shown()
            Assert.Equal("", form.Controls("lblSystemSerialNumbers").Text)
            Assert.Equal("", form.Controls("Tmacaddress").Text)
        End Using
    End Sub

    Private Sub Adapter(name As String, ifindex As Integer, address As String, operstate As String)
        Dim folder As String = Directory.CreateDirectory(Path.Combine(sysfs, "class/net", name)).FullName
        ' GetInstances orders adapters by Integer.Parse of this text, so 9 sorts before 10.
        File.WriteAllText(Path.Combine(folder, "ifindex"), ifindex & vbLf)
        File.WriteAllText(Path.Combine(folder, "address"), address & vbLf)
        File.WriteAllText(Path.Combine(folder, "operstate"), operstate & vbLf)
    End Sub

    Private Function Shown() As Form
        ' This is set before Show, since GetInstances reads SYSFS_ROOT on each call, and those
        ' calls come during the form's Load.
        Environment.SetEnvironmentVariable("SYSFS_ROOT", sysfs)
        Dim form As New lordelor.Form1()
        form.Show()
        Return form
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Clearing it lets a later test class read /sys again.
        Environment.SetEnvironmentVariable("SYSFS_ROOT", Nothing)
        Directory.Delete(sysfs, True)
    End Sub
End Class
