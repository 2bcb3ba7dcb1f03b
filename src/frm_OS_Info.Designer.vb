<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_OS_Info
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_OS_Info))
        Me.lbl_osCaption_Header = New System.Windows.Forms.Label()
        Me.lbl_osVersion_Header = New System.Windows.Forms.Label()
        Me.lbl_osBuild_Header = New System.Windows.Forms.Label()
        Me.lbl_osServicePack_Header = New System.Windows.Forms.Label()
        Me.lbl_osDirectory_Header = New System.Windows.Forms.Label()
        Me.lbl_osSerialNumber_Header = New System.Windows.Forms.Label()
        Me.lbl_osInstallDate_Header = New System.Windows.Forms.Label()
        Me.lbl_osInstallDate = New System.Windows.Forms.Label()
        Me.lbl_osSerialNumber = New System.Windows.Forms.Label()
        Me.lbl_osDirectory = New System.Windows.Forms.Label()
        Me.lbl_osServicePack = New System.Windows.Forms.Label()
        Me.lbl_osBuild = New System.Windows.Forms.Label()
        Me.lbl_osVersion = New System.Windows.Forms.Label()
        Me.lbl_osCaption = New System.Windows.Forms.Label()
        Me.pct_WinLogo = New System.Windows.Forms.PictureBox()
        Me.lbl_WUA_FileVersion = New System.Windows.Forms.Label()
        Me.lbl_WUA_Date = New System.Windows.Forms.Label()
        Me.grp_wuaueng_dll = New System.Windows.Forms.GroupBox()
        Me.lbl_WUA_Date_Header = New System.Windows.Forms.Label()
        Me.lbl_WUA_FileVersion_Header = New System.Windows.Forms.Label()
        CType(Me.pct_WinLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grp_wuaueng_dll.SuspendLayout()
        Me.SuspendLayout()
        '
        'lbl_osCaption_Header
        '
        Me.lbl_osCaption_Header.Location = New System.Drawing.Point(232, 40)
        Me.lbl_osCaption_Header.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.lbl_osCaption_Header.Name = "lbl_osCaption_Header"
        Me.lbl_osCaption_Header.Size = New System.Drawing.Size(100, 30)
        Me.lbl_osCaption_Header.TabIndex = 0
        Me.lbl_osCaption_Header.Text = "名称"
        Me.lbl_osCaption_Header.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl_osVersion_Header
        '
        Me.lbl_osVersion_Header.Location = New System.Drawing.Point(182, 88)
        Me.lbl_osVersion_Header.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.lbl_osVersion_Header.Name = "lbl_osVersion_Header"
        Me.lbl_osVersion_Header.Size = New System.Drawing.Size(150, 30)
        Me.lbl_osVersion_Header.TabIndex = 1
        Me.lbl_osVersion_Header.Text = "バージョン"
        Me.lbl_osVersion_Header.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl_osBuild_Header
        '
        Me.lbl_osBuild_Header.Location = New System.Drawing.Point(212, 136)
        Me.lbl_osBuild_Header.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.lbl_osBuild_Header.Name = "lbl_osBuild_Header"
        Me.lbl_osBuild_Header.Size = New System.Drawing.Size(120, 30)
        Me.lbl_osBuild_Header.TabIndex = 2
        Me.lbl_osBuild_Header.Text = "ビルド"
        Me.lbl_osBuild_Header.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl_osServicePack_Header
        '
        Me.lbl_osServicePack_Header.Location = New System.Drawing.Point(132, 184)
        Me.lbl_osServicePack_Header.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.lbl_osServicePack_Header.Name = "lbl_osServicePack_Header"
        Me.lbl_osServicePack_Header.Size = New System.Drawing.Size(200, 30)
        Me.lbl_osServicePack_Header.TabIndex = 3
        Me.lbl_osServicePack_Header.Text = "サービスパック"
        Me.lbl_osServicePack_Header.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl_osDirectory_Header
        '
        Me.lbl_osDirectory_Header.Location = New System.Drawing.Point(132, 308)
        Me.lbl_osDirectory_Header.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.lbl_osDirectory_Header.Name = "lbl_osDirectory_Header"
        Me.lbl_osDirectory_Header.Size = New System.Drawing.Size(200, 30)
        Me.lbl_osDirectory_Header.TabIndex = 5
        Me.lbl_osDirectory_Header.Text = "インストール先"
        Me.lbl_osDirectory_Header.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl_osSerialNumber_Header
        '
        Me.lbl_osSerialNumber_Header.Location = New System.Drawing.Point(132, 356)
        Me.lbl_osSerialNumber_Header.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.lbl_osSerialNumber_Header.Name = "lbl_osSerialNumber_Header"
        Me.lbl_osSerialNumber_Header.Size = New System.Drawing.Size(200, 30)
        Me.lbl_osSerialNumber_Header.TabIndex = 6
        Me.lbl_osSerialNumber_Header.Text = "シリアル番号"
        Me.lbl_osSerialNumber_Header.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl_osInstallDate_Header
        '
        Me.lbl_osInstallDate_Header.Location = New System.Drawing.Point(132, 260)
        Me.lbl_osInstallDate_Header.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.lbl_osInstallDate_Header.Name = "lbl_osInstallDate_Header"
        Me.lbl_osInstallDate_Header.Size = New System.Drawing.Size(200, 30)
        Me.lbl_osInstallDate_Header.TabIndex = 7
        Me.lbl_osInstallDate_Header.Text = "インストール日"
        Me.lbl_osInstallDate_Header.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl_osInstallDate
        '
        Me.lbl_osInstallDate.AutoSize = True
        Me.lbl_osInstallDate.Location = New System.Drawing.Point(370, 260)
        Me.lbl_osInstallDate.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.lbl_osInstallDate.Name = "lbl_osInstallDate"
        Me.lbl_osInstallDate.Size = New System.Drawing.Size(208, 30)
        Me.lbl_osInstallDate.TabIndex = 15
        Me.lbl_osInstallDate.Text = "lbl_osInstallDate"
        '
        'lbl_osSerialNumber
        '
        Me.lbl_osSerialNumber.AutoSize = True
        Me.lbl_osSerialNumber.Location = New System.Drawing.Point(370, 356)
        Me.lbl_osSerialNumber.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.lbl_osSerialNumber.Name = "lbl_osSerialNumber"
        Me.lbl_osSerialNumber.Size = New System.Drawing.Size(241, 30)
        Me.lbl_osSerialNumber.TabIndex = 14
        Me.lbl_osSerialNumber.Text = "lbl_osSerialNumber"
        '
        'lbl_osDirectory
        '
        Me.lbl_osDirectory.AutoSize = True
        Me.lbl_osDirectory.Location = New System.Drawing.Point(370, 308)
        Me.lbl_osDirectory.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.lbl_osDirectory.Name = "lbl_osDirectory"
        Me.lbl_osDirectory.Size = New System.Drawing.Size(188, 30)
        Me.lbl_osDirectory.TabIndex = 13
        Me.lbl_osDirectory.Text = "lbl_osDirectory"
        '
        'lbl_osServicePack
        '
        Me.lbl_osServicePack.AutoSize = True
        Me.lbl_osServicePack.Location = New System.Drawing.Point(370, 184)
        Me.lbl_osServicePack.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.lbl_osServicePack.Name = "lbl_osServicePack"
        Me.lbl_osServicePack.Size = New System.Drawing.Size(218, 30)
        Me.lbl_osServicePack.TabIndex = 11
        Me.lbl_osServicePack.Text = "lbl_osServicePack"
        '
        'lbl_osBuild
        '
        Me.lbl_osBuild.AutoSize = True
        Me.lbl_osBuild.Location = New System.Drawing.Point(370, 136)
        Me.lbl_osBuild.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.lbl_osBuild.Name = "lbl_osBuild"
        Me.lbl_osBuild.Size = New System.Drawing.Size(139, 30)
        Me.lbl_osBuild.TabIndex = 10
        Me.lbl_osBuild.Text = "lbl_osBuild"
        '
        'lbl_osVersion
        '
        Me.lbl_osVersion.AutoSize = True
        Me.lbl_osVersion.Location = New System.Drawing.Point(370, 88)
        Me.lbl_osVersion.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.lbl_osVersion.Name = "lbl_osVersion"
        Me.lbl_osVersion.Size = New System.Drawing.Size(167, 30)
        Me.lbl_osVersion.TabIndex = 9
        Me.lbl_osVersion.Text = "lbl_osVersion"
        '
        'lbl_osCaption
        '
        Me.lbl_osCaption.AutoSize = True
        Me.lbl_osCaption.Location = New System.Drawing.Point(370, 40)
        Me.lbl_osCaption.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.lbl_osCaption.Name = "lbl_osCaption"
        Me.lbl_osCaption.Size = New System.Drawing.Size(170, 30)
        Me.lbl_osCaption.TabIndex = 8
        Me.lbl_osCaption.Text = "lbl_osCaption"
        '
        'pct_WinLogo
        '
        Me.pct_WinLogo.Location = New System.Drawing.Point(36, 32)
        Me.pct_WinLogo.Margin = New System.Windows.Forms.Padding(6)
        Me.pct_WinLogo.Name = "pct_WinLogo"
        Me.pct_WinLogo.Size = New System.Drawing.Size(96, 96)
        Me.pct_WinLogo.TabIndex = 16
        Me.pct_WinLogo.TabStop = False
        '
        'lbl_WUA_FileVersion
        '
        Me.lbl_WUA_FileVersion.AutoSize = True
        Me.lbl_WUA_FileVersion.Location = New System.Drawing.Point(290, 52)
        Me.lbl_WUA_FileVersion.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.lbl_WUA_FileVersion.Name = "lbl_WUA_FileVersion"
        Me.lbl_WUA_FileVersion.Size = New System.Drawing.Size(253, 30)
        Me.lbl_WUA_FileVersion.TabIndex = 18
        Me.lbl_WUA_FileVersion.Text = "lbl_WUA_FileVersion"
        '
        'lbl_WUA_Date
        '
        Me.lbl_WUA_Date.AutoSize = True
        Me.lbl_WUA_Date.Location = New System.Drawing.Point(290, 104)
        Me.lbl_WUA_Date.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.lbl_WUA_Date.Name = "lbl_WUA_Date"
        Me.lbl_WUA_Date.Size = New System.Drawing.Size(182, 30)
        Me.lbl_WUA_Date.TabIndex = 19
        Me.lbl_WUA_Date.Text = "lbl_WUA_Date"
        '
        'grp_wuaueng_dll
        '
        Me.grp_wuaueng_dll.BackColor = System.Drawing.Color.WhiteSmoke
        Me.grp_wuaueng_dll.Controls.Add(Me.lbl_WUA_Date_Header)
        Me.grp_wuaueng_dll.Controls.Add(Me.lbl_WUA_FileVersion_Header)
        Me.grp_wuaueng_dll.Controls.Add(Me.lbl_WUA_Date)
        Me.grp_wuaueng_dll.Controls.Add(Me.lbl_WUA_FileVersion)
        Me.grp_wuaueng_dll.Location = New System.Drawing.Point(144, 436)
        Me.grp_wuaueng_dll.Margin = New System.Windows.Forms.Padding(6)
        Me.grp_wuaueng_dll.Name = "grp_wuaueng_dll"
        Me.grp_wuaueng_dll.Padding = New System.Windows.Forms.Padding(6)
        Me.grp_wuaueng_dll.Size = New System.Drawing.Size(640, 164)
        Me.grp_wuaueng_dll.TabIndex = 20
        Me.grp_wuaueng_dll.TabStop = False
        Me.grp_wuaueng_dll.Text = "Windows Update Agent"
        '
        'lbl_WUA_Date_Header
        '
        Me.lbl_WUA_Date_Header.AutoSize = True
        Me.lbl_WUA_Date_Header.Location = New System.Drawing.Point(164, 104)
        Me.lbl_WUA_Date_Header.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.lbl_WUA_Date_Header.Name = "lbl_WUA_Date_Header"
        Me.lbl_WUA_Date_Header.Size = New System.Drawing.Size(109, 30)
        Me.lbl_WUA_Date_Header.TabIndex = 21
        Me.lbl_WUA_Date_Header.Text = "更新日時"
        '
        'lbl_WUA_FileVersion_Header
        '
        Me.lbl_WUA_FileVersion_Header.AutoSize = True
        Me.lbl_WUA_FileVersion_Header.Location = New System.Drawing.Point(94, 52)
        Me.lbl_WUA_FileVersion_Header.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.lbl_WUA_FileVersion_Header.Name = "lbl_WUA_FileVersion_Header"
        Me.lbl_WUA_FileVersion_Header.Size = New System.Drawing.Size(178, 30)
        Me.lbl_WUA_FileVersion_Header.TabIndex = 20
        Me.lbl_WUA_FileVersion_Header.Text = "ファイル バージョン"
        '
        'frm_OS_Info
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(192.0!, 192.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.Beige
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ClientSize = New System.Drawing.Size(880, 620)
        Me.Controls.Add(Me.lbl_osInstallDate_Header)
        Me.Controls.Add(Me.lbl_osSerialNumber_Header)
        Me.Controls.Add(Me.lbl_osDirectory_Header)
        Me.Controls.Add(Me.lbl_osServicePack_Header)
        Me.Controls.Add(Me.lbl_osBuild_Header)
        Me.Controls.Add(Me.lbl_osVersion_Header)
        Me.Controls.Add(Me.lbl_osCaption_Header)
        Me.Controls.Add(Me.grp_wuaueng_dll)
        Me.Controls.Add(Me.pct_WinLogo)
        Me.Controls.Add(Me.lbl_osInstallDate)
        Me.Controls.Add(Me.lbl_osSerialNumber)
        Me.Controls.Add(Me.lbl_osDirectory)
        Me.Controls.Add(Me.lbl_osServicePack)
        Me.Controls.Add(Me.lbl_osBuild)
        Me.Controls.Add(Me.lbl_osVersion)
        Me.Controls.Add(Me.lbl_osCaption)
        Me.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(6)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(890, 629)
        Me.Name = "frm_OS_Info"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "OS Info"
        CType(Me.pct_WinLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grp_wuaueng_dll.ResumeLayout(False)
        Me.grp_wuaueng_dll.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lbl_osCaption_Header As Label
    Friend WithEvents lbl_osVersion_Header As Label
    Friend WithEvents lbl_osBuild_Header As Label
    Friend WithEvents lbl_osServicePack_Header As Label
    Friend WithEvents lbl_osDirectory_Header As Label
    Friend WithEvents lbl_osSerialNumber_Header As Label
    Friend WithEvents lbl_osInstallDate_Header As Label
    Friend WithEvents lbl_osInstallDate As Label
    Friend WithEvents lbl_osSerialNumber As Label
    Friend WithEvents lbl_osDirectory As Label
    Friend WithEvents lbl_osServicePack As Label
    Friend WithEvents lbl_osBuild As Label
    Friend WithEvents lbl_osVersion As Label
    Friend WithEvents lbl_osCaption As Label
    Friend WithEvents pct_WinLogo As PictureBox
    Friend WithEvents lbl_WUA_FileVersion As Label
    Friend WithEvents lbl_WUA_Date As Label
    Friend WithEvents grp_wuaueng_dll As GroupBox
    Friend WithEvents lbl_WUA_Date_Header As Label
    Friend WithEvents lbl_WUA_FileVersion_Header As Label
End Class
