' Stand-in for WMI (System.Management), a Windows host service; Mono's System.Management only throws
' NotImplementedException. It holds just the members that frm_OS_Info calls, in their namespace, and
' reads each WMI class's instances from a plain data file, <class name>.txt, in the folder that the
' variable WULF_WMI_DATA names, else in wmi/ beside this assembly. One "Property=Value" a line; a
' blank line starts the next instance; an empty value reads as Nothing, as a null WMI property does.
Imports System.Collections
Imports System.IO

Namespace System.Management

    Public Class ManagementClass
        Implements IDisposable

        Private ReadOnly ClassName As String

        Public Sub New(path As String)
            ClassName = path
        End Sub

        Public Function GetInstances() As ManagementObjectCollection
            Dim Folder As String = Environment.GetEnvironmentVariable("WULF_WMI_DATA")
            If String.IsNullOrEmpty(Folder) Then
                Folder = IO.Path.Combine(IO.Path.GetDirectoryName(GetType(ManagementClass).Assembly.Location), "wmi")
            End If
            Dim Result As New ManagementObjectCollection
            Dim Current As ManagementObject = Nothing
            For Each Line As String In File.ReadAllLines(IO.Path.Combine(Folder, ClassName & ".txt"))
                Dim Pos As Integer = Line.IndexOf("="c)
                If Pos < 0 Then
                    Current = Nothing
                    Continue For
                End If
                If Current Is Nothing Then
                    Current = New ManagementObject
                    Result.Items.Add(Current)
                End If
                Dim Value As String = Line.Substring(Pos + 1)
                Current.Properties(Line.Substring(0, Pos)) = If(Value = "", Nothing, Value)
            Next
            Return Result
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    Public Class ManagementObjectCollection
        Implements IEnumerable, IDisposable

        Friend ReadOnly Items As New List(Of ManagementObject)

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return Items.GetEnumerator()
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    Public Class ManagementObject
        Implements IDisposable

        Friend ReadOnly Properties As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)

        ''' <summary>As in WMI, a property that the class does not have throws.</summary>
        Default Public ReadOnly Property Item(propertyName As String) As Object
            Get
                If Not Properties.ContainsKey(propertyName) Then Throw New ArgumentException("Not found: " & propertyName)
                Return Properties(propertyName)
            End Get
        End Property

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

End Namespace
