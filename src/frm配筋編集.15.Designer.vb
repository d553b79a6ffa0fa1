Partial Class frm配筋編集
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.lbl_tt1 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.CheckTF10 = New System.Windows.Forms.CheckBox()
        Me.RadioTS11 = New System.Windows.Forms.RadioButton()
        Me.RadioTS10 = New System.Windows.Forms.RadioButton()
        Me.CheckTF11 = New System.Windows.Forms.CheckBox()
        Me.RadioTS9 = New System.Windows.Forms.RadioButton()
        Me.RadioTS8 = New System.Windows.Forms.RadioButton()
        Me.CheckTF8 = New System.Windows.Forms.CheckBox()
        Me.RadioTS7 = New System.Windows.Forms.RadioButton()
        Me.RadioTS6 = New System.Windows.Forms.RadioButton()
        Me.CheckTF9 = New System.Windows.Forms.CheckBox()
        Me.RadioTS5 = New System.Windows.Forms.RadioButton()
        Me.RadioTS4 = New System.Windows.Forms.RadioButton()
        Me.CheckTF6 = New System.Windows.Forms.CheckBox()
        Me.RadioTS3 = New System.Windows.Forms.RadioButton()
        Me.RadioTS2 = New System.Windows.Forms.RadioButton()
        Me.CheckTF7 = New System.Windows.Forms.CheckBox()
        Me.RadioTS1 = New System.Windows.Forms.RadioButton()
        Me.CheckTF0 = New System.Windows.Forms.CheckBox()
        Me.CheckTF4 = New System.Windows.Forms.CheckBox()
        Me.RadioTS0 = New System.Windows.Forms.RadioButton()
        Me.CheckTF1 = New System.Windows.Forms.CheckBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.CheckTF5 = New System.Windows.Forms.CheckBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.CheckTF3 = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.CheckTF2 = New System.Windows.Forms.CheckBox()
        Me.CheckBai = New System.Windows.Forms.CheckBox()
        Me.PanelNo7 = New System.Windows.Forms.Panel()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.PanelNo6 = New System.Windows.Forms.Panel()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.PanelT0 = New System.Windows.Forms.Panel()
        Me.Lbl1 = New System.Windows.Forms.Label()
        Me.lblT8 = New System.Windows.Forms.Label()
        Me.Panel70 = New System.Windows.Forms.Panel()
        Me.PanelNo8 = New System.Windows.Forms.Panel()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.PanelNo2 = New System.Windows.Forms.Panel()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.PanelNo3 = New System.Windows.Forms.Panel()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.PanelNo4 = New System.Windows.Forms.Panel()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.PanelNo1 = New System.Windows.Forms.Panel()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.PanelNo0 = New System.Windows.Forms.Panel()
        Me.Label96 = New System.Windows.Forms.Label()
        Me.PanelNo5 = New System.Windows.Forms.Panel()
        Me.Label97 = New System.Windows.Forms.Label()
        Me.PanelTKado = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblT18 = New System.Windows.Forms.Label()
        Me.PanelT1 = New System.Windows.Forms.Panel()
        Me.Lbl2 = New System.Windows.Forms.Label()
        Me.lblT38 = New System.Windows.Forms.Label()
        Me.PanelT3 = New System.Windows.Forms.Panel()
        Me.Lbl1Dash = New System.Windows.Forms.Label()
        Me.lblT28 = New System.Windows.Forms.Label()
        Me.PanelT2 = New System.Windows.Forms.Panel()
        Me.Lbl3 = New System.Windows.Forms.Label()
        Me.lblT48 = New System.Windows.Forms.Label()
        Me.PanelT4 = New System.Windows.Forms.Panel()
        Me.Lbl3Dash = New System.Windows.Forms.Label()
        Me.lblT47 = New System.Windows.Forms.Label()
        Me.lblT37 = New System.Windows.Forms.Label()
        Me.lblT27 = New System.Windows.Forms.Label()
        Me.lblT17 = New System.Windows.Forms.Label()
        Me.lblT7 = New System.Windows.Forms.Label()
        Me.lblT45 = New System.Windows.Forms.Label()
        Me.lblT35 = New System.Windows.Forms.Label()
        Me.lblT25 = New System.Windows.Forms.Label()
        Me.lblT15 = New System.Windows.Forms.Label()
        Me.lblT5 = New System.Windows.Forms.Label()
        Me.lblT46 = New System.Windows.Forms.Label()
        Me.lblT36 = New System.Windows.Forms.Label()
        Me.lblT26 = New System.Windows.Forms.Label()
        Me.lblT16 = New System.Windows.Forms.Label()
        Me.lblT6 = New System.Windows.Forms.Label()
        Me.lblT41 = New System.Windows.Forms.Label()
        Me.lblT31 = New System.Windows.Forms.Label()
        Me.lblT21 = New System.Windows.Forms.Label()
        Me.lblT11 = New System.Windows.Forms.Label()
        Me.lblT1 = New System.Windows.Forms.Label()
        Me.lblT42 = New System.Windows.Forms.Label()
        Me.lblT32 = New System.Windows.Forms.Label()
        Me.lblT22 = New System.Windows.Forms.Label()
        Me.lblT12 = New System.Windows.Forms.Label()
        Me.lblT2 = New System.Windows.Forms.Label()
        Me.lblT43 = New System.Windows.Forms.Label()
        Me.lblT33 = New System.Windows.Forms.Label()
        Me.lblT23 = New System.Windows.Forms.Label()
        Me.lblT13 = New System.Windows.Forms.Label()
        Me.lblT3 = New System.Windows.Forms.Label()
        Me.lblT44 = New System.Windows.Forms.Label()
        Me.lblT34 = New System.Windows.Forms.Label()
        Me.lblT24 = New System.Windows.Forms.Label()
        Me.lblT14 = New System.Windows.Forms.Label()
        Me.lblT4 = New System.Windows.Forms.Label()
        Me.lblT40 = New System.Windows.Forms.Label()
        Me.lblT30 = New System.Windows.Forms.Label()
        Me.lblT20 = New System.Windows.Forms.Label()
        Me.lblT10 = New System.Windows.Forms.Label()
        Me.lblT0 = New System.Windows.Forms.Label()
        Me.PanelT5 = New System.Windows.Forms.Panel()
        Me.LblLeft8 = New System.Windows.Forms.Label()
        Me.LblLeft7 = New System.Windows.Forms.Label()
        Me.LblLeft6 = New System.Windows.Forms.Label()
        Me.LblLeft3 = New System.Windows.Forms.Label()
        Me.LblLeft4 = New System.Windows.Forms.Label()
        Me.LblLeft5 = New System.Windows.Forms.Label()
        Me.LblLeft0 = New System.Windows.Forms.Label()
        Me.LblLeft1 = New System.Windows.Forms.Label()
        Me.LblLeft2 = New System.Windows.Forms.Label()
        Me.LblUp0 = New System.Windows.Forms.Label()
        Me.LblUp10 = New System.Windows.Forms.Label()
        Me.LblUp20 = New System.Windows.Forms.Label()
        Me.LblUp30 = New System.Windows.Forms.Label()
        Me.LblUp40 = New System.Windows.Forms.Label()
        Me.LblAll = New System.Windows.Forms.Label()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.LblF0 = New System.Windows.Forms.Label()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.LblF1 = New System.Windows.Forms.Label()
        Me.LblF2 = New System.Windows.Forms.Label()
        Me.LbLF3 = New System.Windows.Forms.Label()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Lbl限界No_Md = New System.Windows.Forms.Label()
        Me.Lbl限界No_d = New System.Windows.Forms.Label()
        Me.Lbl限界No_Asn1 = New System.Windows.Forms.Label()
        Me.Lbl限界No_As = New System.Windows.Forms.Label()
        Me.Lbl限界No_Mud = New System.Windows.Forms.Label()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Panel17 = New System.Windows.Forms.Panel()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Panel18 = New System.Windows.Forms.Panel()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Panel19 = New System.Windows.Forms.Panel()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Lbl限界No_GiMd_Mud = New System.Windows.Forms.Label()
        Me.Panel20 = New System.Windows.Forms.Panel()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Panel終局曲げ常時 = New System.Windows.Forms.Panel()
        Me.Pnl終局曲げ地震時 = New System.Windows.Forms.Panel()
        Me.Panel23 = New System.Windows.Forms.Panel()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Lbl限界No_Mudj = New System.Windows.Forms.Label()
        Me.Panel24 = New System.Windows.Forms.Panel()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Lbl限界No_Asj = New System.Windows.Forms.Label()
        Me.Lbl限界No_GiMd_Mudj = New System.Windows.Forms.Label()
        Me.Lbl限界No_Asnj = New System.Windows.Forms.Label()
        Me.Panel25 = New System.Windows.Forms.Panel()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Lbl限界No_dj = New System.Windows.Forms.Label()
        Me.Panel26 = New System.Windows.Forms.Panel()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Lbl限界No_Mdj = New System.Windows.Forms.Label()
        Me.Panel27 = New System.Windows.Forms.Panel()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Panel28 = New System.Windows.Forms.Panel()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Panel29 = New System.Windows.Forms.Panel()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Panel使用ひび割れ = New System.Windows.Forms.Panel()
        Me.Panel31 = New System.Windows.Forms.Panel()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Lbl限界No_W = New System.Windows.Forms.Label()
        Me.Panel32 = New System.Windows.Forms.Panel()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Lbl限界No_Zse = New System.Windows.Forms.Label()
        Me.Lbl限界No_Wlim = New System.Windows.Forms.Label()
        Me.Lbl限界No_Ass = New System.Windows.Forms.Label()
        Me.Panel33 = New System.Windows.Forms.Panel()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Lbl限界No_ds = New System.Windows.Forms.Label()
        Me.Panel34 = New System.Windows.Forms.Panel()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Lbl限界No_Ms = New System.Windows.Forms.Label()
        Me.Panel35 = New System.Windows.Forms.Panel()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.Panel36 = New System.Windows.Forms.Panel()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.Panel37 = New System.Windows.Forms.Panel()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.Pnl使用圧縮応力 = New System.Windows.Forms.Panel()
        Me.Panel39 = New System.Windows.Forms.Panel()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.Lbl限界No_GiZc = New System.Windows.Forms.Label()
        Me.Lbl限界No_04fdck = New System.Windows.Forms.Label()
        Me.Lbl限界No_MsA = New System.Windows.Forms.Label()
        Me.Panel43 = New System.Windows.Forms.Panel()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.Label99 = New System.Windows.Forms.Label()
        Me.Panel45 = New System.Windows.Forms.Panel()
        Me.Label100 = New System.Windows.Forms.Label()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.Panel46 = New System.Windows.Forms.Panel()
        Me.Label102 = New System.Windows.Forms.Label()
        Me.Label103 = New System.Windows.Forms.Label()
        Me.GroupBoxInfo限界No = New System.Windows.Forms.GroupBox()
        Me.Pnl軸方向限界 = New System.Windows.Forms.Panel()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Lbl限界No_Nud = New System.Windows.Forms.Label()
        Me.Panel136 = New System.Windows.Forms.Panel()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Lbl限界No_As軸 = New System.Windows.Forms.Label()
        Me.Lbl限界No_GiTd_Nud = New System.Windows.Forms.Label()
        Me.Lbl限界No_Asn軸 = New System.Windows.Forms.Label()
        Me.Panel139 = New System.Windows.Forms.Panel()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Lbl限界No_Td = New System.Windows.Forms.Label()
        Me.Panel140 = New System.Windows.Forms.Panel()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Lbl限界No_荷重状態 = New System.Windows.Forms.Label()
        Me.Panel141 = New System.Windows.Forms.Panel()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Panel142 = New System.Windows.Forms.Panel()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Panel143 = New System.Windows.Forms.Panel()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.GroupBoxInfo許容No = New System.Windows.Forms.GroupBox()
        Me.Panel21 = New System.Windows.Forms.Panel()
        Me.Panel75 = New System.Windows.Forms.Panel()
        Me.Label166 = New System.Windows.Forms.Label()
        Me.Label167 = New System.Windows.Forms.Label()
        Me.Lbl許容No_Zc = New System.Windows.Forms.Label()
        Me.Panel74 = New System.Windows.Forms.Panel()
        Me.Label165 = New System.Windows.Forms.Label()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.Lbl許容No_Zs = New System.Windows.Forms.Label()
        Me.Panel22 = New System.Windows.Forms.Panel()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.Lbl許容No_As = New System.Windows.Forms.Label()
        Me.Panel30 = New System.Windows.Forms.Panel()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.Lbl許容No_Pit = New System.Windows.Forms.Label()
        Me.Lbl許容No_J = New System.Windows.Forms.Label()
        Me.Lbl許容No_Asn = New System.Windows.Forms.Label()
        Me.Panel38 = New System.Windows.Forms.Panel()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.Label104 = New System.Windows.Forms.Label()
        Me.Lbl許容No_d = New System.Windows.Forms.Label()
        Me.Panel40 = New System.Windows.Forms.Panel()
        Me.Label106 = New System.Windows.Forms.Label()
        Me.Label107 = New System.Windows.Forms.Label()
        Me.Lbl許容No_M = New System.Windows.Forms.Label()
        Me.Panel41 = New System.Windows.Forms.Panel()
        Me.Label109 = New System.Windows.Forms.Label()
        Me.Label110 = New System.Windows.Forms.Label()
        Me.Panel42 = New System.Windows.Forms.Panel()
        Me.Label111 = New System.Windows.Forms.Label()
        Me.Label112 = New System.Windows.Forms.Label()
        Me.Panel47 = New System.Windows.Forms.Panel()
        Me.Label113 = New System.Windows.Forms.Label()
        Me.Label114 = New System.Windows.Forms.Label()
        Me.Pnl軸方向許容 = New System.Windows.Forms.Panel()
        Me.Panel49 = New System.Windows.Forms.Panel()
        Me.Label115 = New System.Windows.Forms.Label()
        Me.Lbl許容No_Zst = New System.Windows.Forms.Label()
        Me.Lbl許容No_T = New System.Windows.Forms.Label()
        Me.Panel55 = New System.Windows.Forms.Panel()
        Me.Label130 = New System.Windows.Forms.Label()
        Me.Label131 = New System.Windows.Forms.Label()
        Me.Panel56 = New System.Windows.Forms.Panel()
        Me.Label132 = New System.Windows.Forms.Label()
        Me.Label133 = New System.Windows.Forms.Label()
        Me.Panel57 = New System.Windows.Forms.Panel()
        Me.Panel58 = New System.Windows.Forms.Panel()
        Me.Label134 = New System.Windows.Forms.Label()
        Me.Lbl許容No_Zca = New System.Windows.Forms.Label()
        Me.Lbl許容No_Zsa = New System.Windows.Forms.Label()
        Me.Lbl許容No_Ta = New System.Windows.Forms.Label()
        Me.Panel59 = New System.Windows.Forms.Panel()
        Me.Label138 = New System.Windows.Forms.Label()
        Me.Label139 = New System.Windows.Forms.Label()
        Me.Panel60 = New System.Windows.Forms.Panel()
        Me.Label140 = New System.Windows.Forms.Label()
        Me.Label141 = New System.Windows.Forms.Label()
        Me.Panel62 = New System.Windows.Forms.Panel()
        Me.Label142 = New System.Windows.Forms.Label()
        Me.Label143 = New System.Windows.Forms.Label()
        Me.GroupBoxInfo許容Fu = New System.Windows.Forms.GroupBox()
        Me.Panel50 = New System.Windows.Forms.Panel()
        Me.Lbl許容Fu_As = New System.Windows.Forms.Label()
        Me.Panel144 = New System.Windows.Forms.Panel()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Panel88 = New System.Windows.Forms.Panel()
        Me.Label179 = New System.Windows.Forms.Label()
        Me.Label180 = New System.Windows.Forms.Label()
        Me.Lbl許容Fu_Tau = New System.Windows.Forms.Label()
        Me.Panel51 = New System.Windows.Forms.Panel()
        Me.Label116 = New System.Windows.Forms.Label()
        Me.Label117 = New System.Windows.Forms.Label()
        Me.Lbl許容Fu_Zc = New System.Windows.Forms.Label()
        Me.Panel52 = New System.Windows.Forms.Panel()
        Me.Label119 = New System.Windows.Forms.Label()
        Me.Label120 = New System.Windows.Forms.Label()
        Me.Lbl許容Fu_Zs = New System.Windows.Forms.Label()
        Me.Panel53 = New System.Windows.Forms.Panel()
        Me.Label122 = New System.Windows.Forms.Label()
        Me.Lbl許容Fu_Pit = New System.Windows.Forms.Label()
        Me.Panel63 = New System.Windows.Forms.Panel()
        Me.Label125 = New System.Windows.Forms.Label()
        Me.Lbl許容Fu_Asn = New System.Windows.Forms.Label()
        Me.Lbl許容Fu_J = New System.Windows.Forms.Label()
        Me.Lbl許容Fu_S = New System.Windows.Forms.Label()
        Me.Panel64 = New System.Windows.Forms.Panel()
        Me.Label144 = New System.Windows.Forms.Label()
        Me.Label145 = New System.Windows.Forms.Label()
        Me.Lbl許容Fu_d = New System.Windows.Forms.Label()
        Me.Panel65 = New System.Windows.Forms.Panel()
        Me.Label147 = New System.Windows.Forms.Label()
        Me.Label148 = New System.Windows.Forms.Label()
        Me.Lbl許容Fu_M = New System.Windows.Forms.Label()
        Me.Panel66 = New System.Windows.Forms.Panel()
        Me.Label150 = New System.Windows.Forms.Label()
        Me.Label151 = New System.Windows.Forms.Label()
        Me.Panel67 = New System.Windows.Forms.Panel()
        Me.Label153 = New System.Windows.Forms.Label()
        Me.Label154 = New System.Windows.Forms.Label()
        Me.Panel68 = New System.Windows.Forms.Panel()
        Me.Label155 = New System.Windows.Forms.Label()
        Me.Label156 = New System.Windows.Forms.Label()
        Me.Panel69 = New System.Windows.Forms.Panel()
        Me.Panel71 = New System.Windows.Forms.Panel()
        Me.Label157 = New System.Windows.Forms.Label()
        Me.Lbl許容Fu_As補 = New System.Windows.Forms.Label()
        Me.Lbl許容Fu_Ab = New System.Windows.Forms.Label()
        Me.Panel77 = New System.Windows.Forms.Panel()
        Me.Label160 = New System.Windows.Forms.Label()
        Me.Label161 = New System.Windows.Forms.Label()
        Me.Panel78 = New System.Windows.Forms.Panel()
        Me.Label162 = New System.Windows.Forms.Label()
        Me.Label163 = New System.Windows.Forms.Label()
        Me.Panel81 = New System.Windows.Forms.Panel()
        Me.Lbl許容Fu_Ta2 = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Panel82 = New System.Windows.Forms.Panel()
        Me.Label169 = New System.Windows.Forms.Label()
        Me.Lbl許容Fu_Zca = New System.Windows.Forms.Label()
        Me.Lbl許容Fu_Zsa = New System.Windows.Forms.Label()
        Me.Lbl許容Fu_Ta1 = New System.Windows.Forms.Label()
        Me.Panel85 = New System.Windows.Forms.Panel()
        Me.Label173 = New System.Windows.Forms.Label()
        Me.Label174 = New System.Windows.Forms.Label()
        Me.Panel86 = New System.Windows.Forms.Panel()
        Me.Label175 = New System.Windows.Forms.Label()
        Me.Label176 = New System.Windows.Forms.Label()
        Me.Panel87 = New System.Windows.Forms.Panel()
        Me.Label177 = New System.Windows.Forms.Label()
        Me.Label178 = New System.Windows.Forms.Label()
        Me.GroupBoxInfo限界Fu = New System.Windows.Forms.GroupBox()
        Me.Label297 = New System.Windows.Forms.Label()
        Me.Label298 = New System.Windows.Forms.Label()
        Me.Label299 = New System.Windows.Forms.Label()
        Me.Label296 = New System.Windows.Forms.Label()
        Me.Label294 = New System.Windows.Forms.Label()
        Me.Label295 = New System.Windows.Forms.Label()
        Me.Panel96 = New System.Windows.Forms.Panel()
        Me.Panel118 = New System.Windows.Forms.Panel()
        Me.Label200 = New System.Windows.Forms.Label()
        Me.Lbl限界Fu_Mud = New System.Windows.Forms.Label()
        Me.Panel119 = New System.Windows.Forms.Panel()
        Me.Label250 = New System.Windows.Forms.Label()
        Me.Label251 = New System.Windows.Forms.Label()
        Me.Lbl限界Fu_As = New System.Windows.Forms.Label()
        Me.Lbl限界Fu_GiMd_Mud = New System.Windows.Forms.Label()
        Me.Lbl限界Fu_Asn = New System.Windows.Forms.Label()
        Me.Panel120 = New System.Windows.Forms.Panel()
        Me.Label255 = New System.Windows.Forms.Label()
        Me.Label256 = New System.Windows.Forms.Label()
        Me.Lbl限界Fu_d = New System.Windows.Forms.Label()
        Me.Panel121 = New System.Windows.Forms.Panel()
        Me.Label258 = New System.Windows.Forms.Label()
        Me.Label259 = New System.Windows.Forms.Label()
        Me.Lbl限界Fu_Md = New System.Windows.Forms.Label()
        Me.Panel122 = New System.Windows.Forms.Panel()
        Me.Label261 = New System.Windows.Forms.Label()
        Me.Label262 = New System.Windows.Forms.Label()
        Me.Panel123 = New System.Windows.Forms.Panel()
        Me.Label263 = New System.Windows.Forms.Label()
        Me.Label264 = New System.Windows.Forms.Label()
        Me.Panel124 = New System.Windows.Forms.Panel()
        Me.Label265 = New System.Windows.Forms.Label()
        Me.Label266 = New System.Windows.Forms.Label()
        Me.Panel89 = New System.Windows.Forms.Panel()
        Me.Lbl07Vcd = New System.Windows.Forms.Label()
        Me.Lbl使用Vd = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.LblZseSeigenti = New System.Windows.Forms.Label()
        Me.LblZwd = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Lbl限界Fu_GiVd_Vyd3 = New System.Windows.Forms.Label()
        Me.Lbl限界Fu_GiVd_Vcd3 = New System.Windows.Forms.Label()
        Me.Lbl限界Fu_Vd3 = New System.Windows.Forms.Label()
        Me.Panel128 = New System.Windows.Forms.Panel()
        Me.Label279 = New System.Windows.Forms.Label()
        Me.Label280 = New System.Windows.Forms.Label()
        Me.Panel129 = New System.Windows.Forms.Panel()
        Me.Label281 = New System.Windows.Forms.Label()
        Me.Label282 = New System.Windows.Forms.Label()
        Me.Panel130 = New System.Windows.Forms.Panel()
        Me.LblVcd地震時 = New System.Windows.Forms.Label()
        Me.Label284 = New System.Windows.Forms.Label()
        Me.Lbl限界Fu_GiVd_Vyd1 = New System.Windows.Forms.Label()
        Me.Lbl限界Fu_GiVd_Vcd1 = New System.Windows.Forms.Label()
        Me.Lbl限界Fu_Vd1 = New System.Windows.Forms.Label()
        Me.Pnlフーチングせん断地震時 = New System.Windows.Forms.Panel()
        Me.Label184 = New System.Windows.Forms.Label()
        Me.Panel125 = New System.Windows.Forms.Panel()
        Me.Label270 = New System.Windows.Forms.Label()
        Me.Label271 = New System.Windows.Forms.Label()
        Me.Panel90 = New System.Windows.Forms.Panel()
        Me.Label182 = New System.Windows.Forms.Label()
        Me.Panel126 = New System.Windows.Forms.Panel()
        Me.Label272 = New System.Windows.Forms.Label()
        Me.Label273 = New System.Windows.Forms.Label()
        Me.Panel127 = New System.Windows.Forms.Panel()
        Me.LblVcd常時 = New System.Windows.Forms.Label()
        Me.Label275 = New System.Windows.Forms.Label()
        Me.Lbl限界Fu_VdSiki3 = New System.Windows.Forms.Label()
        Me.Panel92 = New System.Windows.Forms.Panel()
        Me.Label189 = New System.Windows.Forms.Label()
        Me.LblVyd地震時 = New System.Windows.Forms.Label()
        Me.Lbl限界Fu_VdSiki1 = New System.Windows.Forms.Label()
        Me.Panel95 = New System.Windows.Forms.Panel()
        Me.Label197 = New System.Windows.Forms.Label()
        Me.LblVyd常時 = New System.Windows.Forms.Label()
        Me.Pnlフーチング終局曲げ地震時 = New System.Windows.Forms.Panel()
        Me.Panel98 = New System.Windows.Forms.Panel()
        Me.Label201 = New System.Windows.Forms.Label()
        Me.Lbl限界Fu_Mudj = New System.Windows.Forms.Label()
        Me.Panel99 = New System.Windows.Forms.Panel()
        Me.Label203 = New System.Windows.Forms.Label()
        Me.Label204 = New System.Windows.Forms.Label()
        Me.Lbl限界Fu_Asj = New System.Windows.Forms.Label()
        Me.Lbl限界Fu_GiMd_Mudj = New System.Windows.Forms.Label()
        Me.Lbl限界Fu_Asnj = New System.Windows.Forms.Label()
        Me.Panel100 = New System.Windows.Forms.Panel()
        Me.Label208 = New System.Windows.Forms.Label()
        Me.Label209 = New System.Windows.Forms.Label()
        Me.Lbl限界Fu_dj = New System.Windows.Forms.Label()
        Me.Panel101 = New System.Windows.Forms.Panel()
        Me.Label211 = New System.Windows.Forms.Label()
        Me.Label212 = New System.Windows.Forms.Label()
        Me.Lbl限界Fu_Mdj = New System.Windows.Forms.Label()
        Me.Panel102 = New System.Windows.Forms.Panel()
        Me.Label214 = New System.Windows.Forms.Label()
        Me.Label215 = New System.Windows.Forms.Label()
        Me.Panel103 = New System.Windows.Forms.Panel()
        Me.Label216 = New System.Windows.Forms.Label()
        Me.Label217 = New System.Windows.Forms.Label()
        Me.Panel104 = New System.Windows.Forms.Panel()
        Me.Label218 = New System.Windows.Forms.Label()
        Me.Label219 = New System.Windows.Forms.Label()
        Me.Panel105 = New System.Windows.Forms.Panel()
        Me.Panel106 = New System.Windows.Forms.Panel()
        Me.Label220 = New System.Windows.Forms.Label()
        Me.Lbl限界Fu_GiZc = New System.Windows.Forms.Label()
        Me.Lbl限界Fu_04fck = New System.Windows.Forms.Label()
        Me.Lbl限界Fu_Ms圧縮 = New System.Windows.Forms.Label()
        Me.Panel107 = New System.Windows.Forms.Panel()
        Me.Label224 = New System.Windows.Forms.Label()
        Me.Label225 = New System.Windows.Forms.Label()
        Me.Panel108 = New System.Windows.Forms.Panel()
        Me.Label226 = New System.Windows.Forms.Label()
        Me.Label227 = New System.Windows.Forms.Label()
        Me.Panel109 = New System.Windows.Forms.Panel()
        Me.Label228 = New System.Windows.Forms.Label()
        Me.Label229 = New System.Windows.Forms.Label()
        Me.Panel110 = New System.Windows.Forms.Panel()
        Me.Panel111 = New System.Windows.Forms.Panel()
        Me.Label230 = New System.Windows.Forms.Label()
        Me.Lbl限界Fu_W = New System.Windows.Forms.Label()
        Me.Panel112 = New System.Windows.Forms.Panel()
        Me.Label232 = New System.Windows.Forms.Label()
        Me.Label233 = New System.Windows.Forms.Label()
        Me.Lbl限界Fu_Zse = New System.Windows.Forms.Label()
        Me.Lbl限界Fu_Wlim = New System.Windows.Forms.Label()
        Me.Lbl限界Fu_Ass = New System.Windows.Forms.Label()
        Me.Panel113 = New System.Windows.Forms.Panel()
        Me.Label237 = New System.Windows.Forms.Label()
        Me.Label238 = New System.Windows.Forms.Label()
        Me.Lbl限界Fu_ds = New System.Windows.Forms.Label()
        Me.Panel114 = New System.Windows.Forms.Panel()
        Me.Label240 = New System.Windows.Forms.Label()
        Me.Label241 = New System.Windows.Forms.Label()
        Me.Lbl限界Fu_Ms = New System.Windows.Forms.Label()
        Me.Panel115 = New System.Windows.Forms.Panel()
        Me.Label243 = New System.Windows.Forms.Label()
        Me.Label244 = New System.Windows.Forms.Label()
        Me.Panel116 = New System.Windows.Forms.Panel()
        Me.Label245 = New System.Windows.Forms.Label()
        Me.Label246 = New System.Windows.Forms.Label()
        Me.Panel117 = New System.Windows.Forms.Panel()
        Me.Label247 = New System.Windows.Forms.Label()
        Me.Label248 = New System.Windows.Forms.Label()
        Me.PanelPwPb = New System.Windows.Forms.Panel()
        Me.Label304 = New System.Windows.Forms.Label()
        Me.LblPb75 = New System.Windows.Forms.Label()
        Me.LblPw = New System.Windows.Forms.Label()
        Me.Panel137 = New System.Windows.Forms.Panel()
        Me.Label307 = New System.Windows.Forms.Label()
        Me.PanelPb75 = New System.Windows.Forms.Panel()
        Me.Label309 = New System.Windows.Forms.Label()
        Me.Lbl注意事項2 = New System.Windows.Forms.Label()
        Me.Lbl注意事項1 = New System.Windows.Forms.Label()
        Me.ButtonCancel = New System.Windows.Forms.Button()
        Me.ButtonOK = New System.Windows.Forms.Button()
        Me.Panel135 = New System.Windows.Forms.Panel()
        Me.Label305 = New System.Windows.Forms.Label()
        Me.GroupBox編集領域Fu = New System.Windows.Forms.GroupBox()
        Me.Btn補強筋海側 = New System.Windows.Forms.Button()
        Me.Btn補強筋陸側 = New System.Windows.Forms.Button()
        Me.GroupBox編集領域No = New System.Windows.Forms.GroupBox()
        Me.GroupBox編集領域G0 = New System.Windows.Forms.GroupBox()
        Me.GroupBoxInfoG0No = New System.Windows.Forms.GroupBox()
        Me.LblL1 = New System.Windows.Forms.Label()
        Me.GroupBoxInfoG0Fu = New System.Windows.Forms.GroupBox()
        Me.lbl_tt2 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox1.SuspendLayout()
        Me.PanelNo7.SuspendLayout()
        Me.PanelNo6.SuspendLayout()
        Me.PanelT0.SuspendLayout()
        Me.PanelNo8.SuspendLayout()
        Me.PanelNo2.SuspendLayout()
        Me.PanelNo3.SuspendLayout()
        Me.PanelNo4.SuspendLayout()
        Me.PanelNo1.SuspendLayout()
        Me.PanelNo0.SuspendLayout()
        Me.PanelNo5.SuspendLayout()
        Me.PanelTKado.SuspendLayout()
        Me.PanelT1.SuspendLayout()
        Me.PanelT3.SuspendLayout()
        Me.PanelT2.SuspendLayout()
        Me.PanelT4.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.Panel15.SuspendLayout()
        Me.Panel16.SuspendLayout()
        Me.Panel17.SuspendLayout()
        Me.Panel18.SuspendLayout()
        Me.Panel19.SuspendLayout()
        Me.Panel20.SuspendLayout()
        Me.Panel終局曲げ常時.SuspendLayout()
        Me.Pnl終局曲げ地震時.SuspendLayout()
        Me.Panel23.SuspendLayout()
        Me.Panel24.SuspendLayout()
        Me.Panel25.SuspendLayout()
        Me.Panel26.SuspendLayout()
        Me.Panel27.SuspendLayout()
        Me.Panel28.SuspendLayout()
        Me.Panel29.SuspendLayout()
        Me.Panel使用ひび割れ.SuspendLayout()
        Me.Panel31.SuspendLayout()
        Me.Panel32.SuspendLayout()
        Me.Panel33.SuspendLayout()
        Me.Panel34.SuspendLayout()
        Me.Panel35.SuspendLayout()
        Me.Panel36.SuspendLayout()
        Me.Panel37.SuspendLayout()
        Me.Pnl使用圧縮応力.SuspendLayout()
        Me.Panel39.SuspendLayout()
        Me.Panel43.SuspendLayout()
        Me.Panel45.SuspendLayout()
        Me.Panel46.SuspendLayout()
        Me.GroupBoxInfo限界No.SuspendLayout()
        Me.Pnl軸方向限界.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel136.SuspendLayout()
        Me.Panel139.SuspendLayout()
        Me.Panel140.SuspendLayout()
        Me.Panel141.SuspendLayout()
        Me.Panel142.SuspendLayout()
        Me.Panel143.SuspendLayout()
        Me.GroupBoxInfo許容No.SuspendLayout()
        Me.Panel21.SuspendLayout()
        Me.Panel75.SuspendLayout()
        Me.Panel74.SuspendLayout()
        Me.Panel22.SuspendLayout()
        Me.Panel30.SuspendLayout()
        Me.Panel38.SuspendLayout()
        Me.Panel40.SuspendLayout()
        Me.Panel41.SuspendLayout()
        Me.Panel42.SuspendLayout()
        Me.Panel47.SuspendLayout()
        Me.Pnl軸方向許容.SuspendLayout()
        Me.Panel49.SuspendLayout()
        Me.Panel55.SuspendLayout()
        Me.Panel56.SuspendLayout()
        Me.Panel57.SuspendLayout()
        Me.Panel58.SuspendLayout()
        Me.Panel59.SuspendLayout()
        Me.Panel60.SuspendLayout()
        Me.Panel62.SuspendLayout()
        Me.GroupBoxInfo許容Fu.SuspendLayout()
        Me.Panel50.SuspendLayout()
        Me.Panel144.SuspendLayout()
        Me.Panel88.SuspendLayout()
        Me.Panel51.SuspendLayout()
        Me.Panel52.SuspendLayout()
        Me.Panel53.SuspendLayout()
        Me.Panel63.SuspendLayout()
        Me.Panel64.SuspendLayout()
        Me.Panel65.SuspendLayout()
        Me.Panel66.SuspendLayout()
        Me.Panel67.SuspendLayout()
        Me.Panel68.SuspendLayout()
        Me.Panel69.SuspendLayout()
        Me.Panel71.SuspendLayout()
        Me.Panel77.SuspendLayout()
        Me.Panel78.SuspendLayout()
        Me.Panel81.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel82.SuspendLayout()
        Me.Panel85.SuspendLayout()
        Me.Panel86.SuspendLayout()
        Me.Panel87.SuspendLayout()
        Me.GroupBoxInfo限界Fu.SuspendLayout()
        Me.Panel96.SuspendLayout()
        Me.Panel118.SuspendLayout()
        Me.Panel119.SuspendLayout()
        Me.Panel120.SuspendLayout()
        Me.Panel121.SuspendLayout()
        Me.Panel122.SuspendLayout()
        Me.Panel123.SuspendLayout()
        Me.Panel124.SuspendLayout()
        Me.Panel89.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel128.SuspendLayout()
        Me.Panel129.SuspendLayout()
        Me.Panel130.SuspendLayout()
        Me.Pnlフーチングせん断地震時.SuspendLayout()
        Me.Panel125.SuspendLayout()
        Me.Panel90.SuspendLayout()
        Me.Panel126.SuspendLayout()
        Me.Panel127.SuspendLayout()
        Me.Panel92.SuspendLayout()
        Me.Panel95.SuspendLayout()
        Me.Pnlフーチング終局曲げ地震時.SuspendLayout()
        Me.Panel98.SuspendLayout()
        Me.Panel99.SuspendLayout()
        Me.Panel100.SuspendLayout()
        Me.Panel101.SuspendLayout()
        Me.Panel102.SuspendLayout()
        Me.Panel103.SuspendLayout()
        Me.Panel104.SuspendLayout()
        Me.Panel105.SuspendLayout()
        Me.Panel106.SuspendLayout()
        Me.Panel107.SuspendLayout()
        Me.Panel108.SuspendLayout()
        Me.Panel109.SuspendLayout()
        Me.Panel110.SuspendLayout()
        Me.Panel111.SuspendLayout()
        Me.Panel112.SuspendLayout()
        Me.Panel113.SuspendLayout()
        Me.Panel114.SuspendLayout()
        Me.Panel115.SuspendLayout()
        Me.Panel116.SuspendLayout()
        Me.Panel117.SuspendLayout()
        Me.PanelPwPb.SuspendLayout()
        Me.Panel137.SuspendLayout()
        Me.PanelPb75.SuspendLayout()
        Me.Panel135.SuspendLayout()
        Me.GroupBox編集領域Fu.SuspendLayout()
        Me.GroupBox編集領域No.SuspendLayout()
        Me.SuspendLayout()
        '
        'lbl_tt1
        '
        Me.lbl_tt1.AutoSize = True
        Me.lbl_tt1.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_tt1.Location = New System.Drawing.Point(9, 12)
        Me.lbl_tt1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_tt1.Name = "lbl_tt1"
        Me.lbl_tt1.Size = New System.Drawing.Size(286, 19)
        Me.lbl_tt1.TabIndex = 0
        Me.lbl_tt1.Text = "部材名称前半※部材番号で制御"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.CheckTF10)
        Me.GroupBox1.Controls.Add(Me.RadioTS11)
        Me.GroupBox1.Controls.Add(Me.RadioTS10)
        Me.GroupBox1.Controls.Add(Me.CheckTF11)
        Me.GroupBox1.Controls.Add(Me.RadioTS9)
        Me.GroupBox1.Controls.Add(Me.RadioTS8)
        Me.GroupBox1.Controls.Add(Me.CheckTF8)
        Me.GroupBox1.Controls.Add(Me.RadioTS7)
        Me.GroupBox1.Controls.Add(Me.RadioTS6)
        Me.GroupBox1.Controls.Add(Me.CheckTF9)
        Me.GroupBox1.Controls.Add(Me.RadioTS5)
        Me.GroupBox1.Controls.Add(Me.RadioTS4)
        Me.GroupBox1.Controls.Add(Me.CheckTF6)
        Me.GroupBox1.Controls.Add(Me.RadioTS3)
        Me.GroupBox1.Controls.Add(Me.RadioTS2)
        Me.GroupBox1.Controls.Add(Me.CheckTF7)
        Me.GroupBox1.Controls.Add(Me.RadioTS1)
        Me.GroupBox1.Controls.Add(Me.CheckTF0)
        Me.GroupBox1.Controls.Add(Me.CheckTF4)
        Me.GroupBox1.Controls.Add(Me.RadioTS0)
        Me.GroupBox1.Controls.Add(Me.CheckTF1)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.CheckTF5)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.CheckTF3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.CheckTF2)
        Me.GroupBox1.Controls.Add(Me.CheckBai)
        Me.GroupBox1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(434, 12)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Size = New System.Drawing.Size(552, 82)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "鉄筋径"
        '
        'CheckTF10
        '
        Me.CheckTF10.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckTF10.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckTF10.Location = New System.Drawing.Point(471, 45)
        Me.CheckTF10.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckTF10.Name = "CheckTF10"
        Me.CheckTF10.Size = New System.Drawing.Size(32, 26)
        Me.CheckTF10.TabIndex = 93
        Me.CheckTF10.Tag = "38"
        Me.CheckTF10.Text = "38"
        Me.CheckTF10.UseVisualStyleBackColor = True
        '
        'RadioTS11
        '
        Me.RadioTS11.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioTS11.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioTS11.Location = New System.Drawing.Point(503, 16)
        Me.RadioTS11.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioTS11.Name = "RadioTS11"
        Me.RadioTS11.Size = New System.Drawing.Size(32, 26)
        Me.RadioTS11.TabIndex = 80
        Me.RadioTS11.Tag = "41"
        Me.RadioTS11.Text = "41"
        Me.RadioTS11.UseVisualStyleBackColor = True
        '
        'RadioTS10
        '
        Me.RadioTS10.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioTS10.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioTS10.Location = New System.Drawing.Point(471, 16)
        Me.RadioTS10.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioTS10.Name = "RadioTS10"
        Me.RadioTS10.Size = New System.Drawing.Size(32, 26)
        Me.RadioTS10.TabIndex = 78
        Me.RadioTS10.Tag = "38"
        Me.RadioTS10.Text = "38"
        Me.RadioTS10.UseVisualStyleBackColor = True
        '
        'CheckTF11
        '
        Me.CheckTF11.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckTF11.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckTF11.Location = New System.Drawing.Point(503, 45)
        Me.CheckTF11.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckTF11.Name = "CheckTF11"
        Me.CheckTF11.Size = New System.Drawing.Size(32, 26)
        Me.CheckTF11.TabIndex = 92
        Me.CheckTF11.Tag = "41"
        Me.CheckTF11.Text = "41"
        Me.CheckTF11.UseVisualStyleBackColor = True
        '
        'RadioTS9
        '
        Me.RadioTS9.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioTS9.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioTS9.Location = New System.Drawing.Point(439, 16)
        Me.RadioTS9.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioTS9.Name = "RadioTS9"
        Me.RadioTS9.Size = New System.Drawing.Size(32, 26)
        Me.RadioTS9.TabIndex = 76
        Me.RadioTS9.Tag = "35"
        Me.RadioTS9.Text = "35"
        Me.RadioTS9.UseVisualStyleBackColor = True
        '
        'RadioTS8
        '
        Me.RadioTS8.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioTS8.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioTS8.Location = New System.Drawing.Point(407, 16)
        Me.RadioTS8.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioTS8.Name = "RadioTS8"
        Me.RadioTS8.Size = New System.Drawing.Size(32, 26)
        Me.RadioTS8.TabIndex = 74
        Me.RadioTS8.Tag = "32"
        Me.RadioTS8.Text = "32"
        Me.RadioTS8.UseVisualStyleBackColor = True
        '
        'CheckTF8
        '
        Me.CheckTF8.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckTF8.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckTF8.Location = New System.Drawing.Point(407, 45)
        Me.CheckTF8.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckTF8.Name = "CheckTF8"
        Me.CheckTF8.Size = New System.Drawing.Size(32, 26)
        Me.CheckTF8.TabIndex = 91
        Me.CheckTF8.Tag = "32"
        Me.CheckTF8.Text = "32"
        Me.CheckTF8.UseVisualStyleBackColor = True
        '
        'RadioTS7
        '
        Me.RadioTS7.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioTS7.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioTS7.Location = New System.Drawing.Point(375, 16)
        Me.RadioTS7.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioTS7.Name = "RadioTS7"
        Me.RadioTS7.Size = New System.Drawing.Size(32, 26)
        Me.RadioTS7.TabIndex = 72
        Me.RadioTS7.Tag = "29"
        Me.RadioTS7.Text = "29"
        Me.RadioTS7.UseVisualStyleBackColor = True
        '
        'RadioTS6
        '
        Me.RadioTS6.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioTS6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioTS6.Location = New System.Drawing.Point(343, 16)
        Me.RadioTS6.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioTS6.Name = "RadioTS6"
        Me.RadioTS6.Size = New System.Drawing.Size(32, 26)
        Me.RadioTS6.TabIndex = 70
        Me.RadioTS6.Tag = "25"
        Me.RadioTS6.Text = "25"
        Me.RadioTS6.UseVisualStyleBackColor = True
        '
        'CheckTF9
        '
        Me.CheckTF9.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckTF9.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckTF9.Location = New System.Drawing.Point(439, 45)
        Me.CheckTF9.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckTF9.Name = "CheckTF9"
        Me.CheckTF9.Size = New System.Drawing.Size(32, 26)
        Me.CheckTF9.TabIndex = 90
        Me.CheckTF9.Tag = "35"
        Me.CheckTF9.Text = "35"
        Me.CheckTF9.UseVisualStyleBackColor = True
        '
        'RadioTS5
        '
        Me.RadioTS5.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioTS5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioTS5.Location = New System.Drawing.Point(311, 16)
        Me.RadioTS5.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioTS5.Name = "RadioTS5"
        Me.RadioTS5.Size = New System.Drawing.Size(32, 26)
        Me.RadioTS5.TabIndex = 68
        Me.RadioTS5.Tag = "22"
        Me.RadioTS5.Text = "22"
        Me.RadioTS5.UseVisualStyleBackColor = True
        '
        'RadioTS4
        '
        Me.RadioTS4.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioTS4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioTS4.Location = New System.Drawing.Point(279, 16)
        Me.RadioTS4.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioTS4.Name = "RadioTS4"
        Me.RadioTS4.Size = New System.Drawing.Size(32, 26)
        Me.RadioTS4.TabIndex = 66
        Me.RadioTS4.Tag = "19"
        Me.RadioTS4.Text = "19"
        Me.RadioTS4.UseVisualStyleBackColor = True
        '
        'CheckTF6
        '
        Me.CheckTF6.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckTF6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckTF6.Location = New System.Drawing.Point(343, 45)
        Me.CheckTF6.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckTF6.Name = "CheckTF6"
        Me.CheckTF6.Size = New System.Drawing.Size(32, 26)
        Me.CheckTF6.TabIndex = 89
        Me.CheckTF6.Tag = "25"
        Me.CheckTF6.Text = "25"
        Me.CheckTF6.UseVisualStyleBackColor = True
        '
        'RadioTS3
        '
        Me.RadioTS3.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioTS3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioTS3.Location = New System.Drawing.Point(247, 16)
        Me.RadioTS3.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioTS3.Name = "RadioTS3"
        Me.RadioTS3.Size = New System.Drawing.Size(32, 26)
        Me.RadioTS3.TabIndex = 64
        Me.RadioTS3.Tag = "16"
        Me.RadioTS3.Text = "16"
        Me.RadioTS3.UseVisualStyleBackColor = True
        '
        'RadioTS2
        '
        Me.RadioTS2.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioTS2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioTS2.Location = New System.Drawing.Point(215, 16)
        Me.RadioTS2.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioTS2.Name = "RadioTS2"
        Me.RadioTS2.Size = New System.Drawing.Size(32, 26)
        Me.RadioTS2.TabIndex = 62
        Me.RadioTS2.Tag = "13"
        Me.RadioTS2.Text = "13"
        Me.RadioTS2.UseVisualStyleBackColor = True
        '
        'CheckTF7
        '
        Me.CheckTF7.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckTF7.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckTF7.Location = New System.Drawing.Point(375, 45)
        Me.CheckTF7.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckTF7.Name = "CheckTF7"
        Me.CheckTF7.Size = New System.Drawing.Size(32, 26)
        Me.CheckTF7.TabIndex = 88
        Me.CheckTF7.Tag = "29"
        Me.CheckTF7.Text = "29"
        Me.CheckTF7.UseVisualStyleBackColor = True
        '
        'RadioTS1
        '
        Me.RadioTS1.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioTS1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioTS1.Location = New System.Drawing.Point(183, 16)
        Me.RadioTS1.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioTS1.Name = "RadioTS1"
        Me.RadioTS1.Size = New System.Drawing.Size(32, 26)
        Me.RadioTS1.TabIndex = 60
        Me.RadioTS1.Tag = "10"
        Me.RadioTS1.Text = "10"
        Me.RadioTS1.UseVisualStyleBackColor = True
        '
        'CheckTF0
        '
        Me.CheckTF0.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckTF0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckTF0.Location = New System.Drawing.Point(151, 45)
        Me.CheckTF0.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckTF0.Name = "CheckTF0"
        Me.CheckTF0.Size = New System.Drawing.Size(32, 26)
        Me.CheckTF0.TabIndex = 83
        Me.CheckTF0.Tag = "6"
        Me.CheckTF0.Text = "6"
        Me.CheckTF0.UseVisualStyleBackColor = True
        '
        'CheckTF4
        '
        Me.CheckTF4.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckTF4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckTF4.Location = New System.Drawing.Point(279, 45)
        Me.CheckTF4.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckTF4.Name = "CheckTF4"
        Me.CheckTF4.Size = New System.Drawing.Size(32, 26)
        Me.CheckTF4.TabIndex = 87
        Me.CheckTF4.Tag = "19"
        Me.CheckTF4.Text = "19"
        Me.CheckTF4.UseVisualStyleBackColor = True
        '
        'RadioTS0
        '
        Me.RadioTS0.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioTS0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioTS0.Location = New System.Drawing.Point(151, 16)
        Me.RadioTS0.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioTS0.Name = "RadioTS0"
        Me.RadioTS0.Size = New System.Drawing.Size(32, 26)
        Me.RadioTS0.TabIndex = 58
        Me.RadioTS0.Tag = "6"
        Me.RadioTS0.Text = "6"
        Me.RadioTS0.UseVisualStyleBackColor = True
        '
        'CheckTF1
        '
        Me.CheckTF1.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckTF1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckTF1.Location = New System.Drawing.Point(183, 45)
        Me.CheckTF1.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckTF1.Name = "CheckTF1"
        Me.CheckTF1.Size = New System.Drawing.Size(32, 26)
        Me.CheckTF1.TabIndex = 82
        Me.CheckTF1.Tag = "10"
        Me.CheckTF1.Text = "10"
        Me.CheckTF1.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(88, 51)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(52, 15)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "副鉄筋"
        '
        'CheckTF5
        '
        Me.CheckTF5.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckTF5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckTF5.Location = New System.Drawing.Point(311, 45)
        Me.CheckTF5.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckTF5.Name = "CheckTF5"
        Me.CheckTF5.Size = New System.Drawing.Size(32, 26)
        Me.CheckTF5.TabIndex = 86
        Me.CheckTF5.Tag = "22"
        Me.CheckTF5.Text = "22"
        Me.CheckTF5.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(88, 22)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(52, 15)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "主鉄筋"
        '
        'CheckTF3
        '
        Me.CheckTF3.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckTF3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckTF3.Location = New System.Drawing.Point(247, 45)
        Me.CheckTF3.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckTF3.Name = "CheckTF3"
        Me.CheckTF3.Size = New System.Drawing.Size(32, 26)
        Me.CheckTF3.TabIndex = 84
        Me.CheckTF3.Tag = "16"
        Me.CheckTF3.Text = "16"
        Me.CheckTF3.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(112, 25)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(0, 15)
        Me.Label2.TabIndex = 1
        '
        'CheckTF2
        '
        Me.CheckTF2.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckTF2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckTF2.Location = New System.Drawing.Point(215, 45)
        Me.CheckTF2.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckTF2.Name = "CheckTF2"
        Me.CheckTF2.Size = New System.Drawing.Size(32, 26)
        Me.CheckTF2.TabIndex = 85
        Me.CheckTF2.Tag = "13"
        Me.CheckTF2.Text = "13"
        Me.CheckTF2.UseVisualStyleBackColor = True
        '
        'CheckBai
        '
        Me.CheckBai.AutoSize = True
        Me.CheckBai.Location = New System.Drawing.Point(12, 35)
        Me.CheckBai.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBai.Name = "CheckBai"
        Me.CheckBai.Size = New System.Drawing.Size(73, 19)
        Me.CheckBai.TabIndex = 0
        Me.CheckBai.Text = "倍ピッチ"
        Me.CheckBai.UseVisualStyleBackColor = True
        '
        'PanelNo7
        '
        Me.PanelNo7.BackColor = System.Drawing.SystemColors.Info
        Me.PanelNo7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelNo7.Controls.Add(Me.Label54)
        Me.PanelNo7.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.PanelNo7.Location = New System.Drawing.Point(19, 58)
        Me.PanelNo7.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelNo7.Name = "PanelNo7"
        Me.PanelNo7.Size = New System.Drawing.Size(26, 24)
        Me.PanelNo7.TabIndex = 289
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(9, 4)
        Me.Label54.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(15, 15)
        Me.Label54.TabIndex = 21
        Me.Label54.Text = "8"
        '
        'PanelNo6
        '
        Me.PanelNo6.BackColor = System.Drawing.SystemColors.Info
        Me.PanelNo6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelNo6.Controls.Add(Me.Label60)
        Me.PanelNo6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.PanelNo6.Location = New System.Drawing.Point(19, 81)
        Me.PanelNo6.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelNo6.Name = "PanelNo6"
        Me.PanelNo6.Size = New System.Drawing.Size(26, 24)
        Me.PanelNo6.TabIndex = 290
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(9, 4)
        Me.Label60.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label60.Name = "Label60"
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
        Me.InitializeComponentPart6()
        Me.InitializeComponentPart7()
    End Sub

End Class
