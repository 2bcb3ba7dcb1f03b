<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frm_Export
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Export))
        Me.btn_Export = New System.Windows.Forms.Button()
        Me.grp_Format = New System.Windows.Forms.GroupBox()
        Me.rbt_HTML = New System.Windows.Forms.RadioButton()
        Me.rbt_XML = New System.Windows.Forms.RadioButton()
        Me.rbt_CSV = New System.Windows.Forms.RadioButton()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.Process1 = New System.Diagnostics.Process()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.grp_Format.SuspendLayout()
        Me.SuspendLayout()
        '
        'btn_Export
        '
        Me.btn_Export.Location = New System.Drawing.Point(106, 130)
        Me.btn_Export.Margin = New System.Windows.Forms.Padding(2)
        Me.btn_Export.Name = "btn_Export"
        Me.btn_Export.Size = New System.Drawing.Size(80, 28)
        Me.btn_Export.TabIndex = 1
        Me.btn_Export.Text = "実行"
        Me.btn_Export.UseVisualStyleBackColor = True
        '
        'grp_Format
        '
        Me.grp_Format.BackColor = System.Drawing.Color.WhiteSmoke
        Me.grp_Format.Controls.Add(Me.rbt_HTML)
        Me.grp_Format.Controls.Add(Me.rbt_XML)
        Me.grp_Format.Controls.Add(Me.rbt_CSV)
        Me.grp_Format.Location = New System.Drawing.Point(16, 16)
        Me.grp_Format.Margin = New System.Windows.Forms.Padding(2)
        Me.grp_Format.Name = "grp_Format"
        Me.grp_Format.Padding = New System.Windows.Forms.Padding(2)
        Me.grp_Format.Size = New System.Drawing.Size(170, 104)
        Me.grp_Format.TabIndex = 3
        Me.grp_Format.TabStop = False
        Me.grp_Format.Text = "ファイル形式"
        '
        'rbt_HTML
        '
        Me.rbt_HTML.AutoSize = True
        Me.rbt_HTML.Location = New System.Drawing.Point(15, 74)
        Me.rbt_HTML.Margin = New System.Windows.Forms.Padding(2)
        Me.rbt_HTML.Name = "rbt_HTML"
        Me.rbt_HTML.Size = New System.Drawing.Size(59, 19)
        Me.rbt_HTML.TabIndex = 6
        Me.rbt_HTML.Text = "HTML"
        Me.rbt_HTML.UseVisualStyleBackColor = True
        '
        'rbt_XML
        '
        Me.rbt_XML.AutoSize = True
        Me.rbt_XML.Location = New System.Drawing.Point(15, 49)
        Me.rbt_XML.Margin = New System.Windows.Forms.Padding(2)
        Me.rbt_XML.Name = "rbt_XML"
        Me.rbt_XML.Size = New System.Drawing.Size(50, 19)
        Me.rbt_XML.TabIndex = 5
        Me.rbt_XML.Text = "XML"
        Me.rbt_XML.UseVisualStyleBackColor = True
        '
        'rbt_CSV
        '
        Me.rbt_CSV.AutoSize = True
        Me.rbt_CSV.Checked = True
        Me.rbt_CSV.Location = New System.Drawing.Point(15, 23)
        Me.rbt_CSV.Margin = New System.Windows.Forms.Padding(2)
        Me.rbt_CSV.Name = "rbt_CSV"
        Me.rbt_CSV.Size = New System.Drawing.Size(130, 19)
        Me.rbt_CSV.TabIndex = 4
        Me.rbt_CSV.TabStop = True
        Me.rbt_CSV.Text = "CSV（Tab 区切り）"
        Me.rbt_CSV.UseVisualStyleBackColor = True
        '
        'Process1
        '
        Me.Process1.StartInfo.Domain = ""
        Me.Process1.StartInfo.LoadUserProfile = False
        Me.Process1.StartInfo.Password = Nothing
        Me.Process1.StartInfo.StandardErrorEncoding = Nothing
        Me.Process1.StartInfo.StandardOutputEncoding = Nothing
        Me.Process1.StartInfo.UserName = ""
        Me.Process1.SynchronizingObject = Me
        '
        'Column1
        '
        Me.Column1.HeaderText = "Column1"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Visible = False
        '
        'Column2
        '
        Me.Column2.HeaderText = "Column2"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.Visible = False
        '
        'Column3
        '
        Me.Column3.HeaderText = "Column3"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        Me.Column3.Visible = False
        '
        'Column4
        '
        Me.Column4.HeaderText = "Column4"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        Me.Column4.Visible = False
        '
        'Column5
        '
        Me.Column5.HeaderText = "Column5"
        Me.Column5.Name = "Column5"
        Me.Column5.ReadOnly = True
        Me.Column5.Visible = False
        '
        'Column6
        '
        Me.Column6.HeaderText = "Column6"
        Me.Column6.Name = "Column6"
        Me.Column6.ReadOnly = True
        Me.Column6.Visible = False
        '
        'Column7
        '
        Me.Column7.HeaderText = "Column7"
        Me.Column7.Name = "Column7"
        Me.Column7.ReadOnly = True
        Me.Column7.Visible = False
        '
        'frm_Export
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(200, 167)
        Me.Controls.Add(Me.grp_Format)
        Me.Controls.Add(Me.btn_Export)
        Me.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Export"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = " エクスポート"
        Me.grp_Format.ResumeLayout(False)
        Me.grp_Format.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents btn_Export As Button
    Friend WithEvents grp_Format As GroupBox
    Friend WithEvents rbt_HTML As RadioButton
    Friend WithEvents rbt_XML As RadioButton
    Friend WithEvents rbt_CSV As RadioButton
    Friend WithEvents FolderBrowserDialog1 As FolderBrowserDialog
    Friend WithEvents Process1 As Process
    Friend WithEvents dgv_wsh As DataGridView
    Friend WithEvents Column1 As DataGridViewTextBoxColumn
    Friend WithEvents Column2 As DataGridViewTextBoxColumn
    Friend WithEvents Column3 As DataGridViewTextBoxColumn
    Friend WithEvents Column4 As DataGridViewTextBoxColumn
    Friend WithEvents Column5 As DataGridViewTextBoxColumn
    Friend WithEvents Column6 As DataGridViewTextBoxColumn
    Friend WithEvents Column7 As DataGridViewTextBoxColumn
End Class
