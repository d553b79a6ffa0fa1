Partial Class frm配筋編集
    Inherits System.Windows.Forms.Form


    Friend WithEvents Label256 As System.Windows.Forms.Label
    Friend WithEvents Lbl限界Fu_d As System.Windows.Forms.Label
    Friend WithEvents Panel121 As System.Windows.Forms.Panel
    Friend WithEvents Label258 As System.Windows.Forms.Label
    Friend WithEvents Label259 As System.Windows.Forms.Label
    Friend WithEvents Lbl限界Fu_Md As System.Windows.Forms.Label
    Friend WithEvents Panel122 As System.Windows.Forms.Panel
    Friend WithEvents Label261 As System.Windows.Forms.Label
    Friend WithEvents Label262 As System.Windows.Forms.Label
    Friend WithEvents Panel123 As System.Windows.Forms.Panel
    Friend WithEvents Label263 As System.Windows.Forms.Label
    Friend WithEvents Label264 As System.Windows.Forms.Label
    Friend WithEvents Panel124 As System.Windows.Forms.Panel
    Friend WithEvents Label265 As System.Windows.Forms.Label
    Friend WithEvents Label266 As System.Windows.Forms.Label
    Friend WithEvents Panel89 As System.Windows.Forms.Panel
    Friend WithEvents Lbl限界Fu_GiVd_Vyd1 As System.Windows.Forms.Label
    Friend WithEvents Lbl限界Fu_GiVd_Vcd1 As System.Windows.Forms.Label
    Friend WithEvents Lbl限界Fu_Vd1 As System.Windows.Forms.Label
    Friend WithEvents Pnlフーチングせん断地震時 As System.Windows.Forms.Panel
    Friend WithEvents Label184 As System.Windows.Forms.Label
    Friend WithEvents Panel125 As System.Windows.Forms.Panel
    Friend WithEvents Label270 As System.Windows.Forms.Label
    Friend WithEvents Label271 As System.Windows.Forms.Label
    Friend WithEvents Panel90 As System.Windows.Forms.Panel
    Friend WithEvents Label182 As System.Windows.Forms.Label
    Friend WithEvents Panel126 As System.Windows.Forms.Panel
    Friend WithEvents Label272 As System.Windows.Forms.Label
    Friend WithEvents Label273 As System.Windows.Forms.Label
    Friend WithEvents Panel127 As System.Windows.Forms.Panel
    Friend WithEvents LblVcd常時 As System.Windows.Forms.Label
    Friend WithEvents Label275 As System.Windows.Forms.Label
    Friend WithEvents Lbl限界Fu_VdSiki3 As System.Windows.Forms.Label
    Friend WithEvents Panel92 As System.Windows.Forms.Panel
    Friend WithEvents Label189 As System.Windows.Forms.Label
    Friend WithEvents LblVyd地震時 As System.Windows.Forms.Label
    Friend WithEvents Lbl限界Fu_VdSiki1 As System.Windows.Forms.Label
    Friend WithEvents Panel95 As System.Windows.Forms.Panel
    Friend WithEvents Label197 As System.Windows.Forms.Label
    Friend WithEvents LblVyd常時 As System.Windows.Forms.Label
    Friend WithEvents Pnlフーチング終局曲げ地震時 As System.Windows.Forms.Panel
    Friend WithEvents Panel98 As System.Windows.Forms.Panel
    Friend WithEvents Label201 As System.Windows.Forms.Label
    Friend WithEvents Lbl限界Fu_Mudj As System.Windows.Forms.Label
    Friend WithEvents Panel99 As System.Windows.Forms.Panel
    Friend WithEvents Label203 As System.Windows.Forms.Label
    Friend WithEvents Label204 As System.Windows.Forms.Label
    Friend WithEvents Lbl限界Fu_Asj As System.Windows.Forms.Label
    Friend WithEvents Lbl限界Fu_GiMd_Mudj As System.Windows.Forms.Label
    Friend WithEvents Lbl限界Fu_Asnj As System.Windows.Forms.Label
    Friend WithEvents Panel100 As System.Windows.Forms.Panel
    Friend WithEvents Label208 As System.Windows.Forms.Label
    Friend WithEvents Label209 As System.Windows.Forms.Label
    Friend WithEvents Lbl限界Fu_dj As System.Windows.Forms.Label
    Friend WithEvents Panel101 As System.Windows.Forms.Panel
    Friend WithEvents Label211 As System.Windows.Forms.Label
    Friend WithEvents Label212 As System.Windows.Forms.Label
    Friend WithEvents Lbl限界Fu_Mdj As System.Windows.Forms.Label
    Friend WithEvents Panel102 As System.Windows.Forms.Panel
    Friend WithEvents Label214 As System.Windows.Forms.Label
    Friend WithEvents Label215 As System.Windows.Forms.Label
    Friend WithEvents Panel103 As System.Windows.Forms.Panel
    Friend WithEvents Label216 As System.Windows.Forms.Label
    Friend WithEvents Label217 As System.Windows.Forms.Label
    Friend WithEvents Panel104 As System.Windows.Forms.Panel
    Friend WithEvents Label218 As System.Windows.Forms.Label
    Friend WithEvents Label219 As System.Windows.Forms.Label
    Friend WithEvents Panel105 As System.Windows.Forms.Panel
    Friend WithEvents Panel106 As System.Windows.Forms.Panel
    Friend WithEvents Label220 As System.Windows.Forms.Label
    Friend WithEvents Lbl限界Fu_GiZc As System.Windows.Forms.Label
    Friend WithEvents Lbl限界Fu_04fck As System.Windows.Forms.Label
    Friend WithEvents Lbl限界Fu_Ms圧縮 As System.Windows.Forms.Label
    Friend WithEvents Panel107 As System.Windows.Forms.Panel
    Friend WithEvents Label224 As System.Windows.Forms.Label



End Class
