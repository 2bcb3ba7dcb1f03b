' Saves and restores, through My.Settings, frm_Main's position and size, the auto-show choice of
' frm_Search and the row height of dgv_WSH. prc_Settings_Save copies the current values and
' persists them. prc_Settings_Restore reads them back, and it falls back to centring or to the
' minimum size when the stored values look unset or too small.
Option Explicit On
Public Class cls_MySettings
  Inherits frm_Main

  Public Sub prc_Settings_Save()

    ' 設定の保存

    ' スタートアップ完了前は Exit（上書き防止）
    If frm_Main.IgnoreEvent Then Exit Sub

    With My.Settings

      ' A minimized window's Location and Size do not describe its restored bounds, so fixed
      ' values are stored instead. The point (100,100) passes the X > 0 test on restore.
      If frm_Main.WindowState = FormWindowState.Minimized Then
        .frm_Main_Location = New Point(100, 100)
        .frm_Main_Size = frm_Main.MinimumSize
      Else
        .frm_Main_Location = frm_Main.Location
        .frm_Main_Size = frm_Main.Size
      End If

      ' While frm_Search is hidden, the previously saved auto-show flag is kept unchanged.
      If frm_Search.Visible Then
        If frm_Search.chk_AutoShow.Checked Then
          .frm_Search_AutoShow = True
        Else .frm_Search_AutoShow = False
        End If
      End If

      ' Only the first row's height is stored, or 40 when the grid has no rows, and restore
      ' applies it to every row.
      If frm_Main.dgv_WSH.Rows.Count = 0 Then
        .dgv_row_height = 40
      Else
        .dgv_row_height = frm_Main.dgv_WSH.Rows(0).Height
      End If

    End With

    ' 現在の設定を保存する
#Disable Warning BC42016 ' 暗黙的な型変換です。
    My.Settings.Save()
#Enable Warning BC42016 ' 暗黙的な型変換です。
  End Sub


  Public Sub prc_Settings_Restore()

    With My.Settings

      '──────────────────────────────
      ' frm_Main Location
      '──────────────────────────────
      If .frm_Main_Location.X <= 0 Then
        ' Any X of 0 or less, such as an unset point or a window on a monitor left of the primary
        ' one, recentres the form. StartPosition takes effect only when the form is first shown.
        frm_Main.StartPosition = FormStartPosition.CenterScreen
      Else
        frm_Main.Location = New System.Drawing.Point(.frm_Main_Location)
      End If

      '──────────────────────────────
      ' Form Size
      '──────────────────────────────
      If .frm_Main_Size.Height < 100 Then
        ' A saved height under 100, for example a zero size, is treated as unset.
        frm_Main.Size = frm_Main.MinimumSize
      Else
        frm_Main.Size = New System.Drawing.Size(.frm_Main_Size)
      End If

    End With

    '──────────────────────────────
    ' dgv_Height
    '──────────────────────────────
    If frm_Main.dgv_WSH.Rows.Count > 0 Then
      With frm_Main
        ' Only rows that exist at this moment get the saved height, and rows added later are not
        ' changed here.
        For Row As Integer = 0 To .dgv_WSH.Rows.Count - 1
          .dgv_WSH.Rows(Row).Height = My.Settings.dgv_row_height
        Next
      End With
    End If

  End Sub

End Class
