<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frm_SendMail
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
        Me.lbl_Msg_Header = New System.Windows.Forms.Label()
        Me.lbl_UserName = New System.Windows.Forms.Label()
        Me.txt_UserName = New System.Windows.Forms.TextBox()
        Me.lbl_様 = New System.Windows.Forms.Label()
        Me.lbl_address_1 = New System.Windows.Forms.Label()
        Me.txt_Address_1 = New System.Windows.Forms.TextBox()
        Me.lbl_Confirm = New System.Windows.Forms.Label()
        Me.txt_Confirm = New System.Windows.Forms.TextBox()
        Me.lbl_Memo = New System.Windows.Forms.Label()
        Me.txt_Memo = New System.Windows.Forms.TextBox()
        Me.lbl_Msg_Wait = New System.Windows.Forms.Label()
        Me.btn_Submit = New System.Windows.Forms.Button()
        Me.lbl_Msg_Bottom = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'lbl_Msg_Header
        '
        Me.lbl_Msg_Header.Location = New System.Drawing.Point(20, 12)
        Me.lbl_Msg_Header.Name = "lbl_Msg_Header"
        Me.lbl_Msg_Header.Size = New System.Drawing.Size(560, 44)
        Me.lbl_Msg_Header.Text = "お問い合わせ・ご要望"
        '
        'lbl_UserName, txt_UserName, lbl_様
        '
        Me.lbl_UserName.Location = New System.Drawing.Point(20, 68)
        Me.lbl_UserName.Name = "lbl_UserName"
        Me.lbl_UserName.Size = New System.Drawing.Size(140, 22)
        Me.lbl_UserName.Text = "お名前"
        Me.txt_UserName.Location = New System.Drawing.Point(170, 65)
        Me.txt_UserName.Name = "txt_UserName"
        Me.txt_UserName.Size = New System.Drawing.Size(250, 23)
        Me.txt_UserName.TabIndex = 1
        Me.lbl_様.Location = New System.Drawing.Point(426, 68)
        Me.lbl_様.Name = "lbl_様"
        Me.lbl_様.Size = New System.Drawing.Size(30, 22)
        Me.lbl_様.Text = "様"
        '
        'lbl_address_1, txt_Address_1
        '
        Me.lbl_address_1.Location = New System.Drawing.Point(20, 100)
        Me.lbl_address_1.Name = "lbl_address_1"
        Me.lbl_address_1.Size = New System.Drawing.Size(140, 22)
        Me.lbl_address_1.Text = "メールアドレス"
        Me.txt_Address_1.Location = New System.Drawing.Point(170, 97)
        Me.txt_Address_1.Name = "txt_Address_1"
        Me.txt_Address_1.Size = New System.Drawing.Size(300, 23)
        Me.txt_Address_1.TabIndex = 2
        '
        'lbl_Confirm, txt_Confirm
        '
        Me.lbl_Confirm.Location = New System.Drawing.Point(20, 132)
        Me.lbl_Confirm.Name = "lbl_Confirm"
        Me.lbl_Confirm.Size = New System.Drawing.Size(140, 22)
        Me.lbl_Confirm.Text = "確認（再入力）"
        Me.txt_Confirm.Location = New System.Drawing.Point(170, 129)
        Me.txt_Confirm.Name = "txt_Confirm"
        Me.txt_Confirm.Size = New System.Drawing.Size(300, 23)
        Me.txt_Confirm.TabIndex = 3
        '
        'lbl_Memo, txt_Memo
        '
        Me.lbl_Memo.Location = New System.Drawing.Point(20, 164)
        Me.lbl_Memo.Name = "lbl_Memo"
        Me.lbl_Memo.Size = New System.Drawing.Size(140, 22)
        Me.lbl_Memo.Text = "内容"
        Me.txt_Memo.Location = New System.Drawing.Point(170, 161)
        Me.txt_Memo.Multiline = True
        Me.txt_Memo.Name = "txt_Memo"
        Me.txt_Memo.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txt_Memo.Size = New System.Drawing.Size(410, 160)
        Me.txt_Memo.TabIndex = 4
        '
        'lbl_Msg_Wait
        '
        Me.lbl_Msg_Wait.ForeColor = System.Drawing.Color.Red
        Me.lbl_Msg_Wait.Location = New System.Drawing.Point(20, 338)
        Me.lbl_Msg_Wait.Name = "lbl_Msg_Wait"
        Me.lbl_Msg_Wait.Size = New System.Drawing.Size(400, 22)
        Me.lbl_Msg_Wait.Text = "メールを送信中です。"
        Me.lbl_Msg_Wait.Visible = False
        '
        'btn_Submit
        '
        Me.btn_Submit.BackColor = System.Drawing.Color.LightCyan
        Me.btn_Submit.Location = New System.Drawing.Point(460, 332)
        Me.btn_Submit.Name = "btn_Submit"
        Me.btn_Submit.Size = New System.Drawing.Size(120, 34)
        Me.btn_Submit.TabIndex = 5
        Me.btn_Submit.Text = "送信"
        Me.btn_Submit.UseVisualStyleBackColor = False
        '
        'lbl_Msg_Bottom
        '
        Me.lbl_Msg_Bottom.Location = New System.Drawing.Point(20, 380)
        Me.lbl_Msg_Bottom.Name = "lbl_Msg_Bottom"
        Me.lbl_Msg_Bottom.Size = New System.Drawing.Size(560, 80)
        Me.lbl_Msg_Bottom.Text = "【個人情報保護】"
        '
        'frm_SendMail
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(600, 470)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.lbl_Msg_Header, Me.lbl_UserName, Me.txt_UserName, Me.lbl_様, Me.lbl_address_1, Me.txt_Address_1, Me.lbl_Confirm, Me.txt_Confirm, Me.lbl_Memo, Me.txt_Memo, Me.lbl_Msg_Wait, Me.btn_Submit, Me.lbl_Msg_Bottom})
        Me.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_SendMail"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "東山工房への連絡"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lbl_Msg_Header As Label
    Friend WithEvents lbl_UserName As Label
    Friend WithEvents txt_UserName As TextBox
    Friend WithEvents lbl_様 As Label
    Friend WithEvents lbl_address_1 As Label
    Friend WithEvents txt_Address_1 As TextBox
    Friend WithEvents lbl_Confirm As Label
    Friend WithEvents txt_Confirm As TextBox
    Friend WithEvents lbl_Memo As Label
    Friend WithEvents txt_Memo As TextBox
    Friend WithEvents lbl_Msg_Wait As Label
    Friend WithEvents btn_Submit As Button
    Friend WithEvents lbl_Msg_Bottom As Label
End Class
