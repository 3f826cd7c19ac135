<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2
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
        Me.BtnOsusume = New System.Windows.Forms.Button
        Me.btnDownload = New System.Windows.Forms.Button
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.rtxtTitle = New System.Windows.Forms.RichTextBox
        Me.btnAdURL = New System.Windows.Forms.Button
        Me.rtxtAdText = New System.Windows.Forms.RichTextBox
        Me.pctAdImage = New System.Windows.Forms.PictureBox
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.lnkHelp = New System.Windows.Forms.LinkLabel
        Me.Panel1.SuspendLayout()
        CType(Me.pctAdImage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BtnOsusume
        '
        Me.BtnOsusume.BackColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.BtnOsusume.CausesValidation = False
        Me.BtnOsusume.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BtnOsusume.ForeColor = System.Drawing.Color.White
        Me.BtnOsusume.Location = New System.Drawing.Point(98, 12)
        Me.BtnOsusume.Name = "BtnOsusume"
        Me.BtnOsusume.Size = New System.Drawing.Size(211, 51)
        Me.BtnOsusume.TabIndex = 0
        Me.BtnOsusume.Text = "オススメ"
        Me.BtnOsusume.UseVisualStyleBackColor = False
        '
        'btnDownload
        '
        Me.btnDownload.BackColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btnDownload.CausesValidation = False
        Me.btnDownload.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnDownload.ForeColor = System.Drawing.Color.White
        Me.btnDownload.Location = New System.Drawing.Point(372, 12)
        Me.btnDownload.Name = "btnDownload"
        Me.btnDownload.Size = New System.Drawing.Size(211, 51)
        Me.btnDownload.TabIndex = 0
        Me.btnDownload.Text = "ダウンロード"
        Me.btnDownload.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.rtxtTitle)
        Me.Panel1.Controls.Add(Me.btnAdURL)
        Me.Panel1.Controls.Add(Me.rtxtAdText)
        Me.Panel1.Controls.Add(Me.pctAdImage)
        Me.Panel1.Location = New System.Drawing.Point(12, 69)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(655, 313)
        Me.Panel1.TabIndex = 1
        '
        'rtxtTitle
        '
        Me.rtxtTitle.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.rtxtTitle.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rtxtTitle.ForeColor = System.Drawing.Color.Crimson
        Me.rtxtTitle.Location = New System.Drawing.Point(249, 19)
        Me.rtxtTitle.Name = "rtxtTitle"
        Me.rtxtTitle.Size = New System.Drawing.Size(359, 42)
        Me.rtxtTitle.TabIndex = 3
        Me.rtxtTitle.Text = ""
        '
        'btnAdURL
        '
        Me.btnAdURL.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnAdURL.Location = New System.Drawing.Point(250, 237)
        Me.btnAdURL.Name = "btnAdURL"
        Me.btnAdURL.Size = New System.Drawing.Size(358, 40)
        Me.btnAdURL.TabIndex = 2
        Me.btnAdURL.Text = "詳しくはこちらをクリック！"
        Me.btnAdURL.UseVisualStyleBackColor = True
        '
        'rtxtAdText
        '
        Me.rtxtAdText.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.rtxtAdText.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rtxtAdText.Location = New System.Drawing.Point(249, 72)
        Me.rtxtAdText.Name = "rtxtAdText"
        Me.rtxtAdText.Size = New System.Drawing.Size(359, 159)
        Me.rtxtAdText.TabIndex = 1
        Me.rtxtAdText.Text = ""
        '
        'pctAdImage
        '
        Me.pctAdImage.Location = New System.Drawing.Point(39, 30)
        Me.pctAdImage.Name = "pctAdImage"
        Me.pctAdImage.Size = New System.Drawing.Size(161, 247)
        Me.pctAdImage.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pctAdImage.TabIndex = 0
        Me.pctAdImage.TabStop = False
        '
        'lnkHelp
        '
        Me.lnkHelp.AutoSize = True
        Me.lnkHelp.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lnkHelp.Location = New System.Drawing.Point(622, 393)
        Me.lnkHelp.Name = "lnkHelp"
        Me.lnkHelp.Size = New System.Drawing.Size(45, 15)
        Me.lnkHelp.TabIndex = 2
        Me.lnkHelp.TabStop = True
        Me.lnkHelp.Text = "ヘルプ"
        '
        'Form2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(681, 417)
        Me.Controls.Add(Me.lnkHelp)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.btnDownload)
        Me.Controls.Add(Me.BtnOsusume)
        Me.Enabled = False
        Me.Name = "Form2"
        Me.Text = "Form2"
        Me.Panel1.ResumeLayout(False)
        CType(Me.pctAdImage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BtnOsusume As System.Windows.Forms.Button
    Friend WithEvents btnDownload As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents pctAdImage As System.Windows.Forms.PictureBox
    Friend WithEvents rtxtAdText As System.Windows.Forms.RichTextBox
    Friend WithEvents btnAdURL As System.Windows.Forms.Button
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents rtxtTitle As System.Windows.Forms.RichTextBox
    Friend WithEvents lnkHelp As System.Windows.Forms.LinkLabel
End Class
