' Stand-in for the Windows Update Agent, the COM server "Microsoft.Update.Session" that only Windows has.
' CreateObject("Microsoft.Update.Session") finds this class by its ProgId under Mono. It holds just the
' members that the program calls and reads the update history from a plain text file, one entry a line,
' the fields separated by tabs:
'   Date (UTC, yyyy-MM-dd HH:mm:ss)  Title  Description  Operation  ResultCode  SupportUrl
' The file is the one that the variable WULF_UPDATE_HISTORY names, else UpdateHistory.txt beside this
' assembly. A missing file makes the agent fail, as an agent that cannot be had does.
Imports System.Globalization
Imports System.IO
Imports System.Runtime.InteropServices

Namespace WindowsUpdateAgent

    <ProgId("Microsoft.Update.Session")>
    Public Class UpdateSession
        Public Function CreateUpdateSearcher() As UpdateSearcher
            Return New UpdateSearcher()
        End Function
    End Class

    Public Class UpdateSearcher
        Private ReadOnly Entries As List(Of UpdateHistoryEntry) = ReadHistory()

        Public Function GetTotalHistoryCount() As Integer
            Return Entries.Count
        End Function

        Public Function QueryHistory(startIndex As Integer, count As Integer) As List(Of UpdateHistoryEntry)
            Return Entries.GetRange(startIndex, Math.Min(count, Entries.Count - startIndex))
        End Function

        Private Shared Function ReadHistory() As List(Of UpdateHistoryEntry)
            Dim FileName As String = Environment.GetEnvironmentVariable("WULF_UPDATE_HISTORY")
            If String.IsNullOrEmpty(FileName) Then
                FileName = Path.Combine(Path.GetDirectoryName(GetType(UpdateSearcher).Assembly.Location), "UpdateHistory.txt")
            End If
            Dim Result As New List(Of UpdateHistoryEntry)
            For Each Line As String In File.ReadAllLines(FileName)
                If Line.Trim = "" Then Continue For
                Dim Fields() As String = Line.Split(ControlChars.Tab)
                Result.Add(New UpdateHistoryEntry With {
                    .Date = DateTime.SpecifyKind(DateTime.ParseExact(Fields(0), "yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture), DateTimeKind.Utc),
                    .Title = Fields(1), .Description = Fields(2),
                    .Operation = CInt(Fields(3)), .ResultCode = CInt(Fields(4)), .SupportUrl = Fields(5)})
            Next
            Return Result
        End Function
    End Class

    Public Class UpdateHistoryEntry
        Public Property [Date] As DateTime
        Public Property Title As String
        Public Property Description As String
        ''' <summary>1 installation, 2 uninstallation.</summary>
        Public Property Operation As Integer
        ''' <summary>2 succeeded, 3 succeeded with errors, 4 failed, 5 aborted.</summary>
        Public Property ResultCode As Integer
        Public Property SupportUrl As String
    End Class

End Namespace
