''' <summary>
''' Startup form that sets the shared paths and then, by the AppType value assigned first, either
''' fills Form1 with the stored settings and shows it (types 1 and 2) or shows Form2 titled with the
''' stored title (type 3). SaveDir must be set before any ReadFromIniFile call, because that
''' function and GetImageFilename build their paths from it.
''' </summary>
Public Class Init

    Private Sub Init_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' AppType is fixed here to 2, so the Case 2 branch runs. Form2 also reads this value when
        ' it closes.
        AppType = 2
        ' AppDir and SaveDir are both the current working directory, so ListDokan.ini and the ad
        ' image are looked for there.
        AppDir = CurDir()
        SaveDir = AppDir

        Select Case AppType
            Case 1
                With Form1
                    .Enabled = True
                    .Text = "リストドカン - Builder Type A"
                    .PictureBox1.Visible = True
                    .BackColor = System.Drawing.Color.FromArgb(&HFFFFF8E8)
                    .GroupBox1.BackColor = System.Drawing.Color.FromArgb(&HFFFFF8E8)
                    .GroupBox2.BackColor = System.Drawing.Color.FromArgb(&HFFFFF8E8)

                    .txtTitle.Text = ReadFromIniFile("txtTitle")
                    .txtAdTitle.Text = ReadFromIniFile("txtAdTitle")
                    .txtDownloadURL.Text = ReadFromIniFile("txtDownloadURL")
                    .txtOsusumeURL.Text = ReadFromIniFile("txtOsusumeURL")
                    .txtPopupURL.Text = ReadFromIniFile("txtPopupURL")
                    .txtAdText.Text = ReadFromIniFile("txtAdText")
                    .lblAdImage.Text = ReadFromIniFile("lblAdImage")
                    .txtAdURL.Text = ReadFromIniFile("txtAdURL")

                    ' Only the exact string "True" checks rdoOpenURL. Any other value, including
                    ' the "" returned for a missing file or tag, selects rdoDownload.
                    If ReadFromIniFile("rdoOpenURL") = "True" Then
                        .rdoOpenURL.Checked = True
                    Else
                        .rdoDownload.Checked = True
                    End If

                    ' Show comes before Focus because a control on a form that is not yet visible
                    ' cannot take the focus.
                    .Show()
                    .txtTitle.Focus()

                End With
            Case 2
                With Form1
                    .Enabled = True
                    .Text = "リストドカン - Builder Type B"
                    .PictureBox2.Visible = True
                    .BackColor = System.Drawing.Color.FromArgb(&HFFC8D2E6)
                    .GroupBox1.BackColor = System.Drawing.Color.FromArgb(&HFFC8D2E6)
                    .GroupBox2.BackColor = System.Drawing.Color.FromArgb(&HFFC8D2E6)

                    .txtTitle.Text = ReadFromIniFile("txtTitle")
                    .txtAdTitle.Text = ReadFromIniFile("txtAdTitle")
                    .txtDownloadURL.Text = ReadFromIniFile("txtDownloadURL")
                    ' Unlike type 1, the download address, the open/download choice and the
                    ' gboDLBtn group are filled but locked against editing, and maskDownloadURL is
                    ' made visible.
                    .maskDownloadURL.Visible = True
                    .txtDownloadURL.Enabled = False
                    .txtOsusumeURL.Text = ReadFromIniFile("txtOsusumeURL")
                    .txtPopupURL.Text = ReadFromIniFile("txtPopupURL")
                    .txtAdText.Text = ReadFromIniFile("txtAdText")
                    .lblAdImage.Text = ReadFromIniFile("lblAdImage")
                    .txtAdURL.Text = ReadFromIniFile("txtAdURL")

                    If ReadFromIniFile("rdoOpenURL") = "True" Then
                        .rdoOpenURL.Checked = True
                    Else
                        .rdoDownload.Checked = True
                    End If
                    .rdoOpenURL.Enabled = False
                    .rdoDownload.Enabled = False
                    .gboDLBtn.Enabled = False

                    .Show()
                    .txtTitle.Focus()
                End With
            Case 3
                With Form2
                    .Enabled = True
                    ' The window title comes from the stored "txtTitle" value; Form2 fills its own
                    ' contents in its Load handler.
                    .Text = ReadFromIniFile("txtTitle")
                    .Show()

                End With
        End Select
    End Sub
End Class
