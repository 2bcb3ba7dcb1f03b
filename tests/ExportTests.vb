''' <summary>
''' Fills the grid with a two-row history and exports it in each of the three formats to the folder
''' held in the ExportFolder setting. It then checks the files written there: the header row, the
''' columns and how markup in a title comes out in each format.
''' </summary>
Public Class ExportTests

    <Fact>
    Public Sub Writes_the_grid_as_CSV_XML_and_HTML_in_the_remembered_folder()
        Dim Folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(Folder)
        ' The first title holds markup characters and a KB number. The second has no KB number, so
        ' its KB ID cell is empty and must come out as an empty XML element and an &nbsp; HTML
        ' cell.
        GetHistory(Entry(New DateTime(2026, 3, 10, 12, 0, 0), "Fix <A&B> (KB5000001)") &
                   Entry(New DateTime(2026, 2, 10, 12, 0, 0), "Driver"), "en-US")
        WULF_Express_3.My.MySettings.Default.ExportFolder = Folder
        Dim Installed As String = Nothing
        ' The date is read back from the grid because btn_Get_History_Click converts it to local
        ' time, so its text depends on the machine's time zone.
        Run(Sub() Installed = Forms.frm_Main.dgv_WSH.Item(0, 0).Value)
        For Each Format As String In {"CSV", "XML", "HTML"}
            Run(Sub()
                    Forms.frm_Export.Show()
                    Forms.frm_Export.rbt_CSV.Checked = (Format = "CSV")
                    Forms.frm_Export.rbt_XML.Checked = (Format = "XML")
                    Forms.frm_Export.rbt_HTML.Checked = (Format = "HTML")
                End Sub)
            ' Each export's single message box is answered with No, and its text must start with
            ' the chosen format's name.
            Dim Texts As List(Of String) = Answering(DialogResult.No, Sub() Forms.frm_Export.btn_Export.PerformClick())
            Assert.StartsWith(Format & " 形式でエクスポートしました。", Texts.Single())
        Next
        Assert.Equal(Folder, WULF_Express_3.My.MySettings.Default.ExportFolder)

        Dim Written As String() = Directory.GetFiles(Folder, "WulfExp_*")
        Assert.Equal(3, Written.Length)
        Dim Csv As String() = File.ReadAllLines(Written.Single(Function(F) F.EndsWith(".csv")))
        Assert.Equal({"Installed On" & vbTab & "KB ID" & vbTab & "Title" & vbTab & "Description" & vbTab,
                      Installed & vbTab & "KB5000001" & vbTab & "Fix <A&B> (KB5000001)" & vbTab & "Fixes." & vbTab}, Csv.Take(2))
        ' Three lines: the header row and one row for each of the two updates.
        Assert.Equal(3, Csv.Length)

        Dim Xml = XDocument.Load(Written.Single(Function(F) F.EndsWith(".xml")))
        Assert.Equal("WULF_Express", Xml.Root.Name.LocalName)
        Assert.Equal({"InstalledOn", "KB_ID", "Title", "Description"}, Xml.Root.Elements("Line").First().Elements().Select(Function(E) E.Name.LocalName))
        Assert.Equal("Fix <A&B> (KB5000001)", Xml.Root.Elements("Line").First().Element("Title").Value)
        Assert.Equal("", Xml.Root.Elements("Line").Last().Element("KB_ID").Value)

        Dim Html As String = File.ReadAllText(Written.Single(Function(F) F.EndsWith(".html")))
        Assert.Contains("<tr><td>Installed&nbsp;On</td><td>KB&nbsp;ID</td><td>Title</td><td>Description</td></tr>", Html)
        Assert.Contains("<td>Fix&nbsp;&lt;A&amp;B&gt;&nbsp;(KB5000001)</td>", Html)
        Assert.Contains("<td>KB5000001</td>", Html)
        Assert.Contains("<td>&nbsp;</td>", Html)
    End Sub

End Class
