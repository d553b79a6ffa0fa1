Module basNetKey
    Public g_Avoid As Boolean ''認証を回避しているかどうか
    ''' <summary>
    ''' 認証回避をオンにします
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function NetKey_On() As Integer
        Dim AvoidMsg As String
        Dim RtnValue As Integer = -1
        Dim LimitDt As Long
        Dim CheckDt As Long
        Dim NextEDate As String
        Dim strTmp As String
        Dim SoftName As String
        Dim strLastVerUp As String ''認証鍵が作成された最終更新日


        If My.Computer.FileSystem.FileExists("NetKey.DAT") = True Then
            '' ライセンスファイル読込
            Dim stm1 As System.IO.StreamReader
            stm1 = My.Computer.FileSystem.OpenTextFileReader("NetKey.DAT", System.Text.Encoding.GetEncoding("shift_jis"))
            AvoidMsg = stm1.ReadLine
            stm1.Close()

            '' ライセンスファイル解析
            AvoidMsg = g_WebLicense.UnProtectedString(AvoidMsg)
            ' An empty result from UnProtectedString means the file is unreadable. It is deleted.
            If AvoidMsg = "" Then
                ''空なら
                My.Computer.FileSystem.DeleteFile("NetKey.DAT")
                Return RtnValue
            End If

            ' Field order, taken from NetKey_Create: 0 product code (214/215), 1 adapter string, 2
            ' use-end time, 3 start time, 4 ON/OFF, 5 LMDate. A record with fewer than six fields
            ' throws on indexing.
            Dim Avoid() As String = Split(AvoidMsg, "＊") ''制作日、有効期限、回避開始日、回避回数、回避状態
            '' 有効中にすること
            AvoidMsg = Avoid(0) & "＊" & Avoid(1) & "＊" & Avoid(2) & "＊" & Avoid(3) & "＊ON" & "＊" & Avoid(5)
            ''再度、定期メンテナンス用データを含めてファイルを作成します
            AvoidMsg = g_WebLicense.ProtectedString(AvoidMsg)
            Dim stm3 As System.IO.StreamWriter
            '' 書き込みモードでファイルを開く、文字コードを指定、第二引数がFalse(デフォルト)なら上書き、Trueなら追加
            stm3 = My.Computer.FileSystem.OpenTextFileWriter("NetKey.DAT", False, System.Text.Encoding.GetEncoding("shift_jis"))
            '' ファイル書込
            stm3.WriteLine(AvoidMsg)
            stm3.Close()

        End If

        ' Every path returns -1, including the one that rewrote the file as ON.
        Return RtnValue
    End Function
    ''' <summary>
    ''' 回数利用可能な回数をNetKey.datから取得する。
    ''' </summary>
    ''' <param name="rval">回数エラーの時 Falseがセットされます。</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function NetKey_Limit(ByRef rval As Boolean) As String
        Dim AvoidMsg As String
        Dim strTmp As String = ""

        ''2.ファイルの読込
        Dim stm1 As System.IO.StreamReader
        Dim stm2 As System.IO.StreamWriter
        '' ライセンスファイル読込
        stm1 = My.Computer.FileSystem.OpenTextFileReader("NetKey.DAT", System.Text.Encoding.GetEncoding("shift_jis"))
        ' No existence check is made here, so the caller must make sure NetKey.DAT exists.
        AvoidMsg = stm1.ReadLine
        stm1.Close()

        ''3.ファイルの解析
        AvoidMsg = g_WebLicense.UnProtectedString(AvoidMsg)

        If AvoidMsg = "" Then
            ''解析に問題があれば消去
            My.Computer.FileSystem.DeleteFile("NetKey.DAT")
            strTmp = "0"
            rval = False
            Return strTmp
        End If

        Dim Avoid() As String = Split(AvoidMsg, "＊") ''制作日、有効期限、回避開始日、回避回数、回避状態
        ' Field 2 is the use-end value written by NetKey_Create. This method also sets LMDate from
        ' field 5.
        strTmp = Avoid(2).ToString ''回数
        LMDate = Avoid(5)
        rval = True

        Return strTmp
    End Function
    ''ローカルチェック　Netkey.datのあるのを前提とします
    Public Function NetKey_LCheck() As Integer
        ' Requires NetKey.DAT. Returns 1 only when the use-end time has not passed and the last
        ' start time is neither in the future nor more than 30 days old. Otherwise the file is
        ' deleted and -1 is returned.
        Dim UseEndDate As Long '利用期限が記録されます
        Dim AvoidTime As Long '認証を回避してから一ヶ月を超過していないか確認します
        Dim CheckTime As Long
        If My.Computer.FileSystem.FileExists("NetKey.DAT") = False Then
            '認証を回避する情報がない場合
            MsgBox("認証を回避する情報がありません。", MsgBoxStyle.Exclamation, "ステータス")
            Return -1
        End If
        ''1.ファイルの読込
        Dim stm1 As System.IO.StreamReader
        Dim stm2 As System.IO.StreamWriter
        '' ライセンスファイル読込
        stm1 = My.Computer.FileSystem.OpenTextFileReader("NetKey.DAT", System.Text.Encoding.GetEncoding("shift_jis"))
        Dim AvoidMsg = stm1.ReadLine
        stm1.Close()

        ''2.ファイルの解析
        AvoidMsg = g_WebLicense.UnProtectedString(AvoidMsg)

        If AvoidMsg = "" Then
            ''解析に問題があれば消去
            My.Computer.FileSystem.DeleteFile("NetKey.DAT")
            ''失効、再認証を促す
            Return -1
        End If

        Dim Avoid() As String = Split(AvoidMsg, "＊") ''制作日、有効期限、回避開始日、回避回数、回避状態
        UseEndDate = CLng(Avoid(2)) '利用期限が設定されます
        AvoidTime = CLng(Avoid(3)) '回避された期限が設定されます

        ''利用期限を超過しているか
        CheckTime = DateDiff("s", "1970/1/1 0:0:0", Now)
        ' All times are seconds since 1970/1/1 on the local clock, taken from DateDiff on Now.
        If UseEndDate < CheckTime Then
            ''利用期限が超過
            My.Computer.FileSystem.DeleteFile("NetKey.DAT")
            MsgBox("利用期限を超過しました。計算処理を中止します。", MsgBoxStyle.Critical, "認証エラー")
            Return -1
        End If

        ' A start time later than now means the clock or the file does not match, so it is
        ' rejected like an expiry.
        If AvoidTime > DateDiff("s", "1970/1/1 0:0:0", Now) Then
            ''異常
            My.Computer.FileSystem.DeleteFile("NetKey.DAT")
            MsgBox("登録情報に異常があるか利用期限を超過しました。計算処理を中止します。", MsgBoxStyle.Critical, "認証エラー")
            Return -1
        End If

        ' 2592000 = 30 * 86400 seconds. Example: a start at T checked at T + 2678400 (31 days) is
        ' over the limit.
        If (DateDiff("s", "1970/1/1 0:0:0", Now) - AvoidTime) > 2592000 Then
            ''日付を超過していたら認証を回避を実行。
            ''経過日数　＊　１日の秒数  ＞（ ３０日　＊　１日の秒数　）　→　削除して終了
            My.Computer.FileSystem.DeleteFile("NetKey.DAT")
            MsgBox("認証回避の期限を超過しました。計算処理を中止します。", MsgBoxStyle.Critical, "認証エラー")
            Return -1
        End If


        ''有効中にすること
        AvoidMsg = Avoid(0) & "＊" & Avoid(1) & "＊" & Avoid(2) & "＊" & DateDiff("s", "1970/1/1 0:0:0", Now) & "＊ON" & "＊" & Avoid(5)
        ''再度、定期メンテナンス用データを含めてファイルを作成します
        AvoidMsg = g_WebLicense.ProtectedString(AvoidMsg)
        '' 書き込みモードでファイルを開く、文字コードを指定、第二引数がFalse(デフォルト)なら上書き、Trueなら追加
        stm2 = My.Computer.FileSystem.OpenTextFileWriter("NetKey.DAT", False, System.Text.Encoding.GetEncoding("shift_jis"))
        '' ファイル書込
        stm2.WriteLine(AvoidMsg)
        stm2.Close()

        ' The rewrite above puts the current time in field 3 and sets the state to ON, so each
        ' successful check restarts the 30-day window.
        NetKey_LCheck = 1

    End Function

    ''' <summary>
    ''' 認証回避情報を作成します ""を返した時はpcnoに置き換えた情報を作成します　
    ''' </summary>
    ''' <param name="LMT"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function NetKey_Create(ByVal LMT As String) As Integer
        ' Writes a fresh record with state OFF and the current time as start. The code is 214 when
        ' OptionID = 3 and 215 when it is 4. For any other OptionID an empty message is protected
        ' and written. No value is returned, so the result is always 0.
        Dim UseEndDate As Long
        Dim AvoidMsg As String
        Dim NowMsg As String = ""
        Dim strTmp As String = ""

        '追加
        Dim cpuid As String = ""


        ' Only the second output of Get_Nic is stored. NetKey_Check later matches the current
        ' adapters against it.
        g_WebLicense.Get_Nic(cpuid, strTmp)
        If OptionID = 3 Then '財務対応
            NowMsg = 214 & "＊" & strTmp & "＊" & LMT & "＊" & DateDiff("s", "1970/1/1 0:0:0", Now) & "＊OFF" & "＊" & LMDate
        ElseIf OptionID = 4 Then '構造対応
            NowMsg = 215 & "＊" & strTmp & "＊" & LMT & "＊" & DateDiff("s", "1970/1/1 0:0:0", Now) & "＊OFF" & "＊" & LMDate
        End If
        ''定期メンテナンス用データを含めてファイルを作成します
        NowMsg = g_WebLicense.ProtectedString(NowMsg)

        Dim stm3 As System.IO.StreamWriter
        '' 書き込みモードでファイルを開く、文字コードを指定、第二引数がFalse(デフォルト)なら上書き、Trueなら追加
        stm3 = My.Computer.FileSystem.OpenTextFileWriter("NetKey.DAT", False, System.Text.Encoding.GetEncoding("shift_jis"))
        '' ファイル書込
        stm3.WriteLine(NowMsg)
        stm3.Close()


    End Function

    ''' <summary>
    ''' Returns 1 when offline use is allowed and -1 otherwise. An unreadable file or state OFF
    ''' returns SP_MODE unchanged from before the call. OptFlg 0 expects code 214; any other value
    ''' expects 215.
    ''' </summary>
    Public Function NetKey_Check(ByRef Avoid As Boolean, ByVal OptFlg As Integer) As Integer
        Dim UseEndDate As Long '利用期限が記録されます
        Dim AvoidTime As Long '認証を回避してから一ヶ月を超過していないか確認します
        Dim CheckTime As Long


        ''1.ファイルの読込
        Dim stm1 As System.IO.StreamReader
        Dim stm2 As System.IO.StreamWriter
        '' ライセンスファイル読込
        stm1 = My.Computer.FileSystem.OpenTextFileReader("NetKey.DAT", System.Text.Encoding.GetEncoding("shift_jis"))
        Dim AvoidMsg = stm1.ReadLine
        stm1.Close()

        ''2.ファイルの解析
        AvoidMsg = g_WebLicense.UnProtectedString(AvoidMsg)

        If AvoidMsg = "" Then
            ''解析に問題あったらMODEとしてＯＰＥＮに渡される、
            Return SP_MODE
        End If

        Dim AvoidItems() As String = Split(AvoidMsg, "＊") ''制作日、有効期限、回避開始日、回避回数、回避状態

        Dim MODEld As Integer = CInt(AvoidItems(0))
        Dim CPU_ID As String = CStr(AvoidItems(1)) ''CPU名が記録されます
        UseEndDate = CLng(AvoidItems(2)) '利用期限が設定されます
        AvoidTime = CLng(AvoidItems(3)) '回避された期限が設定されます
        LMDate = AvoidItems(5)

        ' If field 4 is neither ON nor OFF, Avoid keeps the caller's value.
        If AvoidItems(4) = "ON" Then
            Avoid = True
        End If
        If AvoidItems(4) = "OFF" Then
            Avoid = False
        End If


        ''そもそもの回避条件
        If Avoid = False Then
            MsgBox("通信回線は正常です。認証回避の処理は停止しました。", MsgBoxStyle.Exclamation, "ステータス")
            Return SP_MODE
        End If

        ''利用期限が入力されていなければ自動的に翌日の期限をセットする
        If UseEndDate = 0 Then
            ' A zero use-end becomes now + 86400, capped at 23:59:59 on LMDate. Example: at 10:00
            ' with LMDate today, the end is 23:59:59 today, not 10:00 tomorrow. LMDate must parse
            ' as a date.
            UseEndDate = DateDiff("s", "1970/1/1 0:0:0", Now) + 86400
            '自動設定実施
            If UseEndDate > DateDiff("s", "1970/1/1 0:0:0", (LMDate & " " & "23:59:59")) Then
                UseEndDate = DateDiff("s", "1970/1/1 0:0:0", (LMDate & " " & "23:59:59"))
            End If
        End If
        ' The later checks only overwrite SP_MODE, so -3 survives only if none of the checks after
        ' it sets -2.
        SP_MODE = 1 '' AvoidMode フラグ
        If (DateDiff("s", "1970/1/1 0:0:0", Now) - AvoidTime) > 2592000 Then
            SP_MODE = -2 '' AvoidMode フラグ
            ''日付を超過していたら認証を回避を実行。
            ''＞（ ３０日　＊　１日の秒数　）
        End If
        If OptFlg = 0 Then
            If MODEld <> 214 Then
                SP_MODE = -2 '' AvoidMode フラグ
            End If
        Else
            If MODEld <> 215 Then
                SP_MODE = -2 '' AvoidMode フラグ
            End If
        End If
        '追加2019
        Dim nicmsg As String = ""
        Dim nickname As String = ""

        Dim nrtn As Integer = g_WebLicense.Get_Nic(nickname, nicmsg) 'Nic CPU確認
        ' The current adapters come back colon-separated. A match is any entry contained in the
        ' stored field 1.
        Dim strWork() As String = Split(nicmsg, ":")
        Dim idm As Integer = 0
        For i As Integer = 0 To UBound(strWork)
            If InStr(1, CPU_ID, strWork(i)) <> 0 Then '同じものがある
                idm = 1
                Exit For
            End If
        Next
        If idm = 0 Then
            SP_MODE = -2 '' AvoidMode フラグ
        End If
        ' -3 needs both no adapter match and a negative result from Get_Nic.
        If idm = 0 And nrtn < 0 Then
            SP_MODE = -3 '' AvoidMode フラグ
        End If

        ''定期日が超過していたら終了
        If AvoidTime > DateDiff("s", "1970/1/1 0:0:0", Now) Then
            SP_MODE = -2 '' AvoidMode フラグ
        End If
        ''　有効期限
        If UseEndDate < DateDiff("s", "1970/1/1 0:0:0", Now) Then
            SP_MODE = -2 '' AvoidMode フラグ
        End If

        If SP_MODE = 1 Then
            'Avoidモードなら回数再設定
            ''定期メンテナンス用データを含めてファイルを作成します
            ''キーの初回試行時間取得　1970/1/1
            If OptFlg = 0 Then
                '' 有効中にすること
                nickname = 214 & "＊" & CPU_ID & "＊" & UseEndDate & "＊" & DateDiff("s", "1970/1/1 0:0:0", Now) & "＊ON" & "＊" & AvoidItems(5)
            Else
                '' 有効中にすること
                nickname = 215 & "＊" & CPU_ID & "＊" & UseEndDate & "＊" & DateDiff("s", "1970/1/1 0:0:0", Now) & "＊ON" & "＊" & AvoidItems(5)

            End If

            nickname = g_WebLicense.ProtectedString(nickname)
            '' 書き込みモードでファイルを開く、文字コードを指定、第二引数がFalse(デフォルト)なら上書き、Trueなら追加
            stm2 = My.Computer.FileSystem.OpenTextFileWriter("NetKey.DAT", False, System.Text.Encoding.GetEncoding("shift_jis"))
            '' ファイル書込
            stm2.WriteLine(nickname)
            stm2.Close()
            NetMode = 99
            MsgBox("認証サーバーに障害があるとして認証を回避しました。", MsgBoxStyle.Exclamation, "認証回避")

        ElseIf SP_MODE = -3 Then
            SP_MODE = -1
            MsgBox("ネットワークが有効ではありません。回避処理を中止します。", MsgBoxStyle.Critical, "認証エラー")
        Else
            ' The -3 branch keeps the file for a later attempt. Every other failure deletes it.
            Kill("NetKey.DAT")
            SP_MODE = -1
            MsgBox("登録情報に異常があるか利用期限を超過しました。回避処理を中止します。", MsgBoxStyle.Critical, "認証エラー")
        End If


        ''AvoidModeの場合認証を受ける回数を使用する。
        NetKey_Check = SP_MODE 'return文


    End Function

    ''' <summary>
    ''' True when the file is readable and field 2 is non-zero. Expiry and the 30-day window are not
    ''' checked here.
    ''' </summary>
    Public Function NetKey_Avoid() As Boolean
        ''認証を回避していたら真を返す処理
        Dim UseEndDate As Long '利用期限が記録されます
        Dim AvoidTime As Long '認証を回避してから一ヶ月を超過していないか確認します
        Dim CheckTime As Long
        If My.Computer.FileSystem.FileExists("NetKey.DAT") = False Then
            Return False
        End If

        ''1.ファイルの読込
        Dim stm1 As System.IO.StreamReader
        '' ライセンスファイル読込
        stm1 = My.Computer.FileSystem.OpenTextFileReader("NetKey.DAT", System.Text.Encoding.GetEncoding("shift_jis"))
        Dim AvoidMsg = stm1.ReadLine
        stm1.Close()

        ''2.ファイルの解析
        AvoidMsg = g_WebLicense.UnProtectedString(AvoidMsg)

        If AvoidMsg = "" Then
            ''解析に問題あったらMODEとしてＯＰＥＮに渡される、
            Return False
        End If

        Dim Avoid() As String = Split(AvoidMsg, "＊") ''制作日、有効期限、回避開始日、回避回数、回避状態
        If CLng(Avoid(2)) = 0 Then
            Return False
        Else
            Return True
        End If


    End Function

End Module
