Imports System.IO.Path

Module Module1
    Public AppName As String = "ListDokan"
    Public AppType As Integer
    Public AppDir As String
    Public SaveDir As String

    'メソッド
    '機能：アドレスの韓宛
    '引数：url = アドレス
    '戻値：URLがブラウザで表示されます
    '備考：
    Sub OpenLocation(ByVal url As String)

        Dim target As System.Uri = Nothing

        ' Only absolute http or https addresses are passed on, and anything else, an empty address
        ' too, returns silently. Any error from Process.Start is shown in a message box instead of
        ' thrown.
        'http/https のアドレスのみブラウザで開く
        If Not System.Uri.TryCreate(url, System.UriKind.Absolute, target) OrElse _
            Not (target.Scheme = System.Uri.UriSchemeHttp OrElse target.Scheme = System.Uri.UriSchemeHttps) Then
            Exit Sub
        End If
        ' AbsoluteUri passes on the parsed, escaped form rather than the raw text.
        url = target.AbsoluteUri

        Try
            ' Mono の Process.Start(url) は http のアドレスを開けないため、Unix では xdg-open に渡す
            If System.Environment.OSVersion.Platform = System.PlatformID.Unix Then
                System.Diagnostics.Process.Start("xdg-open", url)
            Else
                System.Diagnostics.Process.Start(url)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Sub
        End Try

    End Sub

    'メソッド
    '機能：iniファイルに指定された文字列を書いていきます。
    '引数：text = [開始タグ:終了タグ]をした文字列（開始・終了タグ間が上書き）
    '戻値：
    '備考：
    Sub WriteToIniFile(ByVal text As String)

        'デフォルトで書かれているiniファイルに書き込める筈
        Dim strFileName As String
        Dim fs As System.IO.StreamWriter

        'ファイル名を作る
        strFileName = SaveDir & "\" & AppName & ".ini"

        'iniファイルにかきこむ
        fs = New System.IO.StreamWriter(strFileName)
        ' The whole file is replaced with the Base64 of text, so text must hold every tag, each
        ' written as #@[tag:value]@.
        fs.Write(EncodeString(text))
        fs.Close()

    End Sub

    'メソッド
    '機能：iniファイルの指定された文字列を取り出します
    '引数：tag = [開始タグ:終了タグ]の終了タグを除いた開始タグ
    '戻値：[開始タグ:終了タグ]が見つかった場合は、[開始タグの次]から[終了タグの手前]までの文字列、見つからない場合は""
    '備考：
    Function ReadFromIniFile(ByVal tag As String) As String

        Dim fs As System.IO.StreamReader
        Dim strFileName, strRead As String
        Dim strSTag As String
        ' Example: decoding "#@[txtTitle:Hello]@" with tag "txtTitle" gives the start at 0, a
        ' 12-character start tag and the end tag at 17, so Substring(12, 5) returns "Hello". The
        ' colon stops "txtAd" from matching "txtAdURL". A value cannot contain "]@", since the
        ' first one ends it.
        Dim intSTagIndex As Integer = -1
        Dim intETagIndex As Integer = -1

        'UTF-8以外でも読込

        'ファイル名を作る
        strFileName = SaveDir & "\" & AppName & ".ini"
        'iniファイルが存在しない場合
        If Not System.IO.File.Exists(strFileName) Then
            ' A missing file reads as "" for every key, the same as a missing tag.
            Return ""
        End If

        'iniファイル読込
        fs = New System.IO.StreamReader(strFileName, System.Text.Encoding.Default)
        ' The file must hold Base64 only. FromBase64String throws otherwise, and nothing here
        ' catches it.
        strRead = DecodeString(fs.ReadToEnd)
        fs.Close()

        'タグ指定文字を作る
        strSTag = "#@[" & tag & ":"

        '開始タグを検索
        intSTagIndex = strRead.IndexOf(strSTag)

        '開始タグが見つからない場合
        If intSTagIndex = -1 Then Return ""

        '終了タグを検索
        intETagIndex = strRead.IndexOf("]@", _
            intSTagIndex + strSTag.Length)

        '終了タグが見つからない場合
        If intETagIndex = -1 Then
            Return ""
        End If

        '開始タグ～終了タグまでの文字列を返す
        Return strRead.Substring(intSTagIndex + strSTag.Length, _
            intETagIndex - intSTagIndex - strSTag.Length)

    End Function

    'メソッド
    '機能：文字列をBase64にする
    '引数：str =　対象の文字列
    '戻値：Base64が戻ります。
    '備考：
    Function EncodeString(ByVal str As String) As String
        ' The UTF-8 used here must match DecodeString, or non-ASCII text comes back garbled.
        Dim bytes As Byte() = System.Text.Encoding.UTF8.GetBytes(str)
        Return System.Convert.ToBase64String(bytes)
    End Function

    '機能：文字列をBase64から戻す
    '引数：
    '戻値：
    '備考：
    Function DecodeString(ByVal str As String) As String
        Dim bytes As Byte() = System.Convert.FromBase64String(str)
        Return System.Text.Encoding.UTF8.GetString(bytes)
    End Function

    'メソッド
    '機能：カレントディレクトリを返す
    '引数：
    '戻値：カレントディレクトリが戻ります。
    '備考：
    Function CurDir() As String
        ' This is the working directory, not necessarily the program's folder.
        Return System.IO.Directory.GetCurrentDirectory()
    End Function

    'メソッド
    '機能：画像ファイル名を返す
    '引数：
    '戻値：画像ファイル名が戻ります。なければ""
    '備考：
    Function GetImageFilename() As String

        Dim strImageFile() As String = {"gif", "jpg", "jpeg", "bmp", "wmf", "png"}
        Dim i As Integer
        Dim strImageFilePath As String

        ' Extensions are tried in the listed order and the first existing file wins. With both
        ' ListDokan.gif and ListDokan.png present, the gif is used.
        GetImageFilename = ""

        'ディレクトリー内の画像ファイルを順番に探す
        For i = 0 To UBound(strImageFile)
            strImageFilePath = SaveDir & "\" & AppName & "." & strImageFile(i)
            'ファイルが存在すれば表示してループを抜ける
            If System.IO.File.Exists(strImageFilePath) Then
                GetImageFilename = strImageFilePath
                Exit For
            End If
        Next

    End Function
End Module
