' Keeps the KB ID list of the search grid in a UTF-8 text file under the user's local AppData
' folder, one ID per line. prc_Decide_FileName must run first, because it builds the path in the
' shared FileName field that both the write and the read routine open.
Option Explicit On
Public Class cls_FileIO
  Inherits frm_Search

  Dim FileName As String

  Public Sub prc_Decide_FileName()

    ' KB ID の一覧を記録するテキストファイル名
    '   C:\Users\xxxxx\AppData\
    '      Local\
    '        WULF_Express\
    '          KBID.txt

    Dim str_UserProfile As String = Environment.GetFolderPath(Environment.SpecialFolder.UserProfile)
    Dim FolderName As String = str_UserProfile & "\AppData\Local\WULF_Express"

    ' フォルダーがなければ、作成
    If Not System.IO.Directory.Exists(FolderName) Then
      System.IO.Directory.CreateDirectory(FolderName)
    End If

    FileName = FolderName & "\KBID.txt"

  End Sub

  Public Sub prc_Write_File()

    ' KB ID の一覧をテキスト・ファイルに出力する

    Dim SW As New System.IO.StreamWriter(FileName, False, System.Text.Encoding.UTF8)

    ' Works on the default instance of frm_Search rather than on this object, and skips column 0
    ' cells whose value compares equal to an empty string.
    With frm_Search   ' dgv_KBID

      For Row As Integer = 0 To .dgv_KBID.RowCount - 1
        If .dgv_KBID(0, Row).Value <> "" Then
          SW.WriteLine(.dgv_KBID(0, Row).Value)
        End If
      Next

    End With

    SW.Close()
    SW.Dispose()

  End Sub

  Public Sub prc_Read_File()

    ' KB ID の一覧をテキスト・ファイルから読み込む

    If Not System.IO.File.Exists(FileName) Then Exit Sub

    Dim SR As New System.IO.StreamReader(FileName)

    ' グリッドにデータを格納
    Dim Row As Integer = 0

    With frm_Search   ' dgv_KBID

      While SR.Peek >= 0
        ' Row indexes the row just added, so the lines land in rows 0, 1, 2 and so on only when
        ' the grid starts empty.
        .dgv_KBID.Rows.Add()
        .dgv_KBID(0, Row).Value = SR.ReadLine
        Row += 1
      End While

      .dgv_KBID.ClearSelection()

    End With

    SR.Close()

  End Sub

End Class
