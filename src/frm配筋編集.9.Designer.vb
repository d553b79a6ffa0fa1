Partial Class frm配筋編集
    Inherits System.Windows.Forms.Form

    Friend WithEvents lblT7 As System.Windows.Forms.Label
    Friend WithEvents lblT45 As System.Windows.Forms.Label
    Friend WithEvents lblT35 As System.Windows.Forms.Label
    Friend WithEvents lblT25 As System.Windows.Forms.Label
    Friend WithEvents lblT15 As System.Windows.Forms.Label
    Friend WithEvents lblT5 As System.Windows.Forms.Label
    Friend WithEvents lblT46 As System.Windows.Forms.Label
    Friend WithEvents lblT36 As System.Windows.Forms.Label
    Friend WithEvents lblT26 As System.Windows.Forms.Label
    Friend WithEvents lblT16 As System.Windows.Forms.Label
    Friend WithEvents lblT6 As System.Windows.Forms.Label
    Friend WithEvents lblT41 As System.Windows.Forms.Label
    Friend WithEvents lblT31 As System.Windows.Forms.Label
    Friend WithEvents lblT21 As System.Windows.Forms.Label
    Friend WithEvents lblT11 As System.Windows.Forms.Label
    Friend WithEvents lblT1 As System.Windows.Forms.Label
    Friend WithEvents lblT42 As System.Windows.Forms.Label
    Friend WithEvents lblT32 As System.Windows.Forms.Label
    Friend WithEvents lblT22 As System.Windows.Forms.Label
    Friend WithEvents lblT12 As System.Windows.Forms.Label
    Friend WithEvents lblT2 As System.Windows.Forms.Label
    Friend WithEvents lblT43 As System.Windows.Forms.Label
    Friend WithEvents lblT33 As System.Windows.Forms.Label
    Friend WithEvents lblT23 As System.Windows.Forms.Label
    Friend WithEvents lblT13 As System.Windows.Forms.Label
    Friend WithEvents lblT3 As System.Windows.Forms.Label
    Friend WithEvents lblT44 As System.Windows.Forms.Label
    Friend WithEvents lblT34 As System.Windows.Forms.Label
    Friend WithEvents lblT24 As System.Windows.Forms.Label
    Friend WithEvents lblT14 As System.Windows.Forms.Label
    Friend WithEvents lblT4 As System.Windows.Forms.Label
    Friend WithEvents lblT40 As System.Windows.Forms.Label
    Friend WithEvents lblT30 As System.Windows.Forms.Label
    Friend WithEvents lblT20 As System.Windows.Forms.Label
    Friend WithEvents lblT10 As System.Windows.Forms.Label
    Friend WithEvents lblT0 As System.Windows.Forms.Label
    Friend WithEvents PanelT5 As System.Windows.Forms.Panel
    Friend WithEvents LblLeft8 As System.Windows.Forms.Label
    Friend WithEvents LblLeft7 As System.Windows.Forms.Label
End Class
