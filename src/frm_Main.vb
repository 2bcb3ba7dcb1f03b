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

End Class
