Partial Class frmNegVal
    Inherits System.Windows.Forms.Form

    Friend WithEvents txtYTHLITNUMGAINNPL As System.Windows.Forms.TextBox
    Friend WithEvents lblOLDYTHCREDDENOMINATOR As System.Windows.Forms.Label
    Friend WithEvents lblOLDYTHCREDNUMERATOR As System.Windows.Forms.Label
    Friend WithEvents lblOLDYTH6DENOMINATOR As System.Windows.Forms.Label
    Friend WithEvents lblOLDYTH6DNUMERATOR As System.Windows.Forms.Label
    Friend WithEvents lblOLDYTHRRDENOMINATOR As System.Windows.Forms.Label
    Friend WithEvents lblOLDYTHRRNUMERATOR As System.Windows.Forms.Label
    Friend WithEvents lblOLDYTHCREDRATE As System.Windows.Forms.Label
    Friend WithEvents lblOLDYTH6RATE As System.Windows.Forms.Label
    Friend WithEvents lblOLDYTHRRRATE As System.Windows.Forms.Label
    Friend WithEvents lblOLDYTHEERNUMERATOR As System.Windows.Forms.Label
    Friend WithEvents lblOLDYTHEERDENOMINATOR As System.Windows.Forms.Label
    Friend WithEvents lblOLDYTHEERATE As System.Windows.Forms.Label
    Friend WithEvents txtYTHCREDNPLPRATE As System.Windows.Forms.TextBox
    Friend WithEvents txtYTHEERNPLPRATE As System.Windows.Forms.TextBox
    Friend WithEvents txtYTHERRNPLPRATE As System.Windows.Forms.TextBox
    Friend WithEvents txtYTH6EARNNPL As System.Windows.Forms.TextBox
    Friend WithEvents lblYNGYTHATTNUMERATOR As System.Windows.Forms.Label
    Friend WithEvents lblYNGYTHATTDENOMINATOR As System.Windows.Forms.Label
    Friend WithEvents lblYNGYTHRETDENOMINATOR As System.Windows.Forms.Label
    Friend WithEvents lblYNGYTHRETNUMERATOR As System.Windows.Forms.Label
    Friend WithEvents lblYNGYTHDIPDENOMINATOR As System.Windows.Forms.Label
    Friend WithEvents lblYNGYTHDIPNUMERATOR As System.Windows.Forms.Label
    Friend WithEvents lblYNGYTHRETRATE As System.Windows.Forms.Label
    Friend WithEvents lblYNGYTHDIPRATE As System.Windows.Forms.Label
    Friend WithEvents lblYNGYTHATTRATE As System.Windows.Forms.Label
    Friend WithEvents txtYTHATTAINNPLPRATE As System.Windows.Forms.TextBox
    Friend WithEvents txtYTHDIPLOMANPL As System.Windows.Forms.TextBox
    Friend WithEvents txtYTHRETNPLRATE As System.Windows.Forms.TextBox
    Friend WithEvents btnFirst As System.Windows.Forms.Button
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents txtRowNum As System.Windows.Forms.TextBox
    Friend WithEvents btnPrev As System.Windows.Forms.Button
    Friend WithEvents btnLast As System.Windows.Forms.Button
    Friend WithEvents btnSaveTableO As System.Windows.Forms.Button
End Class
