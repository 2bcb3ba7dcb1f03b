' Exports the first four columns of the main form's grid dgv_WSH to a tab-separated text file, an
' XML file or an HTML table in a folder the user picks, then offers to open the result. The click
' handler takes the folder from the saved setting, lets the user confirm it, builds a time-stamped
' path in ExportFileName, and calls the writer for each checked format followed by the message
' procedure. The writers share form-level state: ExportFileName holds the target, TextFile carries
' the CSV and HTML streams, and Col_0 to Col_3 pass one row's values from the null-handling step
' to the XML node writer. Each writer opens, fills and closes its own file within one call.
Imports System.IO
Imports System.Text
Imports System.Xml

Public Class frm_Export

    ' ■■■ フォームレベル変数 定義 ■■■
    Private SelectedFormat As String
    ''' <summary>
    ''' Target folder; it starts from the saved setting or the desktop and is replaced by the folder
    ''' chosen in the dialog.
    ''' </summary>
    Private ExportFolder As String
    ''' <summary>
    ''' Full output path built from ExportFolder and the time stamp; every writer and prc_DispMsg
    ''' read it, so it must be set before either runs.
    ''' </summary>
    Private ExportFileName As String
    Private DesktopPath As String

    '####################################################################
    ''### CSVファイル出力時の処理（dgv_WSH から TextFile を経由して）
    '####################################################################
    Public TextFile As StreamWriter
    Public TextLine As String
    ''' <summary>
    ''' Text of the current cell during the CSV export; the HTML export declares its own local of
    ''' the same name.
    ''' </summary>
    Public cellData As String

    ' ■ XMLファイル出力用変数
    Private xmlWtr As XmlTextWriter
    ''' <summary>
    ''' Col_0 to Col_3 carry one row's four values from prc_XML_Null_Handling to sub_CreateNode,
    ''' with DBNull already turned into an empty string; they are overwritten row by row, so the two
    ''' calls must stay paired in that order.
    ''' </summary>
    Private Col_0 As String
    Private Col_1 As String
    Private Col_2 As String
    Private Col_3 As String
    ''' <summary>
    ''' Highest column index exported; all three formats loop from 0 to maxCol, so 3 exports columns
    ''' 0, 1, 2 and 3, and the grid must have at least four columns.
    ''' </summary>
    Private maxCol As Integer = 3
    ' ■■■ フォームレベル変数 終了 ■■■

#Region " 画面内イベント処理 "

#Region "ボタン:btn_Export_Click(実　行)"
    '##############################################################################
    ''### 実行ボタンクリック時、メインウィンドウに表示中のワンストップ申請の内容 ###
    '##############################################################################
    Private Sub btn_Export_Click(sender As Object, e As EventArgs) _
    Handles btn_Export.Click

        ' ■ エクスポート先のフォルダーパス
        If My.Settings.ExportFolder = "" Then
            ' With no saved folder, the desktop becomes the default and is saved at once, so the
            ' folder dialog opens there on this run and on later runs.
            ExportFolder = Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)
            My.Settings.ExportFolder = ExportFolder
            My.Settings.Save()
        Else
            ExportFolder = My.Settings.ExportFolder
        End If

        ' Cancelling the folder dialog leaves the form open and writes nothing; only OK continues
        ' to the export and the final Close.
        If Me.fnc_Select_Folder() = False Then Exit Sub
        '■ タイムスタンプ
        Dim timeStamp As String = "/WulfExp_" & Format(Now, "yyyy-MM-dd_HHmm")

        ' ■ エクスポートするワンストップ申請の内容のファイル名を設定
        If rbt_CSV.Checked = True Then
            ' The time stamp starts with a slash so that it joins ExportFolder as a path
            ' separator; it only changes once a minute, so a second export in the same minute and
            ' format gets the same name and the writer replaces that file.
            SelectedFormat = "CSV"
            ExportFileName = ExportFolder & timeStamp & ".csv"
            Call Me.prc_Export_CSV()
            Call Me.prc_DispMsg()
        End If

        ' Each format block runs only when its button is checked, and it shows its own message
        ' after writing.
        If rbt_XML.Checked = True Then
            SelectedFormat = "XML"
            ExportFileName = ExportFolder & timeStamp & ".xml"
            Call Me.prc_Export_XML()
            Call Me.prc_DispMsg()
        End If

        If rbt_HTML.Checked = True Then
            SelectedFormat = "HTML"
            ExportFileName = ExportFolder & timeStamp & ".html"
            Call Me.prc_Export_HTML()
            Call Me.prc_DispMsg()
        End If
        ' The form closes after the export blocks whether or not any button was checked.
        Me.Close()

    End Sub


#End Region

#Region " エクスポート先のフォルダー選択 "
    '#################################
    ''### エクスポート先の選択
    '#################################
    Private Function fnc_Select_Folder() As Boolean
        ' The dialog starts at the current ExportFolder; on OK both the setting and the field take
        ' the chosen path, which the click handler then uses to build ExportFileName.
        With FolderBrowserDialog1
            .Description = "エクスポート先のフォルダーを選択してください。"
            .ShowNewFolderButton = True
            .SelectedPath = ExportFolder
        End With

        ' ■ フォルダー選択のプロンプトを表示
        If FolderBrowserDialog1.ShowDialog() = DialogResult.OK Then
            My.Settings.ExportFolder = FolderBrowserDialog1.SelectedPath
            ExportFolder = FolderBrowserDialog1.SelectedPath
            Return True
        Else
            Return False
        End If

    End Function

#End Region

#Region "ファイル作成（CSV）"
    '########################################################
    ''### ファイル作成（CSV）
    '########################################################
    '
    ' ［ CSVファイル レイアウト・及び　コンフィグレーション ］
    '        *********************************************
    '  0     *             *   1        *                 *  2
    '        * ( 列見出し ) * (   委託者名　             *
    '        *   委託者名　*             *                 *
    '        *             * (  片カナ　　           ) *
    '        *********************************************
    ' 
    ' *********************************************************************
    Private Sub prc_Export_CSV()

        '#####################################################
        ''### CSV データ書き込み処理
        '#####################################################
        TextFile = New StreamWriter(ExportFileName, False, System.Text.Encoding.UTF8)
        TextLine = ""

        '#####################################################
        ''### １. ヘッダー書き込み処理
        '#####################################################
        For i As Integer = 0 To maxCol
            ' Values are joined with tabs, not commas; a tab follows each header unless its index
            ' equals the grid's last column index, so with exactly four grid columns the line ends
            ' without a trailing tab.
            If i = frm_Main.dgv_WSH.ColumnCount - 1 Then
                TextLine = TextLine & frm_Main.dgv_WSH.Columns.Item(i).HeaderText
            Else
                TextLine = TextLine & frm_Main.dgv_WSH.Columns.Item(i).HeaderText & vbTab
            End If
        Next

        ' ■ 書き込み処理
        TextFile.WriteLine(TextLine)

        '#####################################################
        ''### ２. データ書き込み処理
        '#####################################################
        ' 行数文ループ
        For j As Integer = 0 To frm_Main.dgv_WSH.RowCount - 1

            ' TextLine を ""（空白）で初期化
            TextLine = ""

            ' 表示中のデータがヌル(DBNull)なら、cellData を ""（空白）に初期化
            For k As Integer = 0 To maxCol

                ' ■ if－then を（iif）を使用せずに記述した版
                '    =======================
                If IsDBNull(frm_Main.dgv_WSH.Item(k, j).Value) Then
                    ' DBNull cells export as empty strings, so the row keeps one field per
                    ' exported column.
                    cellData = ""
                Else
                    cellData = CStr(frm_Main.dgv_WSH.Item(k, j).Value)
                End If

                ' ■ TextLine に セル内容を追加
                Select Case k
                    '  ----------------------------------
                    ''  ※ 通常のレコードを書込む場合
                    '  ----------------------------------
                    Case frm_Main.dgv_WSH.ColumnCount - 1

                        ' Same rule as the header row: no tab follows the value whose index is the
                        ' grid's last column.
                        TextLine = TextLine & cellData
                    Case Else

                        TextLine = TextLine & cellData & vbTab

                End Select
            Next

            ' ■ レコードの書込みを実行
            Me.TextFile.WriteLine(TextLine)

        Next

        ' ■ ファイルを閉じる
        Me.TextFile.Close()

        ' ■ TextFile を解放
        Me.TextFile.Dispose()

    End Sub
#End Region

#Region "ファイル作成（XML）"
    '########################################################
    ''### ファイル作成（XML）
    '########################################################
    Private Sub prc_Export_XML()
        Debug.WriteLine("■ Me.ExportFileName = " & Me.ExportFileName)
        ' The writer creates or overwrites ExportFileName in UTF-8; WriteStartDocument(True)
        ' writes an XML declaration marked standalone.
        xmlWtr = New XmlTextWriter(Me.ExportFileName, System.Text.Encoding.UTF8)

        xmlWtr.WriteStartDocument(True)
        ' ■ フォーマット指定
        xmlWtr.Formatting = Formatting.Indented
        ' ■ インデントの設定
        xmlWtr.Indentation = 4

        ' Root element; each grid row becomes a Line element whose four children are named after
        ' the grid columns' Name values, not their header text.
        xmlWtr.WriteStartElement("WULF_Express")

        With frm_Main
            For lngRow As Integer = 0 To .dgv_WSH.Rows.Count - 1 Step 1
                ' Fills Col_0 to Col_3 for this row before sub_CreateNode writes them below.
                Call prc_XML_Null_Handling(lngRow)

                xmlWtr.WriteStartElement("Line")
                Call sub_CreateNode(Col_0, Col_1, Col_2, Col_3, xmlWtr)
                xmlWtr.WriteEndElement()
            Next
        End With
            ' Closes the root element; WriteEndDocument then closes anything still left open.
            xmlWtr.WriteEndElement()
        xmlWtr.WriteEndDocument()

        xmlWtr.Flush()
        xmlWtr.Close()

        ' ■ Writer の解放
        xmlWtr.Dispose()
    End Sub

    ''' <summary>
    ''' Reads columns 0 to 3 of row myRow into Col_0 to Col_3 and turns DBNull into an empty string,
    ''' so each child element still appears, with empty content.
    ''' </summary>
    Private Sub prc_XML_Null_Handling(myRow As Integer)
        With frm_Main
            ' ■ プレフィックスが発行している番号
            If IsDBNull(.dgv_WSH.Item(0, myRow).Value) Then
                Col_0 = ""
            Else
                Col_0 = CStr(.dgv_WSH.Item(0, myRow).Value)
            End If
            '  ■ シリアル番号（枝番を含む）
            If IsDBNull(.dgv_WSH.Item(1, myRow).Value) Then
                Col_1 = ""
            Else
                Col_1 = CStr(.dgv_WSH.Item(1, myRow).Value)
            End If
            '  ■ 委託者名(漢字)
            If IsDBNull(.dgv_WSH.Item(2, myRow).Value) Then
                Col_2 = ""
            Else
                Col_2 = CStr(.dgv_WSH.Item(2, myRow).Value)
            End If
            ' ■ 委託者名(カナ)
            If IsDBNull(.dgv_WSH.Item(3, myRow).Value) Then
                Col_3 = ""
            Else
                Col_3 = CStr(.dgv_WSH.Item(3, myRow).Value)
            End If
        End With
    End Sub

    ''' <summary>
    ''' Writes the four child elements of the current Line through the xmlWtr field; each element
    ''' name comes from the column's Name and its text from the matching argument, which WriteString
    ''' escapes as XML text.
    ''' </summary>
    Private Sub sub_CreateNode( _
        ByVal data_0 As String, _
        ByVal data_1 As String, _
        ByVal data_2 As String, _
        ByVal data_3 As String, _
        ByVal writer As XmlTextWriter)

        With xmlWtr
            ' ■ プレフィックスが発行している番号
            .WriteStartElement(frm_Main.dgv_WSH.Columns.Item(0).Name)
            .WriteString(data_0)
            .WriteEndElement()

            '  ■ シリアル番号（枝番を含む）
            .WriteStartElement(frm_Main.dgv_WSH.Columns.Item(1).Name)
            .WriteString(data_1)
            .WriteEndElement()

            '  ■ 委託者名(漢字)
            .WriteStartElement(frm_Main.dgv_WSH.Columns.Item(2).Name)
            .WriteString(data_2)
            .WriteEndElement()

            ' ■ 委託者名(カナ)
            .WriteStartElement(frm_Main.dgv_WSH.Columns.Item(3).Name)
            .WriteString(data_3)
            .WriteEndElement()

        End With
    End Sub


#End Region

    ' ファイル作成（HTML）
    '###########################################################################
    ''### ファイル作成処理（HTML）
    '###########################################################################
    Private Sub prc_Export_HTML()

        '#####################################################
        ''### HTML ファイル書き込み処理
        '#####################################################

        ' エンコードを UTF-8 に設定して、htmlの最初の行を書く
        TextFile = New StreamWriter(ExportFileName, False, System.Text.Encoding.GetEncoding("UTF-8"))
        TextFile.WriteLine("<html>")

        ' =====================================
        '' HTML のヘッダー書き込み処理
        ' =====================================

        'headの最初の行を書く
        TextFile.WriteLine("<head>")

        ' ■ ヘッダー（html > metaタグ）
        TextFile.WriteLine("<meta http-equiv=""Content-Language"" ")
        TextFile.WriteLine("content=""ja"">")
        TextFile.WriteLine("<meta name=""author"" content=""prilavo (zalvedor)"">")
        TextFile.WriteLine("<meta http-equiv=""Content-Type"" ")
        ' Declares the same UTF-8 charset that the StreamWriter uses, so a browser decodes the
        ' Japanese text the way it was written.
        TextFile.WriteLine("content=""text/html;charset=UTF-8"">")

        TextFile.WriteLine("<title>WULF Express (prilavo)</title>")

        TextFile.WriteLine("</head>")

        ''body の始まり
        TextFile.WriteLine("<body>")

        ' ■ テーブルの枠線、セル間隔設定
        TextFile.WriteLine("<table border=""1"" cellspacing=""0"" ")
        TextFile.WriteLine("style=""table-layout:auto;"">")

        '#########################################
        ''### ２. データ書き込み処理 見出し行
        '#########################################
        TextFile.Write("<tr>")
        Dim cellData As String
        ' The header row uses the header text of columns 0 to maxCol; unlike the CSV export, every
        ' column gets its own cell however many columns the grid has.
        For k As Integer = 0 To maxCol
            cellData = ""
            cellData = frm_Main.dgv_WSH.Columns.Item(k).HeaderText

            ' A blank header becomes a space, which turns into &nbsp; below, so the cell still
            ' draws with its border.
            If cellData = "" Then
                cellData = " "
            End If
            '■ html用に置き換える
            cellData = cellData.Replace("&", "&amp;")
            ' The ampersand is replaced first so that the &lt; and &gt; produced here are not
            ' escaped again, and spaces go last for the same reason; for example, A & <B> becomes
            ' A&nbsp;&amp;&nbsp;&lt;B&gt;.
            cellData = cellData.Replace("<", "&lt;")
            cellData = cellData.Replace(">", "&gt;")
            ' Every space becomes &nbsp;, so runs of spaces keep their width and text does not
            ' wrap at spaces.
            cellData = cellData.Replace(" ", "&nbsp;")
            TextFile.Write("<td>")
            TextFile.Write(cellData)
            TextFile.Write("</td>")
        Next
        TextFile.Write("</tr>")
        ' ■ 改行
        TextFile.Write(ControlChars.NewLine)

        '#####################################################
        ''### ２. データ書き込み処理 データ行
        '#####################################################
        For j As Integer = 0 To frm_Main.dgv_WSH.RowCount - 1

            TextFile.Write("<tr>")

            For k As Integer = 0 To maxCol

                ' 表示中のデータが Nothing なら、cellData を ""（空白）に初期化
                cellData = ""
                ' Only Nothing is tested here; a DBNull value gives an empty string from ToString,
                ' so it also ends up as &nbsp; below.
                If frm_Main.dgv_WSH(k, j).Value IsNot Nothing Then

                    cellData = frm_Main.dgv_WSH(k, j).Value.ToString()

                End If

                ' Blank values get the same &nbsp; treatment as blank headers.
                If cellData = "" Then
                    cellData = " "
                End If
                '■ html用に置き換える
                cellData = cellData.Replace("&", "&amp;")
                cellData = cellData.Replace("<", "&lt;")
                cellData = cellData.Replace(">", "&gt;")
                cellData = cellData.Replace(" ", "&nbsp;")
                TextFile.Write("<td>")
                TextFile.Write(cellData)
                TextFile.Write("</td>")

            Next

            TextFile.Write("</tr>")

            ' 改行
            TextFile.Write(ControlChars.NewLine)

        Next

        ' =====================================
        '' HTML のフッター書き込み処理
        ' =====================================
        TextFile.WriteLine("</table>")
        TextFile.WriteLine("</body>")
        TextFile.WriteLine("</html>")

        'ファイルを閉じる
        TextFile.Close()

        ' ■ TextFile を解放
        TextFile.Dispose()


    End Sub


    '#########################################################################################
    ''### エクスポート完了を表示後、ファイルを開くかどうかのメッセージの表示
    '#########################################################################################
    Private Sub prc_DispMsg()

        ' Answering Yes hands the exported path to Process1, where only FileName is changed for
        ' each export; No just returns to the click handler, which then closes the form.
        If MessageBox.Show(SelectedFormat & " 形式でエクスポートしました。" & vbCr & vbCr & Me.ExportFileName & vbCr & vbCr & "このファイルを開きますか？", Me.Text, _
                         MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then

            ' ■ エクスプローラー経由でアプリケーションを起動
            Me.Process1.StartInfo.FileName = Me.ExportFileName
            Process1.Start()

        End If

    End Sub


    ' btn_Export マウスカーソルの出入りでボタンの背景色を変える
    '   ===========================================================
    Private Sub btn_Export_MouseEnter(sender As Object, e As EventArgs) _
     Handles btn_Export.MouseEnter
        ' Hover highlight: the button is yellow while the pointer is over it and goes back to
        ' Gainsboro when the pointer leaves.
        btn_Export.BackColor = System.Drawing.Color.Yellow
    End Sub

    Private Sub btn_Export_MouseLeave(sender As Object, e As EventArgs) _
     Handles btn_Export.MouseLeave
        btn_Export.BackColor = System.Drawing.Color.Gainsboro
    End Sub

    ''' <summary>
    ''' Each format button turns yellow when checked and WhiteSmoke when cleared, so the chosen
    ''' format stands out.
    ''' </summary>
    Private Sub rbt_CSV_CheckedChanged(sender As Object, e As EventArgs) Handles rbt_CSV.CheckedChanged
        If rbt_CSV.Checked = True Then
            rbt_CSV.BackColor = System.Drawing.Color.Yellow
        Else
            rbt_CSV.BackColor = System.Drawing.Color.WhiteSmoke
        End If
    End Sub


    ''' <summary>
    ''' Same highlighting rule as the CSV button.
    ''' </summary>
    Private Sub rbt_XML_CheckedChanged(sender As Object, e As EventArgs) Handles rbt_XML.CheckedChanged
        If rbt_XML.Checked = True Then
            rbt_XML.BackColor = System.Drawing.Color.Yellow
        Else
            rbt_XML.BackColor = System.Drawing.Color.WhiteSmoke
        End If

    End Sub

    ''' <summary>
    ''' Same highlighting rule as the CSV button.
    ''' </summary>
    Private Sub rbt_HTML_CheckedChanged(sender As Object, e As EventArgs) Handles rbt_HTML.CheckedChanged
        If rbt_HTML.Checked = True Then
            rbt_HTML.BackColor = System.Drawing.Color.Yellow
        Else
            rbt_HTML.BackColor = System.Drawing.Color.WhiteSmoke
        End If

    End Sub
#End Region

End Class
