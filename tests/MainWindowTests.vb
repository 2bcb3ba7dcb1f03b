''' <summary>
''' Opens the main window in English and then in Japanese. It checks that frm_Main_Load leaves the
''' captions, the bottom prompt and the other windows' texts in that language, with IgnoreEvent back
''' to False once Load ends.
''' </summary>
Public Class MainWindowTests

    <Fact>
    Public Sub Opens_with_the_captions_and_the_prompt_of_the_display_language()
        OpenMain("en-US")
        Run(Sub()
                With Forms.frm_Main
                    Assert.Equal("    Get History", .btn_Get_History.Text)
                    Assert.Equal("Show all KB items", .ContextMenuItem_KB_Show.Text)
                    Assert.Equal("Click [Get History] button", .lbl_Msg_Bottom.Text)
                    Assert.False(.IgnoreEvent)
                End With
                Assert.Equal(" Search", Forms.frm_Search.Text)
            End Sub)
        OpenMain("ja-JP")
        Run(Sub()
                With Forms.frm_Main
                    Assert.Equal("　履歴 取得", .btn_Get_History.Text)
                    Assert.Equal("［履歴 取得］ボタンをクリックしてください", .lbl_Msg_Bottom.Text)
                End With
                Assert.Equal("送信", Forms.frm_SendMail.btn_Submit.Text)
            End Sub)
    End Sub

End Class
