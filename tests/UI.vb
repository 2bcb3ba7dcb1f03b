Imports System.Globalization
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs test code on one long-lived Windows Forms thread, as the program's own single UI thread,
''' and gives each test fresh default form instances in the culture it asks for.
''' </summary>
Friend Module UI

    Private Host As Control

    ''' <summary>The program's default form instances: they belong to the thread that asks, so use them inside Run.</summary>
    Friend ReadOnly Property Forms As WULF_Express_3.My.MyProject.MyForms
        Get
            Return WULF_Express_3.My.MyProject.Forms
        End Get
    End Property

    Public Sub Run(action As Action)
        If Host Is Nothing Then
            Dim Ready As New ManualResetEvent(False)
            Dim T As New Thread(Sub()
                                    Host = New Control()
                                    Host.Handle.ToString()
                                    Ready.Set()
                                    Application.Run()
                                End Sub)
            T.IsBackground = True
            T.SetApartmentState(ApartmentState.STA)
            T.Start()
            Ready.WaitOne()
        End If
        Dim Failure As Exception = Nothing
        Host.Invoke(Sub()
                        Try
                            action()
                        Catch ex As Exception
                            Failure = ex
                        End Try
                    End Sub)
        If Failure IsNot Nothing Then Throw New Exception(Failure.Message, Failure)
    End Sub

    ''' <summary>Disposes every default form and opens the main window in the culture given.</summary>
    Public Sub OpenMain(culture As String)
        ' The culture flows from the calling thread into each Run.
        Thread.CurrentThread.CurrentCulture = New CultureInfo(culture)
        Run(Sub()
                For Each F As Form In Application.OpenForms.Cast(Of Form).ToList()
                    F.Dispose()
                Next
                Forms.frm_Main = Nothing : Forms.frm_Search = Nothing : Forms.frm_Export = Nothing
                Forms.frm_OS_Info = Nothing : Forms.frm_SendMail = Nothing
                Forms.frm_CoffeeWare = Nothing : Forms.frm_BankInfo = Nothing
                WULF_Express_3.My.MySettings.Default.frm_Search_AutoShow = False
                Forms.frm_Main.Show()
            End Sub)
    End Sub

    ''' <summary>Opens the main window and clicks Get History with the agent's history given.</summary>
    Public Sub GetHistory(lines As String, culture As String)
        Dim FileName As String = Path.GetTempFileName()
        File.WriteAllText(FileName, lines)
        Environment.SetEnvironmentVariable("WULF_UPDATE_HISTORY", FileName)
        OpenMain(culture)
        Run(Sub() Forms.frm_Main.btn_Get_History.PerformClick())
    End Sub

    ''' <summary>One line of the agent's history file.</summary>
    Public Function Entry(installed As DateTime, title As String, Optional url As String = "https://support.microsoft.com/help/1") As String
        Return Format(installed, "yyyy-MM-dd HH:mm:ss") & vbTab & title & vbTab & "Fixes." & vbTab & "1" & vbTab & "2" & vbTab & url & vbLf
    End Function

    ''' <summary>
    ''' Runs the action, answering each message box that it shows and taking OK in any other modal
    ''' dialog (a folder browser, or the program's own); returns the message boxes' texts.
    ''' </summary>
    Public Function Answering(answer As DialogResult, action As Action) As List(Of String)
        Dim Texts As New List(Of String)
        Run(Sub()
                Dim Watch As New System.Windows.Forms.Timer With {.Interval = 50}
                AddHandler Watch.Tick,
                    Sub()
                        For Each F As Form In Application.OpenForms.Cast(Of Form).ToList()
                            If Not F.Visible OrElse Not F.Modal Then Continue For
                            If F.GetType.Name = "MessageBoxForm" Then
                                Texts.Add(F.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(F))
                                F.DialogResult = answer
                            Else
                                F.DialogResult = DialogResult.OK
                            End If
                        Next
                    End Sub
                Watch.Start()
                Try
                    action()
                Finally
                    Watch.Dispose()
                End Try
            End Sub)
        Return Texts
    End Function

    Public Function VisibleRows() As Integer
        Return Forms.frm_Main.dgv_WSH.Rows.Cast(Of DataGridViewRow).Count(Function(R) R.Visible)
    End Function

End Module
