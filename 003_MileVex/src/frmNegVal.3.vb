Option Strict Off
Option Explicit On
Partial Public Class frmNegVal
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart2()
		Me.txtN27.Location = New System.Drawing.Point(353, 272)
		Me.txtN27.Multiline = True
		Me.txtN27.Name = "txtN27"
		Me.txtN27.Size = New System.Drawing.Size(151, 16)
		Me.txtN27.TabIndex = 27
		Me.txtN27.Text = ""
		Me.txtN27.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.txtN21.AcceptsReturn = True
		Me.txtN21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txtN21.Location = New System.Drawing.Point(353, 224)
		Me.txtN21.Multiline = True
		Me.txtN21.Name = "txtN21"
		Me.txtN21.Size = New System.Drawing.Size(151, 16)
		Me.txtN21.TabIndex = 21
		Me.txtN21.Text = ""
		Me.txtN21.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.txtN17.AcceptsReturn = True
		Me.txtN17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txtN17.Location = New System.Drawing.Point(353, 192)
		Me.txtN17.Multiline = True
		Me.txtN17.Name = "txtN17"
		Me.txtN17.Size = New System.Drawing.Size(151, 16)
		Me.txtN17.TabIndex = 17
		Me.txtN17.Text = ""
		Me.txtN17.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.txtN19.AcceptsReturn = True
		Me.txtN19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txtN19.Location = New System.Drawing.Point(353, 208)
		Me.txtN19.Multiline = True
		Me.txtN19.Name = "txtN19"
		Me.txtN19.Size = New System.Drawing.Size(151, 16)
		Me.txtN19.TabIndex = 19
		Me.txtN19.Text = ""
		Me.txtN19.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.txtN28.AcceptsReturn = True
		Me.txtN28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txtN28.Location = New System.Drawing.Point(353, 288)
		Me.txtN28.Multiline = True
		Me.txtN28.Name = "txtN28"
		Me.txtN28.Size = New System.Drawing.Size(151, 16)
		Me.txtN28.TabIndex = 22
		Me.txtN28.Text = ""
		Me.txtN28.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.txtN3.AcceptsReturn = True
		Me.txtN3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txtN3.Location = New System.Drawing.Point(353, 48)
		Me.txtN3.Multiline = True
		Me.txtN3.Name = "txtN3"
		Me.txtN3.Size = New System.Drawing.Size(151, 16)
		Me.txtN3.TabIndex = 3
		Me.txtN3.Text = ""
		Me.txtN3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.txtN25.AcceptsReturn = True
		Me.txtN25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txtN25.Location = New System.Drawing.Point(353, 256)
		Me.txtN25.Multiline = True
		Me.txtN25.Name = "txtN25"
		Me.txtN25.Size = New System.Drawing.Size(151, 16)
		Me.txtN25.TabIndex = 25
		Me.txtN25.Text = ""
		Me.txtN25.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.txtN11.AcceptsReturn = True
		Me.txtN11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txtN11.Location = New System.Drawing.Point(353, 144)
		Me.txtN11.Multiline = True
		Me.txtN11.Name = "txtN11"
		Me.txtN11.Size = New System.Drawing.Size(151, 16)
		Me.txtN11.TabIndex = 11
		Me.txtN11.Text = ""
		Me.txtN11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.txtN9.AcceptsReturn = True
		Me.txtN9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txtN9.Location = New System.Drawing.Point(353, 128)
		Me.txtN9.Multiline = True
		Me.txtN9.Name = "txtN9"
		Me.txtN9.Size = New System.Drawing.Size(151, 16)
		Me.txtN9.TabIndex = 9
		Me.txtN9.Text = ""
		Me.txtN9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.txtN7.AcceptsReturn = True
		Me.txtN7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txtN7.Location = New System.Drawing.Point(353, 112)
		Me.txtN7.Multiline = True
		Me.txtN7.Name = "txtN7"
		Me.txtN7.Size = New System.Drawing.Size(151, 16)
		Me.txtN7.TabIndex = 7
		Me.txtN7.Text = ""
		Me.txtN7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.TextBox71.AcceptsReturn = True
		Me.TextBox71.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.TextBox71.Location = New System.Drawing.Point(353, 96)
		Me.TextBox71.Multiline = True
		Me.TextBox71.Name = "TextBox71"
		Me.TextBox71.Size = New System.Drawing.Size(151, 16)
		Me.TextBox71.TabIndex = 0
		Me.TextBox71.Text = ""
		Me.TextBox71.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.txtN5.AcceptsReturn = True
		Me.txtN5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txtN5.Location = New System.Drawing.Point(353, 80)
		Me.txtN5.Multiline = True
		Me.txtN5.Name = "txtN5"
		Me.txtN5.Size = New System.Drawing.Size(151, 16)
		Me.txtN5.TabIndex = 5
		Me.txtN5.Text = ""
		Me.txtN5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.txtN4.AcceptsReturn = True
		Me.txtN4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txtN4.Location = New System.Drawing.Point(353, 64)
		Me.txtN4.Multiline = True
		Me.txtN4.Name = "txtN4"
		Me.txtN4.Size = New System.Drawing.Size(151, 16)
		Me.txtN4.TabIndex = 4
		Me.txtN4.Text = ""
		Me.txtN4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.txtN2.AcceptsReturn = True
		Me.txtN2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txtN2.Location = New System.Drawing.Point(353, 32)
		Me.txtN2.Multiline = True
		Me.txtN2.Name = "txtN2"
		Me.txtN2.Size = New System.Drawing.Size(151, 16)
		Me.txtN2.TabIndex = 2
		Me.txtN2.Text = ""
		Me.txtN2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.Label98.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Label98.Location = New System.Drawing.Point(353, 0)
		Me.Label98.Name = "Label98"
		Me.Label98.Size = New System.Drawing.Size(151, 16)
		Me.Label98.TabIndex = 11
		Me.Label98.Text = "Total Federal Spending"
		Me.Label98.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.Label99.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Label99.Location = New System.Drawing.Point(0, 64)
		Me.Label99.Name = "Label99"
		Me.Label99.Size = New System.Drawing.Size(353, 16)
		Me.Label99.TabIndex = 9
		Me.Label99.Text = "Rapid Response (up to 25%)WIA Section 134(a)(2)(B)"
		Me.Label100.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Label100.Location = New System.Drawing.Point(0, 0)
		Me.Label100.Name = "Label100"
		Me.Label100.Size = New System.Drawing.Size(353, 16)
		Me.Label100.TabIndex = 4
		Me.Label100.Text = "Program Activity "
		Me.Label100.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.Label102.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Label102.Location = New System.Drawing.Point(0, 16)
		Me.Label102.Name = "Label102"
		Me.Label102.Size = New System.Drawing.Size(353, 16)
		Me.Label102.TabIndex = 6
		Me.Label102.Text = "Local Adults"
		Me.Label102.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.Label103.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Label103.Location = New System.Drawing.Point(0, 32)
		Me.Label103.Name = "Label103"
		Me.Label103.Size = New System.Drawing.Size(353, 16)
		Me.Label103.TabIndex = 7
		Me.Label103.Text = "Local Dislocated Workers"
		Me.Label104.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Label104.Location = New System.Drawing.Point(0, 48)
		Me.Label104.Name = "Label104"
		Me.Label104.Size = New System.Drawing.Size(353, 16)
		Me.Label104.TabIndex = 8
		Me.Label104.Text = "Local Youth"

		Me.txtN1.AcceptsReturn = True
		Me.txtN1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txtN1.Location = New System.Drawing.Point(353, 16)
		Me.txtN1.Multiline = True
		Me.txtN1.Name = "txtN1"
		Me.txtN1.Size = New System.Drawing.Size(151, 16)
		Me.txtN1.TabIndex = 1
		Me.txtN1.Text = ""
		Me.txtN1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.tpTableJ.Controls.Add(Me.Label152)
		Me.tpTableJ.Controls.Add(Me.Panel4)
		Me.tpTableJ.Location = New System.Drawing.Point(4, 22)
		Me.tpTableJ.Name = "tpTableJ"
		Me.tpTableJ.Size = New System.Drawing.Size(586, 420)
		Me.tpTableJ.TabIndex = 4
		Me.tpTableJ.Text = "Table J"
		Me.Label152.Location = New System.Drawing.Point(142, 11)
		Me.Label152.Name = "Label152"
		Me.Label152.Size = New System.Drawing.Size(224, 23)
		Me.Label152.TabIndex = 12
		Me.Label152.Text = "Table J - Younger Youth (14-18) Results"
		Me.Label152.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Panel4.Controls.Add(Me.lblYNGYTHATTNUMERATOR)
		Me.Panel4.Controls.Add(Me.lblYNGYTHATTDENOMINATOR)
		Me.Panel4.Controls.Add(Me.Label71)
		Me.Panel4.Controls.Add(Me.Label65)
		Me.Panel4.Controls.Add(Me.Label66)
		Me.Panel4.Controls.Add(Me.lblYNGYTHRETDENOMINATOR)
		Me.Panel4.Controls.Add(Me.lblYNGYTHRETNUMERATOR)
		Me.Panel4.Controls.Add(Me.lblYNGYTHDIPDENOMINATOR)
		Me.Panel4.Controls.Add(Me.lblYNGYTHDIPNUMERATOR)
		Me.Panel4.Controls.Add(Me.lblYNGYTHRETRATE)
		Me.Panel4.Controls.Add(Me.lblYNGYTHDIPRATE)
		Me.Panel4.Controls.Add(Me.lblYNGYTHATTRATE)
		Me.Panel4.Controls.Add(Me.Label75)
		Me.Panel4.Controls.Add(Me.Label77)
		Me.Panel4.Controls.Add(Me.Label78)
		Me.Panel4.Controls.Add(Me.Label79)
		Me.Panel4.Controls.Add(Me.Label80)
		Me.Panel4.Controls.Add(Me.Label81)
		Me.Panel4.Controls.Add(Me.txtYTHATTAINNPLPRATE)
		Me.Panel4.Controls.Add(Me.txtYTHDIPLOMANPL)
		Me.Panel4.Controls.Add(Me.txtYTHRETNPLRATE)
		Me.Panel4.Location = New System.Drawing.Point(20, 47)
		Me.Panel4.Name = "Panel4"
		Me.Panel4.Size = New System.Drawing.Size(506, 164)
		Me.Panel4.TabIndex = 11
		Me.lblYNGYTHATTNUMERATOR.AllowDrop = True
		Me.lblYNGYTHATTNUMERATOR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.lblYNGYTHATTNUMERATOR.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblYNGYTHATTNUMERATOR.Location = New System.Drawing.Point(420, 24)
		Me.lblYNGYTHATTNUMERATOR.Name = "lblYNGYTHATTNUMERATOR"
		Me.lblYNGYTHATTNUMERATOR.Size = New System.Drawing.Size(84, 19)
		Me.lblYNGYTHATTNUMERATOR.TabIndex = 3
		Me.lblYNGYTHATTNUMERATOR.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.lblYNGYTHATTDENOMINATOR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.lblYNGYTHATTDENOMINATOR.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblYNGYTHATTDENOMINATOR.Location = New System.Drawing.Point(420, 50)
		Me.lblYNGYTHATTDENOMINATOR.Name = "lblYNGYTHATTDENOMINATOR"
		Me.lblYNGYTHATTDENOMINATOR.Size = New System.Drawing.Size(84, 20)
		Me.lblYNGYTHATTDENOMINATOR.TabIndex = 4
		Me.lblYNGYTHATTDENOMINATOR.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.Label71.AllowDrop = True
		Me.Label71.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label71.Location = New System.Drawing.Point(419, 43)
		Me.Label71.Name = "Label71"
		Me.Label71.Size = New System.Drawing.Size(85, 5)
		Me.Label71.TabIndex = 54
		Me.Label71.Text = "--------------------"
		Me.Label71.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.Label65.AllowDrop = True
		Me.Label65.Location = New System.Drawing.Point(426, 138)
		Me.Label65.Name = "Label65"
		Me.Label65.Size = New System.Drawing.Size(72, 4)
		Me.Label65.TabIndex = 50
		Me.Label65.Text = "--------------------"
		Me.Label65.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.Label66.AllowDrop = True
		Me.Label66.Location = New System.Drawing.Point(421, 91)
		Me.Label66.Name = "Label66"
		Me.Label66.Size = New System.Drawing.Size(81, 10)
		Me.Label66.TabIndex = 49
		Me.Label66.Text = "--------------------"
		Me.Label66.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.lblYNGYTHRETDENOMINATOR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.lblYNGYTHRETDENOMINATOR.Location = New System.Drawing.Point(420, 144)
		Me.lblYNGYTHRETDENOMINATOR.Name = "lblYNGYTHRETDENOMINATOR"
		Me.lblYNGYTHRETDENOMINATOR.Size = New System.Drawing.Size(84, 18)
		Me.lblYNGYTHRETDENOMINATOR.TabIndex = 12
		Me.lblYNGYTHRETDENOMINATOR.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.lblYNGYTHRETNUMERATOR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.lblYNGYTHRETNUMERATOR.Location = New System.Drawing.Point(420, 116)
		Me.lblYNGYTHRETNUMERATOR.Name = "lblYNGYTHRETNUMERATOR"
		Me.lblYNGYTHRETNUMERATOR.Size = New System.Drawing.Size(84, 20)
		Me.lblYNGYTHRETNUMERATOR.TabIndex = 11
		Me.lblYNGYTHRETNUMERATOR.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.lblYNGYTHDIPDENOMINATOR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.lblYNGYTHDIPDENOMINATOR.Location = New System.Drawing.Point(420, 100)
		Me.lblYNGYTHDIPDENOMINATOR.Name = "lblYNGYTHDIPDENOMINATOR"
		Me.lblYNGYTHDIPDENOMINATOR.Size = New System.Drawing.Size(84, 16)
		Me.lblYNGYTHDIPDENOMINATOR.TabIndex = 8
		Me.lblYNGYTHDIPDENOMINATOR.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.lblYNGYTHDIPNUMERATOR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.lblYNGYTHDIPNUMERATOR.Location = New System.Drawing.Point(420, 70)
		Me.lblYNGYTHDIPNUMERATOR.Name = "lblYNGYTHDIPNUMERATOR"
		Me.lblYNGYTHDIPNUMERATOR.Size = New System.Drawing.Size(84, 20)
		Me.lblYNGYTHDIPNUMERATOR.TabIndex = 7
		Me.lblYNGYTHDIPNUMERATOR.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.lblYNGYTHRETRATE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.lblYNGYTHRETRATE.Location = New System.Drawing.Point(325, 116)
		Me.lblYNGYTHRETRATE.Name = "lblYNGYTHRETRATE"
		Me.lblYNGYTHRETRATE.Size = New System.Drawing.Size(95, 46)
		Me.lblYNGYTHRETRATE.TabIndex = 10
		Me.lblYNGYTHRETRATE.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.lblYNGYTHDIPRATE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.lblYNGYTHDIPRATE.Location = New System.Drawing.Point(325, 70)
		Me.lblYNGYTHDIPRATE.Name = "lblYNGYTHDIPRATE"
		Me.lblYNGYTHDIPRATE.Size = New System.Drawing.Size(95, 46)
		Me.lblYNGYTHDIPRATE.TabIndex = 6
		Me.lblYNGYTHDIPRATE.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.lblYNGYTHATTRATE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.lblYNGYTHATTRATE.Location = New System.Drawing.Point(325, 24)
		Me.lblYNGYTHATTRATE.Name = "lblYNGYTHATTRATE"
		Me.lblYNGYTHATTRATE.Size = New System.Drawing.Size(95, 46)
		Me.lblYNGYTHATTRATE.TabIndex = 2
		Me.lblYNGYTHATTRATE.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.Label75.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Label75.Location = New System.Drawing.Point(325, 0)
		Me.Label75.Name = "Label75"
		Me.Label75.Size = New System.Drawing.Size(179, 24)
		Me.Label75.TabIndex = 11
		Me.Label75.Text = "Actual Performance Level"
		Me.Label75.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.Label77.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Label77.Location = New System.Drawing.Point(0, 0)
		Me.Label77.Name = "Label77"
		Me.Label77.Size = New System.Drawing.Size(157, 24)
		Me.Label77.TabIndex = 4
		Me.Label77.Text = "Reported Information"
		Me.Label77.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.Label78.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Label78.Location = New System.Drawing.Point(157, 0)
		Me.Label78.Name = "Label78"
		Me.Label78.Size = New System.Drawing.Size(168, 24)
		Me.Label78.TabIndex = 5
		Me.Label78.Text = "Negotiated Performance Level"
		Me.Label78.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.Label79.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Label79.Location = New System.Drawing.Point(0, 24)
		Me.Label79.Name = "Label79"
		Me.Label79.Size = New System.Drawing.Size(157, 46)
		Me.Label79.TabIndex = 6
		Me.Label79.Text = "Skill Attainment Rate"
		Me.Label79.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.Label80.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Label80.Location = New System.Drawing.Point(0, 70)
		Me.Label80.Name = "Label80"
		Me.Label80.Size = New System.Drawing.Size(157, 46)
		Me.Label80.TabIndex = 7
		Me.Label80.Text = "Youth Diploma or Equivalent Rate"
		Me.Label80.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.Label81.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Label81.Location = New System.Drawing.Point(0, 116)
		Me.Label81.Name = "Label81"
		Me.Label81.Size = New System.Drawing.Size(157, 46)
		Me.Label81.TabIndex = 8
		Me.Label81.Text = "Retention Rate"
		Me.Label81.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.txtYTHATTAINNPLPRATE.AcceptsReturn = True
		Me.txtYTHATTAINNPLPRATE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txtYTHATTAINNPLPRATE.Location = New System.Drawing.Point(157, 24)
		Me.txtYTHATTAINNPLPRATE.Multiline = True
		Me.txtYTHATTAINNPLPRATE.Name = "txtYTHATTAINNPLPRATE"
		Me.txtYTHATTAINNPLPRATE.Size = New System.Drawing.Size(168, 46)
		Me.txtYTHATTAINNPLPRATE.TabIndex = 1
		Me.txtYTHATTAINNPLPRATE.Text = ""
		Me.txtYTHATTAINNPLPRATE.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.txtYTHDIPLOMANPL.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txtYTHDIPLOMANPL.Location = New System.Drawing.Point(157, 70)
		Me.txtYTHDIPLOMANPL.Multiline = True
		Me.txtYTHDIPLOMANPL.Name = "txtYTHDIPLOMANPL"
		Me.txtYTHDIPLOMANPL.Size = New System.Drawing.Size(168, 46)
		Me.txtYTHDIPLOMANPL.TabIndex = 5
		Me.txtYTHDIPLOMANPL.Text = ""
		Me.txtYTHDIPLOMANPL.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.txtYTHRETNPLRATE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txtYTHRETNPLRATE.Location = New System.Drawing.Point(157, 116)
		Me.txtYTHRETNPLRATE.Multiline = True
		Me.txtYTHRETNPLRATE.Name = "txtYTHRETNPLRATE"
		Me.txtYTHRETNPLRATE.Size = New System.Drawing.Size(168, 46)
		Me.txtYTHRETNPLRATE.TabIndex = 9
		Me.txtYTHRETNPLRATE.Text = ""
		Me.txtYTHRETNPLRATE.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.tpTableH2.Controls.Add(Me.Label155)
		Me.tpTableH2.Controls.Add(Me.Panel7)
		Me.tpTableH2.Location = New System.Drawing.Point(4, 22)
		Me.tpTableH2.Name = "tpTableH2"
		Me.tpTableH2.Size = New System.Drawing.Size(586, 420)
		Me.tpTableH2.TabIndex = 7
		Me.tpTableH2.Text = "Table H.2"
		Me.Label155.Location = New System.Drawing.Point(176, 8)
		Me.Label155.Name = "Label155"
		Me.Label155.Size = New System.Drawing.Size(288, 23)
		Me.Label155.TabIndex = 13
		Me.Label155.Text = "Table H.2 - Older Youth (19-21) Program Results"
		Me.Label155.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Panel7.Controls.Add(Me.lblOLDYTHCREDDENOMINATOR)
		Me.Panel7.Controls.Add(Me.Label132)
		Me.Panel7.Controls.Add(Me.lblOLDYTHCREDNUMERATOR)
		Me.Panel7.Controls.Add(Me.Label134)
		Me.Panel7.Controls.Add(Me.Label135)
		Me.Panel7.Controls.Add(Me.lblOLDYTH6DENOMINATOR)
		Me.Panel7.Controls.Add(Me.lblOLDYTH6DNUMERATOR)
		Me.Panel7.Controls.Add(Me.lblOLDYTHRRDENOMINATOR)
		Me.Panel7.Controls.Add(Me.lblOLDYTHRRNUMERATOR)
		Me.Panel7.Controls.Add(Me.lblOLDYTHCREDRATE)
		Me.Panel7.Controls.Add(Me.lblOLDYTH6RATE)
		Me.Panel7.Controls.Add(Me.lblOLDYTHRRRATE)
		Me.Panel7.Controls.Add(Me.lblOLDYTHEERNUMERATOR)
		Me.Panel7.Controls.Add(Me.lblOLDYTHEERDENOMINATOR)
		Me.Panel7.Controls.Add(Me.Label140)
		Me.Panel7.Controls.Add(Me.lblOLDYTHEERATE)
		Me.Panel7.Controls.Add(Me.Label144)
		Me.Panel7.Controls.Add(Me.txtYTHCREDNPLPRATE)
		Me.Panel7.Controls.Add(Me.Label145)
		Me.Panel7.Controls.Add(Me.Label146)
		Me.Panel7.Controls.Add(Me.Label147)
		Me.Panel7.Controls.Add(Me.Label148)
		Me.Panel7.Controls.Add(Me.Label149)
		Me.Panel7.Controls.Add(Me.Label150)
		Me.Panel7.Controls.Add(Me.txtYTHEERNPLPRATE)
		Me.Panel7.Controls.Add(Me.txtYTHERRNPLPRATE)
		Me.Panel7.Controls.Add(Me.txtYTH6EARNNPL)
		Me.Panel7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Panel7.Location = New System.Drawing.Point(20, 47)
		Me.Panel7.Name = "Panel7"
		Me.Panel7.Size = New System.Drawing.Size(508, 213)
		Me.Panel7.TabIndex = 11
		Me.lblOLDYTHCREDDENOMINATOR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.lblOLDYTHCREDDENOMINATOR.Location = New System.Drawing.Point(422, 191)
		Me.lblOLDYTHCREDDENOMINATOR.Name = "lblOLDYTHCREDDENOMINATOR"
		Me.lblOLDYTHCREDDENOMINATOR.Size = New System.Drawing.Size(84, 20)
		Me.lblOLDYTHCREDDENOMINATOR.TabIndex = 16
		Me.lblOLDYTHCREDDENOMINATOR.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.Label132.AllowDrop = True
		Me.Label132.Location = New System.Drawing.Point(421, 184)
		Me.Label132.Name = "Label132"
		Me.Label132.Size = New System.Drawing.Size(80, 3)
		Me.Label132.TabIndex = 52
		Me.Label132.Text = "-----------------"
		Me.Label132.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.lblOLDYTHCREDNUMERATOR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.lblOLDYTHCREDNUMERATOR.Location = New System.Drawing.Point(422, 165)
		Me.lblOLDYTHCREDNUMERATOR.Name = "lblOLDYTHCREDNUMERATOR"
		Me.lblOLDYTHCREDNUMERATOR.Size = New System.Drawing.Size(84, 19)
		Me.lblOLDYTHCREDNUMERATOR.TabIndex = 15
		Me.lblOLDYTHCREDNUMERATOR.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.Label134.AllowDrop = True
		Me.Label134.Location = New System.Drawing.Point(420, 138)
		Me.Label134.Name = "Label134"
		Me.Label134.Size = New System.Drawing.Size(88, 3)
		Me.Label134.TabIndex = 50
		Me.Label134.Text = "----------------"
		Me.Label134.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.Label135.AllowDrop = True
		Me.Label135.Location = New System.Drawing.Point(422, 92)
		Me.Label135.Name = "Label135"
		Me.Label135.Size = New System.Drawing.Size(80, 3)
		Me.Label135.TabIndex = 49
		Me.Label135.Text = "----------------"
		Me.Label135.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.lblOLDYTH6DENOMINATOR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.lblOLDYTH6DENOMINATOR.Location = New System.Drawing.Point(422, 145)
		Me.lblOLDYTH6DENOMINATOR.Name = "lblOLDYTH6DENOMINATOR"
		Me.lblOLDYTH6DENOMINATOR.Size = New System.Drawing.Size(84, 20)
		Me.lblOLDYTH6DENOMINATOR.TabIndex = 12
		Me.lblOLDYTH6DENOMINATOR.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.lblOLDYTH6DNUMERATOR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.lblOLDYTH6DNUMERATOR.Location = New System.Drawing.Point(422, 117)
		Me.lblOLDYTH6DNUMERATOR.Name = "lblOLDYTH6DNUMERATOR"
		Me.lblOLDYTH6DNUMERATOR.Size = New System.Drawing.Size(84, 20)
		Me.lblOLDYTH6DNUMERATOR.TabIndex = 11
		Me.lblOLDYTH6DNUMERATOR.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.lblOLDYTHRRDENOMINATOR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.lblOLDYTHRRDENOMINATOR.Location = New System.Drawing.Point(422, 97)
		Me.lblOLDYTHRRDENOMINATOR.Name = "lblOLDYTHRRDENOMINATOR"
		Me.lblOLDYTHRRDENOMINATOR.Size = New System.Drawing.Size(84, 20)
		Me.lblOLDYTHRRDENOMINATOR.TabIndex = 8
		Me.lblOLDYTHRRDENOMINATOR.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.lblOLDYTHRRNUMERATOR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.lblOLDYTHRRNUMERATOR.Location = New System.Drawing.Point(422, 71)
		Me.lblOLDYTHRRNUMERATOR.Name = "lblOLDYTHRRNUMERATOR"
		Me.lblOLDYTHRRNUMERATOR.Size = New System.Drawing.Size(84, 20)
		Me.lblOLDYTHRRNUMERATOR.TabIndex = 7
		Me.lblOLDYTHRRNUMERATOR.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.lblOLDYTHCREDRATE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.lblOLDYTHCREDRATE.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblOLDYTHCREDRATE.Location = New System.Drawing.Point(322, 165)
		Me.lblOLDYTHCREDRATE.Name = "lblOLDYTHCREDRATE"
		Me.lblOLDYTHCREDRATE.Size = New System.Drawing.Size(100, 46)
		Me.lblOLDYTHCREDRATE.TabIndex = 14
		Me.lblOLDYTHCREDRATE.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.lblOLDYTH6RATE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.lblOLDYTH6RATE.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblOLDYTH6RATE.Location = New System.Drawing.Point(322, 118)
		Me.lblOLDYTH6RATE.Name = "lblOLDYTH6RATE"
		Me.lblOLDYTH6RATE.Size = New System.Drawing.Size(100, 47)
		Me.lblOLDYTH6RATE.TabIndex = 10
		Me.lblOLDYTH6RATE.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.lblOLDYTHRRRATE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.lblOLDYTHRRRATE.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblOLDYTHRRRATE.Location = New System.Drawing.Point(322, 71)
		Me.lblOLDYTHRRRATE.Name = "lblOLDYTHRRRATE"
		Me.lblOLDYTHRRRATE.Size = New System.Drawing.Size(100, 47)
		Me.lblOLDYTHRRRATE.TabIndex = 6
		Me.lblOLDYTHRRRATE.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.lblOLDYTHEERNUMERATOR.AllowDrop = True
		Me.lblOLDYTHEERNUMERATOR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.lblOLDYTHEERNUMERATOR.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblOLDYTHEERNUMERATOR.Location = New System.Drawing.Point(422, 24)
		Me.lblOLDYTHEERNUMERATOR.Name = "lblOLDYTHEERNUMERATOR"
		Me.lblOLDYTHEERNUMERATOR.Size = New System.Drawing.Size(84, 20)
		Me.lblOLDYTHEERNUMERATOR.TabIndex = 3
		Me.lblOLDYTHEERNUMERATOR.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.lblOLDYTHEERDENOMINATOR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.lblOLDYTHEERDENOMINATOR.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblOLDYTHEERDENOMINATOR.Location = New System.Drawing.Point(422, 51)
		Me.lblOLDYTHEERDENOMINATOR.Name = "lblOLDYTHEERDENOMINATOR"
		Me.lblOLDYTHEERDENOMINATOR.Size = New System.Drawing.Size(84, 20)
		Me.lblOLDYTHEERDENOMINATOR.TabIndex = 4
		Me.lblOLDYTHEERDENOMINATOR.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.Label140.AllowDrop = True
		Me.Label140.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label140.Location = New System.Drawing.Point(421, 46)
		Me.Label140.Name = "Label140"
		Me.Label140.Size = New System.Drawing.Size(88, 3)
		Me.Label140.TabIndex = 16
		Me.Label140.Text = "--------------------"
		Me.Label140.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.lblOLDYTHEERATE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.lblOLDYTHEERATE.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblOLDYTHEERATE.Location = New System.Drawing.Point(322, 24)
		Me.lblOLDYTHEERATE.Name = "lblOLDYTHEERATE"
		Me.lblOLDYTHEERATE.Size = New System.Drawing.Size(100, 47)
		Me.lblOLDYTHEERATE.TabIndex = 2
		Me.lblOLDYTHEERATE.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.Label144.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Label144.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label144.Location = New System.Drawing.Point(322, 0)
		Me.Label144.Name = "Label144"
		Me.Label144.Size = New System.Drawing.Size(184, 24)
		Me.Label144.TabIndex = 11
		Me.Label144.Text = "Actual Performance Level"
		Me.Label144.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.txtYTHCREDNPLPRATE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txtYTHCREDNPLPRATE.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtYTHCREDNPLPRATE.Location = New System.Drawing.Point(157, 165)
		Me.txtYTHCREDNPLPRATE.Multiline = True
		Me.txtYTHCREDNPLPRATE.Name = "txtYTHCREDNPLPRATE"
		Me.txtYTHCREDNPLPRATE.Size = New System.Drawing.Size(165, 46)
		Me.txtYTHCREDNPLPRATE.TabIndex = 13
		Me.txtYTHCREDNPLPRATE.Text = ""
		Me.txtYTHCREDNPLPRATE.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.Label145.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Label145.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label145.Location = New System.Drawing.Point(0, 165)
		Me.Label145.Name = "Label145"
		Me.Label145.Size = New System.Drawing.Size(157, 46)
		Me.Label145.TabIndex = 9
		Me.Label145.Text = "Employment and Credential Rate"
		Me.Label145.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.Label146.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Label146.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label146.Location = New System.Drawing.Point(0, 0)
		Me.Label146.Name = "Label146"
		Me.Label146.Size = New System.Drawing.Size(157, 24)
		Me.Label146.TabIndex = 4
		Me.Label146.Text = "Reported Information"
		Me.Label146.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.Label147.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Label147.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label147.Location = New System.Drawing.Point(157, 0)
		Me.Label147.Name = "Label147"
		Me.Label147.Size = New System.Drawing.Size(165, 24)
		Me.Label147.TabIndex = 5
		Me.Label147.Text = "Negotiated Performance Level"
		Me.Label147.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.Label148.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Label148.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label148.Location = New System.Drawing.Point(0, 24)
		Me.Label148.Name = "Label148"
		Me.Label148.Size = New System.Drawing.Size(157, 47)
		Me.Label148.TabIndex = 6
		Me.Label148.Text = "Entered Employment Rate"
		Me.Label148.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.Label149.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Label149.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label149.Location = New System.Drawing.Point(0, 71)
		Me.Label149.Name = "Label149"
		Me.Label149.Size = New System.Drawing.Size(157, 47)
		Me.Label149.TabIndex = 7
		Me.Label149.Text = "Employment Retention Rate"
		Me.Label149.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.Label150.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Label150.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label150.Location = New System.Drawing.Point(0, 118)
		Me.Label150.Name = "Label150"
		Me.Label150.Size = New System.Drawing.Size(157, 47)
		Me.Label150.TabIndex = 8
		Me.Label150.Text = "Average Earnings"
		Me.Label150.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.txtYTHEERNPLPRATE.AcceptsReturn = True
		Me.txtYTHEERNPLPRATE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txtYTHEERNPLPRATE.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtYTHEERNPLPRATE.Location = New System.Drawing.Point(157, 24)
		Me.txtYTHEERNPLPRATE.Multiline = True
		Me.txtYTHEERNPLPRATE.Name = "txtYTHEERNPLPRATE"
		Me.txtYTHEERNPLPRATE.Size = New System.Drawing.Size(165, 47)
		Me.txtYTHEERNPLPRATE.TabIndex = 1
		Me.txtYTHEERNPLPRATE.Text = ""
		Me.txtYTHEERNPLPRATE.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.txtYTHERRNPLPRATE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txtYTHERRNPLPRATE.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtYTHERRNPLPRATE.Location = New System.Drawing.Point(157, 71)
		Me.txtYTHERRNPLPRATE.Multiline = True
		Me.txtYTHERRNPLPRATE.Name = "txtYTHERRNPLPRATE"
	End Sub
#End Region 
End Class
