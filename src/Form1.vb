' Holds the settings form where the user enters titles, URLs and ad text and picks an ad image.
' The Set button packs every field into one tagged string for WriteToIniFile, then copies the
' chosen image into SaveDir under AppName with its original extension. Picking an image writes its
' full path into lblAdImage, and that label's change handler shows only the file name in
' lblAdImage2. Closing this form also closes Init.
Imports VB = Microsoft.VisualBasic

Public Class Form1

    Private Sub btnSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSet.Click
        Dim istr As String
        Dim ostr As String
        Dim imgfile As String
        Dim pos As Integer
        Dim ext As String

        istr = lblAdImage.Text
        ' The extension is taken after the last dot, so "C:\img\ad.png" gives "png". With no dot,
        ' ext is empty and the saved name ends in a bare dot.
        pos = istr.LastIndexOf(".")
        If pos = -1 Then
            ext = ""
        Else
            ext = istr.Substring(pos + 1)
        End If

        ' Each field is wrapped as "#@[controlName:value]@", so neighbouring fields join as
        ' "]@#@[". CStr turns the radio state into "True" or "False".
        ostr = "#@[txtTitle:" + txtTitle.Text _
             + "]@#@[txtDownloadURL:" + txtDownloadURL.Text _
             + "]@#@[txtOsusumeURL:" + txtOsusumeURL.Text _
             + "]@#@[txtPopupURL:" + txtPopupURL.Text _
             + "]@#@[txtAdTitle:" + txtAdTitle.Text _
             + "]@#@[txtAdText:" + txtAdText.Text _
             + "]@#@[lblAdImage:" + lblAdImage.Text _
             + "]@#@[rdoOpenURL:" + CStr(rdoOpenURL.Checked) _
             + "]@#@[txtAdURL:" + txtAdURL.Text _
             + "]@"
        ' Webデータ自動更新後に更新するiniファイルに書込
        WriteToIniFile(ostr)

        ' 広告画像ファイルが存在チェック
        If Not System.IO.File.Exists(istr) Then
            ' iniファイルで仕込み済み
        Else
            ' 同名の保存先ファイル名称取得
            imgfile = SaveDir & "\" & AppName & "." & ext

            ' ファイルが異なる場合(保存先と選択画像)
            If istr.CompareTo(imgfile) <> 0 Then
                ' This branch runs only when the chosen path differs from the target, so re-saving
                ' the stored image never deletes it. Any older image that GetImageFilename reports
                ' is removed before the copy.
                ostr = GetImageFilename()
                If ostr <> "" Then
                    ' 旧広告ファイル削除
                    System.IO.File.Delete(ostr)
                End If
                System.IO.File.Copy(istr, imgfile, True)
            End If
        End If

        MsgBox("設定完了しました")
    End Sub

    Private Sub Form1_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Userフォーム終了時に合わせてInitフォームも終了
        Init.Close()
    End Sub

    Private Sub btnAdImage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdImage.Click
        Dim r As DialogResult
        With OpenFileDialog1
            .Title = "画像ファイルの選択"
            .Filter = "イメージ ファイル|*.gif;*.jpg;*.jpeg;*.bmp;*.wmf;*.png"
        End With

        r = OpenFileDialog1.ShowDialog
        If r = Windows.Forms.DialogResult.OK Then
            ' Setting this text fires lblAdImage_TextChanged. On cancel the path is cleared, so
            ' File.Exists fails and btnSet copies nothing.
            lblAdImage.Text = OpenFileDialog1.FileName
            With pctAdImage
            End With
        Else
            lblAdImage.Text = ""
        End If
    End Sub

    Private Sub lblAdImage_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblAdImage.TextChanged
        Dim pos As Integer
        Dim filename As String

        ' Only the part after the last backslash is shown, so "C:\img\ad.png" displays as
        ' "ad.png".
        pos = lblAdImage.Text.LastIndexOf("\")
        If pos = -1 Then
            filename = lblAdImage.Text
        Else
            ' パス区切りがある場合
            filename = lblAdImage.Text.Substring(pos + 1)
        End If
        lblAdImage2.Text = filename

    End Sub

    Private Sub Label10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

End Class
