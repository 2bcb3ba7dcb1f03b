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

        Dim HistoryCount As Integer
        Try
            Dim objSession As Object = CreateObject("Microsoft.Update.Session")
            Dim objSearcher As Object = objSession.CreateUpdateSearcher()
            HistoryCount = objSearcher.GetTotalHistoryCount()
            If HistoryCount > 0 Then
                For Each objEntry As Object In objSearcher.QueryHistory(0, HistoryCount)
                    ' The agent gives the date in UTC; the KB ID is taken out of the title.
                    dgv_WSH.Rows.Add(Format(CDate(objEntry.Date).ToLocalTime, "yyyy/MM/dd HH:mm"),
                                     System.Text.RegularExpressions.Regex.Match(objEntry.Title, "KB\d+").Value,
                                     objEntry.Title, objEntry.Description, objEntry.Operation,
                                     objEntry.ResultCode, objEntry.SupportUrl, False)
                Next
            End If
        Catch ex As Exception
            Debug.WriteLine("Windows Update Agent: " & ex.Message)
            lbl_Msg_Bottom.Text = If(cls_Language.Disp_Language = "JA", cls_Language.Msg_NotFound_JA, cls_Language.Msg_NotFound_EN)
            Exit Sub
        End Try

        If HistoryCount = 0 Then
            lbl_Msg_Bottom.Text = If(cls_Language.Disp_Language = "JA", cls_Language.Msg_NoHistry_JA, cls_Language.Msg_NoHistry_EN)
            Exit Sub
        End If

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

    ''' <summary>
    ''' The OS information is read before the window is shown, so that Load's picture follows the build.
    ''' </summary>
    Private Sub btn_OS_Info_Click(sender As Object, e As EventArgs) Handles btn_OS_Info.Click
        frm_OS_Info.prc_Get_OS_Info()
        frm_OS_Info.ShowDialog(Me)
    End Sub

End Class
