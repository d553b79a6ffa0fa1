' Handles the main form's startup and shutdown. The constructor checks for three helper
' executables. Load reads OptionID.DAT and the license registry values, then obtains a license
' according to NetMode and stores the outcome in SP_MODE. After that it fills the recent-file
' menu, sets up the grids, tables and drawing scale, and hides the slit and earth-pressure tabs.
' FormClosing asks whether to save only when AUTO_SW is False and SP_MODE is not -1. FormClosed
' releases the license through the same NetMode branch that acquired it, and creates or deletes
' NetKey.DAT in the application folder.
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Drawing.Drawing2D


Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Windows フォーム デザイナで生成されたコード "

    ''' <summary>
    ''' Both this grid and AeC_GRID他外力法直フ are configured in frmMain_Load through Make_Grid_他外力,
    ''' together with AeC_GRID他外力法平底.
    ''' </summary>
    Friend WithEvents AeC_GRID他外力法直底 As AEC_GRID
    Friend WithEvents AeC_GRID他外力法直フ As AEC_GRID

#End Region

    '主鉄筋の照査の結果を格納  第１変数は堤頭形状ケース 第２変数は裏込内部摩擦角範囲 第３変数は部材数量 第４変数は鉄筋本数の組み合わせケース
    '縦X方向
    Dim HKK1_B As Integer(,,,) = New Integer(9, 5, 82, 1) {}

    '横Y方向
    Dim HKK2_B As Integer(,,,) = New Integer(9, 5, 82, 1) {}

    '状態(倍ピッチ)　frm配筋編集が使うHensuForm.STA_Bとは別に持つ
    Dim STA_B As Integer(,,,) = New Integer(9, 5, 82, 1) {}

    Public SlitOnSw As Integer = 0 '0:スリット無 1:スリット有

    ''' <summary>
    ''' Starts at -1 and becomes 1 as the first step of frmMain_Load.
    ''' </summary>
    Public LoadSw As Integer = -1

    ''' <summary>
    ''' World-coordinate extents filled by Mk_xyminmax in Load; Mk_scl combines them with the pixel
    ''' bounds below to produce z_scl.
    ''' </summary>
    Private x_min As Double
    Private x_max As Double
    Private y_min As Double
    Private y_max As Double
    Private z_scl As Double

    ''' <summary>
    ''' Pixel bounds taken from PicDan's client rectangle: the minimums are Left and Top, and the
    ''' maximums are Width and Height rather than Right and Bottom.
    ''' </summary>
    Private zx_min As Integer
    Private zx_max As Integer
    Private zy_min As Integer
    Private zy_max As Integer


    'マウスを使っての行列の入れ替えをしないように
    Private mb_MouseEditMode As Integer = -1


    Private Mouse_sw As Integer = -1
    Private Raber_DispSW As Boolean = False

    ''' <summary>
    ''' An upper bound of 18 gives 19 text boxes per array, with indices 0 to 18.
    ''' </summary>
    Dim DammyTxtGai(18) As TextBox '外グループボックスの表示箇所
    Dim DammyTxtNai(18) As TextBox '内グループボックスの表示箇所
    ' Shared: Mono's GC lost these arrays, reassigned by ReDim, as fields of the very large frmMain.
    Private Shared DammyTxt() As TextBox
    Private Shared DammyRadio() As RadioButton
    Private Shared DammyCheck() As CheckBox

    Dim mb_GridSetSw As Boolean = False '処理中の再入防止


    '※土圧、スリット、波圧　X１補正Ｇの　上書き防止
    Dim OldRadioHaryokuTagNo_Nor As Integer = 0
    Dim OldRadioHaryokuTagNo_Slit As Integer = 0
    Dim OldRadioHaimendoTagNo As Integer = 0
    Dim OldRadioHaryokuTagNo_HirouHyoujyun As Integer = 0

    ''' <summary>
    ''' The size is fixed at 1024×768 after InitializeComponent, then a missing-file warning is
    ''' shown if needed.
    ''' </summary>
    Public Sub New()

        MyBase.New()

        'この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()

        'InitializeComponent() 呼び出しの後で初期化を追加します。
        Me.Width = 1024
        Me.Height = 768

        ' msg gains one line per missing executable, so an empty msg means all three files were
        ' found and no message box appears.
        Dim msg As String = ""
        Dim FN As String = ""

        FN = "ViewAEC2007.exe"
        ' The check looks in the working directory as it is at construction time; Load only
        ' changes to APP_PATH later.
        If Not (My.Computer.FileSystem.FileExists(System.IO.Directory.GetCurrentDirectory & "\" & FN)) Then
            msg &= "「" & FN & "」" & vbCrLf
        End If
        FN = "Word_Cnv.exe"
        If Not (My.Computer.FileSystem.FileExists(System.IO.Directory.GetCurrentDirectory & "\" & FN)) Then
            msg &= "「" & FN & "」" & vbCrLf
        End If
        FN = "AutoVerUp.exe"
        If Not (My.Computer.FileSystem.FileExists(System.IO.Directory.GetCurrentDirectory & "\" & FN)) Then
            msg &= "「" & FN & "」" & vbCrLf
        End If

        If msg <> "" Then
            msg = "以下の実行ファイルが見つかりません！" & vbCrLf & msg & "セットアップが正常に行われていない可能性があります。"
            MsgBox(msg & vbCrLf & "データを確認してください！", MsgBoxStyle.Critical, "データエラー")
        End If
    End Sub

    Private Sub frmMain_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed


        ' Stores g_VerCheckFlag, which Load shows on the version-check menu item.
        SaveSetting("WKST5X", "Settings", "VerCheckFlag", g_VerCheckFlag)

        Call GetRecentFile()

        ' Changing to the application folder makes the relative name NetKey.DAT in the Dir and
        ' Kill calls below refer to that folder.
        ChDrive(GetAppPath())
        ChDir(GetAppPath())
        ' Modes 1 and 2 log out through funLogout. Modes 3 and 4 log out from the server only if
        ' SP_MODE shows a successful login. Modes 0, 1 and 2 also delete NetKey.DAT at the end.
        If NetMode = 1 Or NetMode = 2 Then
            'SENTINELキーのプロテクト解除
            SP_MODE = funLogout(NetMode)
        ElseIf (NetMode = 3 Or NetMode = 4 Or NetMode = 99) AndAlso SP_MODE > 0 Then
            Dim lret As Boolean
            Dim sec As Long
            Dim ret1 As String
            'クライアント終了
            If NetMode = 3 Then
                'サーバーキーのクライアント終了処理（施設の部）
                SP_MODE = g_WebLicense.logout(214, "WKSS6", Srial_No, g_UserID, g_UserPass, g_UserName)
                ' If lock succeeds, hms reports a seconds value, and NetKey_Create("0") runs only
                ' when that value is under 600. If lock fails, NetKey.DAT is deleted only when
                ' logout returned 1.
                If g_WebLicense.lock(214, "WKSS6", Srial_No, g_UserID, g_UserPass, g_UserName) = True Then
                    lret = g_WebLicense.hms(214, "WKSS6", Srial_No, g_UserID, g_UserPass, g_UserName, sec, ret1, g_ModeFlag)
                    If lret = True And sec < 600 Then
                        'NetKey作成
                        NetKey_Create("0")
                    End If
                ElseIf SP_MODE = 1 And Dir("NetKey.DAT") <> "" Then
                    Kill("NetKey.DAT")
                End If
            ElseIf NetMode = 4 Then
                'サーバーキーのクライアント終了処理（建築の部）
                SP_MODE = g_WebLicense.logout(215, "WKST6", Srial_No, g_UserID, g_UserPass, g_UserName)
                ' Same flow as mode 3, using 215 and "WKST6" instead of 214 and "WKSS6".
                If g_WebLicense.lock(215, "WKST6", Srial_No, g_UserID, g_UserPass, g_UserName) = True Then
                    lret = g_WebLicense.hms(215, "WKST6", Srial_No, g_UserID, g_UserPass, g_UserName, sec, ret1, g_ModeFlag)
                    If lret = True And sec < 600 Then
                        'NetKey作成
                        NetKey_Create("0")
                    End If
                ElseIf SP_MODE = 1 And Dir("NetKey.DAT") <> "" Then
                    Kill("NetKey.DAT")
                End If
            Else
                'ＮｅｔＫｅｙ機能
                NetKey_Create(NetKey_Limit(lret))
            End If
        End If
        If NetMode = 0 Or NetMode = 1 Or NetMode = 2 Then
            'スタンドアロンのレジストリー解除
            If Dir("NetKey.DAT") <> "" Then
                Kill("NetKey.DAT")
            End If
        End If

    End Sub

    ''' <summary>
    ''' Cancelling the close depends on SaveCheck returning 2. When SP_MODE is -1, which Load sets
    ''' for an unrecognised NetMode, no save prompt appears.
    ''' </summary>
    Private Sub frmMain_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing

        If AUTO_SW = False Then

            If SP_MODE <> -1 Then
                '未印刷の場合は保存するかどうか
                If CInt(SaveCheck()) = 2 Then
                    e.Cancel = True
                    Exit Sub
                End If
                e.Cancel = False
            End If
        End If

    End Sub

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        ' Marks that loading has begun; the field starts at -1.
        LoadSw = 1

        ' Changing to APP_PATH makes OptionID.DAT, the *.pdt and *.pzk patterns and the
        ' registry-independent relative paths below resolve in the application folder.
        ChDrive(APP_PATH)
        ChDir(APP_PATH)

        ' Defaults to 3 when OptionID.DAT is absent; otherwise it is replaced by the first value
        ' read from that file.
        OptionID = 3

        If Dir("OptionID.Dat") <> "" Then
            Dim iFileNo As Integer
            iFileNo = FreeFile()
            FileOpen(iFileNo, "OptionID.DAT", OpenMode.Input)
            Input(iFileNo, OptionID)
            ' FileClose with no arguments closes every file opened through FileOpen, not just
            ' iFileNo.
            FileClose()
        End If

        Me.Text = My.Application.Info.Title & " Ver." & SystemVer & " - 無題"

        ' Both license objects must exist before GetNetMode and the Select Case below use them.
        g_WebLicense = New AECLicense2.Class1
        oSuperPro = New Superpro

        GetNetMode()

        ' A NetMode of 99 is replaced by OptionID, so with the default of 3 the mode-3 server
        ' branch is used.
        If NetMode = 99 Then
            NetMode = OptionID
        End If

        g_UserName = GetRegValue("Software\AEC Applications\AECLicense2", "NAME")
        g_UserID = GetRegValue("Software\AEC Applications\AECLicense2\Wks_win", "UID")
        g_PDC = GetRegWORD("Software\AEC Applications\AECLicense2\Wks_win", "PDC")
        g_UserPass = GetRegValue("Software\AEC Applications\AECLicense2\Wks_win", "PKEY")
        g_UserPcno = GetRegValue("Software\AEC Applications\AECLicense2", "PCNO")

        ' Each registry string is cut at its first Chr(0). For example, "ABC" followed by Chr(0)
        ' and "xyz" becomes "ABC". Only the trimmed NAME is written back to the registry.
        If (g_UserName.IndexOf(Chr(0)) <> -1) Then
            g_UserName = g_UserName.Substring(0, g_UserName.IndexOf(Chr(0)))
            Call SetRegValue("Software\AEC Applications\AECLicense2", "NAME", g_UserName)
        End If
        If (g_UserID.IndexOf(Chr(0)) <> -1) Then
            g_UserID = g_UserID.Substring(0, g_UserID.IndexOf(Chr(0)))
        End If
        If (g_UserPass.IndexOf(Chr(0)) <> -1) Then
            g_UserPass = g_UserPass.Substring(0, g_UserPass.IndexOf(Chr(0)))
        End If

        Select Case NetMode
            Case 0
                'SENTINELキーのプロテクト解除（スタンドアロン）
                Call Sp_Pro_Env()
            Case 1
                'SENTINELキーのプロテクト解除（スタンドアロン）
                SP_MODE = funLogin()
            Case 2
                'SENTINELキーのプロテクト解除（ネットワーク接続）
                SP_MODE = funLogin()
            Case 3
                'サーバーキーのプロテクト解除（施設の部）
                SP_MODE = g_WebLicense.login1(214, "WKSS6", Srial_No, g_UserID, g_UserPass, g_UserName, g_UserPcno, 1)
                ' The ymd, lock and Avoid calls run only after a positive login result.
                If SP_MODE > 0 Then
                    g_WebLicense.ymd(214, "WKSS6", Srial_No, g_UserID, g_UserPass, g_UserName, LMDate, TDDate, g_ModeFlag)
                    If g_WebLicense.lock(214, "WKSS6", Srial_No, g_UserID, g_UserPass, g_UserName) = True Then
                        g_Avoid = NetKey_Avoid()
                        If g_Avoid = True Then
                            g_WebLicense.Avoid(214, "WKSS6", Srial_No, g_UserID, g_UserPass, g_UserName)
                        End If
                    End If
                End If
                ' A login result of -99 switches to NetKey_On, whose return value becomes SP_MODE.
                If SP_MODE = -99 Then
                    SP_MODE = NetKey_On()
                End If
            Case 4
                'サーバーキーのプロテクト解除（建築の部）
                SP_MODE = g_WebLicense.login1(215, "WKST6", Srial_No, g_UserID, g_UserPass, g_UserName, g_UserPcno, 1)
                If SP_MODE > 0 Then
                    g_WebLicense.ymd(215, "WKST6", Srial_No, g_UserID, g_UserPass, g_UserName, LMDate, TDDate, g_ModeFlag)
                    If g_WebLicense.lock(215, "WKST6", Srial_No, g_UserID, g_UserPass, g_UserName) = True Then
                        g_Avoid = NetKey_Avoid()
                        If g_Avoid = True Then
                            g_WebLicense.Avoid(215, "WKST6", Srial_No, g_UserID, g_UserPass, g_UserName)
                        End If
                    End If
                End If
                If SP_MODE = -99 Then
                    SP_MODE = NetKey_On()
                End If
            Case Else
                ' -1 marks the session as unlicensed; FormClosing and FormClosed both check for
                ' it.
                SP_MODE = -1
        End Select

        Call Expiry_Msg(Me)

        Call Sp_Pro_Menu_Check()

        Call SetProSw()

        起動時に最新バージョンをチェックToolStripMenuItem.Checked = g_VerCheckFlag


        ' Five menu items with indices 0 to 4 are bound, hidden, and then passed to GetRecentFile.
        ReDim RecentFile(4)

        RecentFile(0) = MenuItem_RecentFile01
        RecentFile(1) = MenuItem_RecentFile02
        RecentFile(2) = MenuItem_RecentFile03
        RecentFile(3) = MenuItem_RecentFile04
        RecentFile(4) = MenuItem_RecentFile05

        Dim ct As Integer
        For ct = 0 To 4
            RecentFile(ct).Visible = False
        Next

        GetRecentFile()


        ' The data folder comes from the second recent entry, index 1, when that file exists;
        ' otherwise it falls back to APP_PATH\DATA.
        If System.IO.File.Exists(RecentFile(1).Text) = True Then
            FULL_DATA_PATH = System.IO.Path.GetDirectoryName(RecentFile(1).Text)
        Else
            FULL_DATA_PATH = APP_PATH & "\DATA"
        End If

        SetCombo12(KikakuSw)

        Dim img As System.Drawing.Image
        Dim id As String

        img = Image.FromFile(System.IO.Path.Combine(APP_PATH, "Material", "mng壁体未選択F.png"))


        Me.PicWL.BackgroundImage = img
        Me.PicWL.BackgroundImageLayout = ImageLayout.Center

        ' Controls are looked up by name, so every name from lblTate1_1 to lblTate1_9 must exist
        ' in GroupBox83. These labels are narrowed to 1 pixel and the lblYoko labels flattened to
        ' 1 pixel.
        For ii As Integer = 1 To 9
            id = "lblTate1_" & ii
            GroupBox83.Controls(id).Width = 1
        Next

        For ii As Integer = 1 To 7
            id = "lblYoko1_" & ii
            GroupBox83.Controls(id).Height = 1
        Next


        For ii As Integer = 1 To 9
            id = "lblTate2_" & ii
            GroupBox84.Controls(id).Width = 1
        Next

        For ii As Integer = 1 To 8
            id = "lblYoko2_" & ii
            GroupBox84.Controls(id).Height = 1
        Next

        'AeC_GRIDしばり設定
        Call Make_Grid_波圧(AeC_GRID波圧)

        Call Make_Grid_波圧(AeC_GRID波圧スリット)

        Call Make_Grid_波圧(AeC_GRID土圧)

        Call Make_Grid_波圧(AeC_GRID2)
        Call Make_Grid_波圧(AeC_GRID3)

        Call Make_Grid_他外力(AeC_GRID他外力法直底)
        Call Make_Grid_他外力(AeC_GRID他外力法平底)
        Call Make_Grid_他外力(AeC_GRID他外力法直フ)

        '設計用静定計算表の読込み
        Call Get_KHYO()

        '変数の初期化
        Call Syokika()

        Call SetValue()

        Call ToolStrip2ClickAction(Me.TabControl設計)
        Call KSyokika()

        zx_min = PicDan.ClientRectangle.Left
        zx_max = PicDan.ClientRectangle.Width
        zy_min = PicDan.ClientRectangle.Top
        zy_max = PicDan.ClientRectangle.Height

        ' The scale is computed from PicDan's client size as it is at this point, before PicDan is
        ' resized to 1000×577 further down.
        Call Mk_xyminmax(0, x_min, y_min, x_max, y_max, 0)
        z_scl = Mk_scl(x_min, y_min, x_max, y_max, zx_min, zy_min, zx_max, zy_max)

        ' The panels are stacked at the base group boxes' positions so that each one occupies the
        ' same screen area.
        PanelTeiB1.Location = GroupBoxTeiBase.Location
        PanelTeiK1.Location = GroupBoxTeiBase.Location
        PanelTeiK2.Location = GroupBoxTeiBase.Location

        PanelYouB1.Location = GroupBoxYouBase.Location
        PanelYouK1.Location = GroupBoxYouBase.Location

        '画面を編集不可とする
        修正配筋ToolStripMenuItem.Enabled = False
        修正配筋ToolStripButton.Enabled = False
        配筋編集ToolStripMenuItem.Enabled = False
        配筋編集ToolStripButton.Enabled = False

        'タブページを隠す
        TabControl設計.TabPages.Remove(Me.TabPage設計スリット)

        ' These pages are removed from their tab controls rather than hidden, so code that shows
        ' them again has to add them back.
        TabControl寸法.TabPages.Remove(Me.TabPage寸法スリット)

        TabControl外力.TabPages.Remove(Me.TabPage波圧スリット)
        TabControl外力.TabPages.Remove(Me.TabPage土圧)

        TabControl模式.TabPages.Remove(Me.TabPageHeiSlit)

        Me.TabControl配筋.TabPages.Remove(Me.TabPage配筋3)

        PicHei.Width = 1000
        PicHei.Height = 577
        PicHeiSlit.Width = 1000
        PicHeiSlit.Height = 577
        PicDan.Width = 1000
        PicDan.Height = 577

        ' Kill with a wildcard deletes every matching *.pdt and *.pzk file in APP_PATH. Dir is
        ' checked first so Kill only runs when at least one match exists.
        If Dir(APP_PATH & "\*.pdt") <> "" Then Kill(APP_PATH & "\*.pdt")
        If Dir(APP_PATH & "\*.pzk") <> "" Then Kill(APP_PATH & "\*.pzk")


        ' A fixed-text diagram that labels the walls: the harbour-outer side is on the left and
        ' the harbour-inner side on the right.
        Label468.Text = "　←港外側　港内側→" & vbCrLf & _
                        "↑■■■■■■■■■↑" & vbCrLf & _
                        "堤■　堤幹側側壁　■堤" & vbCrLf & _
                        "幹■　　　　　　　■幹" & vbCrLf & _
                        "側■前　　　　　後■側" & vbCrLf & _
                        "　■　　　　　　　■　" & vbCrLf & _
                        "堤■壁　　　　　壁■堤" & vbCrLf & _
                        "頭■　　　　　　　■頭" & vbCrLf & _
                        "側■　堤頭側側壁　■側" & vbCrLf & _
                        "↓■■■■■■■■■↓" & vbCrLf & _
                        "　←港外側　港内側→"


    End Sub

End Class
