''' <summary>
''' Checks frm_OS_Info against a known operating system. ShowOSInfo writes the instance file that
''' ManagementClass.GetInstances reads and a registry key in Mono's file layout, then opens the
''' window. The tests compare its labels and the logo that the build selects.
''' </summary>
Public Class OSInfoTests

    ''' <summary>Gives WMI's Win32_OperatingSystem and the registry's CurrentVersion key, then clicks OS Info.</summary>
    Private Shared Sub ShowOSInfo(version As String, servicePack As String)
        Dim Folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(Folder)
        ' One Win32_OperatingSystem instance with one Property=Value per line; an empty
        ' servicePack leaves CSDVersion with an empty value, which GetInstances reads as Nothing.
        File.WriteAllLines(Path.Combine(Folder, "Win32_OperatingSystem.txt"), {
            "Caption=Microsoft Windows Test Edition", "Name=Microsoft Windows Test Edition|C:\WINDOWS|\Device\Harddisk0\Partition3",
            "Version=" & version, "CSDVersion=" & servicePack, "InstallDate=20231104093012.000000+540",
            "WindowsDirectory=C:\WINDOWS", "SerialNumber=00330-80000-00000-AA123"})
        Environment.SetEnvironmentVariable("WULF_WMI_DATA", Folder)
        ' Mono's registry reads MONO_REGISTRY_PATH and the key once, at their first use in the process.
        Dim Registry As String = Path.Combine(Path.GetTempPath(), "wulf-registry")
        ' Unlike the random WMI folder, the registry folder has a fixed name, so both tests write
        ' to the place the first read in the process looks; each key is a folder holding
        ' values.xml.
        Dim Key As String = Path.Combine(Registry, "LocalMachine/software/microsoft/windows nt/currentversion")
        Directory.CreateDirectory(Key)
        File.WriteAllText(Path.Combine(Key, "values.xml"), "<values><value name=""ProductName"" type=""string"">Windows 10 Pro</value><value name=""DisplayVersion"" type=""string"">23H2</value></values>")
        Environment.SetEnvironmentVariable("MONO_REGISTRY_PATH", Registry)
        OpenMain("en-US")
        ' btn_OS_Info_Click fills the window through prc_Get_OS_Info before ShowDialog, so the
        ' labels checked afterwards are already set.
        Answering(DialogResult.OK, Sub() Forms.frm_Main.btn_OS_Info.PerformClick())
    End Sub

    <Fact>
    Public Sub Shows_the_OS_from_WMI_and_the_registry_with_the_logo_of_its_build()
        ShowOSInfo("10.0.22631", "")
        Run(Sub()
                With Forms.frm_OS_Info
                    Assert.Equal("Microsoft Windows Test Edition" & If(Environment.Is64BitOperatingSystem, "　（64-bit）", "　（32-bit）"), .lbl_osCaption.Text)
                    Assert.Equal("Windows Test Edition", .MyWindows)
                    ' The version text joins the first two parts of Version with the registry's
                    ' DisplayVersion, and the build label is Version's third part.
                    Assert.Equal("10.0  23H2", .lbl_osVersion.Text)
                    Assert.Equal("Windows 10 Pro", .osProductName)
                    Assert.Equal("22631", .lbl_osBuild.Text)
                    Assert.Equal("-", .lbl_osServicePack.Text)
                    ' The leading yyyyMMdd digits of InstallDate become the date shown; the time
                    ' and zone offset after them are dropped.
                    Assert.Equal("2023/11/04", .lbl_osInstallDate.Text)
                    Assert.Equal("C:\WINDOWS", .lbl_osDirectory.Text)
                    Assert.Equal("00330-80000-00000-AA123", .lbl_osSerialNumber.Text)
                    ' The logos are compared by size: build 22631 selects the Windows 11 picture
                    ' even though the registry's ProductName says Windows 10.
                    Assert.Equal(WULF_Express_3.My.Resources.pct_Win11.Size, .pct_WinLogo.BackgroundImage.Size)
                    Assert.Equal("Install Date:", .lbl_osInstallDate_Header.Text)
                End With
            End Sub)
    End Sub

    <Fact>
    Public Sub Shows_the_service_pack_and_an_older_logo()
        ShowOSInfo("6.1.7601", "Service Pack 1")
        Run(Sub()
                With Forms.frm_OS_Info
                    Assert.Equal("Service Pack 1", .lbl_osServicePack.Text)
                    Assert.Equal("7601", .lbl_osBuild.Text)
                    ' Build 7601 selects the Windows 7 picture.
                    Assert.Equal(WULF_Express_3.My.Resources.pct_Win7.Size, .pct_WinLogo.BackgroundImage.Size)
                End With
            End Sub)
    End Sub

End Class
