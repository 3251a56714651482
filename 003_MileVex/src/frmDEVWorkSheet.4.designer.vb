Partial Class frmDEVWorkSheet
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label76_seq As System.Windows.Forms.Label
    Friend WithEvents Label76_ID As System.Windows.Forms.Label
    Friend WithEvents ComboBox76 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox76 As System.Windows.Forms.TextBox
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents lblDataElem6 As System.Windows.Forms.Label
    Friend WithEvents lblRepVal6 As System.Windows.Forms.Label
    Friend WithEvents lblValInd6 As System.Windows.Forms.Label
    Friend WithEvents Label61_seq As System.Windows.Forms.Label
    Friend WithEvents Label62_seq As System.Windows.Forms.Label
    Friend WithEvents Label63_seq As System.Windows.Forms.Label
    Friend WithEvents Label64_seq As System.Windows.Forms.Label
    Friend WithEvents Label65_seq As System.Windows.Forms.Label
    Friend WithEvents Label66_seq As System.Windows.Forms.Label
    Friend WithEvents Label67_seq As System.Windows.Forms.Label
    Friend WithEvents Label68_seq As System.Windows.Forms.Label
    Friend WithEvents Label69_seq As System.Windows.Forms.Label
    Friend WithEvents Label70_seq As System.Windows.Forms.Label
    Friend WithEvents Label71_seq As System.Windows.Forms.Label
    Friend WithEvents Label72_seq As System.Windows.Forms.Label
    Friend WithEvents Label73_seq As System.Windows.Forms.Label
    Friend WithEvents Label74_seq As System.Windows.Forms.Label
    Friend WithEvents Label75_seq As System.Windows.Forms.Label
    Friend WithEvents Label46_seq As System.Windows.Forms.Label
    Friend WithEvents Label47_seq As System.Windows.Forms.Label
    Friend WithEvents Label48_seq As System.Windows.Forms.Label
    Friend WithEvents Label49_seq As System.Windows.Forms.Label
    Friend WithEvents Label50_seq As System.Windows.Forms.Label
    Friend WithEvents Label51_seq As System.Windows.Forms.Label
    Friend WithEvents Label52_seq As System.Windows.Forms.Label
    Friend WithEvents Label53_seq As System.Windows.Forms.Label
    Friend WithEvents Label54_seq As System.Windows.Forms.Label
    Friend WithEvents Label55_seq As System.Windows.Forms.Label
    Friend WithEvents Label56_seq As System.Windows.Forms.Label
    Friend WithEvents Label57_seq As System.Windows.Forms.Label
    Friend WithEvents Label58_seq As System.Windows.Forms.Label
    Friend WithEvents Label59_seq As System.Windows.Forms.Label
    Friend WithEvents Label60_seq As System.Windows.Forms.Label
    Friend WithEvents Label31_seq As System.Windows.Forms.Label
    Friend WithEvents Label32_seq As System.Windows.Forms.Label
    Friend WithEvents Label33_seq As System.Windows.Forms.Label
End Class
