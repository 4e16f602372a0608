Imports System.IO
Imports System.Text
Public Class configuration
    'コンフィグファイル名
    Dim FileName As String = "fukiya.cfg"
    'コンフィグ書き込み用
    Dim TextWrite As StreamWriter
    'コンフィグ読み取り用
    Dim TextRead As StreamReader
    ''' <summary>
    ''' Whole file text as read, kept so it can be both split on commas and handed to the field
    ''' parser.
    ''' </summary>
    Dim Config_All As String                        'コンフィグファイルの内容
    ''' <summary>
    ''' Holds the nine settings in save order: To, From, SMTP server, port, timeout, SSL, auth, ID,
    ''' password.
    ''' </summary>
    Dim Config_Array() As String                    'コンフィグ分割用
    Dim Config_To As String                         '通知先のメールアドレス
    Dim Config_From As String                       '通知元のメールアドレス
    Dim Config_SMTP As String                       'メール送信に使うSMTPサーバ
    Dim Config_SMTP_Port As Integer                 'SMTPで使用するポート番号
    Dim Config_SMTP_Timeout As Integer              'SMTPでのタイムアウト時間(ms)
    Dim Config_SMTP_SSL As Boolean                  'SMTPでSSLを使用するかどうか
    Dim Config_SMTP_Auth As Boolean                 'SMTPで認証を行うかどうか
    Dim Config_SMTP_ID As String                    'SMTP認証のID
    Dim Config_SMTP_Pass As String                  'SMTP認証のパスワード
    ''' <summary>
    ''' Loads the settings from the file in the working folder into the form; a missing file is
    ''' created empty instead.
    ''' </summary>
    Private Sub configuration_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'パスワード入力文字を*に変更
        TextBox_Pass.PasswordChar = "*"c
        If File.Exists(FileName) Then
            '存在する場合、読み取り
            TextRead = New StreamReader(FileName, Encoding.UTF8)
            Config_All = TextRead.ReadToEnd()
            TextRead.Close()

            ' Plain comma split, used as the fallback when the parser below rejects the text.
            Config_Array = Config_All.Split(","c)                                'splitで文字列を分割し、配列に格納する
            Try
                '""で囲まれた値は、カンマを含んでいても1つの値として読む
                Dim Parser As New FileIO.TextFieldParser(New StringReader(Config_All))
                Parser.SetDelimiters(",")
                Parser.TrimWhiteSpace = False
                ' ReadFields returns Nothing when there is no line to read, such as an empty file,
                ' so the split result is kept.
                Config_Array = If(Parser.ReadFields(), Config_Array)
            Catch ex As FileIO.MalformedLineException
                '閉じていない"で始まる値があれば、splitの結果のまま読む
            End Try
            ' Fewer than nine fields, for example the single empty field an empty file splits
            ' into, leaves every control at its designer value; fields past the ninth are ignored.
            If Config_Array.Length >= 9 Then
                Config_To = Config_Array(0)
                Config_From = Config_Array(1)
                Config_SMTP = Config_Array(2)
                ' These conversions have no handler here, so the port and timeout fields must be
                ' integer text and fields 5 and 6 text CBool accepts, such as the True or False
                ' that the save handler writes.
                Config_SMTP_Port = CInt(Config_Array(3))
                Config_SMTP_Timeout = CInt(Config_Array(4))
                Config_SMTP_SSL = CBool(Config_Array(5))
                Config_SMTP_Auth = CBool(Config_Array(6))
                Config_SMTP_ID = Config_Array(7)
                Config_SMTP_Pass = Config_Array(8)

                TextBox_To.Text = Config_To                                             'Textから取り出したアドレス等を各エリア内に表示する
                TextBox_From.Text = Config_From
                TextBox_SMTP.Text = Config_SMTP
                ' Shows the stored text rather than the converted number.
                TextBox_Port.Text = Config_Array(3)
                TextBox_Timeout.Text = Config_Array(4)
                CheckBox_SSL.Checked = Config_SMTP_SSL
                CheckBox_Auth.Checked = Config_SMTP_Auth
                TextBox_ID.Text = Config_SMTP_ID
                TextBox_Pass.Text = Config_SMTP_Pass
            End If
        Else
            '存在しない場合、作成する
            TextWrite = File.CreateText(FileName)
            ' Closed at once so the next load finds a file with no content.
            TextWrite.Close()
        End If

    End Sub
    Private Sub Button_cancel_config_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_cancel_config.Click
        'Exit
        Close()

    End Sub

    ''' <summary>
    ''' Writes the fields in the order the load handler reads them, then closes the form.
    ''' </summary>
    Private Sub Button_save_config_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_save_config.Click
        '各設定値の代入
        Config_To = TextBox_To.Text
        Config_From = TextBox_From.Text
        Config_SMTP = TextBox_SMTP.Text
        'ポート番号とタイムアウトが数値でなければ、保存せずに知らせる
        If Not Integer.TryParse(TextBox_Port.Text, Config_SMTP_Port) OrElse Not Integer.TryParse(TextBox_Timeout.Text, Config_SMTP_Timeout) Then
            MessageBox.Show("SMTP PortとSMTP Timeoutには数値を入力してください。")
            Exit Sub
        End If
        Config_SMTP_SSL = CheckBox_SSL.Checked
        Config_SMTP_Auth = CheckBox_Auth.Checked
        Config_SMTP_ID = TextBox_ID.Text
        Config_SMTP_Pass = TextBox_Pass.Text
        ' Port and timeout are written unquoted because they have just parsed as integers; a From
        ' of a,b is written as "a,b" so it reads back as one field.
        Config_All = Quote(TextBox_To.Text) & "," & Quote(TextBox_From.Text) & "," & Quote(TextBox_SMTP.Text) & "," & TextBox_Port.Text & "," & TextBox_Timeout.Text _
                     & "," & CheckBox_SSL.Checked & "," & CheckBox_Auth.Checked & "," & Quote(TextBox_ID.Text) & "," & Quote(TextBox_Pass.Text)
        '各設定値の書き込み
        TextWrite = New StreamWriter(New FileStream(FileName, FileMode.Create))                   '上書きモード、ファイルなかったら作成
        ' FileMode.Create above truncates an existing file, so only this line remains.
        TextWrite.Write(Config_All)
        TextWrite.Close()
        'Exit
        Close()
    End Sub

    'カンマや"を含む値は""で囲み、中の"は""にする
    Private Function Quote(ByVal Value As String) As String
        ' Only values holding a comma or a quote need quoting for the parser; other text is
        ' written as typed.
        If Value.Contains(",") OrElse Value.Contains("""") Then
            ' For example ab"c becomes "ab""c", which the parser reads back as ab"c.
            Return """" & Value.Replace("""", """""") & """"
        End If
        Return Value
    End Function
End Class
