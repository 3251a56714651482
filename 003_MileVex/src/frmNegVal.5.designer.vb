Partial Public Class frmNegVal
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart4()
        Me.lblANNUALADULTAVGRATE.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblANNUALADULTAVGRATE.Location = New System.Drawing.Point(323, 107)
        Me.lblANNUALADULTAVGRATE.Name = "lblANNUALADULTAVGRATE"
        Me.lblANNUALADULTAVGRATE.Size = New System.Drawing.Size(132, 46)
        Me.lblANNUALADULTAVGRATE.TabIndex = 10
        Me.lblANNUALADULTAVGRATE.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblANNUALADULTRRATE
        '
        Me.lblANNUALADULTRRATE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblANNUALADULTRRATE.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblANNUALADULTRRATE.Location = New System.Drawing.Point(323, 66)
        Me.lblANNUALADULTRRATE.Name = "lblANNUALADULTRRATE"
        Me.lblANNUALADULTRRATE.Size = New System.Drawing.Size(132, 41)
        Me.lblANNUALADULTRRATE.TabIndex = 6
        Me.lblANNUALADULTRRATE.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblANNUALADULTEERATE
        '
        Me.lblANNUALADULTEERATE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblANNUALADULTEERATE.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblANNUALADULTEERATE.Location = New System.Drawing.Point(323, 24)
        Me.lblANNUALADULTEERATE.Name = "lblANNUALADULTEERATE"
        Me.lblANNUALADULTEERATE.Size = New System.Drawing.Size(132, 42)
        Me.lblANNUALADULTEERATE.TabIndex = 2
        Me.lblANNUALADULTEERATE.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label121
        '
        Me.Label121.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label121.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label121.Location = New System.Drawing.Point(323, 0)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(220, 24)
        Me.Label121.TabIndex = 11
        Me.Label121.Text = "Actual Performance Level"
        Me.Label121.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtADULTEMPCREDNPLPRATE
        '
        Me.txtADULTEMPCREDNPLPRATE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtADULTEMPCREDNPLPRATE.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtADULTEMPCREDNPLPRATE.Location = New System.Drawing.Point(139, 153)
        Me.txtADULTEMPCREDNPLPRATE.Multiline = True
        Me.txtADULTEMPCREDNPLPRATE.Name = "txtADULTEMPCREDNPLPRATE"
        Me.txtADULTEMPCREDNPLPRATE.Size = New System.Drawing.Size(184, 45)
        Me.txtADULTEMPCREDNPLPRATE.TabIndex = 13
        Me.txtADULTEMPCREDNPLPRATE.Text = ""
        Me.txtADULTEMPCREDNPLPRATE.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label122
        '
        Me.Label122.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label122.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label122.Location = New System.Drawing.Point(0, 153)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(139, 45)
        Me.Label122.TabIndex = 9
        Me.Label122.Text = "Employment and Credential Rate"
        Me.Label122.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label123
        '
        Me.Label123.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label123.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label123.Location = New System.Drawing.Point(0, 0)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(139, 24)
        Me.Label123.TabIndex = 4
        Me.Label123.Text = "Reported Information"
        Me.Label123.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label124
        '
        Me.Label124.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label124.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label124.Location = New System.Drawing.Point(139, 0)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(184, 24)
        Me.Label124.TabIndex = 5
        Me.Label124.Text = "Negotiated Performance Level"
        Me.Label124.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label125
        '
        Me.Label125.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label125.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label125.Location = New System.Drawing.Point(0, 24)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(139, 42)
        Me.Label125.TabIndex = 6
        Me.Label125.Text = "Entered Employment Rate"
        Me.Label125.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label126
        '
        Me.Label126.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label126.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label126.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label126.Location = New System.Drawing.Point(0, 66)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(139, 41)
        Me.Label126.TabIndex = 7
        Me.Label126.Text = "Employment Retention Rate"
        Me.Label126.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label127
        '
        Me.Label127.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label127.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label127.Location = New System.Drawing.Point(0, 107)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(139, 46)
        Me.Label127.TabIndex = 8
        Me.Label127.Text = "Average Earnings"
        Me.Label127.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtADULTEERNPLPRATE
        '
        Me.txtADULTEERNPLPRATE.AcceptsReturn = True
        Me.txtADULTEERNPLPRATE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtADULTEERNPLPRATE.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtADULTEERNPLPRATE.Location = New System.Drawing.Point(139, 24)
        Me.txtADULTEERNPLPRATE.Multiline = True
        Me.txtADULTEERNPLPRATE.Name = "txtADULTEERNPLPRATE"
        Me.txtADULTEERNPLPRATE.Size = New System.Drawing.Size(184, 42)
        Me.txtADULTEERNPLPRATE.TabIndex = 1
        Me.txtADULTEERNPLPRATE.Text = ""
        Me.txtADULTEERNPLPRATE.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtADULTERRNPLPRATE
        '
        Me.txtADULTERRNPLPRATE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtADULTERRNPLPRATE.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtADULTERRNPLPRATE.Location = New System.Drawing.Point(139, 66)
        Me.txtADULTERRNPLPRATE.Multiline = True
        Me.txtADULTERRNPLPRATE.Name = "txtADULTERRNPLPRATE"
        Me.txtADULTERRNPLPRATE.Size = New System.Drawing.Size(184, 41)
        Me.txtADULTERRNPLPRATE.TabIndex = 5
        Me.txtADULTERRNPLPRATE.Text = ""
        Me.txtADULTERRNPLPRATE.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtADULTAVGEARNNPLPRATE
        '
        Me.txtADULTAVGEARNNPLPRATE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtADULTAVGEARNNPLPRATE.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtADULTAVGEARNNPLPRATE.Location = New System.Drawing.Point(139, 107)
        Me.txtADULTAVGEARNNPLPRATE.Multiline = True
        Me.txtADULTAVGEARNNPLPRATE.Name = "txtADULTAVGEARNNPLPRATE"
        Me.txtADULTAVGEARNNPLPRATE.Size = New System.Drawing.Size(184, 46)
        Me.txtADULTAVGEARNNPLPRATE.TabIndex = 9
        Me.txtADULTAVGEARNNPLPRATE.Text = ""
        Me.txtADULTAVGEARNNPLPRATE.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tpTableO
        '
        Me.tpTableO.Controls.Add(Me.btnReset1)
        Me.tpTableO.Controls.Add(Me.Label181)
        Me.tpTableO.Controls.Add(Me.Panel8)
        Me.tpTableO.Controls.Add(Me.Label188)
        Me.tpTableO.Controls.Add(Me.TextBox70)
        Me.tpTableO.Controls.Add(Me.TextBox98)
        Me.tpTableO.Location = New System.Drawing.Point(4, 22)
        Me.tpTableO.Name = "tpTableO"
        Me.tpTableO.Size = New System.Drawing.Size(586, 420)
        Me.tpTableO.TabIndex = 9
        Me.tpTableO.Text = "Table O"
        '
        'btnReset1
        '
        Me.btnReset1.Location = New System.Drawing.Point(480, 672)
        Me.btnReset1.Name = "btnReset1"
        Me.btnReset1.TabIndex = 39
        Me.btnReset1.Text = "Reset"
        '
        'Label181
        '
        Me.Label181.Location = New System.Drawing.Point(160, 0)
        Me.Label181.Name = "Label181"
        Me.Label181.Size = New System.Drawing.Size(456, 16)
        Me.Label181.TabIndex = 1
        Me.Label181.Text = "Table O - Local Performance "
        '
        'Panel8
        '
        Me.Panel8.AutoScroll = True
        Me.Panel8.AutoScrollMinSize = New System.Drawing.Size(944, 700)
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel8.Controls.Add(Me.btnFirst)
        Me.Panel8.Controls.Add(Me.btnNext)
        Me.Panel8.Controls.Add(Me.txtRowNum)
        Me.Panel8.Controls.Add(Me.btnPrev)
        Me.Panel8.Controls.Add(Me.btnLast)
        Me.Panel8.Controls.Add(Me.txtO1)
        Me.Panel8.Controls.Add(Me.txtO8)
        Me.Panel8.Controls.Add(Me.txtO7)
        Me.Panel8.Controls.Add(Me.txtO6)
        Me.Panel8.Controls.Add(Me.txtO5)
        Me.Panel8.Controls.Add(Me.txtO3)
        Me.Panel8.Controls.Add(Me.txtO2)
        Me.Panel8.Controls.Add(Me.txtO4)
        Me.Panel8.Controls.Add(Me.txtO23)
        Me.Panel8.Controls.Add(Me.txtO21)
        Me.Panel8.Controls.Add(Me.txtO25)
        Me.Panel8.Controls.Add(Me.txtO27)
        Me.Panel8.Controls.Add(Me.TextBox11)
        Me.Panel8.Controls.Add(Me.txtO50)
        Me.Panel8.Controls.Add(Me.txtO52)
        Me.Panel8.Controls.Add(Me.txtO48)
        Me.Panel8.Controls.Add(Me.txtO55)
        Me.Panel8.Controls.Add(Me.txtO43)
        Me.Panel8.Controls.Add(Me.txtO47)
        Me.Panel8.Controls.Add(Me.Label68)
        Me.Panel8.Controls.Add(Me.Label67)
        Me.Panel8.Controls.Add(Me.Label21)
        Me.Panel8.Controls.Add(Me.Label106)
        Me.Panel8.Controls.Add(Me.cbETA)
        Me.Panel8.Controls.Add(Me.Label73)
        Me.Panel8.Controls.Add(Me.Label85)
        Me.Panel8.Controls.Add(Me.Label92)
        Me.Panel8.Controls.Add(Me.Label97)
        Me.Panel8.Controls.Add(Me.Label17)
        Me.Panel8.Controls.Add(Me.Label34)
        Me.Panel8.Controls.Add(Me.Label62)
        Me.Panel8.Controls.Add(Me.Label64)
        Me.Panel8.Controls.Add(Me.txtO44)
        Me.Panel8.Controls.Add(Me.Label117)
        Me.Panel8.Controls.Add(Me.Label114)
        Me.Panel8.Controls.Add(Me.Label108)
        Me.Panel8.Controls.Add(Me.Label72)
        Me.Panel8.Controls.Add(Me.Label35)
        Me.Panel8.Controls.Add(Me.txtO10)
        Me.Panel8.Controls.Add(Me.txtO24)
        Me.Panel8.Controls.Add(Me.txtO22)
        Me.Panel8.Controls.Add(Me.txtO20)
        Me.Panel8.Controls.Add(Me.txtO18)
        Me.Panel8.Controls.Add(Me.txtO14)
        Me.Panel8.Controls.Add(Me.txtO12)
        Me.Panel8.Controls.Add(Me.txtO17)
        Me.Panel8.Controls.Add(Me.txtO15)
        Me.Panel8.Controls.Add(Me.txtO13)
        Me.Panel8.Controls.Add(Me.txtO11)
        Me.Panel8.Controls.Add(Me.txtO9)
        Me.Panel8.Controls.Add(Me.Label50)
        Me.Panel8.Controls.Add(Me.Label28)
        Me.Panel8.Controls.Add(Me.Label19)
        Me.Panel8.Controls.Add(Me.Label20)
        Me.Panel8.Controls.Add(Me.Label22)
        Me.Panel8.Controls.Add(Me.Label18)
        Me.Panel8.Controls.Add(Me.Label94)
        Me.Panel8.Controls.Add(Me.Label95)
        Me.Panel8.Controls.Add(Me.Label96)
        Me.Panel8.Controls.Add(Me.Label91)
        Me.Panel8.Controls.Add(Me.Label93)
        Me.Panel8.Controls.Add(Me.Label88)
        Me.Panel8.Controls.Add(Me.Label87)
        Me.Panel8.Controls.Add(Me.txtO19)
        Me.Panel8.Controls.Add(Me.txtO45)
        Me.Panel8.Controls.Add(Me.txtO42)
        Me.Panel8.Controls.Add(Me.txtO40)
        Me.Panel8.Controls.Add(Me.txtO41)
        Me.Panel8.Controls.Add(Me.txtO38)
        Me.Panel8.Controls.Add(Me.txtO36)
        Me.Panel8.Controls.Add(Me.txtO39)
        Me.Panel8.Controls.Add(Me.txtO34)
        Me.Panel8.Controls.Add(Me.txtO37)
        Me.Panel8.Controls.Add(Me.txtO32)
        Me.Panel8.Controls.Add(Me.txtO33)
        Me.Panel8.Controls.Add(Me.txtO30)
        Me.Panel8.Controls.Add(Me.txtO31)
        Me.Panel8.Controls.Add(Me.txtO26)
        Me.Panel8.Controls.Add(Me.Label168)
        Me.Panel8.Controls.Add(Me.Label159)
        Me.Panel8.Controls.Add(Me.Label158)
        Me.Panel8.Controls.Add(Me.Label156)
        Me.Panel8.Controls.Add(Me.Label182)
        Me.Panel8.Controls.Add(Me.txtO28)
        Me.Panel8.Controls.Add(Me.Label191)
        Me.Panel8.Controls.Add(Me.Label194)
        Me.Panel8.Controls.Add(Me.Label195)
        Me.Panel8.Controls.Add(Me.Label38)
        Me.Panel8.Controls.Add(Me.Label43)
        Me.Panel8.Controls.Add(Me.txtO35)
        Me.Panel8.Controls.Add(Me.txtO29)
        Me.Panel8.Controls.Add(Me.txtO46)
        Me.Panel8.Controls.Add(Me.txtO16)
        Me.Panel8.Controls.Add(Me.Label86)
        Me.Panel8.Controls.Add(Me.Label157)
        Me.Panel8.Controls.Add(Me.Label118)
        Me.Panel8.Controls.Add(Me.Label119)
        Me.Panel8.Controls.Add(Me.Label120)
        Me.Panel8.Controls.Add(Me.Label128)
        Me.Panel8.Controls.Add(Me.Label171)
        Me.Panel8.Controls.Add(Me.TextBox62)
        Me.Panel8.Controls.Add(Me.txtO56)
        Me.Panel8.Controls.Add(Me.txtO57)
        Me.Panel8.Controls.Add(Me.txtO49)
        Me.Panel8.Controls.Add(Me.txtO51)
        Me.Panel8.Controls.Add(Me.Label29)
        Me.Panel8.Controls.Add(Me.Label30)
        Me.Panel8.Controls.Add(Me.Label33)
        Me.Panel8.Controls.Add(Me.Label31)
        Me.Panel8.Controls.Add(Me.txtO53)
        Me.Panel8.Controls.Add(Me.txtO54)
        Me.Panel8.Location = New System.Drawing.Point(0, 16)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(581, 404)
        Me.Panel8.TabIndex = 0
        '
        'btnFirst
        '
        Me.btnFirst.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.btnFirst.Location = New System.Drawing.Point(377, 8)
        Me.btnFirst.Name = "btnFirst"
        Me.btnFirst.Size = New System.Drawing.Size(26, 20)
        Me.btnFirst.TabIndex = 160
        '
        'btnNext
        '
        Me.btnNext.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.btnNext.Location = New System.Drawing.Point(509, 8)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(23, 21)
        Me.btnNext.TabIndex = 163
        '
        'txtRowNum
        '
        Me.txtRowNum.Location = New System.Drawing.Point(425, 8)
        Me.txtRowNum.Name = "txtRowNum"
        Me.txtRowNum.Size = New System.Drawing.Size(84, 20)
        Me.txtRowNum.TabIndex = 162
        Me.txtRowNum.Text = ""
        '
        'btnPrev
        '
        Me.btnPrev.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.btnPrev.Location = New System.Drawing.Point(401, 8)
        Me.btnPrev.Name = "btnPrev"
        Me.btnPrev.Size = New System.Drawing.Size(23, 20)
        Me.btnPrev.TabIndex = 161
        '
        'btnLast
        '
        Me.btnLast.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.btnLast.Location = New System.Drawing.Point(533, 8)
        Me.btnLast.Name = "btnLast"
        Me.btnLast.Size = New System.Drawing.Size(22, 20)
        Me.btnLast.TabIndex = 164
        '
        'txtO1
        '
        Me.txtO1.AutoSize = False
        Me.txtO1.BackColor = System.Drawing.SystemColors.Control
        Me.txtO1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtO1.Enabled = False
        Me.txtO1.Location = New System.Drawing.Point(419, 40)
        Me.txtO1.Name = "txtO1"
        Me.txtO1.Size = New System.Drawing.Size(136, 18)
        Me.txtO1.TabIndex = 1
        Me.txtO1.Text = ""
        Me.txtO1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtO8
        '
        Me.txtO8.AutoSize = False
        Me.txtO8.BackColor = System.Drawing.SystemColors.Control
        Me.txtO8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtO8.Enabled = False
        Me.txtO8.Location = New System.Drawing.Point(419, 155)
        Me.txtO8.Name = "txtO8"
        Me.txtO8.Size = New System.Drawing.Size(136, 16)
        Me.txtO8.TabIndex = 8
        Me.txtO8.Text = ""
        Me.txtO8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtO7
        '
        Me.txtO7.AutoSize = False
        Me.txtO7.BackColor = System.Drawing.SystemColors.Control
        Me.txtO7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtO7.Enabled = False
        Me.txtO7.Location = New System.Drawing.Point(419, 139)
        Me.txtO7.Name = "txtO7"
        Me.txtO7.Size = New System.Drawing.Size(136, 16)
        Me.txtO7.TabIndex = 7
        Me.txtO7.Text = ""
        Me.txtO7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtO6
        '
        Me.txtO6.AutoSize = False
        Me.txtO6.BackColor = System.Drawing.SystemColors.Control
        Me.txtO6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtO6.Enabled = False
        Me.txtO6.Location = New System.Drawing.Point(419, 123)
        Me.txtO6.Name = "txtO6"
        Me.txtO6.Size = New System.Drawing.Size(136, 16)
        Me.txtO6.TabIndex = 6
        Me.txtO6.Text = ""
        Me.txtO6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtO5
        '
        Me.txtO5.AutoSize = False
        Me.txtO5.BackColor = System.Drawing.SystemColors.Control
        Me.txtO5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtO5.Enabled = False
        Me.txtO5.Location = New System.Drawing.Point(419, 105)
        Me.txtO5.Name = "txtO5"
        Me.txtO5.Size = New System.Drawing.Size(136, 17)
        Me.txtO5.TabIndex = 5
        Me.txtO5.Text = ""
        Me.txtO5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtO3
        '
        Me.txtO3.AutoSize = False
        Me.txtO3.BackColor = System.Drawing.SystemColors.Control
        Me.txtO3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtO3.Enabled = False
        Me.txtO3.Location = New System.Drawing.Point(419, 75)
        Me.txtO3.Name = "txtO3"
        Me.txtO3.Size = New System.Drawing.Size(136, 15)
        Me.txtO3.TabIndex = 3
        Me.txtO3.Text = ""
        Me.txtO3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtO2
        '
        Me.txtO2.AutoSize = False
        Me.txtO2.BackColor = System.Drawing.SystemColors.Control
        Me.txtO2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtO2.Enabled = False
        Me.txtO2.Location = New System.Drawing.Point(419, 59)
        Me.txtO2.Name = "txtO2"
        Me.txtO2.Size = New System.Drawing.Size(136, 15)
        Me.txtO2.TabIndex = 2
        Me.txtO2.Text = ""
        Me.txtO2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtO4
        '
        Me.txtO4.AutoSize = False
        Me.txtO4.BackColor = System.Drawing.SystemColors.Control
        Me.txtO4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtO4.Enabled = False
        Me.txtO4.Location = New System.Drawing.Point(419, 91)
        Me.txtO4.Name = "txtO4"
        Me.txtO4.Size = New System.Drawing.Size(136, 15)
        Me.txtO4.TabIndex = 4
        Me.txtO4.Text = ""
        Me.txtO4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtO23
        '
        Me.txtO23.AutoSize = False
        Me.txtO23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtO23.Location = New System.Drawing.Point(284, 305)
        Me.txtO23.Name = "txtO23"
        Me.txtO23.Size = New System.Drawing.Size(138, 16)
        Me.txtO23.TabIndex = 23
        Me.txtO23.Text = ""
        Me.txtO23.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtO21
        '
        Me.txtO21.AutoSize = False
        Me.txtO21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtO21.Location = New System.Drawing.Point(284, 289)
        Me.txtO21.Name = "txtO21"
        Me.txtO21.Size = New System.Drawing.Size(138, 16)
        Me.txtO21.TabIndex = 21
        Me.txtO21.Text = ""
        Me.txtO21.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtO25
        '
        Me.txtO25.AutoSize = False
        Me.txtO25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtO25.Location = New System.Drawing.Point(284, 321)
        Me.txtO25.Name = "txtO25"
        Me.txtO25.Size = New System.Drawing.Size(138, 16)
        Me.txtO25.TabIndex = 25
        Me.txtO25.Text = ""
        Me.txtO25.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtO27
        '
        Me.txtO27.AutoSize = False
        Me.txtO27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtO27.Location = New System.Drawing.Point(284, 337)
        Me.txtO27.Name = "txtO27"
        Me.txtO27.Size = New System.Drawing.Size(138, 16)
        Me.txtO27.TabIndex = 27
        Me.txtO27.Text = ""
        Me.txtO27.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox11
        '
        Me.TextBox11.AutoSize = False
        Me.TextBox11.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox11.Enabled = False
        Me.TextBox11.Location = New System.Drawing.Point(421, 536)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(133, 44)
        Me.TextBox11.TabIndex = 0
        Me.TextBox11.Text = ""
        '
        'txtO50
        '
        Me.txtO50.AutoSize = False
        Me.txtO50.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtO50.Location = New System.Drawing.Point(421, 579)
        Me.txtO50.Name = "txtO50"
        Me.txtO50.Size = New System.Drawing.Size(133, 21)
        Me.txtO50.TabIndex = 50
        Me.txtO50.Text = ""
        Me.txtO50.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtO52
        '
        Me.txtO52.AutoSize = False
        Me.txtO52.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtO52.Location = New System.Drawing.Point(421, 598)
        Me.txtO52.Name = "txtO52"
        Me.txtO52.Size = New System.Drawing.Size(133, 21)
        Me.txtO52.TabIndex = 52
        Me.txtO52.Text = ""
        Me.txtO52.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtO48
        '
        Me.txtO48.AutoSize = False
        Me.txtO48.BackColor = System.Drawing.SystemColors.Control
        Me.txtO48.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtO48.Enabled = False
        Me.txtO48.Location = New System.Drawing.Point(421, 510)
        Me.txtO48.Name = "txtO48"
        Me.txtO48.Size = New System.Drawing.Size(133, 27)
        Me.txtO48.TabIndex = 48
        Me.txtO48.Text = ""
        Me.txtO48.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtO55
        '
        Me.txtO55.AutoSize = False
        Me.txtO55.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtO55.Location = New System.Drawing.Point(469, 634)
        Me.txtO55.Name = "txtO55"
        Me.txtO55.Size = New System.Drawing.Size(85, 15)
        Me.txtO55.TabIndex = 55
        Me.txtO55.Text = ""
        Me.txtO55.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtO43
        '
        Me.txtO43.AutoSize = False
        Me.txtO43.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtO43.Location = New System.Drawing.Point(284, 464)
        Me.txtO43.Name = "txtO43"
        Me.txtO43.Size = New System.Drawing.Size(138, 25)
        Me.txtO43.TabIndex = 43
        Me.txtO43.Text = ""
        Me.txtO43.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtO47
        '
        Me.txtO47.AutoSize = False
        Me.txtO47.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtO47.Location = New System.Drawing.Point(284, 510)
        Me.txtO47.Name = "txtO47"
        Me.txtO47.Size = New System.Drawing.Size(138, 27)
        Me.txtO47.TabIndex = 47
        Me.txtO47.Text = ""
        Me.txtO47.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label68
        '
        Me.Label68.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label68.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label68.Location = New System.Drawing.Point(151, 511)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(134, 26)
        Me.Label68.TabIndex = 159
        Me.Label68.Text = "Youth(14-21)"
        Me.Label68.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label67
        '
        Me.Label67.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label67.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label67.Location = New System.Drawing.Point(151, 448)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(134, 17)
        Me.Label67.TabIndex = 158
        Me.Label67.Text = "Younger Youth"
        '
        'Label21
        '
        Me.Label21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label21.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label21.Location = New System.Drawing.Point(151, 488)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(134, 24)
        Me.Label21.TabIndex = 156
        Me.Label21.Text = "Youth(14-21)"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label106
        '
        Me.Label106.Location = New System.Drawing.Point(1, 5)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(151, 26)
        Me.Label106.TabIndex = 155
        Me.Label106.Text = "Local Area Name && ETA#"
        '
        'cbETA
        '
        Me.cbETA.DropDownWidth = 500
        Me.cbETA.Location = New System.Drawing.Point(157, 8)
        Me.cbETA.Name = "cbETA"
        Me.cbETA.Size = New System.Drawing.Size(110, 20)
        Me.cbETA.TabIndex = 154
        '
        'Label73
        '
        Me.Label73.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label73.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label73.Location = New System.Drawing.Point(288, 89)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(132, 16)
        Me.Label73.TabIndex = 153
        Me.Label73.Text = "Younger Youth"
        '
        'Label85
        '
        Me.Label85.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label85.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label85.Location = New System.Drawing.Point(288, 73)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(132, 17)
        Me.Label85.TabIndex = 152
        Me.Label85.Text = "Older Youth"
        '
        'Label92
        '
        Me.Label92.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label92.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label92.Location = New System.Drawing.Point(288, 57)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(132, 17)
        Me.Label92.TabIndex = 151
        Me.Label92.Text = "Dislocated Workers"
        '
        'Label97
        '
        Me.Label97.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label97.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label97.Location = New System.Drawing.Point(288, 40)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(132, 18)
        Me.Label97.TabIndex = 150
        Me.Label97.Text = "Adults"
        '
        'Label17
        '
        Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label17.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label17.Location = New System.Drawing.Point(288, 154)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(132, 17)
        Me.Label17.TabIndex = 149
        Me.Label17.Text = "Younger Youth"
        '
        'Label34
        '
        Me.Label34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label34.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label34.Location = New System.Drawing.Point(288, 138)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(132, 17)
        Me.Label34.TabIndex = 148
        Me.Label34.Text = "Older Youth"
        '
        'Label62
        '
        Me.Label62.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label62.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label62.Location = New System.Drawing.Point(288, 122)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(132, 17)
        Me.Label62.TabIndex = 147
        Me.Label62.Text = "Dislocated Workers"
        '
        'Label64
        '
        Me.Label64.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label64.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label64.Location = New System.Drawing.Point(288, 104)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(132, 19)
        Me.Label64.TabIndex = 146
        Me.Label64.Text = "Adults"
        '
        'txtO44
        '
        Me.txtO44.AutoSize = False
        Me.txtO44.BackColor = System.Drawing.SystemColors.Control
        Me.txtO44.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtO44.Enabled = False
        Me.txtO44.Location = New System.Drawing.Point(421, 464)
        Me.txtO44.Name = "txtO44"
        Me.txtO44.Size = New System.Drawing.Size(133, 25)
        Me.txtO44.TabIndex = 44
        Me.txtO44.Text = ""
        Me.txtO44.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label117
        '
        Me.Label117.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label117.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label117.Location = New System.Drawing.Point(421, 176)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(133, 17)
        Me.Label117.TabIndex = 143
        Me.Label117.Text = "Actual Performance Level"
        '
        'Label114
        '
        Me.Label114.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label114.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label114.Location = New System.Drawing.Point(284, 176)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(138, 16)
        Me.Label114.TabIndex = 142
        Me.Label114.Text = "Negotiated Perf.  Level"
        '
        'Label108
        '
        Me.Label108.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label108.Location = New System.Drawing.Point(151, 176)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(134, 16)
        Me.Label108.TabIndex = 141
        '
        'Label72
        '
        Me.Label72.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label72.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label72.Location = New System.Drawing.Point(151, 352)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(134, 17)
        Me.Label72.TabIndex = 140
        Me.Label72.Text = "Dislocated Workers"
        '
        'Label35
        '
        Me.Label35.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label35.Location = New System.Drawing.Point(0, 176)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(152, 16)
        Me.Label35.TabIndex = 139
        Me.Label35.Text = "Reported Information"
        '
        'txtO10
        '
        Me.txtO10.AutoSize = False
        Me.txtO10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtO10.Location = New System.Drawing.Point(421, 194)
        Me.txtO10.Name = "txtO10"
        Me.txtO10.Size = New System.Drawing.Size(133, 15)
        Me.txtO10.TabIndex = 10
        Me.txtO10.Text = ""
        Me.txtO10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtO24
        '
        Me.txtO24.AutoSize = False
        Me.txtO24.BackColor = System.Drawing.SystemColors.Control
        Me.txtO24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtO24.Enabled = False
        Me.txtO24.Location = New System.Drawing.Point(421, 306)
        Me.txtO24.Name = "txtO24"
        Me.txtO24.Size = New System.Drawing.Size(133, 16)
        Me.txtO24.TabIndex = 24
        Me.txtO24.Text = ""
        Me.txtO24.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtO22
        '
        Me.txtO22.AutoSize = False
        Me.txtO22.BackColor = System.Drawing.SystemColors.Control
        Me.txtO22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtO22.Enabled = False
        Me.txtO22.Location = New System.Drawing.Point(421, 290)
        Me.txtO22.Name = "txtO22"
End Sub
End Class
