''' <summary>
''' Feeds btn_Get_History_Click update histories in the tab-separated form that
''' UpdateSearcher.ReadHistory parses. It checks the grid cells, the row header numbers and the
''' bottom message, and covers both an empty history and a history file that cannot be found.
''' </summary>
Public Class GetHistoryTests

    ''' <summary>
    ''' Each line holds date, title, description, operation, result code and support page; the
    ''' second title has no KB number, so its KB ID cell must be empty.
    ''' </summary>
    Private Const History As String =
        "2026-12-09 03:12:45" & vbTab & "2026-12 Cumulative Update for Windows 11 (KB5071542)" & vbTab & "Fixes." & vbTab & "1" & vbTab & "2" & vbTab & "https://support.microsoft.com/help/5071542" & vbLf &
        "2025-01-15 23:40:00" & vbTab & "Intel - System - 10.1.19.4" & vbTab & "Driver." & vbTab & "1" & vbTab & "4" & vbTab & "http://support.microsoft.com/select/?target=hub" & vbLf

    <Fact>
    Public Sub Fills_the_grid_from_the_agent_with_the_count()
        GetHistory(History, "en-US")
        Run(Sub()
                With Forms.frm_Main.dgv_WSH
                    Assert.Equal(2, .Rows.Count)
                    ' The UTC time from the file is converted to local time the same way
                    ' btn_Get_History_Click does it, so the check holds in any time zone.
                    Assert.Equal(Format(New DateTime(2026, 12, 9, 3, 12, 45, DateTimeKind.Utc).ToLocalTime, "yyyy/MM/dd HH:mm"), .Item(0, 0).Value)
                    Assert.Equal("KB5071542", .Item(1, 0).Value)
                    Assert.Equal("", .Item(1, 1).Value)
                    Assert.Equal("Intel - System - 10.1.19.4", .Item(2, 1).Value)
                    Assert.Equal("4", CStr(.Item(5, 1).Value))
                    Assert.Equal("http://support.microsoft.com/select/?target=hub", .Item(6, 1).Value)
                    Assert.Equal("2", .Rows(1).HeaderCell.Value)
                End With
                Assert.Equal("2 records found.", Forms.frm_Main.lbl_Msg_Bottom.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub Says_so_when_there_is_no_history_or_no_agent()
        GetHistory("", "ja-JP")
        Run(Sub() Assert.Equal("現時点では履歴がありません。", Forms.frm_Main.lbl_Msg_Bottom.Text))
        ' ReadHistory runs when the searcher is created inside the Try, so File.ReadAllLines
        ' throwing on this path sends btn_Get_History_Click to its Catch and the not-found
        ' message.
        Environment.SetEnvironmentVariable("WULF_UPDATE_HISTORY", "/nonexistent/history.txt")
        Run(Sub()
                Forms.frm_Main.btn_Get_History.PerformClick()
                Assert.Equal("履歴情報が見つかりませんでした。", Forms.frm_Main.lbl_Msg_Bottom.Text)
            End Sub)
    End Sub

End Class
