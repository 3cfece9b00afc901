' ClassWebRetrieve.WebDownload against a web server on 127.0.0.1 that asks for credentials.
Public Class WebRetrieveTests

    ' Serves sContent as any file to user "tech" with password "s3cret"; anyone else gets 401.
    Private Shared Function StartServer(ByVal sContent As Byte()) As HttpListener
        ' Each server listens on loopback at a free port, so the tests never share an address with
        ' each other or with other listeners.
        Dim server As New HttpListener
        server.Prefixes.Add("http://127.0.0.1:" & FreePort() & "/")
        server.AuthenticationSchemes = AuthenticationSchemes.Basic
        server.Start()
        ' One request per loop; any exception, including the one GetContext throws when Stop is
        ' called, is swallowed, and the loop then ends on IsListening.
        Dim t As New Threading.Thread(Sub()
                                          While server.IsListening
                                              Try
                                                  Dim c As HttpListenerContext = server.GetContext()
                                                  Dim id As HttpListenerBasicIdentity = CType(c.User.Identity, HttpListenerBasicIdentity)
                                                  ' A client offering no credentials or other ones is
                                                  ' refused here, so a download must match both values
                                                  ' to get content.
                                                  If id.Name = "tech" And id.Password = "s3cret" Then
                                                      c.Response.OutputStream.Write(sContent, 0, sContent.Length)
                                                  Else
                                                      c.Response.StatusCode = 401
                                                      ' The challenge header asks the client to
                                                      ' authenticate with Basic and retry.
                                                      c.Response.AddHeader("WWW-Authenticate", "Basic realm=""gates""")
                                                  End If
                                                  c.Response.Close()
                                              Catch ex As Exception
                                              End Try
                                          End While
                                      End Sub)
        ' As a background thread, it does not keep the test process alive.
        t.IsBackground = True
        t.Start()
        Return server
    End Function

    <Fact>
    Public Sub DownloadsWithCredentialsIntoProgramFolder()
        Dim content(4999) As Byte
        ' A fixed seed makes the 5000 bytes the same on every run.
        Call New Random(7).NextBytes(content)
        Dim server As HttpListener = StartServer(content)
        Dim sAddress As String = server.Prefixes.First()
        Dim sTarget As String = Path.Combine(Application.StartupPath, "update.bin")
        File.Delete(sTarget)
        Try
            Dim web As New ClassWebRetrieve
            ' A wrong password must yield False and leave no partial file behind.
            Assert.False(web.WebDownload(sAddress, "update.bin", "tech", "wrong"))
            Assert.False(File.Exists(sTarget))
            ' A name leading out of the program folder is refused, and no file appears one level
            ' up.
            Assert.False(web.WebDownload(sAddress, "../x", "tech", "s3cret"))
            Assert.False(File.Exists(Path.Combine(Application.StartupPath, "..", "x")))
            Assert.True(web.WebDownload(sAddress, "update.bin", "tech", "s3cret"))
            Assert.Equal(content, File.ReadAllBytes(sTarget))
        Finally
            server.Stop()
        End Try
    End Sub

    ' A file larger than the 100 KB read buffer comes down whole.
    <Fact>
    Public Sub DownloadsFileLargerThanTheBuffer()
        ' The 300000 bytes take three full passes of that buffer.
        Dim content(299999) As Byte
        Call New Random(8).NextBytes(content)
        Dim server As HttpListener = StartServer(content)
        Try
            Assert.True(New ClassWebRetrieve().WebDownload(server.Prefixes.First(), "update.bin", "tech", "s3cret"))
            Assert.Equal(content, File.ReadAllBytes(Path.Combine(Application.StartupPath, "update.bin")))
        Finally
            ' Stopping the listener also ends the serving thread's loop.
            server.Stop()
        End Try
    End Sub

End Class
