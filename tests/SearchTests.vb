''' <summary>
''' Drives the search window against a three-entry update history and checks which main-grid rows
''' stay visible and what the status labels read. GetThreeMonths writes entries from this month, two
''' months back and forty months back, then loads them on fresh forms in the culture given. Each
''' test acts inside Run, because the default forms belong to the UI thread. Closing the search
''' window is expected to bring all three rows back, and the KB ID list is expected to last between
''' openings in KBIDFile.
''' </summary>
Public Class SearchTests

    ''' <summary>
    ''' The 15th at noon, so shifting it by whole months never has to clamp the day, and each entry
    ''' stays mid-month.
    ''' </summary>
    Private Shared ReadOnly ThisMonth As New DateTime(Now.Year, Now.Month, 15, 12, 0, 0)
    ''' <summary>
    ''' Read back at the end of the KB ID test; deleting it first means the list found there can
    ''' only have come from that test.
    ''' </summary>
    Private Shared ReadOnly KBIDFile As String = Environment.GetFolderPath(Environment.SpecialFolder.UserProfile) & "/AppData/Local/WULF_Express/KBID.txt"

    Private Shared Sub GetThreeMonths(culture As String)
        GetHistory(Entry(ThisMonth, "Update (KB5071542)") & Entry(ThisMonth.AddMonths(-2), "Tool (KB890830)") &
                   Entry(ThisMonth.AddMonths(-40), "Old (KB4000001)"), culture)
    End Sub

    <Fact>
    Public Sub Month_range_search_shows_the_rows_installed_in_the_range()
        GetThreeMonths("en-US")
        Run(Sub()
                Forms.frm_Main.btn_Search.PerformClick()
                ' The main window's search button stays disabled while the search window is open
                ' and is enabled again once it closes.
                Assert.False(Forms.frm_Main.btn_Search.Enabled)
                With Forms.frm_Search
                    Assert.True(.Visible)
                    Assert.Equal(37, .cmb_YYMM_From.Items.Count)
                    ' With From at index 2 the search is expected to take in the two recent
                    ' entries and leave out the one forty months back.
                    .cmb_YYMM_From.SelectedIndex = 2
                    .btn_Search_InstalledOn.PerformClick()
                    Assert.Equal(2, VisibleRows())
                    Assert.Equal("2 rec. found", .lbl_Msg_Bottom.Text)
                    Assert.Equal("2 rec. displaying", Forms.frm_Main.lbl_Msg_Bottom.Text)
                    ' Changing a bound on its own shows every row again until the search is
                    ' clicked once more.
                    .cmb_YYMM_To.SelectedIndex = 1
                    Assert.Equal(3, VisibleRows())
                    .btn_Search_InstalledOn.PerformClick()
                    ' With To narrowed as well, only one entry matches, and the first grid row is
                    ' among those hidden.
                    Assert.False(Forms.frm_Main.dgv_WSH.Rows(0).Visible)
                    Assert.Equal("1 rec. found", .lbl_Msg_Bottom.Text)
                    .Close()
                End With
                Assert.Equal(3, VisibleRows())
                Assert.Equal("3 records found.", Forms.frm_Main.lbl_Msg_Bottom.Text)
                Assert.True(Forms.frm_Main.btn_Search.Enabled)
            End Sub)
    End Sub

    <Fact>
    Public Sub KB_ID_search_shows_the_listed_updates_and_keeps_the_list()
        File.Delete(KBIDFile)
        GetThreeMonths("ja-JP")
        Run(Sub()
                Forms.frm_Main.btn_Search.PerformClick()
                With Forms.frm_Search
                    .btn_InsertRow.PerformClick()
                    Assert.Equal("数字を入力", .dgv_KBID(0, 0).Value)
                    .dgv_KBID(0, 0).Value = "1234567"
                    ' The second insert is expected to put its row at the top, so the new ID goes
                    ' into row 0 and sorting moves it below 1234567.
                    .btn_InsertRow.PerformClick()
                    .dgv_KBID(0, 0).Value = "5071542"
                    .btn_Sort_KBID.PerformClick()
                    Assert.Equal("5071542", .dgv_KBID(0, 1).Value)
                    .btn_Search_KBID.PerformClick()
                    Assert.Equal(1, VisibleRows())
                    Assert.True(Forms.frm_Main.dgv_WSH.Rows(0).Visible)
                    ' The row of an ID that matched turns pale green, and an ID with no match in
                    ' the history stays white.
                    Assert.Equal(Color.PaleGreen, .dgv_KBID.Rows(1).DefaultCellStyle.BackColor)
                    Assert.Equal(Color.White, .dgv_KBID.Rows(0).DefaultCellStyle.BackColor)
                    Assert.Equal("1 件 見つかりました", .lbl_Msg_Bottom.Text)
                    .Close()
                End With
                Assert.Equal(3, VisibleRows())
            End Sub)
        Assert.Equal({"1234567", "5071542"}, File.ReadAllLines(KBIDFile))
        Run(Sub()
                Forms.frm_Main.btn_Search.PerformClick()
                Assert.Equal(" まとめて検索", Forms.frm_Search.Text)
                Assert.Equal(2, Forms.frm_Search.dgv_KBID.Rows.Count)
            End Sub)
    End Sub

    <Fact>
    Public Sub An_empty_KB_ID_list_is_refused()
        GetThreeMonths("en-US")
        ' Set after GetThreeMonths, because OpenMain turns this setting off again.
        WULF_Express_3.My.MySettings.Default.frm_Search_AutoShow = True
        Run(Sub()
                ' With "show this automatically" set, Get History opens the search window.
                Forms.frm_Main.btn_Get_History.PerformClick()
                Assert.True(Forms.frm_Search.Visible)
                Forms.frm_Search.btn_InsertRow.PerformClick()
            End Sub)
        Assert.Equal({"All rows will be deleted." & Chr(13) & "Do you continue?"}, Answering(DialogResult.Yes, Sub() Forms.frm_Search.btn_DeleteRows.PerformClick()))
        ' With the list empty, sort and search each refuse with a message and leave the grid
        ' untouched.
        Assert.Equal({"Input ID", "Input ID"}, Answering(DialogResult.OK, Sub()
                                                                               Forms.frm_Search.btn_Sort_KBID.PerformClick()
                                                                               Forms.frm_Search.btn_Search_KBID.PerformClick()
                                                                           End Sub))
        Run(Sub()
                Assert.Equal(0, Forms.frm_Search.dgv_KBID.Rows.Count)
                Assert.Equal(3, VisibleRows())
            End Sub)
    End Sub

End Class
