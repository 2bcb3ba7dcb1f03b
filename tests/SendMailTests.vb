Imports System.Net.Sockets

Public Class SendMailTests

    ''' <summary>
    ''' Runs the action while a minimal SMTP server on the port of the tests' config takes what is
    ''' sent; returns the message boxes' texts and, in mail, the mail with its body decoded.
    ''' </summary>
    Friend Shared Function Sending(action As Action, ByRef mail As String) As List(Of String)
        ' Listening starts before the action runs, so the program's connection is not refused.
        Dim Listener As New TcpListener(Net.IPAddress.Loopback, 8026)
        Listener.Start()
        Dim Received As New Text.StringBuilder
        ' Serves a single connection. It answers every command with 250 except DATA, QUIT and the
        ' lone dot that ends the data, and it keeps only the lines between DATA and that dot.
        Dim Server As New Threading.Thread(
            Sub()
                Try
                    Using Client As TcpClient = Listener.AcceptTcpClient(), Reader As New StreamReader(Client.GetStream()),
                          Writer As New StreamWriter(Client.GetStream()) With {.AutoFlush = True, .NewLine = vbCrLf}
                        Writer.WriteLine("220 tests")
                        Dim InData As Boolean = False
                        Dim Line As String = Reader.ReadLine()
                        While Line IsNot Nothing
                            If InData AndAlso Line = "." Then
                                InData = False
                                Writer.WriteLine("250 OK")
                            ElseIf InData Then
                                Received.Append(Line).Append(vbCrLf)
                            ElseIf Line.StartsWith("DATA") Then
                                InData = True
                                Writer.WriteLine("354 Go on")
                            ElseIf Line.StartsWith("QUIT") Then
                                Writer.WriteLine("221 Bye")
                                Exit While
                            Else
                                Writer.WriteLine("250 OK")
                            End If
                            Line = Reader.ReadLine()
                        End While
                    End Using
                Catch ex As SocketException
                    ' Stopped with nothing sent.
                End Try
            End Sub)
        Server.Start()
        ' Every message box the action shows is answered OK, and its text is collected.
        Dim Texts As List(Of String) = Answering(DialogResult.OK, action)
        ' Stopping the listener makes a still-waiting AcceptTcpClient throw SocketException, so
        ' the thread ends even if nothing connected. Join then ensures Received is complete before
        ' it is read.
        Listener.Stop()
        Server.Join()
        mail = Decoded(Received.ToString())
        Return Texts
    End Function

    ''' <summary>The mail's headers, then its base64 UTF-8 body decoded.</summary>
    Private Shared Function Decoded(raw As String) As String
        ' The first blank line separates the headers from the body; a count of 2 keeps any later
        ' blank lines inside the body.
        Dim Parts As String() = raw.Split({vbCrLf & vbCrLf}, 2, StringSplitOptions.None)
        ' When nothing was received, the split gives one empty part, so an empty string comes back
        ' as it is.
        If Parts.Length < 2 Then Return raw
        ' Convert.FromBase64String skips the CR LF pairs that end each body line, so the lines
        ' decode as one block.
        Return Parts(0) & vbCrLf & vbCrLf & Text.Encoding.UTF8.GetString(Convert.FromBase64String(Parts(1)))
    End Function

    Private Shared Function Submit(name As String, address As String, confirmation As String, message As String, ByRef mail As String) As List(Of String)
        Return Sending(Sub()
                           With Forms.frm_SendMail
                               ' OpenMain leaves a fresh default instance, which is shown before
                               ' its fields are filled.
                               .Show()
                               .txt_UserName.Text = name
                               .txt_Address_1.Text = address
                               .txt_Confirm.Text = confirmation
                               .txt_Memo.Text = message
                               .btn_Submit.PerformClick()
                           End With
                       End Sub, mail)
    End Function

    <Fact>
    Public Sub Submit_sends_the_message_to_the_author()
        OpenMain("ja-JP")
        Dim Mail As String = Nothing
        ' Exactly one message box, the thanks, is expected when the mail is sent.
        Assert.Equal({"送信しました。ありがとうございました。"}, Submit("山田 太郎", "taro@example.com", "taro@example.com", "検索が便利です。", Mail))
        Assert.Contains("To: author@example.test", Mail)
        Assert.Contains("Reply-To: taro@example.com", Mail)
        Assert.Contains("Name: 山田 太郎", Mail)
        Assert.Contains("E-mail: taro@example.com", Mail)
        ' This matches only because Decoded has turned the base64 body back into UTF-8 text.
        Assert.Contains("検索が便利です。", Mail)
    End Sub

    <Fact>
    Public Sub An_empty_field_or_a_differing_confirmation_is_refused()
        OpenMain("en-US")
        Dim Mail As String = Nothing
        ' A message made only of a space counts as empty.
        Assert.Equal({"Please fill in every field."}, Submit("Taro", "taro@example.com", "taro@example.com", " ", Mail))
        Assert.Equal({"The e-mail address and its confirmation differ."}, Submit("Taro", "taro@example.com", "taro@example.org", "Hi", Mail))
        ' Mail holds what the last submission captured, and an empty value means no data reached
        ' the server.
        Assert.Equal("", Mail)
        ' The refused form keeps what was typed; it is read inside Run because the form belongs to
        ' the UI thread.
        Run(Sub() Assert.Equal("Hi", Forms.frm_SendMail.txt_Memo.Text))
    End Sub

End Class
