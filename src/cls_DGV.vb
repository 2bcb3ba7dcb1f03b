''' <summary>
''' Lays out and fills in the grids on the shared default instances My.Forms.frm_Main and
''' My.Forms.frm_Search, not on the instance it inherits from frm_Main. The prepare methods style a
''' grid's existing or newly added columns. prc_Clear_WSH empties dgv_WSH, and prc_RowNumber_WSH
''' labels the rows that remain. Row numbering reads the current rows, so it belongs after the grid
''' is filled.
''' </summary>
Public Class cls_DGV
    Inherits frm_Main

#Region "dgv_WSH"

    Public Sub prc_Prepare_dgv_WSH()
        With My.Forms.frm_Main.dgv_WSH
            .ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
            .ColumnHeadersHeight = 34

            .RowTemplate.Height = My.Settings.dgv_row_height
            .RowHeadersVisible = True
            .MultiSelect = False

            .AllowUserToAddRows = False
            .AllowUserToResizeColumns = True
            .AllowUserToResizeRows = True

            .BackgroundColor = Color.WhiteSmoke
            .AlternatingRowsDefaultCellStyle.BackColor = Color.WhiteSmoke

            .SelectionMode = DataGridViewSelectionMode.CellSelect

            .EnableHeadersVisualStyles = False
            .ColumnHeadersDefaultCellStyle.BackColor = Color.Gainsboro
            .RowHeadersDefaultCellStyle.BackColor = Color.Gainsboro

            ' Indexes 0 to 7 are used below, so dgv_WSH must already hold at least eight columns
            ' or this method throws.
            For intLoop = 0 To .Columns.Count - 1
                .Columns(intLoop).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            Next intLoop

            .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

            ' With columns 3 to 7 hidden, the weights 20, 15 and 65 add up to 100, so the visible
            ' columns get 20%, 15% and 65% of the width.
            .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
            .Columns(0).FillWeight = 20
            .Columns(1).FillWeight = 15
            .Columns(2).FillWeight = 65
            .Columns(3).Visible = False
            .Columns(4).Visible = False
            .Columns(5).Visible = False
            .Columns(6).Visible = False
            .Columns(7).Visible = False
            .Columns(0).Frozen = True
            .Columns(1).Frozen = True
        End With
    End Sub

    ''' <summary>
    ''' RowCount is read once when the loop starts, so three rows mean three passes.
    ''' </summary>
    Public Sub prc_Clear_WSH()
        For intLoop = 0 To My.Forms.frm_Main.dgv_WSH.RowCount - 1
            ' Removing index 0 each time is needed because the remaining rows shift up after every
            ' removal.
            My.Forms.frm_Main.dgv_WSH.Rows.RemoveAt(0)
        Next intLoop
    End Sub
    Public Sub prc_RowNumber_WSH()
        With My.Forms.frm_Main.dgv_WSH
            For intLoop = 0 To .Rows.Count - 1
                ' Labels start at 1, so rows 0, 1 and 2 show "1", "2" and "3".
                .Rows(intLoop).HeaderCell.Value = (intLoop + 1).ToString
            Next intLoop
            ' Resizing comes after the labels are set, so the header width fits the longest
            ' number.
            .AutoResizeRowHeadersWidth(DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders)
            .RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        End With
    End Sub

#End Region

#Region "dgv_KBID"

    Public Sub prc_Prepare_dgv_KBID()
        With My.Forms.frm_Search.dgv_KBID
            ' Each call adds one more column, and Columns(0) below always means the first one.
            Dim objColumn = New DataGridViewTextBoxColumn
            objColumn.DataPropertyName = "Column1"
            objColumn.Name = "KBID"
            objColumn.HeaderText = "KB ID"
            ' Limits what a user can type in a cell to seven characters.
            objColumn.MaxInputLength = 7
            .Columns.Add(objColumn)

            .ReadOnly = False
            .RowHeadersVisible = False
            .ColumnHeadersVisible = False
            .MultiSelect = False
            .AllowUserToAddRows = False
            .BackgroundColor = Color.FloralWhite
            .AlternatingRowsDefaultCellStyle.BackColor = Color.White

            .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
            .Columns(0).FillWeight = 100
            .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        End With
    End Sub

#End Region

End Class
