<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frm_CoffeeWare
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

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.lbl_Description = New System.Windows.Forms.Label()
        Me.lbl_Select = New System.Windows.Forms.Label()
        Me.lbx_Donate_List = New System.Windows.Forms.ListBox()
        Me.btn_Display_Bank = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lbl_Description
        '
        Me.lbl_Description.BackColor = System.Drawing.Color.FloralWhite
        Me.lbl_Description.Location = New System.Drawing.Point(16, 16)
        Me.lbl_Description.Name = "lbl_Description"
        Me.lbl_Description.Size = New System.Drawing.Size(568, 250)
        Me.lbl_Description.Text = "コーヒーウェアについて"
        '
        'lbl_Select
        '
        Me.lbl_Select.Location = New System.Drawing.Point(16, 282)
        Me.lbl_Select.Name = "lbl_Select"
        Me.lbl_Select.Size = New System.Drawing.Size(300, 22)
        Me.lbl_Select.Text = "寄付金額をお選びください"
        '
        'lbx_Donate_List
        '
        Me.lbx_Donate_List.ItemHeight = 15
        Me.lbx_Donate_List.Location = New System.Drawing.Point(16, 308)
        Me.lbx_Donate_List.Name = "lbx_Donate_List"
        Me.lbx_Donate_List.Size = New System.Drawing.Size(300, 80)
        Me.lbx_Donate_List.TabIndex = 1
        '
        'btn_Display_Bank
        '
        Me.btn_Display_Bank.BackColor = System.Drawing.Color.LightCyan
        Me.btn_Display_Bank.Image = Global.WULF_Express_3.My.Resources.Resources.pct_Cake
        Me.btn_Display_Bank.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Display_Bank.Location = New System.Drawing.Point(384, 340)
        Me.btn_Display_Bank.Name = "btn_Display_Bank"
        Me.btn_Display_Bank.Size = New System.Drawing.Size(200, 48)
        Me.btn_Display_Bank.TabIndex = 2
        Me.btn_Display_Bank.Text = "　　　振込先 表示   "
        Me.btn_Display_Bank.UseVisualStyleBackColor = False
        '
        'frm_CoffeeWare
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(600, 404)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.lbl_Description, Me.lbl_Select, Me.lbx_Donate_List, Me.btn_Display_Bank})
        Me.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_CoffeeWare"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "コーヒーウェアのご案内"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lbl_Description As Label
    Friend WithEvents lbl_Select As Label
    Friend WithEvents lbx_Donate_List As ListBox
    Friend WithEvents btn_Display_Bank As Button
End Class
