<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frm_Search
    Inherits System.Windows.Forms.Form

    'Form はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Search))
        Me.pnl_Bottom = New System.Windows.Forms.Panel()
        Me.chk_AutoShow = New System.Windows.Forms.CheckBox()
        Me.lbl_Msg_Bottom = New System.Windows.Forms.Label()
        Me.cmb_YYMM_From = New System.Windows.Forms.ComboBox()
        Me.cmb_YYMM_To = New System.Windows.Forms.ComboBox()
        Me.lbl_From = New System.Windows.Forms.Label()
        Me.lbl_To = New System.Windows.Forms.Label()
        Me.btn_Search_InstalledOn = New System.Windows.Forms.Button()
        Me.dgv_KBID = New System.Windows.Forms.DataGridView()
        Me.grp_InstalledOn = New System.Windows.Forms.GroupBox()
        Me.grp_KBID = New System.Windows.Forms.GroupBox()
        Me.btn_Sort_KBID = New System.Windows.Forms.Button()
        Me.btn_DeleteRows = New System.Windows.Forms.Button()
        Me.btn_Search_KBID = New System.Windows.Forms.Button()
        Me.btn_InsertRow = New System.Windows.Forms.Button()
        Me.lbl_Msg_Middle = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.pnl_Bottom.SuspendLayout()
        CType(Me.dgv_KBID, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grp_InstalledOn.SuspendLayout()
        Me.grp_KBID.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnl_Bottom
        '
        Me.pnl_Bottom.Controls.Add(Me.chk_AutoShow)
        Me.pnl_Bottom.Controls.Add(Me.lbl_Msg_Bottom)
        Me.pnl_Bottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnl_Bottom.Location = New System.Drawing.Point(0, 653)
        Me.pnl_Bottom.MinimumSize = New System.Drawing.Size(0, 51)
        Me.pnl_Bottom.Name = "pnl_Bottom"
        Me.pnl_Bottom.Size = New System.Drawing.Size(666, 51)
        Me.pnl_Bottom.TabIndex = 0
        '
        'chk_AutoShow
        '
        Me.chk_AutoShow.AutoSize = True
        Me.chk_AutoShow.Location = New System.Drawing.Point(317, 8)
        Me.chk_AutoShow.Margin = New System.Windows.Forms.Padding(5)
        Me.chk_AutoShow.Name = "chk_AutoShow"
        Me.chk_AutoShow.Size = New System.Drawing.Size(282, 34)
        Me.chk_AutoShow.TabIndex = 7
        Me.chk_AutoShow.Text = "この画面を自動表示する"
        Me.ToolTip1.SetToolTip(Me.chk_AutoShow, "［履歴 取得］時にこのウィンドウを自動的に開くならチェックします。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "チェックを外すと［まとめて検索］をクリックした時にこのウィン" &
        "ドウが開きます。")
        Me.chk_AutoShow.UseVisualStyleBackColor = True
        '
        'lbl_Msg_Bottom
        '
        Me.lbl_Msg_Bottom.AutoSize = True
        Me.lbl_Msg_Bottom.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Msg_Bottom.Location = New System.Drawing.Point(32, 11)
        Me.lbl_Msg_Bottom.Name = "lbl_Msg_Bottom"
        Me.lbl_Msg_Bottom.Size = New System.Drawing.Size(202, 30)
        Me.lbl_Msg_Bottom.TabIndex = 6
        Me.lbl_Msg_Bottom.Text = "lbl_Msg_Bottom"
        '
        'cmb_YYMM_From
        '
        Me.cmb_YYMM_From.BackColor = System.Drawing.Color.White
        Me.cmb_YYMM_From.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_YYMM_From.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmb_YYMM_From.FormattingEnabled = True
        Me.cmb_YYMM_From.Location = New System.Drawing.Point(109, 51)
        Me.cmb_YYMM_From.Name = "cmb_YYMM_From"
        Me.cmb_YYMM_From.Size = New System.Drawing.Size(206, 38)
        Me.cmb_YYMM_From.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.cmb_YYMM_From, "インストール年月（～から）を選択します。")
        '
        'cmb_YYMM_To
        '
        Me.cmb_YYMM_To.BackColor = System.Drawing.Color.White
        Me.cmb_YYMM_To.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_YYMM_To.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmb_YYMM_To.FormattingEnabled = True
        Me.cmb_YYMM_To.Location = New System.Drawing.Point(109, 122)
        Me.cmb_YYMM_To.Name = "cmb_YYMM_To"
        Me.cmb_YYMM_To.Size = New System.Drawing.Size(206, 38)
        Me.cmb_YYMM_To.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.cmb_YYMM_To, "インストール年月（～まで）を選択します。")
        '
        'lbl_From
        '
        Me.lbl_From.AutoSize = True
        Me.lbl_From.Location = New System.Drawing.Point(16, 66)
        Me.lbl_From.Name = "lbl_From"
        Me.lbl_From.Size = New System.Drawing.Size(74, 30)
        Me.lbl_From.TabIndex = 4
        Me.lbl_From.Text = "From"
        '
        'lbl_To
        '
        Me.lbl_To.AutoSize = True
        Me.lbl_To.Location = New System.Drawing.Point(50, 126)
        Me.lbl_To.Name = "lbl_To"
        Me.lbl_To.Size = New System.Drawing.Size(39, 30)
        Me.lbl_To.TabIndex = 5
        Me.lbl_To.Text = "To"
        '
        'btn_Search_InstalledOn
        '
        Me.btn_Search_InstalledOn.BackColor = System.Drawing.Color.LightCyan
        Me.btn_Search_InstalledOn.Image = CType(resources.GetObject("btn_Search_InstalledOn.Image"), System.Drawing.Image)
        Me.btn_Search_InstalledOn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Search_InstalledOn.Location = New System.Drawing.Point(176, 205)
        Me.btn_Search_InstalledOn.Name = "btn_Search_InstalledOn"
        Me.btn_Search_InstalledOn.Size = New System.Drawing.Size(128, 51)
        Me.btn_Search_InstalledOn.TabIndex = 6
        Me.btn_Search_InstalledOn.Text = "   検索"
        Me.ToolTip1.SetToolTip(Me.btn_Search_InstalledOn, "選択された年月の範囲で検索します。")
        Me.btn_Search_InstalledOn.UseVisualStyleBackColor = False
        '
        'dgv_KBID
        '
        Me.dgv_KBID.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText
        Me.dgv_KBID.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv_KBID.Location = New System.Drawing.Point(30, 109)
        Me.dgv_KBID.Name = "dgv_KBID"
        Me.dgv_KBID.RowHeadersWidth = 82
        Me.dgv_KBID.RowTemplate.Height = 24
        Me.dgv_KBID.Size = New System.Drawing.Size(256, 452)
        Me.dgv_KBID.TabIndex = 7
        '
        'grp_InstalledOn
        '
        Me.grp_InstalledOn.BackColor = System.Drawing.Color.MistyRose
        Me.grp_InstalledOn.Controls.Add(Me.cmb_YYMM_From)
        Me.grp_InstalledOn.Controls.Add(Me.cmb_YYMM_To)
        Me.grp_InstalledOn.Controls.Add(Me.btn_Search_InstalledOn)
        Me.grp_InstalledOn.Controls.Add(Me.lbl_From)
        Me.grp_InstalledOn.Controls.Add(Me.lbl_To)
        Me.grp_InstalledOn.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grp_InstalledOn.Location = New System.Drawing.Point(0, 0)
        Me.grp_InstalledOn.Name = "grp_InstalledOn"
        Me.grp_InstalledOn.Size = New System.Drawing.Size(350, 319)
        Me.grp_InstalledOn.TabIndex = 8
        Me.grp_InstalledOn.TabStop = False
        Me.grp_InstalledOn.Text = "Installed On"
        '
        'grp_KBID
        '
        Me.grp_KBID.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.grp_KBID.Controls.Add(Me.btn_Sort_KBID)
        Me.grp_KBID.Controls.Add(Me.btn_DeleteRows)
        Me.grp_KBID.Controls.Add(Me.btn_Search_KBID)
        Me.grp_KBID.Controls.Add(Me.btn_InsertRow)
        Me.grp_KBID.Controls.Add(Me.dgv_KBID)
        Me.grp_KBID.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grp_KBID.Location = New System.Drawing.Point(0, 0)
        Me.grp_KBID.Name = "grp_KBID"
        Me.grp_KBID.Size = New System.Drawing.Size(316, 653)
        Me.grp_KBID.TabIndex = 10
        Me.grp_KBID.TabStop = False
        Me.grp_KBID.Text = "KB ID"
        '
        'btn_Sort_KBID
        '
        Me.btn_Sort_KBID.BackColor = System.Drawing.Color.LightCyan
        Me.btn_Sort_KBID.Image = CType(resources.GetObject("btn_Sort_KBID.Image"), System.Drawing.Image)
        Me.btn_Sort_KBID.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Sort_KBID.Location = New System.Drawing.Point(30, 573)
        Me.btn_Sort_KBID.Name = "btn_Sort_KBID"
        Me.btn_Sort_KBID.Size = New System.Drawing.Size(118, 51)
        Me.btn_Sort_KBID.TabIndex = 15
        Me.btn_Sort_KBID.Text = "　　ソート"
        Me.ToolTip1.SetToolTip(Me.btn_Sort_KBID, "入力されている ID を昇順ソートします。")
        Me.btn_Sort_KBID.UseVisualStyleBackColor = False
        '
        'btn_DeleteRows
        '
        Me.btn_DeleteRows.BackColor = System.Drawing.Color.LightSalmon
        Me.btn_DeleteRows.Location = New System.Drawing.Point(174, 45)
        Me.btn_DeleteRows.Name = "btn_DeleteRows"
        Me.btn_DeleteRows.Size = New System.Drawing.Size(112, 51)
        Me.btn_DeleteRows.TabIndex = 13
        Me.btn_DeleteRows.Text = "行 削除"
        Me.ToolTip1.SetToolTip(Me.btn_DeleteRows, "ID の全行を削除します。")
        Me.btn_DeleteRows.UseVisualStyleBackColor = False
        '
        'btn_Search_KBID
        '
        Me.btn_Search_KBID.BackColor = System.Drawing.Color.PaleGreen
        Me.btn_Search_KBID.Image = CType(resources.GetObject("btn_Search_KBID.Image"), System.Drawing.Image)
        Me.btn_Search_KBID.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Search_KBID.Location = New System.Drawing.Point(168, 573)
        Me.btn_Search_KBID.Name = "btn_Search_KBID"
        Me.btn_Search_KBID.Size = New System.Drawing.Size(118, 51)
        Me.btn_Search_KBID.TabIndex = 12
        Me.btn_Search_KBID.Text = "   検索"
        Me.ToolTip1.SetToolTip(Me.btn_Search_KBID, "入力されている ID で検索します。")
        Me.btn_Search_KBID.UseVisualStyleBackColor = False
        '
        'btn_InsertRow
        '
        Me.btn_InsertRow.BackColor = System.Drawing.Color.LightCyan
        Me.btn_InsertRow.Location = New System.Drawing.Point(30, 45)
        Me.btn_InsertRow.Name = "btn_InsertRow"
        Me.btn_InsertRow.Size = New System.Drawing.Size(112, 51)
        Me.btn_InsertRow.TabIndex = 11
        Me.btn_InsertRow.Text = "行 挿入"
        Me.ToolTip1.SetToolTip(Me.btn_InsertRow, "ID（数字）を入力する行を挿入します。")
        Me.btn_InsertRow.UseVisualStyleBackColor = False
        '
        'lbl_Msg_Middle
        '
        Me.lbl_Msg_Middle.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.lbl_Msg_Middle.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl_Msg_Middle.Location = New System.Drawing.Point(0, 0)
        Me.lbl_Msg_Middle.Name = "lbl_Msg_Middle"
        Me.lbl_Msg_Middle.Size = New System.Drawing.Size(350, 330)
        Me.lbl_Msg_Middle.TabIndex = 13
        Me.lbl_Msg_Middle.Text = "lbl_Msg_Middle"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.grp_KBID)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(350, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(316, 653)
        Me.Panel1.TabIndex = 14
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Left
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.grp_InstalledOn)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.lbl_Msg_Middle)
        Me.SplitContainer1.Size = New System.Drawing.Size(350, 653)
        Me.SplitContainer1.SplitterDistance = 319
        Me.SplitContainer1.TabIndex = 15
        '
        'frm_Search
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(192.0!, 192.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(666, 704)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.pnl_Bottom)
        Me.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(692, 775)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(692, 775)
        Me.Name = "frm_Search"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "　まとめて検索"
        Me.pnl_Bottom.ResumeLayout(False)
        Me.pnl_Bottom.PerformLayout()
        CType(Me.dgv_KBID, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grp_InstalledOn.ResumeLayout(False)
        Me.grp_InstalledOn.PerformLayout()
        Me.grp_KBID.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents pnl_Bottom As Panel
    Friend WithEvents cmb_YYMM_From As ComboBox
    Friend WithEvents cmb_YYMM_To As ComboBox
    Friend WithEvents lbl_From As Label
    Friend WithEvents lbl_To As Label
    Friend WithEvents lbl_Msg_Bottom As Label
    Friend WithEvents btn_Search_InstalledOn As Button
    Friend WithEvents dgv_KBID As DataGridView
    Friend WithEvents grp_InstalledOn As GroupBox
    Friend WithEvents grp_KBID As GroupBox
    Friend WithEvents btn_InsertRow As Button
    Friend WithEvents btn_Search_KBID As Button
    Friend WithEvents lbl_Msg_Middle As Label
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents btn_DeleteRows As Button
    Friend WithEvents btn_Sort_KBID As Button
    Friend WithEvents chk_AutoShow As CheckBox
    Friend WithEvents Panel1 As Panel
    Friend WithEvents SplitContainer1 As SplitContainer
End Class
