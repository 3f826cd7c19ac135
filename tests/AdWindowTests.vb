' 広告画面（タイプ 3）の仕事：表示、各ボタンのアドレス、ダウンロード、閉じるとき
Public Class AdWindowTests
    Inherits FormTest

    ' Init が AppType 3 でするのと同じ手順で広告画面を開く
    Private Function ShowAd(ByVal ini As String) As Form2
        ' The ini is written before Show because the ad window fills its texts from it as it
        ' opens, and the caption comes from txtTitle.
        WriteToIniFile(ini)
        AppType = 3
        With Forms.Form2
            .Enabled = True
            .Text = ReadFromIniFile("txtTitle")
            .Show()
        End With
        Return Forms.Form2
    End Function

    <Fact>
    Public Sub LoadShowsPictureAndAd()
        ' The picture is an odd 3x2 size, so the picture box can only report it if it loaded this
        ' very ListDokan.png.
        Using picture As New Drawing.Bitmap(3, 2)
            picture.Save(SaveDir & "\ListDokan.png", Drawing.Imaging.ImageFormat.Png)
        End Using
        Dim ad As Form2 = ShowAd("#@[txtAdTitle:広告タイトル]@#@[txtAdText:広告の本文]@")
        Assert.Equal(New Drawing.Size(3, 2), ad.pctAdImage.Image.Size)
        Assert.Equal("広告タイトル", ad.rtxtTitle.Text)
        Assert.Equal("広告の本文", ad.rtxtAdText.Text)
    End Sub

    <Fact>
    Public Sub ButtonsOpenTheirAddresses()
        Dim ad As Form2 = ShowAd("#@[txtOsusumeURL:http://osusume.example/]@#@[txtAdURL:https://ad.example/page]@")
        ad.BtnOsusume.PerformClick()
        ' Waiting after each click keeps the log lines in click order, which the final array
        ' comparison depends on.
        Opened(1)
        ad.btnAdURL.PerformClick()
        Opened(2)
        ' LinkLabel has no PerformClick, so the protected OnLinkClicked is invoked by reflection
        ' with the label's first link; the help address is not taken from the ini written here.
        GetType(LinkLabel).GetMethod("OnLinkClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).
            Invoke(ad.lnkHelp, {New LinkLabelLinkClickedEventArgs(ad.lnkHelp.Links(0))})
        Assert.Equal({"http://osusume.example/", "https://ad.example/page", "http://support.example/help/"}, Opened(3))
    End Sub

    <Fact>
    Public Sub DownloadOpensTheAddressOrSavesTheFile()
        ' With rdoOpenURL True, the download address goes to the browser stub instead of being
        ' fetched.
        ShowAd("#@[txtDownloadURL:http://dl.example/tool.zip]@#@[rdoOpenURL:True]@").btnDownload.PerformClick()
        Assert.Equal({"http://dl.example/tool.zip"}, Opened(1))

        ' Binding port 0 lets the system pick a free port, which is released at once so
        ' HttpListener can take it.
        Dim free As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        free.Start()
        Dim port As Integer = CType(free.LocalEndpoint, Net.IPEndPoint).Port
        free.Stop()
        Using server As New Net.HttpListener
            server.Prefixes.Add("http://127.0.0.1:" & port & "/")
            server.Start()
            ' The server answers one request with the path it was asked for, so the saved file's
            ' content shows which URL was downloaded.
            Dim serve As Task = Task.Run(Sub()
                                             Dim request As Net.HttpListenerContext = server.GetContext()
                                             Dim body As Byte() = Text.Encoding.UTF8.GetBytes(request.Request.Url.AbsolutePath)
                                             request.Response.OutputStream.Write(body, 0, body.Length)
                                             request.Response.Close()
                                         End Sub)
            WriteToIniFile("#@[txtDownloadURL:http://127.0.0.1:" & port & "/files/tool.zip]@#@[rdoOpenURL:False]@")
            Answer(AddressOf Accept)
            Forms.Form2.btnDownload.PerformClick()
            ' The wait is capped at five seconds, so a download that never arrives fails at the
            ' file read instead of hanging.
            serve.Wait(5000)
        End Using
        ' The file is saved under the URL's last segment and holds the served path.
        Assert.Equal("/files/tool.zip", IO.File.ReadAllText(SaveDir & "\tool.zip"))
    End Sub

    <Fact>
    Public Sub ClosingOpensPopupAndClosesInit()
        Dim start As Init = Forms.Init
        ' Closing the ad window opens the popup address and also disposes the Init captured
        ' beforehand.
        ShowAd("#@[txtPopupURL:http://popup.example/]@").Close()
        Assert.Equal({"http://popup.example/"}, Opened(1))
        Assert.True(start.IsDisposed)
    End Sub

    <Fact>
    Public Sub OnlyAbsoluteHttpAddressesOpen()
        ' No Answer is queued here, so any dialog these calls raised would be recorded and fail
        ' the test at Dispose.
        OpenLocation("http://")
        OpenLocation("ftp://files.example/tool.zip")
        ' 空のアドレス（ポップアップ未設定で閉じるときなど）は何も開かず、メッセージも出さない
        OpenLocation("")
        ' The space is percent-encoded, and this is the only address that reaches the log.
        OpenLocation("https://ok.example/a b")
        Assert.Equal({"https://ok.example/a%20b"}, Opened(1))
    End Sub
End Class
