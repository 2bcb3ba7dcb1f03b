' Applies Japanese or English captions to the application's forms at run time. prc_Set_Language
' reads the current culture, reduces it to the code "JA" or "EN" in Disp_Language, and then calls
' one of the two display routines. Those routines write the texts into frm_Main, frm_Export,
' frm_OS_Info, frm_Search, frm_SendMail and frm_CoffeeWare, and the Japanese one also into
' frm_BankInfo. The forms are reached through their default instances, so the captions land on
' those instances and not on this object. The public message fields hold each message once for
' each language code.
Option Explicit On
Public Class cls_Language
  Inherits frm_Main

  ' 表示言語
  Public Disp_Language As String
  ''' <summary>
  ''' Messages come in pairs whose suffix, _JA or _EN, matches the two values prc_Set_Language
  ''' stores in Disp_Language. The two found messages start with a space, so a count put in front of
  ''' them stays separated from the words.
  ''' </summary>
  Public Msg_Click_JA As String = "［履歴 取得］ボタンをクリックしてください"
  Public Msg_Click_EN As String = "Click [Get History] button"
  Public Msg_NotFound_JA As String = "履歴情報が見つかりませんでした。"
  Public Msg_NotFound_EN As String = "History info not found."
  Public Msg_NoHistry_JA As String = "現時点では履歴がありません。"
  Public Msg_NoHistry_EN As String = "No Histroy info at this time."
  Public Msg_Found_JA As String = " 件、見つかりました。"
  Public Msg_Found_EN As String = " records found."
  Public Msg_RightClick_JA As String = "右クリックでコンテキストメニュー表示"
  Public Msg_RightClick_EN As String = "Display Context Menu by Right-Click"


  Public Sub prc_Set_Language()

    ' 現在のユーザーの文化から設定を取得
    Disp_Language = System.Globalization.CultureInfo.CurrentCulture.Name.ToString
    ' Debug.WriteLine is compiled only into debug builds, so release builds log nothing here.
    Debug.WriteLine("Disp_Language = " & Disp_Language)

    ' Lower-casing makes the test independent of letter case. Only the exact name ja-JP selects
    ' Japanese, so "ja-JP" gives "JA", while "en-US" and the neutral "ja" both give "EN".
    If Disp_Language.ToLower = "ja-jp" Then    ' JA-JP以外はすべて英語でOK
      ' This overwrites the culture name, so any code reading Disp_Language afterwards sees only
      ' the two-letter code.
      Disp_Language = "JA"
      prc_Display_Japanese()
    Else
      Disp_Language = "EN"
      prc_Display_English()
    End If

  End Sub

  ' 日本語 表示
  Private Sub prc_Display_Japanese()

    With frm_Main
#Disable Warning BC42016 ' 暗黙的な型変換です。
      .btn_Get_History.Text = "　履歴 取得"
#Enable Warning BC42016 ' 暗黙的な型変換です。
#Disable Warning BC42016 ' 暗黙的な型変換です。
      .btn_Search.Text = "　まとめて検索"
#Enable Warning BC42016 ' 暗黙的な型変換です。
#Disable Warning BC42016 ' 暗黙的な型変換です。
      .btn_Export.Text = "　エクスポート"
#Enable Warning BC42016 ' 暗黙的な型変換です。
#Disable Warning BC42016 ' 暗黙的な型変換です。
      .btn_MS_UpdateCatalog.Text = "Microsoft Update カタログ"
#Enable Warning BC42016 ' 暗黙的な型変換です。
#Disable Warning BC42016 ' 暗黙的な型変換です。
      .btn_OS_Info.Text = "　OS 情報"
#Enable Warning BC42016 ' 暗黙的な型変換です。
#Disable Warning BC42016 ' 暗黙的な型変換です。
      .btn_SendMail.Text = "　質問・要望"
#Enable Warning BC42016 ' 暗黙的な型変換です。
#Disable Warning BC42016 ' 暗黙的な型変換です。
      .btn_Uninstall_Update.Text = "更新プログラムのアンインストール"
#Enable Warning BC42016 ' 暗黙的な型変換です。
      ' The bottom message label is cleared rather than filled, so it starts empty in both
      ' languages.
      .lbl_Msg_Bottom.Text = ""
      .ContextMenuItem_View_SupportInfo.Text = "サポート情報を見る"
      .ContextMenuItem_Copy.Text = "セルの内容をクリップボードにコピー"
      .ContextMenuItem_MsUpdateCatalog.Text = "Microsoft Update カタログを開く"
      .ContextMenuItem_DoNothing.Text = "何もしない（コンテキスト メニューを閉じる）"
      .ContextMenuItem_KB_Hidden.Text = "この KB を非表示にする"
      .ContextMenuItem_KB_Show.Text = "すべての KB を表示する"
    End With

    ' Reaching a form through its default instance creates that form if it does not exist yet, so
    ' each of these forms is built when the language is applied.
    With frm_Export
      .Text = "エクスポート"
      .grp_Format.Text = "ファイル形式"
#Disable Warning BC42016 ' 暗黙的な型変換です。
      .rbt_CSV.Text = "CSV（Tab 区切り）"
#Enable Warning BC42016 ' 暗黙的な型変換です。
      .rbt_XML.Text = "XML"
      .rbt_HTML.Text = "HTML"
#Disable Warning BC42016 ' 暗黙的な型変換です。
      .btn_Export.Text = "実行"
#Enable Warning BC42016 ' 暗黙的な型変換です。
    End With

    With frm_OS_Info
#Disable Warning BC42016 ' 暗黙的な型変換です。
      .lbl_osCaption_Header.Text = "名称:"
#Enable Warning BC42016 ' 暗黙的な型変換です。
#Disable Warning BC42016 ' 暗黙的な型変換です。
      .lbl_osVersion_Header.Text = "バージョン:"
#Enable Warning BC42016 ' 暗黙的な型変換です。
      .lbl_osBuild_Header.Text = "ビルド"
#Disable Warning BC42016 ' 暗黙的な型変換です。
      .lbl_osServicePack_Header.Text = "サービスパック:"
#Enable Warning BC42016 ' 暗黙的な型変換です。
#Disable Warning BC42016 ' 暗黙的な型変換です。
      .lbl_osInstallDate_Header.Text = "インストール日:"
#Enable Warning BC42016 ' 暗黙的な型変換です。
#Disable Warning BC42016 ' 暗黙的な型変換です。
      .lbl_osDirectory_Header.Text = "インストール先:"
#Enable Warning BC42016 ' 暗黙的な型変換です。
#Disable Warning BC42016 ' 暗黙的な型変換です。
      .lbl_osSerialNumber_Header.Text = "シリアル番号:"
#Enable Warning BC42016 ' 暗黙的な型変換です。
#Disable Warning BC42016 ' 暗黙的な型変換です。
      .lbl_WUA_FileVersion_Header.Text = "ファイル バージョン:"
#Enable Warning BC42016 ' 暗黙的な型変換です。
#Disable Warning BC42016 ' 暗黙的な型変換です。
      .lbl_WUA_Date_Header.Text = "更新日時:"
#Enable Warning BC42016 ' 暗黙的な型変換です。
    End With

    With frm_Search
      .Text = " まとめて検索"
#Disable Warning BC42016 ' 暗黙的な型変換です。
      .btn_Search_InstalledOn.Text = "検索"
#Enable Warning BC42016 ' 暗黙的な型変換です。
      .btn_InsertRow.Text = "行 挿入"
      .btn_DeleteRows.Text = "行 削除"
#Disable Warning BC42016 ' 暗黙的な型変換です。
      .btn_Sort_KBID.Text = "ソート"
#Enable Warning BC42016 ' 暗黙的な型変換です。
#Disable Warning BC42016 ' 暗黙的な型変換です。
      .btn_Search_KBID.Text = "検索"
#Enable Warning BC42016 ' 暗黙的な型変換です。
#Disable Warning BC42016 ' 暗黙的な型変換です。
      ' The checked state of this box is what prc_Settings_Save copies into
      ' My.Settings.frm_Search_AutoShow while frm_Search is visible.
      .chk_AutoShow.Text = "この画面を自動表示する"
#Enable Warning BC42016 ' 暗黙的な型変換です。
    End With

    With frm_SendMail
      .Text = "東山工房への連絡"
      ' Multi-line labels are joined with vbCrLf, the Windows line break, so each sentence starts
      ' on its own line inside the label.
      .lbl_Msg_Header.Text =
        "お問い合わせ・ご要望は、本ソフトウェアの作者（東山工房）にメールでご連絡ください。" & vbCrLf &
        "お名前・メールアドレス・内容を入力し、［送信］ボタンをクリックしてください。"
#Disable Warning BC42016 ' 暗黙的な型変換です。
      .lbl_UserName.Text = "お名前"
#Enable Warning BC42016 ' 暗黙的な型変換です。
      ' lbl_様 carries the honorific shown after the name box, and the English routine clears it.
      .lbl_様.Text = "様"
#Disable Warning BC42016 ' 暗黙的な型変換です。
      .lbl_address_1.Text = "メールアドレス"
#Enable Warning BC42016 ' 暗黙的な型変換です。
#Disable Warning BC42016 ' 暗黙的な型変換です。
      .lbl_Confirm.Text = "確認（再入力）"
#Enable Warning BC42016 ' 暗黙的な型変換です。
#Disable Warning BC42016 ' 暗黙的な型変換です。
      .lbl_Memo.Text = "内容"
#Enable Warning BC42016 ' 暗黙的な型変換です。
#Disable Warning BC42016 ' 暗黙的な型変換です。
      .lbl_Msg_Wait.Text = "メールを送信中です。10秒ほどお待ちください。"
#Enable Warning BC42016 ' 暗黙的な型変換です。
#Disable Warning BC42016 ' 暗黙的な型変換です。
      .btn_Submit.Text = "送信"
#Enable Warning BC42016 ' 暗黙的な型変換です。
      .lbl_Msg_Bottom.Text =
        "【個人情報保護】" & vbCrLf &
        "お送り頂いた情報は、本ソフトウェアの品質向上を目的として使用いたします。" & vbCrLf &
        "それ以外の目的では使用いたしません。" & vbCrLf &
        "また、情報を第三者に渡すこともありません。　（東山工房）"
    End With

    With frm_CoffeeWare
      .lbl_Select.Text = "寄付金額をお選びください"
      .lbl_Description.Text =
        "　　本ソフトウェアは、東山工房が開発・公開しているフリーウェアです。" & vbCrLf &
        "　　どなたでも無料でお使いいただけます。" & vbCrLf &
        vbCrLf &
        "　　とはいえ、ソフトウェア開発にはそれなりに工数がかかります。" & vbCrLf &
        "　　そこで、本ソフトを 「コーヒー ウェア」と名づけて、" & vbCrLf &
        "　　皆さまからのご寄付をお願いすることにしました。" & vbCrLf &
        vbCrLf &
        "　　このソフトを気に入っていただき、開発者の労をねぎらおうとのお気持ちがあれば、" & vbCrLf &
        "　　コーヒー１杯分（あるいはもう少し）のご寄付をお願いいたします。" & vbCrLf &
        vbCrLf &
        "　　皆さまのご支援・ご協力に感謝いたします。　　　　　　　　東山工房：山田太郎"
      ' Clearing first keeps the list at exactly four entries when the language is applied more
      ' than once, instead of stacking a second set.
      .lbx_Donate_List.Items.Clear()
      .lbx_Donate_List.Items.Add("    500円  -  コーヒー１杯")
      .lbx_Donate_List.Items.Add("  1,000円  -  コーヒー２杯")
      .lbx_Donate_List.Items.Add("  1,500円  -  コーヒーとケーキ")
      .lbx_Donate_List.Items.Add("  2,000円  -  たくさんの寄付")
      .btn_Display_Bank.Text = "　　　振込先 表示   "
    End With

    ' frm_BankInfo is filled only in this routine, so with English selected the form keeps
    ' whatever captions it already has.
    With frm_BankInfo
      .Text = "コーヒーウェアのご案内"
      .lbl_Thanks_Heading.Text = "　　「コーヒーウェア」の趣旨にご賛同いただき、誠にありがとうございます。　コーヒー代（寄付金）の振り込み先は、下記のとおりです。"
      .grp_Donate_Fee.Text = "　お選びいただいた寄付金額"
      .lbl_Donate_Fee.Text = "寄付金額"
      .grp_BankInfo.Text = "　ゆうちょ銀行（普通預金）"
      .lbl_Header_Left.Text = "ゆうちょ銀行から振込"
      .lbl_Header_L1_A.Text = "記号："
      .lbl_Header_L1_B.Text = "12340"
      .lbl_Header_L2_A.Text = "番号："
      .lbl_Header_L2_B.Text = "12345671"
      .lbl_Header_L3_A.Text = "名義："
      .lbl_Header_L3_B.Text = "ヤマダ　タロウ"
      .lbl_Header_Right.Text = "他行から振込"
      .lbl_Header_R1_A.Text = "店名："
      .lbl_Header_R1_B.Text = "〇九八（ゼロキュウハチ）"
      .lbl_Header_R2_A.Text = "店番："
      .lbl_Header_R2_B.Text = "098"
      .lbl_Header_R3_A.Text = "口座："
      .lbl_Header_R3_B.Text = "1234567"
      .lbl_Header_R4_A.Text = "名義："
      .lbl_Header_R4_B.Text = "ヤマダ　タロウ"
      .grp_Mail.Text = "お礼メールの宛先"
      .lbl_Mail.Text =
        "お礼のメールをお送りいたします。" & vbCrLf &
        "お名前とメールアドレスをお知らせください。"
      .lbl_Name.Text = "お名前"
      .lbl_NameSuffix.Text = "様"
      .lbl_Address.Text = "メールアドレス"
      .lbl_Comment.Text = "作者へのコメント"
      .btn_Submit.Text = "　　送信"
    End With

  End Sub

  ''' <summary>
  ''' Covers the same forms as prc_Display_Japanese except frm_BankInfo. It pads captions with ASCII
  ''' spaces and also sets the frm_CoffeeWare title, which the Japanese routine leaves alone.
  ''' </summary>
  Private Sub prc_Display_English()
    With frm_Main
      .btn_Get_History.Text = "    Get History"
      .btn_Search.Text = "  Search"
      .btn_Export.Text = "  Export"
      .btn_MS_UpdateCatalog.Text = "Microsoft Update Catalog"
      .btn_OS_Info.Text = " OS Info"
      .btn_SendMail.Text = "  Questions"
      .btn_Uninstall_Update.Text = "Uninstall an update"
      .lbl_Msg_Bottom.Text = ""
      .ContextMenuItem_View_SupportInfo.Text = "View support information of this KB item"
      .ContextMenuItem_Copy.Text = "Copy contents of this cell"
      .ContextMenuItem_MsUpdateCatalog.Text = "Open Microsoft Update Catalog"
      .ContextMenuItem_DoNothing.Text = "Do Nothing (close the context menu)"
      .ContextMenuItem_KB_Hidden.Text = "Don't show this KB item"
      .ContextMenuItem_KB_Show.Text = "Show all KB items"

    End With

    With frm_Export
      .Text = "Export"
      .grp_Format.Text = "Format"
      .rbt_CSV.Text = "CSV (TAB delimited)"
      .rbt_XML.Text = "XML"
      .rbt_HTML.Text = "HTML"
      .btn_Export.Text = "Export"
    End With

    With frm_OS_Info
      .lbl_osCaption_Header.Text = "OS:"
      .lbl_osVersion_Header.Text = "Version:"
      .lbl_osBuild_Header.Text = "Build:"
      .lbl_osServicePack_Header.Text = "Service Pack:"
      .lbl_osInstallDate_Header.Text = "Install Date:"
      .lbl_osDirectory_Header.Text = "Install Folder:"
      .lbl_osSerialNumber_Header.Text = "Serial No:"
      .lbl_WUA_FileVersion_Header.Text = "File Version:"
      .lbl_WUA_Date_Header.Text = "Update Date:"
    End With

    With frm_Search
      .Text = " Search"
      .btn_Search_InstalledOn.Text = "Search"
      .btn_InsertRow.Text = "Insert Row"
      .btn_DeleteRows.Text = "Delete Row"
      .btn_Sort_KBID.Text = "Sort"
      .btn_Search_KBID.Text = "Search"
      .chk_AutoShow.Text = "Display this window"
    End With

    With frm_SendMail
      .Text = "For questions/suggestions:"
      .lbl_Msg_Header.Text =
        "Please send an e-mail to the software author, Bravelor." & vbCrLf &
        "Enter your name, e-mail address And message, And press [Submit] button."
      .lbl_UserName.Text = "Name"
      .lbl_様.Text = ""
      .lbl_address_1.Text = "Email address"
      .lbl_Confirm.Text = "Confirmation"
      .lbl_Memo.Text = "Message"
      .lbl_Msg_Wait.Text = "Sending email. Wait a few seconds....."
      .btn_Submit.Text = "   Submit"
      .lbl_Msg_Bottom.Text =
        "[Personal Information Protection Policy]" & vbCrLf &
        "  Your personal information will be kept strictly confidential" & vbCrLf &
        "  And used only for the software quality improvement purpose." & vbCrLf &
        "  Bravelor will Not disclose Or turn over your personal information to any third party."
    End With

    With frm_CoffeeWare
      .Text = "about CoffeeWare"
      .lbl_Select.Text = "Choose:"
      .lbl_Description.Text =
        vbCrLf &
        "　　This software is a 'freeware'," & vbCrLf &
        "    developed by H.Belnovan (Bravelor:Japan)." & vbCrLf &
        vbCrLf &
        "　　You can use it freely at NO CHARGE." & vbCrLf &
        "　　However, software developing requires time and power." & vbCrLf &
        "　　Thus I situate this software as 'CoffeeWare.' " & vbCrLf &
        vbCrLf &
        "　　I will be happy, if you recognize my services" & vbCrLf &
        "　　and will make a donation of a cup of coffee." & vbCrLf &
        vbCrLf &
        "　　Thank you.  (Priretia Belnovan)"

      ' The list is cleared for the same reason as in the Japanese routine, so repeated calls do
      ' not pile up the donation entries.
      .lbx_Donate_List.Items.Clear()
      .lbx_Donate_List.Items.Add("  $5.0  USD:  a cup of coffee")
      .lbx_Donate_List.Items.Add(" $10.0  USD:  two cups of coffee")
      .lbx_Donate_List.Items.Add(" $15.0  USD:  + a peace of cake")
      .lbx_Donate_List.Items.Add(" $20.0  USD:  + many")
      .btn_Display_Bank.Text = "    Donate"
    End With
  End Sub

End Class
