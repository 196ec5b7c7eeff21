Partial Class FrmVariaProva
    Inherits System.Windows.Forms.Form

    Friend WithEvents EtiT_ru_P1 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents EtiT_bs_P1 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents EtiV_d_P1 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents EtiT_bu_P1 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents EtiX_P1 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents EtiH_P1 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Eti_UR_P3 As System.Windows.Forms.Label
    Friend WithEvents EtiPvSat_P3 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents EtiPv_P3 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
End Class
