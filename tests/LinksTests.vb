''' <summary>
''' Checks the frm_Main buttons and context menu items that start explorer.exe by putting a
''' recording program first on PATH. Because the started processes run apart from the test, their
''' arguments are appended to a file and read back once enough lines have arrived. The last test
''' checks that the context menu acts on the right-clicked row.
''' </summary>
Public Class LinksTests

    Private Shared ReadOnly Temp As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    ''' <summary>
    ''' Resolves to the stubs folder four levels above the test assembly's folder;
    ''' UseExplorerIn(Stubs) puts the explorer.exe there first on PATH.
    ''' </summary>
    Private Shared ReadOnly Stubs As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../stubs"))

    Private Shared Sub GetTwoUpdates()
        GetHistory(Entry(New DateTime(2026, 3, 10, 12, 0, 0), "Update (KB5000001)", "https://support.microsoft.com/help/5000001") &
                   Entry(New DateTime(2026, 2, 10, 12, 0, 0), "Driver"), "en-US")
    End Sub

    ''' <summary>Puts the folder first on PATH, so that its explorer.exe is the one the program starts.</summary>
    Private Shared Sub UseExplorerIn(folder As String)
        ' Both test folders are first stripped out of PATH, so a test that runs after the other
        ' one still finds its own explorer.exe first; the entries are joined with ':' as on Unix.
        Environment.SetEnvironmentVariable("PATH", folder & ":" & Environment.GetEnvironmentVariable("PATH").Replace(Stubs & ":", "").Replace(Temp & ":", ""))
    End Sub

    ''' <summary>Waits for the lines that the started processes append to a file.</summary>
    Private Shared Function Recorded(file As String, count As Integer) As String()
        ' Polls up to 100 times, 100 ms apart, so for about ten seconds at most. After that the
        ' file is read anyway, which throws if it was never written.
        For Tries As Integer = 1 To 100
            If IO.File.Exists(file) AndAlso IO.File.ReadAllLines(file).Length >= count Then Exit For
            Threading.Thread.Sleep(100)
        Next
        ' The lines are sorted because the processes may finish in any order, which is why the
        ' expected arrays are listed in sorted order.
        Return IO.File.ReadAllLines(file).OrderBy(Function(L) L).ToArray()
    End Function

    <Fact>
    Public Sub Each_link_reaches_the_browser_through_explorer_and_xdg_open()
        Directory.CreateDirectory(Temp)
        Dim Visited As String = Path.Combine(Temp, "visited.txt")
        ' The script appends its first argument to visited.txt, and BROWSER names it as the
        ' browser to use.
        File.WriteAllText(Path.Combine(Temp, "browser.sh"), "echo ""$1"" >> " & Visited & vbLf)
        Environment.SetEnvironmentVariable("BROWSER", "sh " & Path.Combine(Temp, "browser.sh"))
        UseExplorerIn(Stubs)
        GetTwoUpdates()
        Run(Sub()
                With Forms.frm_Main
                    .btn_MS_UpdateCatalog.PerformClick()
                    ' The current cell is in row 0, whose support page (column 6) and KB ID
                    ' (column 1) feed the two menu items.
                    .dgv_WSH.CurrentCell = .dgv_WSH(2, 0)
                    .ContextMenuItem_View_SupportInfo.PerformClick()
                    .ContextMenuItem_MsUpdateCatalog.PerformClick()
                End With
            End Sub)
        Assert.Equal({"https://support.microsoft.com/help/5000001",
                      "https://www.catalog.update.microsoft.com/Home.aspx",
                      "https://www.catalog.update.microsoft.com/Search.aspx?q=KB5000001"}, Recorded(Visited, 3))
    End Sub

    <Fact>
    Public Sub Uninstall_opens_the_installed_updates_in_the_Control_Panel()
        Directory.CreateDirectory(Temp)
        Dim Requests As String = Path.Combine(Temp, "requests.txt")
        File.WriteAllText(Path.Combine(Temp, "explorer.exe"), "#!/bin/sh" & vbLf & "echo ""$1"" >> " & Requests & vbLf)
        ' The script has to be executable to be started by name from PATH.
        Process.Start("chmod", "+x " & Path.Combine(Temp, "explorer.exe")).WaitForExit()
        UseExplorerIn(Temp)
        OpenMain("en-US")
        Run(Sub() Forms.frm_Main.btn_Uninstall_Update.PerformClick())
        Assert.Equal({"shell:AppUpdatesFolder"}, Recorded(Requests, 1))
    End Sub

    <Fact>
    Public Sub Context_menu_acts_on_the_right_clicked_row()
        GetTwoUpdates()
        Run(Sub()
                With Forms.frm_Main
                    Dim OnCellMouseDown = GetType(DataGridView).GetMethod("OnCellMouseDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                    ' Invoking the protected OnCellMouseDown raises CellMouseDown as a right click
                    ' on column 1, row 1 would, with no real mouse.
                    OnCellMouseDown.Invoke(.dgv_WSH, {New DataGridViewCellMouseEventArgs(1, 1, 5, 5, New MouseEventArgs(MouseButtons.Right, 1, 0, 0, 0))})
                    Assert.Equal(1, .dgv_WSH.CurrentCell.RowIndex)
                    Clipboard.SetText("before")
                    .ContextMenuItem_Copy.PerformClick()
                    ' Row 1's KB ID is empty because the driver title has no KB number, so Copy
                    ' clears the clipboard instead of setting text.
                    Assert.False(Clipboard.ContainsText())
                    .dgv_WSH.CurrentCell = .dgv_WSH(2, 1)
                    .ContextMenuItem_Copy.PerformClick()
                    Assert.Equal("Driver", Clipboard.GetText())
                    .ContextMenuItem_KB_Hidden.PerformClick()
                    Assert.False(.dgv_WSH.Rows(1).Visible)
                    Assert.True(.dgv_WSH.Rows(0).Visible)
                    .ContextMenuItem_KB_Show.PerformClick()
                    Assert.True(.dgv_WSH.Rows(1).Visible)
                End With
            End Sub)
    End Sub

End Class
