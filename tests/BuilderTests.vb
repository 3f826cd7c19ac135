' 作成画面（タイプ B）の仕事：起動、画像の選択、設定、終了と、それらが頼る決まり
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The assembly attribute above turns off parallel runs, because every test shares SaveDir, the
''' current directory and the same Forms instances.
''' </summary>
Public Class BuilderTests
    Inherits FormTest

    ''' <summary>
    ''' Each field is stored as #@[key:value]@; the image path need not exist, since only the label
    ''' texts are compared.
    ''' </summary>
    Private Const Saved As String = "#@[txtTitle:私の広告]@#@[txtDownloadURL:http://dl.example/tool.zip]@" &
        "#@[txtOsusumeURL:http://osusume.example/]@#@[txtPopupURL:http://popup.example/]@" &
        "#@[txtAdTitle:広告タイトル]@#@[txtAdText:一行目]@#@[lblAdImage:C:\img\ad.png]@" &
        "#@[rdoOpenURL:True]@#@[txtAdURL:http://ad.example/]@"

    <Fact>
    Public Sub StartOpensTypeBFilledFromIni()
        ' With no ini, showing Init opens the builder with empty fields and rdoDownload checked.
        Forms.Init.Show()
        With Forms.Form1
            Assert.Equal("リストドカン - Builder Type B", .Text)
            Assert.True(.PictureBox2.Visible)
            Assert.Equal("", .txtTitle.Text)
            Assert.Equal("", .txtDownloadURL.Text)
            Assert.True(.rdoDownload.Checked)
            ' The first builder is closed so that the second Init.Show starts again from the ini
            ' just written.
            .Close()
        End With

        WriteToIniFile(Saved)
        Forms.Init.Show()
        With Forms.Form1
            ' lblAdImage2 shows only the file name of the path in lblAdImage.
            Assert.Equal({"私の広告", "http://dl.example/tool.zip", "http://osusume.example/", "http://popup.example/",
                          "広告タイトル", "一行目", "C:\img\ad.png", "ad.png", "http://ad.example/"},
                         {.txtTitle.Text, .txtDownloadURL.Text, .txtOsusumeURL.Text, .txtPopupURL.Text,
                          .txtAdTitle.Text, .txtAdText.Text, .lblAdImage.Text, .lblAdImage2.Text, .txtAdURL.Text})
            ' Once a download URL is saved, the field is masked and the download choice is locked,
            ' with rdoOpenURL restored from "True".
            Assert.True(.maskDownloadURL.Visible)
            Assert.False(.txtDownloadURL.Enabled)
            Assert.False(.rdoOpenURL.Enabled OrElse .rdoDownload.Enabled OrElse .gboDLBtn.Enabled)
            Assert.True(.rdoOpenURL.Checked)
        End With
    End Sub

    <Fact>
    Public Sub PickPictureShowsItsFileNameAndCancelClearsIt()
        Dim picture As String = SaveDir & "\pick.png"
        ' An empty file is enough, because the assertions look only at the labels.
        IO.File.WriteAllText(picture, "")
        Forms.Init.Show()
        With Forms.Form1
            ' FileName is preset so that accepting the dialog selects this file.
            .OpenFileDialog1.FileName = picture
            Answer(AddressOf Accept)
            .btnAdImage.PerformClick()
            Assert.Equal(picture, .lblAdImage.Text)
            Assert.Equal("pick.png", .lblAdImage2.Text)

            ' Cancelling clears the label instead of keeping the earlier choice.
            Answer(AddressOf Dismiss)
            .btnAdImage.PerformClick()
            Assert.Equal("", .lblAdImage.Text)
        End With
    End Sub

    <Fact>
    Public Sub SaveWritesEveryFieldAndReplacesThePicture()
        Dim picture As String = IO.Path.Combine(Work, "chosen.png")
        IO.File.WriteAllText(picture, "png")
        ' An old gif is planted because gif comes first in GetImageFilename's order; it would win
        ' unless saving removes it.
        IO.File.WriteAllText(SaveDir & "\ListDokan.gif", "old")
        Forms.Init.Show()
        With Forms.Form1
            .txtTitle.Text = "タイトル"
            .txtDownloadURL.Text = "http://dl.example/a.zip"
            .txtOsusumeURL.Text = "http://osusume.example/"
            .txtPopupURL.Text = "http://popup.example/"
            .txtAdTitle.Text = "広告"
            .txtAdText.Text = "本文"
            .lblAdImage.Text = picture
            .txtAdURL.Text = "http://ad.example/"
            ' Saving shows a message box; Dismiss closes it, and the queued answer must be used or
            ' Dispose fails.
            Answer(AddressOf Dismiss)
            .btnSet.PerformClick()
        End With

        ' rdoOpenURL is saved as "False" because rdoDownload was left checked.
        Assert.Equal({"タイトル", "http://dl.example/a.zip", "http://osusume.example/", "http://popup.example/",
                      "広告", "本文", picture, "False", "http://ad.example/"},
                     {"txtTitle", "txtDownloadURL", "txtOsusumeURL", "txtPopupURL", "txtAdTitle", "txtAdText",
                      "lblAdImage", "rdoOpenURL", "txtAdURL"}.Select(AddressOf ReadFromIniFile).ToArray())
        Assert.Equal(SaveDir & "\ListDokan.png", GetImageFilename())
        ' The content "png" shows the file was copied from chosen.png.
        Assert.Equal("png", IO.File.ReadAllText(GetImageFilename()))
        Assert.False(IO.File.Exists(SaveDir & "\ListDokan.gif"))

        ' ファイルでないラベルの文字は ini にだけ書かれ、画像はそのまま
        Forms.Form1.lblAdImage.Text = "(画像を選択してください）"
        Answer(AddressOf Dismiss)
        Forms.Form1.btnSet.PerformClick()
        Assert.Equal("(画像を選択してください）", ReadFromIniFile("lblAdImage"))
        Assert.Equal(SaveDir & "\ListDokan.png", GetImageFilename())
    End Sub

    <Fact>
    Public Sub ClosingTheBuilderClosesInit()
        ' Init is captured first, because closing the builder disposes it.
        Dim start As Init = Forms.Init
        start.Show()
        Forms.Form1.Close()
        Assert.True(start.IsDisposed)
    End Sub

    <Fact>
    Public Sub IniAndPictureRules()
        ' ファイルが無い、タグが無い、前方一致のタグは、どれも ""
        Assert.Equal("", ReadFromIniFile("txtTitle"))
        ' Keys match only in full, and the value runs from the first colon, so "a:b" keeps its
        ' second colon.
        WriteToIniFile("#@[txtAdURL:http://ad.example/]@#@[txtTitle:a:b]@")
        Assert.Equal("", ReadFromIniFile("txtAd"))
        Assert.Equal("", ReadFromIniFile("txtPopupURL"))
        Assert.Equal("a:b", ReadFromIniFile("txtTitle"))

        ' 画像は gif, jpg, jpeg, bmp, wmf, png の順で最初に見つかったもの
        Assert.Equal("", GetImageFilename())
        ' Empty files count, because only existence is checked.
        IO.File.WriteAllText(SaveDir & "\ListDokan.png", "")
        Assert.Equal(SaveDir & "\ListDokan.png", GetImageFilename())
        ' jpeg wins over the existing png because it comes earlier in the order.
        IO.File.WriteAllText(SaveDir & "\ListDokan.jpeg", "")
        Assert.Equal(SaveDir & "\ListDokan.jpeg", GetImageFilename())
    End Sub
End Class
