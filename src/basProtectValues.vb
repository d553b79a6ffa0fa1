Module basProtectValues
    Public Const Protect_Sw = 1
    Public SP_MODE As Object
    Public Const gPassName1 As String = "WKSS6"
    Public Const gPassName2 As String = "WKST6"

    Public AUTO_SW As Boolean = False

    Public key_tbl(36) As String
    Public Const Cheng_Code As String = "TDFMGB0Z93CNSVYW8A14QPUOLX7E6JRH52KI"
    Public Const Sdim_No = 1
    Public Const Scode = 8
    Public Srial_No As String
    Public Const ModeNotNet = False
    Public NetMode As Integer '' MainFuncBk.vb, WebLicense.
    Public OptionID As Integer
    Public g_WebLicense As AECLicense2.Class1 '' Import::MainFuncBK,Module_Auth,NetKey


    Public Sub GetNetMode() ''NetModeを解析する
        Dim aaa, brk As String '' NetMode
        Dim keta_tbl(12), tmp_key(12) As String
        Dim IX As Integer
        Dim FileNameNo, FileName As String

        NetMode = -1

        ' Protect_Sw is the constant 1, so SP_MODE always starts at -1 here.
        Select Case Protect_Sw
            Case 0  ''基本
                SP_MODE = 1
            Case 1
                SP_MODE = -1
        End Select

        FileName = Dir("AECPRO.KEY", FileAttribute.Normal) ''NETKEYはネットモードでシリアル情報で認証される
        If Len(FileName) <> 0 Then ''キー読込
            Using sr As New System.IO.StreamReader("AECPRO.KEY")

                ''SRIAL_NO(暗号化)とNetMode 1,0が取得できる
                aaa = sr.ReadLine
                brk = sr.ReadLine
            End Using
            ' The second line must be numeric or the conversion throws.
            NetMode = CInt(Str$(brk))
            For IX = 0 To 35
                key_tbl(IX) = Mid$(Cheng_Code, IX + 1, 1)
            Next IX
            For IX = 0 To 11
                keta_tbl(IX) = ""
            Next IX
            Srial_No = ""

            For IX = 0 To 11
                keta_tbl(IX) = Mid$(aaa, IX + 1, 1)
            Next IX
        End If

        ' With no key file aaa stays Nothing, which compares equal to "", and Srial_No keeps its
        ' earlier value.
        If aaa = "" Then ''平文で取得してい対なら
        Else
            ' Digits map to key_tbl 0-9 and A-Z to 10-35. Example: "3" takes key_tbl(3), the
            ' fourth character of Cheng_Code. Any other character leaves tmp_key as it was.
            For IX = 0 To 11
                If Asc(keta_tbl(IX)) >= Asc("0") And Asc(keta_tbl(IX)) <= Asc("9") Then   ''0-->9
                    tmp_key(IX) = key_tbl(Asc(keta_tbl(IX)) - Asc("0"))
                End If
                If Asc(keta_tbl(IX)) >= Asc("A") And Asc(keta_tbl(IX)) <= Asc("Z") Then   ''-->35
                    tmp_key(IX) = key_tbl(Asc(keta_tbl(IX)) - Asc("A") + 10)
                End If
                If IX = 0 Then
                    Srial_No = tmp_key(IX) ''シリアルを取得
                Else
                    Srial_No = Srial_No + tmp_key(IX)
                End If
            Next IX

        End If

    End Sub


    ''' <summary>
    ''' Fails when shorter than 12 characters. When NetMode is 0 it also fails if the first five
    ''' characters are not one of the three prefixes. Both messages can appear.
    ''' </summary>
    Public Function funChkSrial(ByVal sno As String) ''シリアルナンバーから接頭辞の確認やシリアル文字が１２字以上であることを確認する
        funChkSrial = True
        If Len(sno) < 12 Then
            MsgBox("ｼﾘｱﾙﾅﾝﾊﾞｰは12桁です", , "ｼﾘｱﾙﾅﾝﾊﾞｰｴﾗｰ")
            funChkSrial = False
        End If
        If NetMode = 0 Then ''接頭辞が異なる場合は間違ったキーファイルとしてエラー
            If Mid$(sno, 1, 5) <> "PPPPS" And Mid$(sno, 1, 5) <> gPassName1 And Mid$(sno, 1, 5) <> gPassName2 Then '' gPassName = "WKSS6" or "WKST6"
                MsgBox("シリアルナンバーの先頭が [WKSS6]か[WKST6] と一致しません", , "アプリケーション適合エラー[D-BF]")
                funChkSrial = False
            End If
        End If
    End Function

    ''' <summary>
    ''' EXEを起動しているフォルダ情報を返します。
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetAppPath() As String
        '実行ファイルのディレクトリを取得する
        Return System.IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly.Location)
    End Function


    Public g_UserID, g_UserPass As String
    Public g_UserName As String
    Public g_PDC As Integer
    Public g_UserPcno As String


End Module
