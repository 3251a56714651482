Partial Class frmNegVal
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()

        Me.txtYTHERRNPLPRATE.Size = New System.Drawing.Size(165, 47)
        Me.txtYTHERRNPLPRATE.TabIndex = 5
        Me.txtYTHERRNPLPRATE.Text = ""
        Me.txtYTHERRNPLPRATE.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtYTH6EARNNPL
        '
        Me.txtYTH6EARNNPL.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtYTH6EARNNPL.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtYTH6EARNNPL.Location = New System.Drawing.Point(157, 118)
        Me.txtYTH6EARNNPL.Multiline = True
        Me.txtYTH6EARNNPL.Name = "txtYTH6EARNNPL"
        Me.txtYTH6EARNNPL.Size = New System.Drawing.Size(165, 47)
        Me.txtYTH6EARNNPL.TabIndex = 9
        Me.txtYTH6EARNNPL.Text = ""
        Me.txtYTH6EARNNPL.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tpTableH1
        '
        Me.tpTableH1.Controls.Add(Me.Label151)
        Me.tpTableH1.Controls.Add(Me.Panel3)
        Me.tpTableH1.Location = New System.Drawing.Point(4, 22)
        Me.tpTableH1.Name = "tpTableH1"
        Me.tpTableH1.Size = New System.Drawing.Size(586, 420)
        Me.tpTableH1.TabIndex = 3
        Me.tpTableH1.Text = "Table H.1"
        '
        'Label151
        '
        Me.Label151.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label151.Location = New System.Drawing.Point(200, 16)
        Me.Label151.Name = "Label151"
        Me.Label151.Size = New System.Drawing.Size(288, 23)
        Me.Label151.TabIndex = 12
        Me.Label151.Text = "Table H.1 - Youth(14-21) Program Results"
        Me.Label151.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.lblANNUALYTHLITGAINSDENOMINATOR)
        Me.Panel3.Controls.Add(Me.Label23)
        Me.Panel3.Controls.Add(Me.Label24)
        Me.Panel3.Controls.Add(Me.lblANNUALYTHPLACEEMPNUMERATOR)
        Me.Panel3.Controls.Add(Me.lblANNUALYTHLITGAINSNUMERATOR)
        Me.Panel3.Controls.Add(Me.lblANNUALYTHPLACEEMPDENOMINATOR)
        Me.Panel3.Controls.Add(Me.Label48)
        Me.Panel3.Controls.Add(Me.lblANNUALYTHATTAINDENOMINATOR)
        Me.Panel3.Controls.Add(Me.lblANNUALYTHATTAINNUMERATOR)
        Me.Panel3.Controls.Add(Me.lblANNUALYTHLITGAINSRATE)
        Me.Panel3.Controls.Add(Me.lblANNUALYTHATTAINRATE)
        Me.Panel3.Controls.Add(Me.lblANNUALYTHPLACEEMPRATE)
        Me.Panel3.Controls.Add(Me.Label52)
        Me.Panel3.Controls.Add(Me.Label54)
        Me.Panel3.Controls.Add(Me.Label55)
        Me.Panel3.Controls.Add(Me.Label56)
        Me.Panel3.Controls.Add(Me.Label57)
        Me.Panel3.Controls.Add(Me.Label58)
        Me.Panel3.Controls.Add(Me.txtYTHPLACENPL)
        Me.Panel3.Controls.Add(Me.txtYTHATTAINNPL)
        Me.Panel3.Controls.Add(Me.txtYTHLITNUMGAINNPL)
        Me.Panel3.Location = New System.Drawing.Point(20, 47)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(519, 152)
        Me.Panel3.TabIndex = 11
        '
        'lblANNUALYTHLITGAINSDENOMINATOR
        '
        Me.lblANNUALYTHLITGAINSDENOMINATOR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblANNUALYTHLITGAINSDENOMINATOR.Location = New System.Drawing.Point(438, 132)
        Me.lblANNUALYTHLITGAINSDENOMINATOR.Name = "lblANNUALYTHLITGAINSDENOMINATOR"
        Me.lblANNUALYTHLITGAINSDENOMINATOR.Size = New System.Drawing.Size(79, 18)
        Me.lblANNUALYTHLITGAINSDENOMINATOR.TabIndex = 42
        Me.lblANNUALYTHLITGAINSDENOMINATOR.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label23
        '
        Me.Label23.AllowDrop = True
        Me.Label23.Location = New System.Drawing.Point(439, 129)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(70, 3)
        Me.Label23.TabIndex = 41
        Me.Label23.Text = "----------------"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label24
        '
        Me.Label24.AllowDrop = True
        Me.Label24.Location = New System.Drawing.Point(439, 85)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(70, 3)
        Me.Label24.TabIndex = 40
        Me.Label24.Text = "----------------"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblANNUALYTHPLACEEMPNUMERATOR
        '
        Me.lblANNUALYTHPLACEEMPNUMERATOR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblANNUALYTHPLACEEMPNUMERATOR.Location = New System.Drawing.Point(438, 24)
        Me.lblANNUALYTHPLACEEMPNUMERATOR.Name = "lblANNUALYTHPLACEEMPNUMERATOR"
        Me.lblANNUALYTHPLACEEMPNUMERATOR.Size = New System.Drawing.Size(79, 19)
        Me.lblANNUALYTHPLACEEMPNUMERATOR.TabIndex = 3
        Me.lblANNUALYTHPLACEEMPNUMERATOR.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblANNUALYTHLITGAINSNUMERATOR
        '
        Me.lblANNUALYTHLITGAINSNUMERATOR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblANNUALYTHLITGAINSNUMERATOR.Location = New System.Drawing.Point(438, 109)
        Me.lblANNUALYTHLITGAINSNUMERATOR.Name = "lblANNUALYTHLITGAINSNUMERATOR"
        Me.lblANNUALYTHLITGAINSNUMERATOR.Size = New System.Drawing.Size(79, 19)
        Me.lblANNUALYTHLITGAINSNUMERATOR.TabIndex = 11
        Me.lblANNUALYTHLITGAINSNUMERATOR.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblANNUALYTHPLACEEMPDENOMINATOR
        '
        Me.lblANNUALYTHPLACEEMPDENOMINATOR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblANNUALYTHPLACEEMPDENOMINATOR.Location = New System.Drawing.Point(438, 47)
        Me.lblANNUALYTHPLACEEMPDENOMINATOR.Name = "lblANNUALYTHPLACEEMPDENOMINATOR"
        Me.lblANNUALYTHPLACEEMPDENOMINATOR.Size = New System.Drawing.Size(79, 19)
        Me.lblANNUALYTHPLACEEMPDENOMINATOR.TabIndex = 4
        Me.lblANNUALYTHPLACEEMPDENOMINATOR.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label48
        '
        Me.Label48.AllowDrop = True
        Me.Label48.Location = New System.Drawing.Point(439, 43)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(70, 3)
        Me.Label48.TabIndex = 35
        Me.Label48.Text = "----------------"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblANNUALYTHATTAINDENOMINATOR
        '
        Me.lblANNUALYTHATTAINDENOMINATOR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblANNUALYTHATTAINDENOMINATOR.Location = New System.Drawing.Point(438, 89)
        Me.lblANNUALYTHATTAINDENOMINATOR.Name = "lblANNUALYTHATTAINDENOMINATOR"
        Me.lblANNUALYTHATTAINDENOMINATOR.Size = New System.Drawing.Size(79, 20)
        Me.lblANNUALYTHATTAINDENOMINATOR.TabIndex = 8
        Me.lblANNUALYTHATTAINDENOMINATOR.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblANNUALYTHATTAINNUMERATOR
        '
        Me.lblANNUALYTHATTAINNUMERATOR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblANNUALYTHATTAINNUMERATOR.Location = New System.Drawing.Point(438, 66)
        Me.lblANNUALYTHATTAINNUMERATOR.Name = "lblANNUALYTHATTAINNUMERATOR"
        Me.lblANNUALYTHATTAINNUMERATOR.Size = New System.Drawing.Size(79, 19)
        Me.lblANNUALYTHATTAINNUMERATOR.TabIndex = 7
        Me.lblANNUALYTHATTAINNUMERATOR.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblANNUALYTHLITGAINSRATE
        '
        Me.lblANNUALYTHLITGAINSRATE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblANNUALYTHLITGAINSRATE.Location = New System.Drawing.Point(317, 109)
        Me.lblANNUALYTHLITGAINSRATE.Name = "lblANNUALYTHLITGAINSRATE"
        Me.lblANNUALYTHLITGAINSRATE.Size = New System.Drawing.Size(121, 41)
        Me.lblANNUALYTHLITGAINSRATE.TabIndex = 10
        Me.lblANNUALYTHLITGAINSRATE.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblANNUALYTHATTAINRATE
        '
        Me.lblANNUALYTHATTAINRATE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblANNUALYTHATTAINRATE.Location = New System.Drawing.Point(317, 66)
        Me.lblANNUALYTHATTAINRATE.Name = "lblANNUALYTHATTAINRATE"
        Me.lblANNUALYTHATTAINRATE.Size = New System.Drawing.Size(121, 43)
        Me.lblANNUALYTHATTAINRATE.TabIndex = 6
        Me.lblANNUALYTHATTAINRATE.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblANNUALYTHPLACEEMPRATE
        '
        Me.lblANNUALYTHPLACEEMPRATE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblANNUALYTHPLACEEMPRATE.Location = New System.Drawing.Point(317, 24)
        Me.lblANNUALYTHPLACEEMPRATE.Name = "lblANNUALYTHPLACEEMPRATE"
        Me.lblANNUALYTHPLACEEMPRATE.Size = New System.Drawing.Size(121, 42)
        Me.lblANNUALYTHPLACEEMPRATE.TabIndex = 2
        Me.lblANNUALYTHPLACEEMPRATE.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label52
        '
        Me.Label52.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label52.Location = New System.Drawing.Point(317, 0)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(200, 24)
        Me.Label52.TabIndex = 11
        Me.Label52.Text = "Actual Performance Level"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label54
        '
        Me.Label54.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label54.Location = New System.Drawing.Point(1, 0)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(147, 24)
        Me.Label54.TabIndex = 4
        Me.Label54.Text = "Reported Information"
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label55
        '
        Me.Label55.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label55.Location = New System.Drawing.Point(148, 0)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(169, 24)
        Me.Label55.TabIndex = 5
        Me.Label55.Text = "Negotiated Performance Level"
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label56
        '
        Me.Label56.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label56.Location = New System.Drawing.Point(0, 24)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(148, 42)
        Me.Label56.TabIndex = 6
        Me.Label56.Text = "Placement in Employment or Education"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label57
        '
        Me.Label57.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label57.Location = New System.Drawing.Point(0, 66)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(148, 43)
        Me.Label57.TabIndex = 7
        Me.Label57.Text = "Attainment of Degree or Certificate"
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label58
        '
        Me.Label58.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label58.Location = New System.Drawing.Point(0, 109)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(148, 41)
        Me.Label58.TabIndex = 8
        Me.Label58.Text = "Literacy and Numeracy Gains"
        Me.Label58.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtYTHPLACENPL
        '
        Me.txtYTHPLACENPL.AcceptsReturn = True
        Me.txtYTHPLACENPL.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtYTHPLACENPL.Location = New System.Drawing.Point(148, 24)
        Me.txtYTHPLACENPL.Multiline = True
        Me.txtYTHPLACENPL.Name = "txtYTHPLACENPL"
        Me.txtYTHPLACENPL.Size = New System.Drawing.Size(169, 42)
        Me.txtYTHPLACENPL.TabIndex = 1
        Me.txtYTHPLACENPL.Text = ""
        Me.txtYTHPLACENPL.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtYTHATTAINNPL
        '
        Me.txtYTHATTAINNPL.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtYTHATTAINNPL.Location = New System.Drawing.Point(148, 66)
        Me.txtYTHATTAINNPL.Multiline = True
        Me.txtYTHATTAINNPL.Name = "txtYTHATTAINNPL"
        Me.txtYTHATTAINNPL.Size = New System.Drawing.Size(169, 43)
        Me.txtYTHATTAINNPL.TabIndex = 5
        Me.txtYTHATTAINNPL.Text = ""
        Me.txtYTHATTAINNPL.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtYTHLITNUMGAINNPL
        '
        Me.txtYTHLITNUMGAINNPL.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtYTHLITNUMGAINNPL.Location = New System.Drawing.Point(148, 109)
        Me.txtYTHLITNUMGAINNPL.Multiline = True
        Me.txtYTHLITNUMGAINNPL.Name = "txtYTHLITNUMGAINNPL"
        Me.txtYTHLITNUMGAINNPL.Size = New System.Drawing.Size(169, 41)
        Me.txtYTHLITNUMGAINNPL.TabIndex = 9
        Me.txtYTHLITNUMGAINNPL.Text = ""
        Me.txtYTHLITNUMGAINNPL.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tpTableE
        '
        Me.tpTableE.Controls.Add(Me.Label16)
        Me.tpTableE.Controls.Add(Me.Panel2)
        Me.tpTableE.Controls.Add(Me.Label15)
        Me.tpTableE.Controls.Add(Me.TextBox16)
        Me.tpTableE.Location = New System.Drawing.Point(4, 22)
        Me.tpTableE.Name = "tpTableE"
        Me.tpTableE.Size = New System.Drawing.Size(586, 420)
        Me.tpTableE.TabIndex = 1
        Me.tpTableE.Text = "Table E"
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(200, 16)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(288, 23)
        Me.Label16.TabIndex = 11
        Me.Label16.Text = "Table E - Dislocated Worker Program Results"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.lblDWCREDRATE)
        Me.Panel2.Controls.Add(Me.lblANNUALDWAVGRATE)
        Me.Panel2.Controls.Add(Me.lblANNUALDWRETRATE)
        Me.Panel2.Controls.Add(Me.lblDWCREDRATEDENOMINATOR)
        Me.Panel2.Controls.Add(Me.Label42)
        Me.Panel2.Controls.Add(Me.lblDWCREDRATENUMERATOR)
        Me.Panel2.Controls.Add(Me.Label39)
        Me.Panel2.Controls.Add(Me.Label37)
        Me.Panel2.Controls.Add(Me.lblANNUALDWEERNUMERATOR)
        Me.Panel2.Controls.Add(Me.lblANNUALDWAVGEARNDENOM)
        Me.Panel2.Controls.Add(Me.lblANNUALDWAVGEARNNUM)
        Me.Panel2.Controls.Add(Me.lblANNUALDWEERDENOMINATOR)
        Me.Panel2.Controls.Add(Me.Label32)
        Me.Panel2.Controls.Add(Me.lblRETDWRATEDENOMINATOR)
        Me.Panel2.Controls.Add(Me.lblRETDWRATENUMERATOR)
        Me.Panel2.Controls.Add(Me.lblANNUALDWEERATE)
        Me.Panel2.Controls.Add(Me.Label27)
        Me.Panel2.Controls.Add(Me.txtDWEMPCREDNPLPRATE)
        Me.Panel2.Controls.Add(Me.Label26)
        Me.Panel2.Controls.Add(Me.Label10)
        Me.Panel2.Controls.Add(Me.Label11)
        Me.Panel2.Controls.Add(Me.Label12)
        Me.Panel2.Controls.Add(Me.Label13)
        Me.Panel2.Controls.Add(Me.Label14)
        Me.Panel2.Controls.Add(Me.txtDWEERNPLPRATE)
        Me.Panel2.Controls.Add(Me.txtDWERRNPLPRATE)
        Me.Panel2.Controls.Add(Me.txtDWAVGEARNNPLPRATE)
        Me.Panel2.Location = New System.Drawing.Point(16, 50)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(565, 202)
        Me.Panel2.TabIndex = 10
        '
        'lblDWCREDRATE
        '
        Me.lblDWCREDRATE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDWCREDRATE.Location = New System.Drawing.Point(352, 159)
        Me.lblDWCREDRATE.Name = "lblDWCREDRATE"
        Me.lblDWCREDRATE.Size = New System.Drawing.Size(142, 41)
        Me.lblDWCREDRATE.TabIndex = 14
        Me.lblDWCREDRATE.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblANNUALDWAVGRATE
        '
        Me.lblANNUALDWAVGRATE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblANNUALDWAVGRATE.Location = New System.Drawing.Point(352, 114)
        Me.lblANNUALDWAVGRATE.Name = "lblANNUALDWAVGRATE"
        Me.lblANNUALDWAVGRATE.Size = New System.Drawing.Size(142, 45)
        Me.lblANNUALDWAVGRATE.TabIndex = 10
        Me.lblANNUALDWAVGRATE.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblANNUALDWRETRATE
        '
        Me.lblANNUALDWRETRATE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblANNUALDWRETRATE.Location = New System.Drawing.Point(352, 70)
        Me.lblANNUALDWRETRATE.Name = "lblANNUALDWRETRATE"
        Me.lblANNUALDWRETRATE.Size = New System.Drawing.Size(142, 44)
        Me.lblANNUALDWRETRATE.TabIndex = 6
        Me.lblANNUALDWRETRATE.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDWCREDRATEDENOMINATOR
        '
        Me.lblDWCREDRATEDENOMINATOR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDWCREDRATEDENOMINATOR.Location = New System.Drawing.Point(494, 181)
        Me.lblDWCREDRATEDENOMINATOR.Name = "lblDWCREDRATEDENOMINATOR"
        Me.lblDWCREDRATEDENOMINATOR.Size = New System.Drawing.Size(69, 19)
        Me.lblDWCREDRATEDENOMINATOR.TabIndex = 16
        Me.lblDWCREDRATEDENOMINATOR.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label42
        '
        Me.Label42.AllowDrop = True
        Me.Label42.Location = New System.Drawing.Point(494, 177)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(65, 3)
        Me.Label42.TabIndex = 27
        Me.Label42.Text = "--------------"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDWCREDRATENUMERATOR
        '
        Me.lblDWCREDRATENUMERATOR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDWCREDRATENUMERATOR.Location = New System.Drawing.Point(494, 159)
        Me.lblDWCREDRATENUMERATOR.Name = "lblDWCREDRATENUMERATOR"
        Me.lblDWCREDRATENUMERATOR.Size = New System.Drawing.Size(69, 18)
        Me.lblDWCREDRATENUMERATOR.TabIndex = 15
        Me.lblDWCREDRATENUMERATOR.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label39
        '
        Me.Label39.AllowDrop = True
        Me.Label39.Location = New System.Drawing.Point(496, 134)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(57, 3)
        Me.Label39.TabIndex = 24
        Me.Label39.Text = "-------------"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label37
        '
        Me.Label37.AllowDrop = True
        Me.Label37.Location = New System.Drawing.Point(496, 89)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(62, 3)
        Me.Label37.TabIndex = 22
        Me.Label37.Text = "-------------"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblANNUALDWEERNUMERATOR
        '
        Me.lblANNUALDWEERNUMERATOR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblANNUALDWEERNUMERATOR.Location = New System.Drawing.Point(494, 24)
        Me.lblANNUALDWEERNUMERATOR.Name = "lblANNUALDWEERNUMERATOR"
        Me.lblANNUALDWEERNUMERATOR.Size = New System.Drawing.Size(69, 18)
        Me.lblANNUALDWEERNUMERATOR.TabIndex = 3
        Me.lblANNUALDWEERNUMERATOR.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblANNUALDWAVGEARNDENOM
        '
        Me.lblANNUALDWAVGEARNDENOM.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblANNUALDWAVGEARNDENOM.Location = New System.Drawing.Point(494, 140)
        Me.lblANNUALDWAVGEARNDENOM.Name = "lblANNUALDWAVGEARNDENOM"
        Me.lblANNUALDWAVGEARNDENOM.Size = New System.Drawing.Size(69, 19)
        Me.lblANNUALDWAVGEARNDENOM.TabIndex = 12
        Me.lblANNUALDWAVGEARNDENOM.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblANNUALDWAVGEARNNUM
        '
        Me.lblANNUALDWAVGEARNNUM.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblANNUALDWAVGEARNNUM.Location = New System.Drawing.Point(494, 114)
        Me.lblANNUALDWAVGEARNNUM.Name = "lblANNUALDWAVGEARNNUM"
        Me.lblANNUALDWAVGEARNNUM.Size = New System.Drawing.Size(69, 19)
        Me.lblANNUALDWAVGEARNNUM.TabIndex = 11
        Me.lblANNUALDWAVGEARNNUM.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblANNUALDWEERDENOMINATOR
        '
        Me.lblANNUALDWEERDENOMINATOR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblANNUALDWEERDENOMINATOR.Location = New System.Drawing.Point(494, 50)
        Me.lblANNUALDWEERDENOMINATOR.Name = "lblANNUALDWEERDENOMINATOR"
        Me.lblANNUALDWEERDENOMINATOR.Size = New System.Drawing.Size(69, 20)
        Me.lblANNUALDWEERDENOMINATOR.TabIndex = 4
        Me.lblANNUALDWEERDENOMINATOR.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label32
        '
        Me.Label32.AllowDrop = True
        Me.Label32.Location = New System.Drawing.Point(495, 46)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(64, 3)
        Me.Label32.TabIndex = 16
        Me.Label32.Text = "---------------"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRETDWRATEDENOMINATOR
        '
        Me.lblRETDWRATEDENOMINATOR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblRETDWRATEDENOMINATOR.Location = New System.Drawing.Point(494, 95)
        Me.lblRETDWRATEDENOMINATOR.Name = "lblRETDWRATEDENOMINATOR"
        Me.lblRETDWRATEDENOMINATOR.Size = New System.Drawing.Size(69, 19)
        Me.lblRETDWRATEDENOMINATOR.TabIndex = 8
        Me.lblRETDWRATEDENOMINATOR.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRETDWRATENUMERATOR
        '
        Me.lblRETDWRATENUMERATOR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblRETDWRATENUMERATOR.Location = New System.Drawing.Point(494, 70)
        Me.lblRETDWRATENUMERATOR.Name = "lblRETDWRATENUMERATOR"
        Me.lblRETDWRATENUMERATOR.Size = New System.Drawing.Size(69, 18)
        Me.lblRETDWRATENUMERATOR.TabIndex = 7
        Me.lblRETDWRATENUMERATOR.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblANNUALDWEERATE
        '
        Me.lblANNUALDWEERATE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblANNUALDWEERATE.Location = New System.Drawing.Point(352, 24)
        Me.lblANNUALDWEERATE.Name = "lblANNUALDWEERATE"
        Me.lblANNUALDWEERATE.Size = New System.Drawing.Size(142, 46)
        Me.lblANNUALDWEERATE.TabIndex = 2
        Me.lblANNUALDWEERATE.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label27
        '
        Me.Label27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label27.Location = New System.Drawing.Point(352, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(212, 24)
        Me.Label27.TabIndex = 11
        Me.Label27.Text = "Actual Performance Level"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtDWEMPCREDNPLPRATE
        '
        Me.txtDWEMPCREDNPLPRATE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDWEMPCREDNPLPRATE.Location = New System.Drawing.Point(167, 159)
        Me.txtDWEMPCREDNPLPRATE.Multiline = True
        Me.txtDWEMPCREDNPLPRATE.Name = "txtDWEMPCREDNPLPRATE"
        Me.txtDWEMPCREDNPLPRATE.Size = New System.Drawing.Size(185, 41)
        Me.txtDWEMPCREDNPLPRATE.TabIndex = 13
        Me.txtDWEMPCREDNPLPRATE.Text = ""
        Me.txtDWEMPCREDNPLPRATE.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label26
        '
        Me.Label26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label26.Location = New System.Drawing.Point(0, 159)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(167, 41)
        Me.Label26.TabIndex = 9
        Me.Label26.Text = "Employment and Credential Rate"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label10.Location = New System.Drawing.Point(0, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(167, 24)
        Me.Label10.TabIndex = 4
        Me.Label10.Text = "Reported Information"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label11.Location = New System.Drawing.Point(163, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(189, 24)
        Me.Label11.TabIndex = 5
        Me.Label11.Text = "Negotiated Performance Level"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label12.Location = New System.Drawing.Point(0, 24)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(167, 46)
        Me.Label12.TabIndex = 6
        Me.Label12.Text = "Entered Employment Rate"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label13.Location = New System.Drawing.Point(0, 70)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(167, 44)
        Me.Label13.TabIndex = 7
        Me.Label13.Text = "Employment Retention Rate"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label14.Location = New System.Drawing.Point(0, 114)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(167, 45)
        Me.Label14.TabIndex = 8
        Me.Label14.Text = "Average Earnings"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDWEERNPLPRATE
        '
        Me.txtDWEERNPLPRATE.AcceptsReturn = True
        Me.txtDWEERNPLPRATE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDWEERNPLPRATE.Location = New System.Drawing.Point(167, 24)
        Me.txtDWEERNPLPRATE.Multiline = True
        Me.txtDWEERNPLPRATE.Name = "txtDWEERNPLPRATE"
        Me.txtDWEERNPLPRATE.Size = New System.Drawing.Size(185, 46)
        Me.txtDWEERNPLPRATE.TabIndex = 1
        Me.txtDWEERNPLPRATE.Text = ""
        Me.txtDWEERNPLPRATE.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtDWERRNPLPRATE
        '
        Me.txtDWERRNPLPRATE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDWERRNPLPRATE.Location = New System.Drawing.Point(167, 70)
        Me.txtDWERRNPLPRATE.Multiline = True
        Me.txtDWERRNPLPRATE.Name = "txtDWERRNPLPRATE"
        Me.txtDWERRNPLPRATE.Size = New System.Drawing.Size(185, 44)
        Me.txtDWERRNPLPRATE.TabIndex = 5
        Me.txtDWERRNPLPRATE.Text = ""
        Me.txtDWERRNPLPRATE.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtDWAVGEARNNPLPRATE
        '
        Me.txtDWAVGEARNNPLPRATE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDWAVGEARNNPLPRATE.Location = New System.Drawing.Point(167, 114)
        Me.txtDWAVGEARNNPLPRATE.Multiline = True
        Me.txtDWAVGEARNNPLPRATE.Name = "txtDWAVGEARNNPLPRATE"
        Me.txtDWAVGEARNNPLPRATE.Size = New System.Drawing.Size(185, 45)
        Me.txtDWAVGEARNNPLPRATE.TabIndex = 9
        Me.txtDWAVGEARNNPLPRATE.Text = ""
        Me.txtDWAVGEARNNPLPRATE.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(40, 192)
        Me.Label15.Name = "Label15"
        Me.Label15.TabIndex = 9
        Me.Label15.Text = "Employment and Credential Rate"
        '
        'TextBox16
        '
        Me.TextBox16.Location = New System.Drawing.Point(168, 200)
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.TabIndex = 3
        Me.TextBox16.Text = "TextBox16"
        '
        'tpTableB
        '
        Me.tpTableB.Controls.Add(Me.Label154)
        Me.tpTableB.Controls.Add(Me.Panel6)
        Me.tpTableB.Location = New System.Drawing.Point(4, 22)
        Me.tpTableB.Name = "tpTableB"
        Me.tpTableB.Size = New System.Drawing.Size(586, 420)
        Me.tpTableB.TabIndex = 6
        Me.tpTableB.Text = "Table B"
        '
        'Label154
        '
        Me.Label154.Location = New System.Drawing.Point(184, 16)
        Me.Label154.Name = "Label154"
        Me.Label154.Size = New System.Drawing.Size(288, 23)
        Me.Label154.TabIndex = 13
        Me.Label154.Text = "Table B - Adult Program Results"
        Me.Label154.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel6
        '
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.Label113)
        Me.Panel6.Controls.Add(Me.lblANNUALADULTEERNUMERATOR)
        Me.Panel6.Controls.Add(Me.lblANNUALADULTEERDENOMINATOR)
        Me.Panel6.Controls.Add(Me.Label111)
        Me.Panel6.Controls.Add(Me.lblANNUALADULTEMPDENOMINATOR)
        Me.Panel6.Controls.Add(Me.lblANNUALADULTEMPNUMERATOR)
        Me.Panel6.Controls.Add(Me.Label115)
        Me.Panel6.Controls.Add(Me.Label116)
        Me.Panel6.Controls.Add(Me.lblANNUALADULTAVGEARNDENOM)
        Me.Panel6.Controls.Add(Me.lblANNUALADULTAVGEARN)
        Me.Panel6.Controls.Add(Me.lblANNUALADULTRRDENOMINATOR)
        Me.Panel6.Controls.Add(Me.lblANNUALADULTRRNUMERATOR)
        Me.Panel6.Controls.Add(Me.lblANNUALADULTEMPRATE)
        Me.Panel6.Controls.Add(Me.lblANNUALADULTAVGRATE)
        Me.Panel6.Controls.Add(Me.lblANNUALADULTRRATE)
        Me.Panel6.Controls.Add(Me.lblANNUALADULTEERATE)
        Me.Panel6.Controls.Add(Me.Label121)
        Me.Panel6.Controls.Add(Me.txtADULTEMPCREDNPLPRATE)
        Me.Panel6.Controls.Add(Me.Label122)
        Me.Panel6.Controls.Add(Me.Label123)
        Me.Panel6.Controls.Add(Me.Label124)
        Me.Panel6.Controls.Add(Me.Label125)
        Me.Panel6.Controls.Add(Me.Label126)
        Me.Panel6.Controls.Add(Me.Label127)
        Me.Panel6.Controls.Add(Me.txtADULTEERNPLPRATE)
        Me.Panel6.Controls.Add(Me.txtADULTERRNPLPRATE)
        Me.Panel6.Controls.Add(Me.txtADULTAVGEARNNPLPRATE)
        Me.Panel6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel6.Location = New System.Drawing.Point(19, 44)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(545, 200)
        Me.Panel6.TabIndex = 11
        '
        'Label113
        '
        Me.Label113.AllowDrop = True
        Me.Label113.Location = New System.Drawing.Point(461, 171)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(80, 8)
        Me.Label113.TabIndex = 76
        Me.Label113.Text = "--------------------"
        Me.Label113.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblANNUALADULTEERNUMERATOR
        '
        Me.lblANNUALADULTEERNUMERATOR.AllowDrop = True
        Me.lblANNUALADULTEERNUMERATOR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblANNUALADULTEERNUMERATOR.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblANNUALADULTEERNUMERATOR.Location = New System.Drawing.Point(455, 24)
        Me.lblANNUALADULTEERNUMERATOR.Name = "lblANNUALADULTEERNUMERATOR"
        Me.lblANNUALADULTEERNUMERATOR.Size = New System.Drawing.Size(88, 19)
        Me.lblANNUALADULTEERNUMERATOR.TabIndex = 3
        Me.lblANNUALADULTEERNUMERATOR.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblANNUALADULTEERDENOMINATOR
        '
        Me.lblANNUALADULTEERDENOMINATOR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblANNUALADULTEERDENOMINATOR.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblANNUALADULTEERDENOMINATOR.Location = New System.Drawing.Point(455, 48)
        Me.lblANNUALADULTEERDENOMINATOR.Name = "lblANNUALADULTEERDENOMINATOR"
        Me.lblANNUALADULTEERDENOMINATOR.Size = New System.Drawing.Size(88, 18)
        Me.lblANNUALADULTEERDENOMINATOR.TabIndex = 4
        Me.lblANNUALADULTEERDENOMINATOR.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label111
        '
        Me.Label111.AllowDrop = True
        Me.Label111.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label111.Location = New System.Drawing.Point(456, 37)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(88, 16)
        Me.Label111.TabIndex = 78
        Me.Label111.Text = "--------------------"
        Me.Label111.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblANNUALADULTEMPDENOMINATOR
        '
        Me.lblANNUALADULTEMPDENOMINATOR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblANNUALADULTEMPDENOMINATOR.Location = New System.Drawing.Point(455, 179)
        Me.lblANNUALADULTEMPDENOMINATOR.Name = "lblANNUALADULTEMPDENOMINATOR"
        Me.lblANNUALADULTEMPDENOMINATOR.Size = New System.Drawing.Size(88, 19)
        Me.lblANNUALADULTEMPDENOMINATOR.TabIndex = 16
        Me.lblANNUALADULTEMPDENOMINATOR.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblANNUALADULTEMPNUMERATOR
        '
        Me.lblANNUALADULTEMPNUMERATOR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblANNUALADULTEMPNUMERATOR.Location = New System.Drawing.Point(455, 153)
        Me.lblANNUALADULTEMPNUMERATOR.Name = "lblANNUALADULTEMPNUMERATOR"
        Me.lblANNUALADULTEMPNUMERATOR.Size = New System.Drawing.Size(88, 17)
        Me.lblANNUALADULTEMPNUMERATOR.TabIndex = 15
        Me.lblANNUALADULTEMPNUMERATOR.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label115
        '
        Me.Label115.AllowDrop = True
        Me.Label115.Location = New System.Drawing.Point(457, 129)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(88, 3)
        Me.Label115.TabIndex = 74
        Me.Label115.Text = "--------------------"
        Me.Label115.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label116
        '
        Me.Label116.AllowDrop = True
        Me.Label116.Location = New System.Drawing.Point(461, 86)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(80, 3)
        Me.Label116.TabIndex = 73
        Me.Label116.Text = "--------------------"
        Me.Label116.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblANNUALADULTAVGEARNDENOM
        '
        Me.lblANNUALADULTAVGEARNDENOM.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblANNUALADULTAVGEARNDENOM.Location = New System.Drawing.Point(455, 134)
        Me.lblANNUALADULTAVGEARNDENOM.Name = "lblANNUALADULTAVGEARNDENOM"
        Me.lblANNUALADULTAVGEARNDENOM.Size = New System.Drawing.Size(88, 19)
        Me.lblANNUALADULTAVGEARNDENOM.TabIndex = 12
        Me.lblANNUALADULTAVGEARNDENOM.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblANNUALADULTAVGEARN
        '
        Me.lblANNUALADULTAVGEARN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblANNUALADULTAVGEARN.Location = New System.Drawing.Point(455, 108)
        Me.lblANNUALADULTAVGEARN.Name = "lblANNUALADULTAVGEARN"
        Me.lblANNUALADULTAVGEARN.Size = New System.Drawing.Size(88, 20)
        Me.lblANNUALADULTAVGEARN.TabIndex = 11
        Me.lblANNUALADULTAVGEARN.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblANNUALADULTRRDENOMINATOR
        '
        Me.lblANNUALADULTRRDENOMINATOR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblANNUALADULTRRDENOMINATOR.Location = New System.Drawing.Point(455, 90)
        Me.lblANNUALADULTRRDENOMINATOR.Name = "lblANNUALADULTRRDENOMINATOR"
        Me.lblANNUALADULTRRDENOMINATOR.Size = New System.Drawing.Size(88, 18)
        Me.lblANNUALADULTRRDENOMINATOR.TabIndex = 8
        Me.lblANNUALADULTRRDENOMINATOR.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblANNUALADULTRRNUMERATOR
        '
        Me.lblANNUALADULTRRNUMERATOR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblANNUALADULTRRNUMERATOR.Location = New System.Drawing.Point(455, 66)
        Me.lblANNUALADULTRRNUMERATOR.Name = "lblANNUALADULTRRNUMERATOR"
        Me.lblANNUALADULTRRNUMERATOR.Size = New System.Drawing.Size(88, 18)
        Me.lblANNUALADULTRRNUMERATOR.TabIndex = 7
        Me.lblANNUALADULTRRNUMERATOR.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblANNUALADULTEMPRATE
        '
        Me.lblANNUALADULTEMPRATE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblANNUALADULTEMPRATE.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblANNUALADULTEMPRATE.Location = New System.Drawing.Point(323, 153)
        Me.lblANNUALADULTEMPRATE.Name = "lblANNUALADULTEMPRATE"
        Me.lblANNUALADULTEMPRATE.Size = New System.Drawing.Size(132, 45)
        Me.lblANNUALADULTEMPRATE.TabIndex = 14
        Me.lblANNUALADULTEMPRATE.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblANNUALADULTAVGRATE
        '
        Me.lblANNUALADULTAVGRATE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    End Sub

End Class
