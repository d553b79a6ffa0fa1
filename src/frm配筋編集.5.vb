' Declares the controls of the form and the state it shares with the code in its other partial
' parts: labels, panels, two buttons, a group box and a tooltip, plus fields that the parent form
' fills in before the form is used. The public integer and string fields carry the calling context
' in. JFlg carries a result back out, set by comparing T_Sw_Wrk against the switch value at OK
' time. The private fields track positions, the current label and dummy radio and check controls.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm配筋編集
    Inherits System.Windows.Forms.Form

    '  VB.NET デザイナに必要です。
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Friend WithEvents lets handler methods in the other parts of this partial class attach to
    ''' these controls through Handles clauses. Friend also makes the controls reachable from
    ''' elsewhere in the same assembly.
    ''' </summary>
    Friend WithEvents Lbl限界No_Nud As System.Windows.Forms.Label
    Friend WithEvents Panel136 As System.Windows.Forms.Panel
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Lbl限界No_As軸 As System.Windows.Forms.Label
    Friend WithEvents Lbl限界No_GiTd_Nud As System.Windows.Forms.Label
    Friend WithEvents Lbl限界No_Asn軸 As System.Windows.Forms.Label
    Friend WithEvents Panel139 As System.Windows.Forms.Panel
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Lbl限界No_Td As System.Windows.Forms.Label
    Friend WithEvents Panel140 As System.Windows.Forms.Panel
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Lbl限界No_荷重状態 As System.Windows.Forms.Label
    Friend WithEvents Panel141 As System.Windows.Forms.Panel
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Panel142 As System.Windows.Forms.Panel
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents Panel143 As System.Windows.Forms.Panel
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents LblL1 As System.Windows.Forms.Label
    Friend WithEvents Lbl許容Fu_As As System.Windows.Forms.Label
    Friend WithEvents Panel144 As System.Windows.Forms.Panel
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Btn補強筋海側 As System.Windows.Forms.Button
    Friend WithEvents Btn補強筋陸側 As System.Windows.Forms.Button
    Friend WithEvents GroupBoxInfoG0Fu As System.Windows.Forms.GroupBox
    Friend WithEvents Lbl07Vcd As System.Windows.Forms.Label
    Friend WithEvents Lbl使用Vd As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents LblZseSeigenti As System.Windows.Forms.Label
    Friend WithEvents LblZwd As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents lbl_tt2 As System.Windows.Forms.Label
    Friend WithEvents Lbl許容Fu_Ta2 As System.Windows.Forms.Label
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    ''' <summary>
    ''' A single ToolTip instance can supply hover text for any number of the controls declared
    ''' here.
    ''' </summary>
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip

    'Form1(親フォーム)から引き継ぐ変数
    Public T_Sw As Integer '頭高U.0 B.1 低RB.3　FB.5　A.7
    ''' <summary>
    ''' Holds 1 or 0 as an Integer rather than a Boolean, so callers compare it against those
    ''' numbers.
    ''' </summary>
    Public H_Sw As Integer '種別High.1, Low.0を判定

    Public lb1_no As Integer 'Form1(親フォーム)から引き継いだ値
    '----------------
    Public t_kin1 As String                 '入力された計算書の区間
    ''' <summary>
    ''' Pairs with t_kin1 to hold the entered section text. Both are Nothing until the parent
    ''' assigns them.
    ''' </summary>
    Public t_kin2 As String

    Public JFlg As Integer '照査書の印刷をすべきかを判定　差し戻しを増やした
    ''' <summary>
    ''' Has to capture T_Sw before the user edits anything, or the comparison made on OK cannot
    ''' detect a change.
    ''' </summary>
    Public T_Sw_Wrk As Integer '初期出力項目とOKボタンを押した時の項目が変わっていればJFlg=1とする

    Private KStr_e As Integer 'Kが呼ばれたときの着手のnow
    Private KEnd_e As Integer 'Kが呼ばれたときの終了のnow
    ''' <summary>
    ''' These three positions are private, so they are set and read only within this class's own
    ''' code.
    ''' </summary>
    Private JEnd_e As Integer 'ジャンプした後の位置n

    '----Label.Tagに格納されているLblタグが何番のエラーなかを格納しておくための配列
    Public Otag_F As Integer

    ''' <summary>
    ''' Both arrays start as Nothing until they are sized with ReDim or assigned. Indexing them
    ''' earlier throws a NullReferenceException.
    ''' </summary>
    Private DammyRadio() As RadioButton 'ダミーラジオボタン
    Private DammyCheck() As CheckBox 'ダミーチェックボックス
    ''' <summary>
    ''' Stays Nothing until a label has been clicked, so code that reads it must allow for Nothing.
    ''' </summary>
    Private NowLabel As Label '現在クリックされているラベル

End Class
