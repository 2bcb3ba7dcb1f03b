''' <summary>
''' Filters the rows of frm_Main.dgv_WSH without deleting them, by setting each row's Visible flag.
''' A search keeps either the rows whose first column falls in a chosen range of months or the rows
''' whose second column matches one of the KB numbers typed into dgv_KBID. Load prepares dgv_KBID,
''' reads grid data through cls_FileIO and fills the two month lists. Closing makes every row
''' visible again, re-enables frm_Main.btn_Search and writes the grid data back. Both searches
''' report their hit count on this form and on frm_Main, and any change of month clears the filter
''' and the counts.
''' </summary>
Public Class frm_Search

    Dim myRow As Integer
    Dim myLength As Integer
    ''' <summary>
    ''' Placeholder text put into rows added by btn_InsertRow. The mouse-down and cell-enter
    ''' handlers compare cell values against both language versions and blank the cell, so a prompt
    ''' in either language is recognised and emptied before typing.
    ''' </summary>
    Dim promptString_JA As String = "数字を入力"
    Dim promptString_EN As String = "type digit"

    Private Sub frm_Search_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        '========================================================================
        ' Prepare dgv_KBID
        '========================================================================
        Call cls_DGV.prc_Prepare_dgv_KBID()

        '========================================================================
        ' Read DataGridView Setting
        '========================================================================
        Call cls_FileIO.prc_Decide_FileName()
        ' The same pair of calls, with prc_Write_File in place of prc_Read_File, is repeated in
        ' FormClosing, so any change to this order must be made in both places.
        Call cls_FileIO.prc_Read_File()

        '========================================================================
        ' Prepare Combo Box (dtp)
        '========================================================================
        Dim myTime As DateTime = DateTime.Now
        ' Fills both lists with 37 entries, the current month at index 0 and each later index one
        ' month further back. Entries use "yyyy年MM月" for Japanese and "yyyy/MM" otherwise, and
        ' btn_Search_InstalledOn_Click turns either form back into "yyyy/MM" text.
        For MonthsBack = 0 To 36 Step 1
            If cls_Language.Disp_Language = "JA" Then
                cmb_YYMM_From.Items.Add(Format(myTime.AddMonths(-MonthsBack), "yyyy年MM月"))
                cmb_YYMM_To.Items.Add(Format(myTime.AddMonths(-MonthsBack), "yyyy年MM月"))
            Else
                cmb_YYMM_From.Items.Add(Format(myTime.AddMonths(-MonthsBack), "yyyy/MM"))
                cmb_YYMM_To.Items.Add(Format(myTime.AddMonths(-MonthsBack), "yyyy/MM"))
            End If
        Next

        ' Setting SelectedIndex fires cmb_YYMM_SelectedIndexChanged, which shows all rows and
        ' empties both bottom labels, so the totals below must be written after these two lines or
        ' they would be wiped.
        cmb_YYMM_From.SelectedIndex = 0
        cmb_YYMM_To.SelectedIndex = 0

        '========================================================================
        ' Prepare Message
        '========================================================================
        lbl_Msg_Middle.Text = ""
        If cls_Language.Disp_Language = "JA" Then
            ' The local total uses "#0", with no thousands separator, while frm_Main's label uses
            ' "#,0", so a count of 1234 shows as 1234 here and as 1,234 on frm_Main.
            lbl_Msg_Bottom.Text = "トータル : " & Format(frm_Main.dgv_WSH.Rows.Count, "#0") & " 件"
            frm_Main.lbl_Msg_Bottom.Text = Format(frm_Main.dgv_WSH.Rows.Count, "#,0") & cls_Language.Msg_Found_JA
        Else
            lbl_Msg_Bottom.Text = "Total: " & Format(frm_Main.dgv_WSH.Rows.Count, "#0") & " rec."
            frm_Main.lbl_Msg_Bottom.Text = Format(frm_Main.dgv_WSH.Rows.Count, "#,0") & cls_Language.Msg_Found_EN
        End If
        frm_Main.lbl_Msg_Bottom.ForeColor = Color.Blue

        '========================================================================
        ' Prepare chk_AutoShow
        '========================================================================
        If My.Settings.frm_Search_AutoShow = True Then
            ' The checkbox starts from the stored setting and FormClosing writes it back, so the
            ' user's choice carries over from one opening of the form to the next.
            chk_AutoShow.Checked = True
        Else
            chk_AutoShow.Checked = False
        End If

        If cls_Language.Disp_Language = "JA" Then
            chk_AutoShow.Text = "この画面を自動表示する"
        Else
            chk_AutoShow.Text = "Show this automatically"
        End If

    End Sub

    Private Sub frm_Search_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing

        '========================================================================
        ' Release Filter
        '========================================================================
        For cnt = 0 To frm_Main.dgv_WSH.Rows.Count - 1 Step 1
            ' Every row of frm_Main.dgv_WSH is made visible again so closing this form leaves no
            ' filter in place, and the found message is then rebuilt from the full row count.
            frm_Main.dgv_WSH.Rows(cnt).Visible = True
        Next

        If cls_Language.Disp_Language = "JA" Then
            frm_Main.lbl_Msg_Bottom.Text = Format(frm_Main.dgv_WSH.Rows.Count, "#,0") & cls_Language.Msg_Found_JA
        Else
            frm_Main.lbl_Msg_Bottom.Text = Format(frm_Main.dgv_WSH.Rows.Count, "#,0") & cls_Language.Msg_Found_EN
        End If
        '========================================================================
        ' Enable btn_Search - frm_Main
        '========================================================================
        frm_Main.btn_Search.Enabled = True

        '========================================================================
        ' Save DataGridView Setting
        '========================================================================
        Call cls_FileIO.prc_Decide_FileName()
        Call cls_FileIO.prc_Write_File()

        '========================================================================
        ' Save Setting of chk_AutoShow
        '========================================================================
        If chk_AutoShow.Checked = True Then
            ' The checkbox state is copied into My.Settings on every close, whether or not it was
            ' changed.
            My.Settings.frm_Search_AutoShow = True
        Else
            My.Settings.frm_Search_AutoShow = False
        End If

    End Sub

    ''' <summary>
    ''' Any change to either month list drops the current filter and clears both count labels, so a
    ''' count from an earlier search is not shown next to a range that has not been searched yet.
    ''' This also runs during Load, when SelectedIndex is set.
    ''' </summary>
    Private Sub cmb_YYMM_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb_YYMM_From.SelectedIndexChanged, cmb_YYMM_To.SelectedIndexChanged

        '========================================================================
        ' Release Filter
        '========================================================================
        For Cnt = 0 To frm_Main.dgv_WSH.Rows.Count - 1 Step 1
            frm_Main.dgv_WSH.Rows(Cnt).Visible = True
        Next

        '========================================================================
        ' Prepare Message
        '========================================================================
        frm_Main.lbl_Msg_Bottom.Text = ""
        lbl_Msg_Bottom.Text = ""

    End Sub

    Private Sub btn_Search_InstalledOn_Click(sender As Object, e As EventArgs) Handles btn_Search_InstalledOn.Click

        Dim FromDate As String
        Dim ToDate As String
        Dim Cnt As Integer

        ' A Japanese entry "yyyy年MM月" becomes "yyyy/MM" after the two Replace calls, while an
        ' English "yyyy/MM" passes through unchanged. Appending "/01" gives the first day of that
        ' month.
        FromDate = cmb_YYMM_From.Text.Replace("年", "/").Replace("月", "") & "/01"
        ' "/31" is appended for every month. The comparison below is on text, so "yyyy/MM/31"
        ' sorts at or after every day string of that month, and the whole To month is included
        ' even for shorter months.
        ToDate = cmb_YYMM_To.Text.Replace("年", "/").Replace("月", "") & "/31"

        '========================================================================
        ' Search
        '========================================================================
        Cnt = 0
        With frm_Main.dgv_WSH
            For k = 0 To .Rows.Count - 1 Step 1
                ' Compares the first 10 characters of column 0 as text against the bounds, which
                ' follows date order only when the cell starts with a zero-padded "yyyy/MM/dd"
                ' date. The cell text must be at least 10 characters long for Substring to
                ' succeed. If From is a later month than To, no row passes both tests and the
                ' count is 0.
                If .Item(0, k).Value.ToString.Substring(0, 10) >= FromDate AndAlso
                    .Item(0, k).Value.ToString.Substring(0, 10) <= ToDate Then
                    .Rows(k).Visible = True
                    ' Cnt counts only the rows made visible, and that figure is what both labels
                    ' report below.
                    Cnt += 1
                Else
                    .Rows(k).Visible = False
                End If
            Next
        End With

        If cls_Language.Disp_Language = "JA" Then
            frm_Main.lbl_Msg_Bottom.Text = Format(Cnt, "#,0") & " 件 表示しています"
            lbl_Msg_Bottom.Text = Format(Cnt, "#,0") & " 件 見つかりました"
        Else
            frm_Main.lbl_Msg_Bottom.Text = Format(Cnt, "#,0") & " rec. displaying"
            lbl_Msg_Bottom.Text = Format(Cnt, "#,0") & " rec. found"
        End If

    End Sub

    ''' <summary>
    ''' Adds a new row at the top holding the prompt text in the active language and makes it the
    ''' only selected row, ready for the user to click it and type an ID.
    ''' </summary>
    Private Sub btn_InsertRow_Click(sender As Object, e As EventArgs) Handles btn_InsertRow.Click

        '========================================================================
        ' Insert Row (KB ID) 
        '========================================================================
        With dgv_KBID
            If cls_Language.Disp_Language = "JA" Then
                .Rows.Insert(0, {promptString_JA})
            Else
                .Rows.Insert(0, {promptString_EN})
            End If
            .ClearSelection()
            .Rows.Item(0).Selected = True

        End With

    End Sub

    ''' <summary>
    ''' The grid reuses one text-box editing control across cells, so the handler is removed first
    ''' and then added back only when the cell being edited is in the KBID column. Without the
    ''' removal, each edit would attach another copy of the handler, and cells in other columns
    ''' would stay digit-only.
    ''' </summary>
    Private Sub dgv_KBID_EditingControlShowing(ByVal sender As Object, ByVal e As DataGridViewEditingControlShowingEventArgs) Handles dgv_KBID.EditingControlShowing

        '========================================================================
        ' Prepare Enterble Number-ONLY
        '========================================================================
        If TypeOf e.Control Is DataGridViewTextBoxEditingControl Then
            Dim dgv As DataGridView = sender
            Dim tb As DataGridViewTextBoxEditingControl = e.Control

            RemoveHandler tb.KeyPress, AddressOf tb_KeyPress

            If dgv.CurrentCell.OwningColumn.Name = "KBID" Then
                AddHandler tb.KeyPress, AddressOf tb_KeyPress
            End If
        End If

    End Sub

    ''' <summary>
    ''' Marks every key other than 0 to 9 and Backspace as handled, which stops the text box from
    ''' inserting it; for example, typing "KB12" leaves only "12".
    ''' </summary>
    Private Sub tb_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs)

        '========================================================================
        ' Prepare Enterble Number-ONLY
        '========================================================================
        If (e.KeyChar < "0"c Or e.KeyChar > "9"c) AndAlso
            e.KeyChar <> ControlChars.Back Then
            e.Handled = True
        End If

    End Sub

    Private Sub dgv_KBID_MouseDown(sender As Object, e As MouseEventArgs) Handles dgv_KBID.MouseDown

        '========================================================================
        ' Prepare Enterble Number-ONLY
        '========================================================================
        For cnt = 0 To dgv_KBID.Rows.Count - 1 Step 1
            ' Each pass tests the current cell. If it holds either prompt text, the cell is
            ' emptied and the form repainted so the blank shows before editing begins.
            If dgv_KBID.CurrentCell.Value = promptString_JA Or
                dgv_KBID.CurrentCell.Value = promptString_EN Then
                dgv_KBID.CurrentCell.Value = ""
                Me.Refresh()
            End If
        Next
        ' F2 is the DataGridView begin-edit key, so a click goes straight into typing, with
        ' tb_KeyPress limiting the input to digits.
        SendKeys.Send("{F2}")

    End Sub

    ''' <summary>
    ''' Row 0 is excluded, so the freshly inserted top row keeps its prompt when btn_InsertRow
    ''' selects it; there the prompt is cleared by dgv_KBID_MouseDown instead. Rows further down are
    ''' blanked on entry, and F2 then starts editing.
    ''' </summary>
    Private Sub dgv_KBID_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles dgv_KBID.CellEnter

        '========================================================================
        ' Prepare Enterble Number-ONLY
        '========================================================================
        If dgv_KBID.CurrentCell.RowIndex <> 0 AndAlso
        (dgv_KBID.CurrentCell.Value = promptString_JA Or
         dgv_KBID.CurrentCell.Value = promptString_EN) Then
            dgv_KBID.CurrentCell.Value = ""
        End If
        SendKeys.Send("{F2}")

    End Sub

    Private Sub btn_DeleteRows_Click(sender As Object, e As EventArgs) Handles btn_DeleteRows.Click

        '========================================================================
        ' Delete All Rows (KB ID)
        '========================================================================
        If cls_Language.Disp_Language = "JA" Then
            ' Button2 (No) is the default, so pressing Enter at the question cancels the deletion.
            Dim DR As DialogResult = MessageBox.Show("すべての行が削除されます。" & Chr(13) & "削除しますか？", Me.Text,
                                                     MessageBoxButtons.YesNo,
                                                     MessageBoxIcon.Question,
                                                     MessageBoxDefaultButton.Button2)
            If DR = vbYes Then
                ' The loop bound is fixed when the loop starts, so with 3 rows RemoveAt(0) runs
                ' three times, each time removing whichever row is now on top, until the grid is
                ' empty.
                For cnt = 0 To dgv_KBID.Rows.Count - 1 Step 1
                    dgv_KBID.Rows.RemoveAt(0)
                Next
            Else
                Exit Sub
            End If
        Else
            Dim DR As DialogResult = MessageBox.Show("All rows will be deleted." & Chr(13) & "Do you continue?", Me.Text,
                                                     MessageBoxButtons.YesNo,
                                                     MessageBoxIcon.Question,
                                                     MessageBoxDefaultButton.Button2)
            If DR = vbYes Then
                For cnt = 0 To dgv_KBID.Rows.Count - 1 Step 1
                    dgv_KBID.Rows.RemoveAt(0)
                Next
            Else
                Exit Sub
            End If
        End If

    End Sub

    Private Sub btn_Sort_KBID_Click(sender As Object, e As EventArgs) Handles btn_Sort_KBID.Click

        ' With no ID rows there is nothing to sort, so the user is asked to enter an ID instead.
        If dgv_KBID.Rows.Count = 0 Then
            If cls_Language.Disp_Language = "JA" Then
                MessageBox.Show("ID が未入力です", Me.Text)
            Else
                MessageBox.Show("Input ID", Me.Text)
            End If
            Exit Sub
        End If

        With dgv_KBID
            ' Sort Ascending
            .Sort(dgv_KBID.Columns(0), System.ComponentModel.ListSortDirection.Ascending)
            .ClearSelection()
        End With

    End Sub

    Private Sub btn_Search_KBID_Click(sender As Object, e As EventArgs) Handles btn_Search_KBID.Click

        ' Without this check, the search would clear every hit flag below and hide all of
        ' frm_Main's rows.
        If dgv_KBID.Rows.Count = 0 Then
            If cls_Language.Disp_Language = "JA" Then
                MessageBox.Show("ID が未入力です", Me.Text)
            Else
                MessageBox.Show("Input ID", Me.Text)
            End If
            Exit Sub

        End If

        Dim cnt_Hits As Integer
        Dim cnt_dgv_KBID As Integer
        Dim cnt_dgv_WSH As Integer
        Dim Cnt_Loop As Integer

        '========================================================================
        ' Search KB ID
        '========================================================================
        '---------------------------------------------------------
        ' Filter Off
        '---------------------------------------------------------
        For cnt_dgv_WSH = 0 To frm_Main.dgv_WSH.Rows.Count - 1 Step 1
            ' Column 7 of dgv_WSH serves as the hit flag. It is reset to False on every row first
            ' so that hits from an earlier search do not carry over.
            frm_Main.dgv_WSH.Item(7, cnt_dgv_WSH).Value = False
        Next

        '---------------------------------------------------------
        ' dgv_KBID and dgv_WSH
        '---------------------------------------------------------
        For cnt_dgv_KBID = 0 To dgv_KBID.Rows.Count - 1 Step 1

            ' Each ID row starts white and turns PaleGreen if it matches at least one row, so
            ' after the search its color shows whether that ID was found.
            dgv_KBID.Rows(cnt_dgv_KBID).DefaultCellStyle.BackColor = Color.White

            ' Every ID is compared with every dgv_WSH row. "KB" is prefixed to the typed digits,
            ' and the result must equal column 1 in full: entry 123456 matches "KB123456" but not
            ' "KB1234567" or "KB12345".
            For cnt_dgv_WSH = 0 To frm_Main.dgv_WSH.Rows.Count - 1 Step 1
                ' dgv_KBID Value = dgv_WSH Value
                If "KB" & dgv_KBID.Item(0, cnt_dgv_KBID).Value =
                    frm_Main.dgv_WSH.Item(1, cnt_dgv_WSH).Value Then
                    ' Display Index
                    frm_Main.dgv_WSH.Item(7, cnt_dgv_WSH).Value = True
                    ' Change the Color of dgv_KBID Low
                    dgv_KBID.Rows(cnt_dgv_KBID).DefaultCellStyle.BackColor = Color.PaleGreen
                Else
                    ' Do Nothing
                End If
            Next
        Next

        '---------------------------------------------------------
        ' Count Search_Hits
        '---------------------------------------------------------
        cnt_Hits = 0
        For Cnt_Loop = 0 To frm_Main.dgv_WSH.Rows.Count - 1 Step 1
            ' Visibility and the count come from the flag, so cnt_Hits counts matching dgv_WSH
            ' rows, not IDs. Two identical entries in dgv_KBID that hit the same row count once,
            ' and one ID that matches two rows counts twice.
            If frm_Main.dgv_WSH.Item(7, Cnt_Loop).Value = True Then
                ' Visiblity
                frm_Main.dgv_WSH.Rows(Cnt_Loop).Visible = True
                cnt_Hits += 1
            Else
                ' UnVisiblity
                frm_Main.dgv_WSH.Rows(Cnt_Loop).Visible = False
            End If
        Next

        '========================================================================
        ' Clear Selection
        '========================================================================
        dgv_KBID.ClearSelection()

        '========================================================================
        ' Hit Message (frm_search)
        '========================================================================
        If cls_Language.Disp_Language = "JA" Then
            ' Both labels report the same cnt_Hits figure, worded as rows displayed on frm_Main
            ' and as records found here.
            frm_Main.lbl_Msg_Bottom.Text = Format(cnt_Hits, "#,0") & " 件 表示しています"
            lbl_Msg_Bottom.Text = Format(cnt_Hits, "#,0") & " 件 見つかりました"
        Else
            frm_Main.lbl_Msg_Bottom.Text = Format(cnt_Hits, "#,0") & " rec. displaying"
            lbl_Msg_Bottom.Text = Format(cnt_Hits, "#,0") & " rec. found"
        End If

    End Sub

    ''' <summary>
    ''' The help text appears when focus enters the group or the mouse hovers over it, on a
    ''' MistyRose background. grp_InstalledOn_Leave empties it and restores WhiteSmoke.
    ''' </summary>
    Private Sub grp_InstalledOn_Enter(sender As Object, e As EventArgs) Handles grp_InstalledOn.Enter,
                                                                                grp_InstalledOn.MouseHover
        lbl_Msg_Middle.BackColor = Color.MistyRose
        If cls_Language.Disp_Language = "JA" Then
            lbl_Msg_Middle.Text = "Installed On（インストール年月）の範囲を指定して検索できます。"
        Else
            lbl_Msg_Middle.Text = "You can search by range of installed date."
        End If
    End Sub

    Private Sub grp_InstalledOn_Leave(sender As Object, e As EventArgs) Handles grp_InstalledOn.Leave
        lbl_Msg_Middle.Text = ""
        lbl_Msg_Middle.BackColor = Color.WhiteSmoke
    End Sub

    ''' <summary>
    ''' Besides the group's own Enter and hover events, the mouse entering dgv_KBID also shows the
    ''' KB help, on LightGoldenrodYellow, with its lines joined by CR LF. grp_KBID_Leave clears it.
    ''' </summary>
    Private Sub grp_KBID_Enter(sender As Object, e As EventArgs) Handles grp_KBID.Enter,
                                                                         grp_KBID.MouseHover,
                                                                         dgv_KBID.MouseEnter
        lbl_Msg_Middle.BackColor = Color.LightGoldenrodYellow
        If cls_Language.Disp_Language = "JA" Then
            lbl_Msg_Middle.Text = "KB ID（6～7桁の数字部分）を指定して検索できます。" & Chr(13) & Chr(10) & "複数の ID を指定できます。" & Chr(13) & Chr(10) & "数字全体が合致したものだけが表示されます（部分一致ではありません）。"
        Else
            lbl_Msg_Middle.Text = "You can search by using KB-ID (digit)." & Chr(13) & Chr(10) & "You can input more than one number." & Chr(13) & Chr(10) & Chr(13) & Chr(10) & "*** full digit-matching, not partial-maching ***"
        End If
    End Sub

    Private Sub grp_KBID_Leave(sender As Object, e As EventArgs) Handles grp_KBID.Leave
        lbl_Msg_Middle.Text = ""
        lbl_Msg_Middle.BackColor = Color.WhiteSmoke
    End Sub

    ''' <summary>
    ''' Each button takes a highlight color while the mouse is over it, and its MouseLeave handler
    ''' sets a fixed resting color. The resting colors differ by button: LightCyan for most,
    ''' LightSalmon for delete and PaleGreen for the KB search, so after the first hover the leave
    ''' handler decides the color shown.
    ''' </summary>
    Private Sub btn_Search_InstalledOn_MouseEnter(sender As Object, e As EventArgs) Handles btn_Search_InstalledOn.MouseEnter
        btn_Search_InstalledOn.BackColor = Color.Yellow
    End Sub

    Private Sub btn_Search_InstalledOn_MouseLeave(sender As Object, e As EventArgs) Handles btn_Search_InstalledOn.MouseLeave
        btn_Search_InstalledOn.BackColor = Color.LightCyan
    End Sub

    Private Sub btn_InsertRow_MouseEnter(sender As Object, e As EventArgs) Handles btn_InsertRow.MouseEnter
        btn_InsertRow.BackColor = Color.Yellow
    End Sub

    Private Sub btn_InsertRow_MouseLeave(sender As Object, e As EventArgs) Handles btn_InsertRow.MouseLeave
        btn_InsertRow.BackColor = Color.LightCyan
    End Sub

    Private Sub btn_DeleteRows_MouseEnter(sender As Object, e As EventArgs) Handles btn_DeleteRows.MouseEnter
        btn_DeleteRows.BackColor = Color.Red
    End Sub

    Private Sub btn_DeleteRows_MouseLeave(sender As Object, e As EventArgs) Handles btn_DeleteRows.MouseLeave
        btn_DeleteRows.BackColor = Color.LightSalmon
    End Sub

    Private Sub btn_Sort_KBID_MouseEnter(sender As Object, e As EventArgs) Handles btn_Sort_KBID.MouseEnter
        btn_Sort_KBID.BackColor = Color.Yellow
    End Sub

    Private Sub btn_Sort_KBID_MouseLeave(sender As Object, e As EventArgs) Handles btn_Sort_KBID.MouseLeave
        btn_Sort_KBID.BackColor = Color.LightCyan
    End Sub

    Private Sub btn_Search_KBID_MouseEnter(sender As Object, e As EventArgs) Handles btn_Search_KBID.MouseEnter
        btn_Search_KBID.BackColor = Color.Yellow
    End Sub

    Private Sub btn_Search_KBID_MouseLeave(sender As Object, e As EventArgs) Handles btn_Search_KBID.MouseLeave
        btn_Search_KBID.BackColor = Color.PaleGreen
    End Sub
End Class
