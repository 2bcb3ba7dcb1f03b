''' <summary>
''' The main window: the update history grid and the buttons that open the other windows.
''' </summary>
Public Class frm_Main

    ''' <summary>
    ''' True while the window is starting up, so that cls_MySettings saves nothing half-restored.
    ''' </summary>
    Public IgnoreEvent As Boolean

    Private Sub frm_Main_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        IgnoreEvent = True

        cls_Language.prc_Set_Language()
        cls_MySettings.prc_Settings_Restore()
        cls_DGV.prc_Prepare_dgv_WSH()

        If cls_Language.Disp_Language = "JA" Then
            lbl_Msg_Bottom.Text = cls_Language.Msg_Click_JA
        Else
            lbl_Msg_Bottom.Text = cls_Language.Msg_Click_EN
        End If

        IgnoreEvent = False

    End Sub

    Private Sub frm_Main_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        cls_MySettings.prc_Settings_Save()
    End Sub

    ''' <summary>
    ''' Reads the whole update history from the Windows Update Agent into dgv_WSH, one row an entry.
    ''' </summary>
    Private Sub btn_Get_History_Click(sender As Object, e As EventArgs) Handles btn_Get_History.Click

        cls_DGV.prc_Clear_WSH()

        Try
            Dim objSession As Object = CreateObject("Microsoft.Update.Session")
            Dim objSearcher As Object = objSession.CreateUpdateSearcher()
            Dim HistoryCount As Integer = objSearcher.GetTotalHistoryCount()
            If HistoryCount = 0 Then
                lbl_Msg_Bottom.Text = If(cls_Language.Disp_Language = "JA", cls_Language.Msg_NoHistry_JA, cls_Language.Msg_NoHistry_EN)
                Exit Sub
            End If
            For Each objEntry As Object In objSearcher.QueryHistory(0, HistoryCount)
                ' The agent gives the date in UTC; the KB ID is taken out of the title.
                dgv_WSH.Rows.Add(Format(CDate(objEntry.Date).ToLocalTime, "yyyy/MM/dd HH:mm"),
                                 System.Text.RegularExpressions.Regex.Match(objEntry.Title, "KB\d+").Value,
                                 objEntry.Title, objEntry.Description, objEntry.Operation,
                                 objEntry.ResultCode, objEntry.SupportUrl, False)
            Next
        Catch ex As Exception
            Debug.WriteLine("Windows Update Agent: " & ex.Message)
            lbl_Msg_Bottom.Text = If(cls_Language.Disp_Language = "JA", cls_Language.Msg_NotFound_JA, cls_Language.Msg_NotFound_EN)
            Exit Sub
        End Try

        cls_DGV.prc_RowNumber_WSH()
        If cls_Language.Disp_Language = "JA" Then
            lbl_Msg_Bottom.Text = Format(dgv_WSH.Rows.Count, "#,0") & cls_Language.Msg_Found_JA
        Else
            lbl_Msg_Bottom.Text = Format(dgv_WSH.Rows.Count, "#,0") & cls_Language.Msg_Found_EN
        End If

        If My.Settings.frm_Search_AutoShow Then
            btn_Search.PerformClick()
        End If

    End Sub

    ''' <summary>
    ''' Opens the search window beside this one; its FormClosing enables btn_Search again.
    ''' </summary>
    Private Sub btn_Search_Click(sender As Object, e As EventArgs) Handles btn_Search.Click
        ' A closed search window comes back with its designer texts, so the captions are set again.
        cls_Language.prc_Set_Language()
        frm_Search.Location = New Point(Me.Right, Me.Top)
        frm_Search.Show()
        btn_Search.Enabled = False
    End Sub

    Private Sub btn_Export_Click(sender As Object, e As EventArgs) Handles btn_Export.Click
        frm_Export.ShowDialog(Me)
    End Sub

    Private Sub btn_SendMail_Click(sender As Object, e As EventArgs) Handles btn_SendMail.Click
        frm_SendMail.ShowDialog(Me)
    End Sub

    Private Sub pct_Coffee_Click(sender As Object, e As EventArgs) Handles pct_Coffee.Click
        frm_CoffeeWare.ShowDialog(Me)
    End Sub

    ''' <summary>
    ''' The OS information is read before the window is shown, so that Load's picture follows the build.
    ''' </summary>
    Private Sub btn_OS_Info_Click(sender As Object, e As EventArgs) Handles btn_OS_Info.Click
        frm_OS_Info.prc_Get_OS_Info()
        frm_OS_Info.ShowDialog(Me)
    End Sub

#Region "Microsoft's pages and the context menu"

    ' Pages and the Control Panel are opened through explorer.exe, with the address as its argument.
    Private Const UpdateCatalog As String = "https://www.catalog.update.microsoft.com/"

    Private Sub btn_MS_UpdateCatalog_Click(sender As Object, e As EventArgs) Handles btn_MS_UpdateCatalog.Click
        Process.Start("explorer.exe", UpdateCatalog & "Home.aspx")
    End Sub

    ''' <summary>
    ''' Opens the installed updates in the Control Panel, where an update can be uninstalled.
    ''' </summary>
    Private Sub btn_Uninstall_Update_Click(sender As Object, e As EventArgs) Handles btn_Uninstall_Update.Click
        Process.Start("explorer.exe", "shell:AppUpdatesFolder")
    End Sub

    ''' <summary>
    ''' A right click makes the cell under the pointer current, so that the context menu acts on it.
    ''' </summary>
    Private Sub dgv_WSH_CellMouseDown(sender As Object, e As DataGridViewCellMouseEventArgs) Handles dgv_WSH.CellMouseDown
        If e.Button = MouseButtons.Right AndAlso e.RowIndex >= 0 AndAlso e.ColumnIndex >= 0 Then
            dgv_WSH.CurrentCell = dgv_WSH(e.ColumnIndex, e.RowIndex)
        End If
    End Sub

    Private Sub ContextMenuStrip1_Opening(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles ContextMenuStrip1.Opening
        ' The items act on the current cell; an empty grid has none.
        e.Cancel = dgv_WSH.CurrentCell Is Nothing
    End Sub

    Private Sub ContextMenuItem_View_SupportInfo_Click(sender As Object, e As EventArgs) Handles ContextMenuItem_View_SupportInfo.Click
        Process.Start("explorer.exe", dgv_WSH(6, dgv_WSH.CurrentCell.RowIndex).Value)
    End Sub

    Private Sub ContextMenuItem_Copy_Click(sender As Object, e As EventArgs) Handles ContextMenuItem_Copy.Click
        ' The clipboard takes no empty text, so an empty cell empties it.
        If dgv_WSH.CurrentCell.FormattedValue = "" Then
            Clipboard.Clear()
        Else
            Clipboard.SetText(dgv_WSH.CurrentCell.FormattedValue)
        End If
    End Sub

    Private Sub ContextMenuItem_MsUpdateCatalog_Click(sender As Object, e As EventArgs) Handles ContextMenuItem_MsUpdateCatalog.Click
        Process.Start("explorer.exe", UpdateCatalog & "Search.aspx?q=" & dgv_WSH(1, dgv_WSH.CurrentCell.RowIndex).Value)
    End Sub

    Private Sub ContextMenuItem_KB_Hidden_Click(sender As Object, e As EventArgs) Handles ContextMenuItem_KB_Hidden.Click
        Dim Row As Integer = dgv_WSH.CurrentCell.RowIndex
        ' The current cell's row cannot be hidden.
        dgv_WSH.CurrentCell = Nothing
        dgv_WSH.Rows(Row).Visible = False
    End Sub

    Private Sub ContextMenuItem_KB_Show_Click(sender As Object, e As EventArgs) Handles ContextMenuItem_KB_Show.Click
        For Each Row As DataGridViewRow In dgv_WSH.Rows
            Row.Visible = True
        Next
    End Sub

#End Region

End Class
