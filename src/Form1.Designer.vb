<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.gboDLBtn = New System.Windows.Forms.GroupBox
        Me.rdoDownload = New System.Windows.Forms.RadioButton
        Me.rdoOpenURL = New System.Windows.Forms.RadioButton
        Me.maskDownloadURL = New System.Windows.Forms.TextBox
        Me.txtPopupURL = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtOsusumeURL = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtDownloadURL = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtAdTitle = New System.Windows.Forms.TextBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.pctAdImage = New System.Windows.Forms.PictureBox
        Me.lblAdImage = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.btnAdImage = New System.Windows.Forms.Button
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtAdURL = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtAdText = New System.Windows.Forms.TextBox
        Me.lblAdImage2 = New System.Windows.Forms.Label
        Me.btnSet = New System.Windows.Forms.Button
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtTitle = New System.Windows.Forms.TextBox
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.gboDLBtn.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.pctAdImage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.listdokan_y
        Me.PictureBox1.Location = New System.Drawing.Point(12, 12)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(604, 79)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(27, 35)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(104, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "広告タイトル"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.GroupBox1.Controls.Add(Me.gboDLBtn)
        Me.GroupBox1.Controls.Add(Me.maskDownloadURL)
        Me.GroupBox1.Controls.Add(Me.txtPopupURL)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.txtOsusumeURL)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txtDownloadURL)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.GroupBox1.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(12, 168)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(599, 178)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "ＵＲＬ"
        '
        'gboDLBtn
        '
        Me.gboDLBtn.Controls.Add(Me.rdoDownload)
        Me.gboDLBtn.Controls.Add(Me.rdoOpenURL)
        Me.gboDLBtn.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gboDLBtn.Location = New System.Drawing.Point(166, 56)
        Me.gboDLBtn.Name = "gboDLBtn"
        Me.gboDLBtn.Size = New System.Drawing.Size(216, 41)
        Me.gboDLBtn.TabIndex = 8
        Me.gboDLBtn.TabStop = False
        Me.gboDLBtn.Text = "ダウンロードボタンの処理"
        '
        'rdoDownload
        '
        Me.rdoDownload.AutoSize = True
        Me.rdoDownload.Checked = True
        Me.rdoDownload.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdoDownload.Location = New System.Drawing.Point(6, 18)
        Me.rdoDownload.Name = "rdoDownload"
        Me.rdoDownload.Size = New System.Drawing.Size(113, 17)
        Me.rdoDownload.TabIndex = 7
        Me.rdoDownload.TabStop = True
        Me.rdoDownload.Text = "ダウンロードさせる"
        Me.rdoDownload.UseVisualStyleBackColor = True
        '
        'rdoOpenURL
        '
        Me.rdoOpenURL.AutoSize = True
        Me.rdoOpenURL.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdoOpenURL.Location = New System.Drawing.Point(132, 18)
        Me.rdoOpenURL.Name = "rdoOpenURL"
        Me.rdoOpenURL.Size = New System.Drawing.Size(78, 17)
        Me.rdoOpenURL.TabIndex = 7
        Me.rdoOpenURL.Text = "URLを開く"
        Me.rdoOpenURL.UseVisualStyleBackColor = True
        '
        'maskDownloadURL
        '
        Me.maskDownloadURL.Enabled = False
        Me.maskDownloadURL.Location = New System.Drawing.Point(166, 27)
        Me.maskDownloadURL.Name = "maskDownloadURL"
        Me.maskDownloadURL.Size = New System.Drawing.Size(412, 23)
        Me.maskDownloadURL.TabIndex = 5
        Me.maskDownloadURL.Text = "設定できません"
        Me.maskDownloadURL.Visible = False
        '
        'txtPopupURL
        '
        Me.txtPopupURL.Location = New System.Drawing.Point(166, 133)
        Me.txtPopupURL.Name = "txtPopupURL"
        Me.txtPopupURL.Size = New System.Drawing.Size(412, 23)
        Me.txtPopupURL.TabIndex = 4
        Me.txtPopupURL.Text = "http://"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(27, 136)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(128, 16)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "ポップアップURL"
        '
        'txtOsusumeURL
        '
        Me.txtOsusumeURL.Location = New System.Drawing.Point(166, 108)
        Me.txtOsusumeURL.Name = "txtOsusumeURL"
        Me.txtOsusumeURL.Size = New System.Drawing.Size(412, 23)
        Me.txtOsusumeURL.TabIndex = 3
        Me.txtOsusumeURL.Text = "http://"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(27, 111)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(96, 16)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "オススメURL"
        '
        'txtDownloadURL
        '
        Me.txtDownloadURL.Location = New System.Drawing.Point(166, 27)
        Me.txtDownloadURL.Name = "txtDownloadURL"
        Me.txtDownloadURL.Size = New System.Drawing.Size(412, 23)
        Me.txtDownloadURL.TabIndex = 2
        Me.txtDownloadURL.Text = "http://"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(27, 30)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(128, 16)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "ダウンロードURL"
        '
        'txtAdTitle
        '
        Me.txtAdTitle.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtAdTitle.Location = New System.Drawing.Point(166, 32)
        Me.txtAdTitle.Name = "txtAdTitle"
        Me.txtAdTitle.Size = New System.Drawing.Size(412, 23)
        Me.txtAdTitle.TabIndex = 5
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.LightSteelBlue
        Me.GroupBox2.Controls.Add(Me.pctAdImage)
        Me.GroupBox2.Controls.Add(Me.lblAdImage)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.btnAdImage)
        Me.GroupBox2.Controls.Add(Me.txtAdTitle)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.txtAdURL)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.txtAdText)
        Me.GroupBox2.Controls.Add(Me.lblAdImage2)
        Me.GroupBox2.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(12, 352)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(599, 296)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "広告"
        '
        'pctAdImage
        '
        Me.pctAdImage.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pctAdImage.Location = New System.Drawing.Point(75, 148)
        Me.pctAdImage.Name = "pctAdImage"
        Me.pctAdImage.Size = New System.Drawing.Size(80, 80)
        Me.pctAdImage.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pctAdImage.TabIndex = 11
        Me.pctAdImage.TabStop = False
        Me.pctAdImage.Visible = False
        '
        'lblAdImage
        '
        Me.lblAdImage.AutoEllipsis = True
        Me.lblAdImage.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblAdImage.Location = New System.Drawing.Point(251, 237)
        Me.lblAdImage.MaximumSize = New System.Drawing.Size(320, 32)
        Me.lblAdImage.Name = "lblAdImage"
        Me.lblAdImage.Size = New System.Drawing.Size(320, 16)
        Me.lblAdImage.TabIndex = 10
        Me.lblAdImage.Text = "(画像を選択してください）"
        Me.lblAdImage.Visible = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(251, 203)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(0, 16)
        Me.Label8.TabIndex = 9
        '
        'btnAdImage
        '
        Me.btnAdImage.Location = New System.Drawing.Point(166, 234)
        Me.btnAdImage.Name = "btnAdImage"
        Me.btnAdImage.Size = New System.Drawing.Size(75, 23)
        Me.btnAdImage.TabIndex = 7
        Me.btnAdImage.Text = "参照..."
        Me.btnAdImage.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.Location = New System.Drawing.Point(27, 64)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(104, 16)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "広告テキスト"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.Location = New System.Drawing.Point(27, 237)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(72, 16)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "広告画像"
        '
        'txtAdURL
        '
        Me.txtAdURL.Location = New System.Drawing.Point(166, 263)
        Me.txtAdURL.Name = "txtAdURL"
        Me.txtAdURL.Size = New System.Drawing.Size(412, 23)
        Me.txtAdURL.TabIndex = 8
        Me.txtAdURL.Text = "http://"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.Location = New System.Drawing.Point(27, 266)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(64, 16)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "広告URL"
        '
        'txtAdText
        '
        Me.txtAdText.Location = New System.Drawing.Point(166, 61)
        Me.txtAdText.Multiline = True
        Me.txtAdText.Name = "txtAdText"
        Me.txtAdText.Size = New System.Drawing.Size(412, 167)
        Me.txtAdText.TabIndex = 6
        '
        'lblAdImage2
        '
        Me.lblAdImage2.Location = New System.Drawing.Point(251, 200)
        Me.lblAdImage2.MaximumSize = New System.Drawing.Size(320, 32)
        Me.lblAdImage2.Name = "lblAdImage2"
        Me.lblAdImage2.Size = New System.Drawing.Size(320, 16)
        Me.lblAdImage2.TabIndex = 12
        '
        'btnSet
        '
        Me.btnSet.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnSet.Location = New System.Drawing.Point(219, 671)
        Me.btnSet.Name = "btnSet"
        Me.btnSet.Size = New System.Drawing.Size(184, 36)
        Me.btnSet.TabIndex = 9
        Me.btnSet.Text = "設　定"
        Me.btnSet.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = My.Resources.Resources.listdokan_b
        Me.PictureBox2.Location = New System.Drawing.Point(12, 12)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(604, 79)
        Me.PictureBox2.TabIndex = 10
        Me.PictureBox2.TabStop = False
        Me.PictureBox2.Visible = False
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(500, 684)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(90, 23)
        Me.Button1.TabIndex = 11
        Me.Button1.TabStop = False
        Me.Button1.Text = "DLツール確認"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.Location = New System.Drawing.Point(39, 129)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(72, 16)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "タイトル"
        '
        'txtTitle
        '
        Me.txtTitle.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtTitle.Location = New System.Drawing.Point(178, 126)
        Me.txtTitle.Name = "txtTitle"
        Me.txtTitle.Size = New System.Drawing.Size(412, 23)
        Me.txtTitle.TabIndex = 1
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(623, 724)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.btnSet)
        Me.Controls.Add(Me.txtTitle)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.PictureBox2)
        Me.Enabled = False
        Me.Name = "Form1"
        Me.Text = "Form1"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.gboDLBtn.ResumeLayout(False)
        Me.gboDLBtn.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.pctAdImage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtAdTitle As System.Windows.Forms.TextBox
    Friend WithEvents txtOsusumeURL As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtDownloadURL As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtPopupURL As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtAdText As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtAdURL As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents btnSet As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents btnAdImage As System.Windows.Forms.Button
    Friend WithEvents lblAdImage As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents pctAdImage As System.Windows.Forms.PictureBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents lblAdImage2 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtTitle As System.Windows.Forms.TextBox
    Friend WithEvents maskDownloadURL As System.Windows.Forms.TextBox
    Friend WithEvents rdoOpenURL As System.Windows.Forms.RadioButton
    Friend WithEvents rdoDownload As System.Windows.Forms.RadioButton
    Friend WithEvents gboDLBtn As System.Windows.Forms.GroupBox

End Class
