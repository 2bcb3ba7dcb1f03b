' Shows Windows details in a form: prc_Get_OS_Info reads the CurrentVersion registry key and the
' WMI Win32_OperatingSystem class, keeps the values in fields and writes them to labels. On Load
' the form fills the wuaueng.dll group from that file's version info and last-write time, picks a
' logo by osBuild, and restores its position from My.Settings. Load does not call prc_Get_OS_Info,
' so osBuild must be set by calling it before the form loads for the logo to match; otherwise
' osBuild is 0. FormClosing saves the position again.
Option Explicit On
Option Infer Off

Imports Microsoft.Win32
Imports System.Management

Public Class frm_OS_Info

    ''' <summary>
    ''' Public fields filled by prc_Get_OS_Info; prc_Show_Picture reads osBuild.
    ''' </summary>
    Public osBuild As Integer
    Public osDisplayVersion As String
    Public osProductName As String
    Public MyWindows As String

    Private osCaption As String
    Private osVersion As String
    Private osServicePack As String
    Private osDirectory As String
    Private osSerialNumber As String
    Private osInstallDate As String

    Private Sub frm_OS_Info_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        prc_Get_WUA_Info()
        prc_Show_Picture()
        Me.Location = My.Settings.frm_OS_Info_Location

    End Sub

    Private Sub frm_OS_Info_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        My.Settings.frm_OS_Info_Location = Me.Location
    End Sub

    ''' <summary>
    ''' Each WMI instance overwrites the fields, so the last one's values are what the labels show.
    ''' </summary>
    Public Sub prc_Get_OS_Info()

        ' レジストリキーを取得する
        Dim RegKey As RegistryKey = Registry.LocalMachine.OpenSubKey("Software\Microsoft\Windows NT\CurrentVersion", False)

        ' ReleaseIDレジストリにkeyがあれば、値を取得する
        Dim releaseId As String = ""
        ' A missing ReleaseId leaves releaseId empty, and no bracket is appended to the version
        ' later.
        If RegKey.GetValue("ReleaseId") IsNot Nothing Then
            releaseId = RegKey.GetValue("ReleaseId").ToString()
        End If

        ' WMIからOS情報を取得する
        Dim oMC As New ManagementClass("Win32_OperatingSystem")
        Dim oMOC As ManagementObjectCollection = oMC.GetInstances
        Dim oMO As ManagementObject

        For Each oMO In oMOC

            '==========
            ' WMIから情報を取得する
            '==========

            ' [名前]
            ' [Windows 8.1 Enterprise]　→　[Windows 8.1 Enterprise （32-bit）] のようにする

            osCaption = CType(oMO.Item("Caption"), String)
            ' The bitness of Windows itself, also when this process runs as 32-bit on 64-bit Windows.
            If Not Environment.Is64BitOperatingSystem Then
                osCaption += "　（32-bit）"
            Else
                osCaption += "　（64-bit）"
            End If

            ' OS Name
            ' [Microsoft Windows 10 Pro|C:\WINDOWS|\Device\Harddisk1\Partition2]
            Dim osName As String
            osName = oMO.Item("Name").ToString

            ' Removing "Microsoft" leaves a leading space, e.g. " Windows 10 Pro|C:\...".
            osName = osName.Replace("Microsoft", "")

            Dim pos As Integer = osName.IndexOf("|")

            ' With " Windows 10 Pro|...", pos is 15, and Substring(1, 14) gives "Windows 10 Pro"
            ' without the space or the text after the bar.
            MyWindows = osName.Substring(1, pos - 1)

            ' [バージョン]
            ' [6.1.7601]　→　[6.1]
            Dim pointPos As Integer

            pointPos = oMO.Item("Version").ToString.LastIndexOf(".")

            ' For "10.0.19045" the last dot is at 4, so osVersion becomes "10.0".
            osVersion = oMO.Item("Version").ToString.Substring(0, pointPos)

            ' [ReleaseId] があれば追加する
            If releaseId <> "" Then
                osVersion += "  [" & releaseId & "]"
            End If

            ' [新しいバージョン]
            If RegKey.GetValue("DisplayVersion") IsNot Nothing Then
                ' Without DisplayVersion the field keeps its earlier value; a Nothing value
                ' compares equal to "" below, so nothing is appended.
                osDisplayVersion = CStr(RegKey.GetValue("DisplayVersion"))
            End If

            ' [プロダクト名]
            If RegKey.GetValue("ProductName") IsNot Nothing Then
                osProductName = CStr(RegKey.GetValue("ProductName"))
            End If

            ' [ビルド]
            ' [6.1.7601]　→　[7601]
            Dim verLength As Integer = oMO.Item("Version").ToString.Length
            ' For "10.0.19045" the length is 10, so Substring(5, 5) gives 19045.
            osBuild = CInt(oMO.Item("Version").ToString.Substring(pointPos + 1, verLength - pointPos - 1))

            ' [サービスパック]
            ' [""] または [DBNull]　→　["-"]
            If oMO.Item("CSDVersion") = "" OrElse IsDBNull(oMO.Item("CSDVersion")) Then
                osServicePack = "-"
            Else
                osServicePack = CType(oMO.Item("CSDVersion"), String)
            End If

            ' [インストール先]
            osDirectory = CType(oMO.Item("WindowsDirectory"), String)

            ' [プロダクト ID]
            osSerialNumber = CType(oMO.Item("SerialNumber"), String)

            ' [インストール日]
            ' [20190611105603.000000+540]　→　[2019/06/11]

            osInstallDate = oMO.Item("InstallDate").ToString.Substring(0, 4) + "/" + oMO.Item("InstallDate").ToString.Substring(4, 2) + "/" + oMO.Item("InstallDate").ToString.Substring(6, 2)

            ' オブジェクトを解放する
            oMO.Dispose()

        Next

        oMOC.Dispose()
        oMC.Dispose()
        RegKey.Close()

        '==========
        ' 取得した情報をラベルに表示する
        '==========

        ' [名前]
        lbl_osCaption.Text = osCaption

        ' [バージョン]
        lbl_osVersion.Text = osVersion
        ' [新しいバージョン]
        If osDisplayVersion <> "" Then lbl_osVersion.Text += "  " & osDisplayVersion

        ' [ビルド]
        lbl_osBuild.Text = osBuild.ToString

        ' [サービスパック]
        lbl_osServicePack.Text = osServicePack

        ' [インストール日]
        lbl_osInstallDate.Text = osInstallDate

        ' [インストール先]
        lbl_osDirectory.Text = osDirectory

        ' [プロダクト ID]
        lbl_osSerialNumber.Text = osSerialNumber

    End Sub

    ''' <summary>
    ''' The labels are cleared first, so they stay empty when the file is absent.
    ''' </summary>
    Private Sub prc_Get_WUA_Info()

        lbl_WUA_FileVersion.Text = ""
        lbl_WUA_Date.Text = ""

        Dim systemRoot As String = Environment.GetFolderPath(Environment.SpecialFolder.Windows)

        Dim targetPath As String = systemRoot & "\System32\wuaueng.dll"

        If System.IO.File.Exists(targetPath) Then

            Dim fvi As FileVersionInfo = FileVersionInfo.GetVersionInfo(targetPath)
            grp_wuaueng_dll.Text = fvi.FileDescription

            lbl_WUA_FileVersion.Text = fvi.FileVersion

            Dim i As Integer = lbl_WUA_FileVersion.Text.IndexOf("(")
            ' A version such as "10.0.1 (text)" is cut before the space that precedes "(".
            If i > 1 Then
                lbl_WUA_FileVersion.Text = lbl_WUA_FileVersion.Text.Substring(0, i - 1)
            End If
            ' The date shown is the file's last write time, not a date from its version info.
            lbl_WUA_Date.Text = Format(System.IO.File.GetLastWriteTime(targetPath), "yyyy/MM/dd HH:mm")

        End If

    End Sub

    Private Sub prc_Show_Picture()

        Debug.WriteLine("osBuild = " & osBuild)
        ' 縮小表示する
        pct_WinLogo.BackgroundImageLayout = ImageLayout.Zoom

        ' Cases are tested in order: 0 or any build up to 7601 shows the Win7 image, 9600 Win81,
        ' up to 19045 Win10, 22000 and above Win11; builds 19046 to 21999 match no case and leave
        ' the image unchanged.
        Select Case osBuild

            Case Is <= 6002
                pct_WinLogo.BackgroundImage = My.Resources.pct_Win7
            Case Is <= 7601
                pct_WinLogo.BackgroundImage = My.Resources.pct_Win7
            Case Is <= 9600
                pct_WinLogo.BackgroundImage = My.Resources.pct_Win81
            Case Is <= 19045
                pct_WinLogo.BackgroundImage = My.Resources.pct_Win10
            Case Is >= 22000
                pct_WinLogo.BackgroundImage = My.Resources.pct_Win11

        End Select

    End Sub

End Class
