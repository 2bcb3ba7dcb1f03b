<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frm_Main
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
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
        Me.pnl_Top = New System.Windows.Forms.Panel()
        Me.btn_Get_History = New System.Windows.Forms.Button()
        Me.btn_Search = New System.Windows.Forms.Button()
        Me.btn_Export = New System.Windows.Forms.Button()
        Me.btn_OS_Info = New System.Windows.Forms.Button()
        Me.btn_SendMail = New System.Windows.Forms.Button()
        Me.btn_MS_UpdateCatalog = New System.Windows.Forms.Button()
        Me.btn_Uninstall_Update = New System.Windows.Forms.Button()
        Me.pct_Coffee = New System.Windows.Forms.PictureBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.dgv_WSH = New System.Windows.Forms.DataGridView()
        Me.col_InstalledOn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_KBID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Title = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Description = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Operation = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Result = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_SupportUrl = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Hit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ContextMenuItem_View_SupportInfo = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuItem_Copy = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuItem_MsUpdateCatalog = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuItem_DoNothing = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuItem_KB_Hidden = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuItem_KB_Show = New System.Windows.Forms.ToolStripMenuItem()
        Me.lbl_Msg_Bottom = New System.Windows.Forms.Label()
        Me.pnl_Top.SuspendLayout()
        CType(Me.pct_Coffee, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgv_WSH, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnl_Top
        '
        Me.pnl_Top.Controls.Add(Me.btn_Get_History)
        Me.pnl_Top.Controls.Add(Me.btn_Search)
        Me.pnl_Top.Controls.Add(Me.btn_Export)
        Me.pnl_Top.Controls.Add(Me.btn_OS_Info)
        Me.pnl_Top.Controls.Add(Me.btn_SendMail)
        Me.pnl_Top.Controls.Add(Me.btn_MS_UpdateCatalog)
        Me.pnl_Top.Controls.Add(Me.btn_Uninstall_Update)
        Me.pnl_Top.Controls.Add(Me.pct_Coffee)
        Me.pnl_Top.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnl_Top.Location = New System.Drawing.Point(0, 0)
        Me.pnl_Top.Name = "pnl_Top"
        Me.pnl_Top.Size = New System.Drawing.Size(984, 96)
        Me.pnl_Top.TabIndex = 0
        '
        'btn_Get_History
        '
        Me.btn_Get_History.BackColor = System.Drawing.Color.LightCyan
        Me.btn_Get_History.Image = Global.WULF_Express_3.My.Resources.Resources.WindowsUpdate_01_32
        Me.btn_Get_History.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Get_History.Location = New System.Drawing.Point(12, 10)
        Me.btn_Get_History.Name = "btn_Get_History"
        Me.btn_Get_History.Size = New System.Drawing.Size(150, 40)
        Me.btn_Get_History.TabIndex = 1
        Me.btn_Get_History.Text = "　履歴 取得"
        Me.btn_Get_History.UseVisualStyleBackColor = False
        '
        'btn_Search
        '
        Me.btn_Search.Location = New System.Drawing.Point(174, 10)
        Me.btn_Search.Name = "btn_Search"
        Me.btn_Search.Size = New System.Drawing.Size(150, 40)
        Me.btn_Search.TabIndex = 2
        Me.btn_Search.Text = "　まとめて検索"
        Me.btn_Search.UseVisualStyleBackColor = True
        '
        'btn_Export
        '
        Me.btn_Export.Location = New System.Drawing.Point(336, 10)
        Me.btn_Export.Name = "btn_Export"
        Me.btn_Export.Size = New System.Drawing.Size(150, 40)
        Me.btn_Export.TabIndex = 3
        Me.btn_Export.Text = "　エクスポート"
        Me.btn_Export.UseVisualStyleBackColor = True
        '
        'btn_OS_Info
        '
        Me.btn_OS_Info.Location = New System.Drawing.Point(498, 10)
        Me.btn_OS_Info.Name = "btn_OS_Info"
        Me.btn_OS_Info.Size = New System.Drawing.Size(150, 40)
        Me.btn_OS_Info.TabIndex = 4
        Me.btn_OS_Info.Text = "　OS 情報"
        Me.btn_OS_Info.UseVisualStyleBackColor = True
        '
        'btn_SendMail
        '
        Me.btn_SendMail.Location = New System.Drawing.Point(660, 10)
        Me.btn_SendMail.Name = "btn_SendMail"
        Me.btn_SendMail.Size = New System.Drawing.Size(150, 40)
        Me.btn_SendMail.TabIndex = 5
        Me.btn_SendMail.Text = "　質問・要望"
        Me.btn_SendMail.UseVisualStyleBackColor = True
        '
        'btn_MS_UpdateCatalog
        '
        Me.btn_MS_UpdateCatalog.Location = New System.Drawing.Point(12, 54)
        Me.btn_MS_UpdateCatalog.Name = "btn_MS_UpdateCatalog"
        Me.btn_MS_UpdateCatalog.Size = New System.Drawing.Size(312, 34)
        Me.btn_MS_UpdateCatalog.TabIndex = 6
        Me.btn_MS_UpdateCatalog.Text = "Microsoft Update カタログ"
        Me.btn_MS_UpdateCatalog.UseVisualStyleBackColor = True
        '
        'btn_Uninstall_Update
        '
        Me.btn_Uninstall_Update.Location = New System.Drawing.Point(336, 54)
        Me.btn_Uninstall_Update.Name = "btn_Uninstall_Update"
        Me.btn_Uninstall_Update.Size = New System.Drawing.Size(312, 34)
        Me.btn_Uninstall_Update.TabIndex = 7
        Me.btn_Uninstall_Update.Text = "更新プログラムのアンインストール"
        Me.btn_Uninstall_Update.UseVisualStyleBackColor = True
        '
        'pct_Coffee
        '
        Me.pct_Coffee.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pct_Coffee.Image = Global.WULF_Express_3.My.Resources.Resources.pct_Coffee
        Me.pct_Coffee.Location = New System.Drawing.Point(660, 52)
        Me.pct_Coffee.Name = "pct_Coffee"
        Me.pct_Coffee.Size = New System.Drawing.Size(40, 40)
        Me.pct_Coffee.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pct_Coffee.TabStop = False
        Me.ToolTip1.SetToolTip(Me.pct_Coffee, "CoffeeWare")
        '
        'dgv_WSH
        '
        Me.dgv_WSH.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.col_InstalledOn, Me.col_KBID, Me.col_Title, Me.col_Description, Me.col_Operation, Me.col_Result, Me.col_SupportUrl, Me.col_Hit})
        Me.dgv_WSH.ContextMenuStrip = Me.ContextMenuStrip1
        Me.dgv_WSH.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgv_WSH.Location = New System.Drawing.Point(0, 96)
        Me.dgv_WSH.Name = "dgv_WSH"
        Me.dgv_WSH.ReadOnly = True
        Me.dgv_WSH.Size = New System.Drawing.Size(984, 431)
        Me.dgv_WSH.TabIndex = 8
        '
        'col_InstalledOn .. col_Hit : the Names are written as XML tags by frm_Export.
        '
        Me.col_InstalledOn.HeaderText = "Installed On"
        Me.col_InstalledOn.Name = "InstalledOn"
        Me.col_KBID.HeaderText = "KB ID"
        Me.col_KBID.Name = "KB_ID"
        Me.col_Title.HeaderText = "Title"
        Me.col_Title.Name = "Title"
        Me.col_Description.HeaderText = "Description"
        Me.col_Description.Name = "Description"
        Me.col_Operation.HeaderText = "Operation"
        Me.col_Operation.Name = "Operation"
        Me.col_Result.HeaderText = "Result"
        Me.col_Result.Name = "Result"
        Me.col_SupportUrl.HeaderText = "Support URL"
        Me.col_SupportUrl.Name = "SupportUrl"
        Me.col_Hit.HeaderText = "Hit"
        Me.col_Hit.Name = "Hit"
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ContextMenuItem_View_SupportInfo, Me.ContextMenuItem_Copy, Me.ContextMenuItem_MsUpdateCatalog, Me.ContextMenuItem_DoNothing, Me.ContextMenuItem_KB_Hidden, Me.ContextMenuItem_KB_Show})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuItem_View_SupportInfo.Name = "ContextMenuItem_View_SupportInfo"
        Me.ContextMenuItem_View_SupportInfo.Text = "サポート情報を見る"
        Me.ContextMenuItem_Copy.Name = "ContextMenuItem_Copy"
        Me.ContextMenuItem_Copy.Text = "セルの内容をクリップボードにコピー"
        Me.ContextMenuItem_MsUpdateCatalog.Name = "ContextMenuItem_MsUpdateCatalog"
        Me.ContextMenuItem_MsUpdateCatalog.Text = "Microsoft Update カタログを開く"
        Me.ContextMenuItem_DoNothing.Name = "ContextMenuItem_DoNothing"
        Me.ContextMenuItem_DoNothing.Text = "何もしない（コンテキスト メニューを閉じる）"
        Me.ContextMenuItem_KB_Hidden.Name = "ContextMenuItem_KB_Hidden"
        Me.ContextMenuItem_KB_Hidden.Text = "この KB を非表示にする"
        Me.ContextMenuItem_KB_Show.Name = "ContextMenuItem_KB_Show"
        Me.ContextMenuItem_KB_Show.Text = "すべての KB を表示する"
        '
        'lbl_Msg_Bottom
        '
        Me.lbl_Msg_Bottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lbl_Msg_Bottom.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Msg_Bottom.Location = New System.Drawing.Point(0, 527)
        Me.lbl_Msg_Bottom.Name = "lbl_Msg_Bottom"
        Me.lbl_Msg_Bottom.Padding = New System.Windows.Forms.Padding(12, 0, 0, 0)
        Me.lbl_Msg_Bottom.Size = New System.Drawing.Size(984, 34)
        Me.lbl_Msg_Bottom.TabIndex = 9
        Me.lbl_Msg_Bottom.Text = "lbl_Msg_Bottom"
        Me.lbl_Msg_Bottom.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frm_Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(984, 561)
        Me.Controls.Add(Me.dgv_WSH)
        Me.Controls.Add(Me.lbl_Msg_Bottom)
        Me.Controls.Add(Me.pnl_Top)
        Me.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MinimumSize = New System.Drawing.Size(860, 400)
        Me.Name = "frm_Main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "WULF Express"
        Me.pnl_Top.ResumeLayout(False)
        CType(Me.pct_Coffee, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgv_WSH, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents pnl_Top As Panel
    Friend WithEvents btn_Get_History As Button
    Friend WithEvents btn_Search As Button
    Friend WithEvents btn_Export As Button
    Friend WithEvents btn_OS_Info As Button
    Friend WithEvents btn_SendMail As Button
    Friend WithEvents btn_MS_UpdateCatalog As Button
    Friend WithEvents btn_Uninstall_Update As Button
    Friend WithEvents pct_Coffee As PictureBox
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents dgv_WSH As DataGridView
    Friend WithEvents col_InstalledOn As DataGridViewTextBoxColumn
    Friend WithEvents col_KBID As DataGridViewTextBoxColumn
    Friend WithEvents col_Title As DataGridViewTextBoxColumn
    Friend WithEvents col_Description As DataGridViewTextBoxColumn
    Friend WithEvents col_Operation As DataGridViewTextBoxColumn
    Friend WithEvents col_Result As DataGridViewTextBoxColumn
    Friend WithEvents col_SupportUrl As DataGridViewTextBoxColumn
    Friend WithEvents col_Hit As DataGridViewTextBoxColumn
    Friend WithEvents ContextMenuStrip1 As ContextMenuStrip
    Friend WithEvents ContextMenuItem_View_SupportInfo As ToolStripMenuItem
    Friend WithEvents ContextMenuItem_Copy As ToolStripMenuItem
    Friend WithEvents ContextMenuItem_MsUpdateCatalog As ToolStripMenuItem
    Friend WithEvents ContextMenuItem_DoNothing As ToolStripMenuItem
    Friend WithEvents ContextMenuItem_KB_Hidden As ToolStripMenuItem
    Friend WithEvents ContextMenuItem_KB_Show As ToolStripMenuItem
    Friend WithEvents lbl_Msg_Bottom As Label
End Class
