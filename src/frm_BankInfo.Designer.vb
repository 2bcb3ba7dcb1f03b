<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frm_BankInfo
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
        Me.grp_Donate_Fee = New System.Windows.Forms.GroupBox()
        Me.grp_BankInfo = New System.Windows.Forms.GroupBox()
        Me.grp_Mail = New System.Windows.Forms.GroupBox()
        Me.lbl_Thanks_Heading = New System.Windows.Forms.Label()
        Me.lbl_Donate_Fee = New System.Windows.Forms.Label()
        Me.lbl_Header_Left = New System.Windows.Forms.Label()
        Me.lbl_Header_L1_A = New System.Windows.Forms.Label()
        Me.lbl_Header_L1_B = New System.Windows.Forms.Label()
        Me.lbl_Header_L2_A = New System.Windows.Forms.Label()
        Me.lbl_Header_L2_B = New System.Windows.Forms.Label()
        Me.lbl_Header_L3_A = New System.Windows.Forms.Label()
        Me.lbl_Header_L3_B = New System.Windows.Forms.Label()
        Me.lbl_Header_Right = New System.Windows.Forms.Label()
        Me.lbl_Header_R1_A = New System.Windows.Forms.Label()
        Me.lbl_Header_R1_B = New System.Windows.Forms.Label()
        Me.lbl_Header_R2_A = New System.Windows.Forms.Label()
        Me.lbl_Header_R2_B = New System.Windows.Forms.Label()
        Me.lbl_Header_R3_A = New System.Windows.Forms.Label()
        Me.lbl_Header_R3_B = New System.Windows.Forms.Label()
        Me.lbl_Header_R4_A = New System.Windows.Forms.Label()
        Me.lbl_Header_R4_B = New System.Windows.Forms.Label()
        Me.lbl_Mail = New System.Windows.Forms.Label()
        Me.lbl_Name = New System.Windows.Forms.Label()
        Me.lbl_NameSuffix = New System.Windows.Forms.Label()
        Me.lbl_Address = New System.Windows.Forms.Label()
        Me.lbl_Comment = New System.Windows.Forms.Label()
        Me.txt_Name = New System.Windows.Forms.TextBox()
        Me.txt_Address = New System.Windows.Forms.TextBox()
        Me.txt_Comment = New System.Windows.Forms.TextBox()
        Me.btn_Submit = New System.Windows.Forms.Button()
        Me.grp_Donate_Fee.SuspendLayout()
        Me.grp_BankInfo.SuspendLayout()
        Me.grp_Mail.SuspendLayout()
        Me.SuspendLayout()
        '
        'lbl_Thanks_Heading
        '
        Me.lbl_Thanks_Heading.Location = New System.Drawing.Point(16, 12)
        Me.lbl_Thanks_Heading.Name = "lbl_Thanks_Heading"
        Me.lbl_Thanks_Heading.Size = New System.Drawing.Size(568, 44)
        Me.lbl_Thanks_Heading.Text = "　　「コーヒーウェア」の趣旨にご賛同いただき、誠にありがとうございます。　コーヒー代（寄付金）の振り込み先は、下記のとおりです。"
        '
        'lbl_Donate_Fee
        '
        Me.lbl_Donate_Fee.Location = New System.Drawing.Point(16, 22)
        Me.lbl_Donate_Fee.Name = "lbl_Donate_Fee"
        Me.lbl_Donate_Fee.Size = New System.Drawing.Size(530, 22)
        Me.lbl_Donate_Fee.Text = "寄付金額"
        '
        'lbl_Header_Left
        '
        Me.lbl_Header_Left.Location = New System.Drawing.Point(16, 24)
        Me.lbl_Header_Left.Name = "lbl_Header_Left"
        Me.lbl_Header_Left.Size = New System.Drawing.Size(250, 22)
        Me.lbl_Header_Left.Text = "ゆうちょ銀行から振込"
        '
        'lbl_Header_L1_A
        '
        Me.lbl_Header_L1_A.Location = New System.Drawing.Point(16, 50)
        Me.lbl_Header_L1_A.Name = "lbl_Header_L1_A"
        Me.lbl_Header_L1_A.Size = New System.Drawing.Size(60, 22)
        Me.lbl_Header_L1_A.Text = "記号："
        '
        'lbl_Header_L1_B
        '
        Me.lbl_Header_L1_B.Location = New System.Drawing.Point(80, 50)
        Me.lbl_Header_L1_B.Name = "lbl_Header_L1_B"
        Me.lbl_Header_L1_B.Size = New System.Drawing.Size(180, 22)
        Me.lbl_Header_L1_B.Text = "12340"
        '
        'lbl_Header_L2_A
        '
        Me.lbl_Header_L2_A.Location = New System.Drawing.Point(16, 74)
        Me.lbl_Header_L2_A.Name = "lbl_Header_L2_A"
        Me.lbl_Header_L2_A.Size = New System.Drawing.Size(60, 22)
        Me.lbl_Header_L2_A.Text = "番号："
        '
        'lbl_Header_L2_B
        '
        Me.lbl_Header_L2_B.Location = New System.Drawing.Point(80, 74)
        Me.lbl_Header_L2_B.Name = "lbl_Header_L2_B"
        Me.lbl_Header_L2_B.Size = New System.Drawing.Size(180, 22)
        Me.lbl_Header_L2_B.Text = "12345671"
        '
        'lbl_Header_L3_A
        '
        Me.lbl_Header_L3_A.Location = New System.Drawing.Point(16, 98)
        Me.lbl_Header_L3_A.Name = "lbl_Header_L3_A"
        Me.lbl_Header_L3_A.Size = New System.Drawing.Size(60, 22)
        Me.lbl_Header_L3_A.Text = "名義："
        '
        'lbl_Header_L3_B
        '
        Me.lbl_Header_L3_B.Location = New System.Drawing.Point(80, 98)
        Me.lbl_Header_L3_B.Name = "lbl_Header_L3_B"
        Me.lbl_Header_L3_B.Size = New System.Drawing.Size(180, 22)
        Me.lbl_Header_L3_B.Text = "ヤマダ　タロウ"
        '
        'lbl_Header_Right
        '
        Me.lbl_Header_Right.Location = New System.Drawing.Point(290, 24)
        Me.lbl_Header_Right.Name = "lbl_Header_Right"
        Me.lbl_Header_Right.Size = New System.Drawing.Size(250, 22)
        Me.lbl_Header_Right.Text = "他行から振込"
        '
        'lbl_Header_R1_A
        '
        Me.lbl_Header_R1_A.Location = New System.Drawing.Point(290, 50)
        Me.lbl_Header_R1_A.Name = "lbl_Header_R1_A"
        Me.lbl_Header_R1_A.Size = New System.Drawing.Size(60, 22)
        Me.lbl_Header_R1_A.Text = "店名："
        '
        'lbl_Header_R1_B
        '
        Me.lbl_Header_R1_B.Location = New System.Drawing.Point(354, 50)
        Me.lbl_Header_R1_B.Name = "lbl_Header_R1_B"
        Me.lbl_Header_R1_B.Size = New System.Drawing.Size(200, 22)
        Me.lbl_Header_R1_B.Text = "〇九八（ゼロキュウハチ）"
        '
        'lbl_Header_R2_A
        '
        Me.lbl_Header_R2_A.Location = New System.Drawing.Point(290, 74)
        Me.lbl_Header_R2_A.Name = "lbl_Header_R2_A"
        Me.lbl_Header_R2_A.Size = New System.Drawing.Size(60, 22)
        Me.lbl_Header_R2_A.Text = "店番："
        '
        'lbl_Header_R2_B
        '
        Me.lbl_Header_R2_B.Location = New System.Drawing.Point(354, 74)
        Me.lbl_Header_R2_B.Name = "lbl_Header_R2_B"
        Me.lbl_Header_R2_B.Size = New System.Drawing.Size(200, 22)
        Me.lbl_Header_R2_B.Text = "098"
        '
        'lbl_Header_R3_A
        '
        Me.lbl_Header_R3_A.Location = New System.Drawing.Point(290, 98)
        Me.lbl_Header_R3_A.Name = "lbl_Header_R3_A"
        Me.lbl_Header_R3_A.Size = New System.Drawing.Size(60, 22)
        Me.lbl_Header_R3_A.Text = "口座："
        '
        'lbl_Header_R3_B
        '
        Me.lbl_Header_R3_B.Location = New System.Drawing.Point(354, 98)
        Me.lbl_Header_R3_B.Name = "lbl_Header_R3_B"
        Me.lbl_Header_R3_B.Size = New System.Drawing.Size(200, 22)
        Me.lbl_Header_R3_B.Text = "1234567"
        '
        'lbl_Header_R4_A
        '
        Me.lbl_Header_R4_A.Location = New System.Drawing.Point(290, 122)
        Me.lbl_Header_R4_A.Name = "lbl_Header_R4_A"
        Me.lbl_Header_R4_A.Size = New System.Drawing.Size(60, 22)
        Me.lbl_Header_R4_A.Text = "名義："
        '
        'lbl_Header_R4_B
        '
        Me.lbl_Header_R4_B.Location = New System.Drawing.Point(354, 122)
        Me.lbl_Header_R4_B.Name = "lbl_Header_R4_B"
        Me.lbl_Header_R4_B.Size = New System.Drawing.Size(200, 22)
        Me.lbl_Header_R4_B.Text = "ヤマダ　タロウ"
        '
        'lbl_Mail
        '
        Me.lbl_Mail.Location = New System.Drawing.Point(16, 22)
        Me.lbl_Mail.Name = "lbl_Mail"
        Me.lbl_Mail.Size = New System.Drawing.Size(530, 40)
        Me.lbl_Mail.Text = "お礼のメールをお送りいたします。" & vbCrLf & "お名前とメールアドレスをお知らせください。"
        '
        'lbl_Name
        '
        Me.lbl_Name.Location = New System.Drawing.Point(16, 72)
        Me.lbl_Name.Name = "lbl_Name"
        Me.lbl_Name.Size = New System.Drawing.Size(120, 22)
        Me.lbl_Name.Text = "お名前"
        '
        'lbl_NameSuffix
        '
        Me.lbl_NameSuffix.Location = New System.Drawing.Point(400, 72)
        Me.lbl_NameSuffix.Name = "lbl_NameSuffix"
        Me.lbl_NameSuffix.Size = New System.Drawing.Size(40, 22)
        Me.lbl_NameSuffix.Text = "様"
        '
        'lbl_Address
        '
        Me.lbl_Address.Location = New System.Drawing.Point(16, 104)
        Me.lbl_Address.Name = "lbl_Address"
        Me.lbl_Address.Size = New System.Drawing.Size(120, 22)
        Me.lbl_Address.Text = "メールアドレス"
        '
        'lbl_Comment
        '
        Me.lbl_Comment.Location = New System.Drawing.Point(16, 136)
        Me.lbl_Comment.Name = "lbl_Comment"
        Me.lbl_Comment.Size = New System.Drawing.Size(120, 22)
        Me.lbl_Comment.Text = "作者へのコメント"
        '
        'txt_Name
        '
        Me.txt_Name.Location = New System.Drawing.Point(140, 69)
        Me.txt_Name.Name = "txt_Name"
        Me.txt_Name.Size = New System.Drawing.Size(250, 23)
        Me.txt_Name.TabIndex = 1
        '
        'txt_Address
        '
        Me.txt_Address.Location = New System.Drawing.Point(140, 101)
        Me.txt_Address.Name = "txt_Address"
        Me.txt_Address.Size = New System.Drawing.Size(300, 23)
        Me.txt_Address.TabIndex = 2
        '
        'txt_Comment
        '
        Me.txt_Comment.Location = New System.Drawing.Point(140, 133)
        Me.txt_Comment.Multiline = True
        Me.txt_Comment.Name = "txt_Comment"
        Me.txt_Comment.Size = New System.Drawing.Size(400, 60)
        Me.txt_Comment.TabIndex = 3
        '
        'btn_Submit
        '
        Me.btn_Submit.BackColor = System.Drawing.Color.LightCyan
        Me.btn_Submit.Location = New System.Drawing.Point(420, 202)
        Me.btn_Submit.Name = "btn_Submit"
        Me.btn_Submit.Size = New System.Drawing.Size(120, 34)
        Me.btn_Submit.TabIndex = 4
        Me.btn_Submit.Text = "　　送信"
        Me.btn_Submit.UseVisualStyleBackColor = False
        '
        'grp_Donate_Fee
        '
        Me.grp_Donate_Fee.Controls.AddRange(New System.Windows.Forms.Control() {Me.lbl_Donate_Fee})
        Me.grp_Donate_Fee.Location = New System.Drawing.Point(16, 64)
        Me.grp_Donate_Fee.Name = "grp_Donate_Fee"
        Me.grp_Donate_Fee.Size = New System.Drawing.Size(568, 56)
        Me.grp_Donate_Fee.TabStop = False
        Me.grp_Donate_Fee.Text = "　お選びいただいた寄付金額"
        '
        'grp_BankInfo
        '
        Me.grp_BankInfo.Controls.AddRange(New System.Windows.Forms.Control() {Me.lbl_Header_Left, Me.lbl_Header_L1_A, Me.lbl_Header_L1_B, Me.lbl_Header_L2_A, Me.lbl_Header_L2_B, Me.lbl_Header_L3_A, Me.lbl_Header_L3_B, Me.lbl_Header_Right, Me.lbl_Header_R1_A, Me.lbl_Header_R1_B, Me.lbl_Header_R2_A, Me.lbl_Header_R2_B, Me.lbl_Header_R3_A, Me.lbl_Header_R3_B, Me.lbl_Header_R4_A, Me.lbl_Header_R4_B})
        Me.grp_BankInfo.Location = New System.Drawing.Point(16, 128)
        Me.grp_BankInfo.Name = "grp_BankInfo"
        Me.grp_BankInfo.Size = New System.Drawing.Size(568, 156)
        Me.grp_BankInfo.TabStop = False
        Me.grp_BankInfo.Text = "　ゆうちょ銀行（普通預金）"
        '
        'grp_Mail
        '
        Me.grp_Mail.Controls.AddRange(New System.Windows.Forms.Control() {Me.lbl_Mail, Me.lbl_Name, Me.lbl_NameSuffix, Me.lbl_Address, Me.lbl_Comment, Me.txt_Name, Me.txt_Address, Me.txt_Comment, Me.btn_Submit})
        Me.grp_Mail.Location = New System.Drawing.Point(16, 292)
        Me.grp_Mail.Name = "grp_Mail"
        Me.grp_Mail.Size = New System.Drawing.Size(568, 250)
        Me.grp_Mail.TabStop = False
        Me.grp_Mail.Text = "お礼メールの宛先"
        '
        'frm_BankInfo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(600, 556)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.lbl_Thanks_Heading, Me.grp_Donate_Fee, Me.grp_BankInfo, Me.grp_Mail})
        Me.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_BankInfo"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "コーヒーウェアのご案内"
        Me.grp_Donate_Fee.ResumeLayout(False)
        Me.grp_BankInfo.ResumeLayout(False)
        Me.grp_Mail.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents grp_Donate_Fee As GroupBox
    Friend WithEvents grp_BankInfo As GroupBox
    Friend WithEvents grp_Mail As GroupBox
    Friend WithEvents lbl_Thanks_Heading As Label
    Friend WithEvents lbl_Donate_Fee As Label
    Friend WithEvents lbl_Header_Left As Label
    Friend WithEvents lbl_Header_L1_A As Label
    Friend WithEvents lbl_Header_L1_B As Label
    Friend WithEvents lbl_Header_L2_A As Label
    Friend WithEvents lbl_Header_L2_B As Label
    Friend WithEvents lbl_Header_L3_A As Label
    Friend WithEvents lbl_Header_L3_B As Label
    Friend WithEvents lbl_Header_Right As Label
    Friend WithEvents lbl_Header_R1_A As Label
    Friend WithEvents lbl_Header_R1_B As Label
    Friend WithEvents lbl_Header_R2_A As Label
    Friend WithEvents lbl_Header_R2_B As Label
    Friend WithEvents lbl_Header_R3_A As Label
    Friend WithEvents lbl_Header_R3_B As Label
    Friend WithEvents lbl_Header_R4_A As Label
    Friend WithEvents lbl_Header_R4_B As Label
    Friend WithEvents lbl_Mail As Label
    Friend WithEvents lbl_Name As Label
    Friend WithEvents lbl_NameSuffix As Label
    Friend WithEvents lbl_Address As Label
    Friend WithEvents lbl_Comment As Label
    Friend WithEvents txt_Name As TextBox
    Friend WithEvents txt_Address As TextBox
    Friend WithEvents txt_Comment As TextBox
    Friend WithEvents btn_Submit As Button
End Class
