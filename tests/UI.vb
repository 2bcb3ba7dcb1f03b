Imports System.Globalization
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs test code on one long-lived Windows Forms thread, as the program's own single UI thread,
''' and gives each test fresh default form instances in the culture it asks for.
''' </summary>
Friend Module UI

    Private Host As Control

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
                                    Host.CreateControl()
                                    Dim unused = Host.Handle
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
        Run(Sub()
                For Each F As Form In Application.OpenForms.Cast(Of Form).ToList()
                    F.Dispose()
                Next
                Forms.frm_Main = Nothing : Forms.frm_Search = Nothing : Forms.frm_Export = Nothing
                Forms.frm_OS_Info = Nothing : Forms.frm_SendMail = Nothing
                Forms.frm_CoffeeWare = Nothing : Forms.frm_BankInfo = Nothing
                Thread.CurrentThread.CurrentCulture = New CultureInfo(culture)
                Forms.frm_Main.Show()
            End Sub)
    End Sub

End Module
