''' <summary>
''' Shows an advertisement window whose texts, image and link targets come from tagged settings read
''' by ReadFromIniFile. Every link goes through OpenLocation, which ignores anything but an absolute
''' http or https address. The download button either opens the download address in the browser or
''' saves it to a chosen file, depending on the stored "rdoOpenURL" value. Closing the form opens
''' the popup address and, when AppType is 3, also closes Init, which is the form that showed this
''' one.
''' </summary>
Public Class Form2

    Private Sub Form2_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        ' Init shows this form only in its AppType 3 branch, so Init is closed along with it.
        If AppType = 3 Then Init.Close()

    End Sub

    Private Sub BtnOsusume_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOsusume.Click
        OpenLocation(ReadFromIniFile("txtOsusumeURL"))
    End Sub

    Private Sub btnDownload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDownload.Click

        Dim objWC As New System.Net.WebClient
        Dim objDlgResult As System.Windows.Forms.DialogResult
        Dim DLURL, DLFilename, OpenURL As String
        Dim i As Integer

        DLURL = ReadFromIniFile("txtDownloadURL")
        OpenURL = ReadFromIniFile("rdoOpenURL")

        '最終スラッシュ出現番目を取得 
        i = DLURL.LastIndexOf("/")

        'ファイル名を切り出し 
        DLFilename = DLURL.Substring(i + 1)

        ' Only the exact string "True" opens the browser; a missing setting reads as "" and leads
        ' to the save dialog.
        If OpenURL <> "True" Then
            With SaveFileDialog1
                .Title = "ダウンロードファイルの保存"
                .FileName = SaveDir & "\" & DLFilename
            End With

            Try
                objDlgResult = SaveFileDialog1.ShowDialog()
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try

            ' If ShowDialog threw, objDlgResult keeps its default value, which is not OK, so
            ' nothing is downloaded.
            If objDlgResult = DialogResult.OK Then
                Try
                    objWC.DownloadFile(DLURL, SaveFileDialog1.FileName)
                Catch ex As Exception
                    MsgBox(ex.Message)
                End Try
            End If
        Else
            OpenLocation(DLURL)

        End If
        objWC.Dispose()

    End Sub

    Private Sub Form2_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' FormClosing is raised before FormClosed, so the popup address opens before Init is
        ' closed.
        OpenLocation(ReadFromIniFile("txtPopupURL"))

    End Sub

    Private Sub Form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim ImageFilename As String
        ImageFilename = GetImageFilename()

        If ImageFilename <> "" Then _
            pctAdImage.Image = System.Drawing.Image.FromFile(ImageFilename)

        rtxtAdText.Text = ReadFromIniFile("txtAdText")
        rtxtTitle.Text = ReadFromIniFile("txtAdTitle")

    End Sub

    Private Sub btnAdURL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdURL.Click

        OpenLocation(ReadFromIniFile("txtAdURL"))
    End Sub


    Private Sub lnkHelp_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkHelp.LinkClicked
        OpenLocation("http://support.example/help/")
    End Sub
End Class
