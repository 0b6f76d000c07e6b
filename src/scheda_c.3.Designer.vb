Partial Class scheda_c
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è obbligatoria per la finestra di progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nella finestra di modifica del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(scheda_c))
        Me.CKBdich8.Text = "limitatamente alle attività produttive o artigianali, di non ricadere nel regime degli ""aiuti di stato"""
        Me.CKBdich8.UseVisualStyleBackColor = True
        '
        'CKBvariaz
        '
        Me.CKBvariaz.AutoSize = True
        Me.CKBvariaz.Enabled = False
        Me.CKBvariaz.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CKBvariaz.Location = New System.Drawing.Point(10, 234)
        Me.CKBvariaz.Name = "CKBvariaz"
        Me.CKBvariaz.Size = New System.Drawing.Size(727, 21)
        Me.CKBvariaz.TabIndex = 23
        Me.CKBvariaz.Text = "l’edificio, realizzato o adeguato dopo il 1984, ricade in un Comune la cui classif" & _
    "icazione sismica successivamente al 1984"
        Me.CKBvariaz.UseVisualStyleBackColor = True
        '
        'IPBsgomb
        '
        Me.IPBsgomb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.IPBsgomb.Image = My.Resources.Resources.info_icon
        Me.IPBsgomb.Location = New System.Drawing.Point(880, 377)
        Me.IPBsgomb.Name = "IPBsgomb"
        Me.IPBsgomb.Size = New System.Drawing.Size(23, 23)
        Me.IPBsgomb.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.IPBsgomb.TabIndex = 19
        Me.IPBsgomb.TabStop = False
        '
        'IPBvar
        '
        Me.IPBvar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.IPBvar.Image = My.Resources.Resources.info_icon
        Me.IPBvar.Location = New System.Drawing.Point(880, 259)
        Me.IPBvar.Name = "IPBvar"
        Me.IPBvar.Size = New System.Drawing.Size(23, 23)
        Me.IPBvar.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.IPBvar.TabIndex = 18
        Me.IPBvar.TabStop = False
        '
        'IPBres
        '
        Me.IPBres.Cursor = System.Windows.Forms.Cursors.Hand
        Me.IPBres.Image = My.Resources.Resources.info_icon
        Me.IPBres.Location = New System.Drawing.Point(880, 165)
        Me.IPBres.Name = "IPBres"
        Me.IPBres.Size = New System.Drawing.Size(23, 23)
        Me.IPBres.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.IPBres.TabIndex = 18
        Me.IPBres.TabStop = False
        '
        'IPBaltrinterv
        '
        Me.IPBaltrinterv.Cursor = System.Windows.Forms.Cursors.Hand
        Me.IPBaltrinterv.Image = My.Resources.Resources.info_icon
        Me.IPBaltrinterv.Location = New System.Drawing.Point(880, 23)
        Me.IPBaltrinterv.Name = "IPBaltrinterv"
        Me.IPBaltrinterv.Size = New System.Drawing.Size(23, 23)
        Me.IPBaltrinterv.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.IPBaltrinterv.TabIndex = 17
        Me.IPBaltrinterv.TabStop = False
        '
        'IPBr4
        '
        Me.IPBr4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.IPBr4.Image = My.Resources.Resources.info_icon
        Me.IPBr4.Location = New System.Drawing.Point(880, 117)
        Me.IPBr4.Name = "IPBr4"
        Me.IPBr4.Size = New System.Drawing.Size(23, 23)
        Me.IPBr4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.IPBr4.TabIndex = 16
        Me.IPBr4.TabStop = False
        '
        'IPBdpr
        '
        Me.IPBdpr.Cursor = System.Windows.Forms.Cursors.Hand
        Me.IPBdpr.Image = My.Resources.Resources.info_icon
        Me.IPBdpr.Location = New System.Drawing.Point(880, 141)
        Me.IPBdpr.Name = "IPBdpr"
        Me.IPBdpr.Size = New System.Drawing.Size(23, 23)
        Me.IPBdpr.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.IPBdpr.TabIndex = 15
        Me.IPBdpr.TabStop = False
        '
        'IPBfuga
        '
        Me.IPBfuga.Cursor = System.Windows.Forms.Cursors.Hand
        Me.IPBfuga.Image = My.Resources.Resources.info_icon
        Me.IPBfuga.Location = New System.Drawing.Point(880, 319)
        Me.IPBfuga.Name = "IPBfuga"
        Me.IPBfuga.Size = New System.Drawing.Size(23, 23)
        Me.IPBfuga.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.IPBfuga.TabIndex = 14
        Me.IPBfuga.TabStop = False
        '
        'IPBclassif
        '
        Me.IPBclassif.Cursor = System.Windows.Forms.Cursors.Hand
        Me.IPBclassif.Image = My.Resources.Resources.info_icon
        Me.IPBclassif.Location = New System.Drawing.Point(880, 206)
        Me.IPBclassif.Name = "IPBclassif"
        Me.IPBclassif.Size = New System.Drawing.Size(23, 23)
        Me.IPBclassif.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.IPBclassif.TabIndex = 2
        Me.IPBclassif.TabStop = False
        '
        'CKBsgombero
        '
        Me.CKBsgombero.AutoCheck = False
        Me.CKBsgombero.AutoSize = True
        Me.CKBsgombero.Checked = True
        Me.CKBsgombero.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CKBsgombero.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CKBsgombero.Location = New System.Drawing.Point(10, 349)
        Me.CKBsgombero.Name = "CKBsgombero"
        Me.CKBsgombero.Size = New System.Drawing.Size(695, 21)
        Me.CKBsgombero.TabIndex = 6
        Me.CKBsgombero.Text = "l'edificio è soggetto ad ordinanza sindacale di sgombero in regime ordinario motiv" & _
    "ata da gravi deficienze statiche" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.CKBsgombero.UseVisualStyleBackColor = True
        '
        'CKBfuga
        '
        Me.CKBfuga.AutoCheck = False
        Me.CKBfuga.AutoSize = True
        Me.CKBfuga.Checked = True
        Me.CKBfuga.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CKBfuga.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CKBfuga.Location = New System.Drawing.Point(10, 289)
        Me.CKBfuga.Name = "CKBfuga"
        Me.CKBfuga.Size = New System.Drawing.Size(736, 21)
        Me.CKBfuga.TabIndex = 6
        Me.CKBfuga.Text = "l'edificio è prospiciente una via di fuga o appartiene al sistema di gestione del" & _
    "l'emergenza sottoposto all'analisi della CLE"
        Me.CKBfuga.UseVisualStyleBackColor = True
        '
        'CKBclassificazione
        '
        Me.CKBclassificazione.AutoCheck = False
        Me.CKBclassificazione.AutoSize = True
        Me.CKBclassificazione.Checked = True
        Me.CKBclassificazione.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CKBclassificazione.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CKBclassificazione.Location = New System.Drawing.Point(10, 208)
        Me.CKBclassificazione.Name = "CKBclassificazione"
        Me.CKBclassificazione.Size = New System.Drawing.Size(364, 21)
        Me.CKBclassificazione.TabIndex = 4
        Me.CKBclassificazione.Text = "l'edificio è stato progettato o costruito quando il Comune"
        Me.CKBclassificazione.UseVisualStyleBackColor = True
        '
        'CKBdich4
        '
        Me.CKBdich4.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.CKBdich4.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CKBdich4.Location = New System.Drawing.Point(10, 161)
        Me.CKBdich4.Name = "CKBdich4"
        Me.CKBdich4.Size = New System.Drawing.Size(872, 45)
        Me.CKBdich4.TabIndex = 3
        Me.CKBdich4.Text = resources.GetString("CKBdich4.Text")
        Me.CKBdich4.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.CKBdich4.UseVisualStyleBackColor = True
        '
        'CKBdich3
        '
        Me.CKBdich3.AutoSize = True
        Me.CKBdich3.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CKBdich3.Location = New System.Drawing.Point(10, 140)
        Me.CKBdich3.Name = "CKBdich3"
        Me.CKBdich3.Size = New System.Drawing.Size(761, 21)
        Me.CKBdich3.TabIndex = 2
        Me.CKBdich3.Text = "l'edificio non è ridotto allo stato di rudere o abbandonato e non ricade nella fa" & _
    "ttispecie di cui all’art. 51 del D.P.R. n. 380/2001"
        Me.CKBdich3.UseVisualStyleBackColor = True
        '
        'CKBdich2
        '
        Me.CKBdich2.AutoSize = True
        Me.CKBdich2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CKBdich2.Location = New System.Drawing.Point(10, 120)
        Me.CKBdich2.Name = "CKBdich2"
        Me.CKBdich2.Size = New System.Drawing.Size(521, 21)
        Me.CKBdich2.TabIndex = 1
        Me.CKBdich2.Text = "l'edificio non ricade in area classificata R4 dal piano per l'assetto idrogeologi" & _
    "co (PAI)"
        Me.CKBdich2.UseVisualStyleBackColor = True
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.TXBprotocollo)
        Me.GroupBox9.Controls.Add(Me.Label1)
        Me.GroupBox9.Controls.Add(Me.DTPdatasgombero)
        Me.GroupBox9.Controls.Add(Me.RBTnosgomb)
        Me.GroupBox9.Controls.Add(Me.RBTsisgomb)
        Me.GroupBox9.Location = New System.Drawing.Point(30, 362)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(827, 44)
        Me.GroupBox9.TabIndex = 7
        Me.GroupBox9.TabStop = False
        '
        'TXBprotocollo
        '
        Me.TXBprotocollo.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXBprotocollo.Location = New System.Drawing.Point(334, 14)
        Me.TXBprotocollo.Name = "TXBprotocollo"
        Me.TXBprotocollo.Size = New System.Drawing.Size(100, 25)
        Me.TXBprotocollo.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(264, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(69, 17)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "protocollo"
        '
        'DTPdatasgombero
        '
        Me.DTPdatasgombero.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTPdatasgombero.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTPdatasgombero.Location = New System.Drawing.Point(159, 14)
        Me.DTPdatasgombero.MaxDate = New Date(2030, 12, 31, 0, 0, 0, 0)
        Me.DTPdatasgombero.MinDate = New Date(1900, 1, 1, 0, 0, 0, 0)
        Me.DTPdatasgombero.Name = "DTPdatasgombero"
        Me.DTPdatasgombero.Size = New System.Drawing.Size(91, 25)
        Me.DTPdatasgombero.TabIndex = 1
        Me.DTPdatasgombero.Value = New Date(1900, 1, 1, 0, 0, 0, 0)
        '
        'RBTnosgomb
        '
        Me.RBTnosgomb.AutoSize = True
        Me.RBTnosgomb.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBTnosgomb.Location = New System.Drawing.Point(450, 16)
        Me.RBTnosgomb.Name = "RBTnosgomb"
        Me.RBTnosgomb.Size = New System.Drawing.Size(41, 21)
        Me.RBTnosgomb.TabIndex = 2
        Me.RBTnosgomb.TabStop = True
        Me.RBTnosgomb.Text = "no"
        Me.RBTnosgomb.UseVisualStyleBackColor = True
        '
        'RBTsisgomb
        '
        Me.RBTsisgomb.AutoSize = True
        Me.RBTsisgomb.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBTsisgomb.Location = New System.Drawing.Point(7, 16)
        Me.RBTsisgomb.Name = "RBTsisgomb"
        Me.RBTsisgomb.Size = New System.Drawing.Size(68, 21)
        Me.RBTsisgomb.TabIndex = 0
        Me.RBTsisgomb.TabStop = True
        Me.RBTsisgomb.Text = "sì: data"
        Me.RBTsisgomb.UseVisualStyleBackColor = True
        '
        'GroupBox19
        '
        Me.GroupBox19.Controls.Add(Me.DTPdatapiano)
        Me.GroupBox19.Controls.Add(Me.RBTnopiano)
        Me.GroupBox19.Controls.Add(Me.RBTsipiano)
        Me.GroupBox19.Location = New System.Drawing.Point(30, 303)
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.Size = New System.Drawing.Size(827, 44)
        Me.GroupBox19.TabIndex = 7
        Me.GroupBox19.TabStop = False
        '
        'DTPdatapiano
        '
        Me.DTPdatapiano.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTPdatapiano.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTPdatapiano.Location = New System.Drawing.Point(159, 14)
        Me.DTPdatapiano.MaxDate = New Date(2030, 12, 31, 0, 0, 0, 0)
        Me.DTPdatapiano.MinDate = New Date(1900, 1, 1, 0, 0, 0, 0)
        Me.DTPdatapiano.Name = "DTPdatapiano"
        Me.DTPdatapiano.Size = New System.Drawing.Size(91, 25)
        Me.DTPdatapiano.TabIndex = 1
        Me.DTPdatapiano.Value = New Date(1900, 1, 1, 0, 0, 0, 0)
        '
        'RBTnopiano
        '
        Me.RBTnopiano.AutoSize = True
        Me.RBTnopiano.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBTnopiano.Location = New System.Drawing.Point(450, 16)
        Me.RBTnopiano.Name = "RBTnopiano"
        Me.RBTnopiano.Size = New System.Drawing.Size(261, 21)
        Me.RBTnopiano.TabIndex = 2
        Me.RBTnopiano.TabStop = True
        Me.RBTnopiano.Text = "no o il piano non individua le vie di fuga"
        Me.RBTnopiano.UseVisualStyleBackColor = True
        '
        'RBTsipiano
        '
        Me.RBTsipiano.AutoSize = True
        Me.RBTsipiano.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBTsipiano.Location = New System.Drawing.Point(7, 16)
        Me.RBTsipiano.Name = "RBTsipiano"
        Me.RBTsipiano.Size = New System.Drawing.Size(142, 21)
        Me.RBTsipiano.TabIndex = 0
        Me.RBTsipiano.TabStop = True
        Me.RBTsipiano.Text = "sì: data piano o CLE"
        Me.RBTsipiano.UseVisualStyleBackColor = True
        '
        'GRBvaria
        '
        Me.GRBvaria.Controls.Add(Me.RBTvariasi)
        Me.GRBvaria.Controls.Add(Me.RBTvariano)
        Me.GRBvaria.Enabled = False
        Me.GRBvaria.Location = New System.Drawing.Point(30, 247)
        Me.GRBvaria.Name = "GRBvaria"
        Me.GRBvaria.Size = New System.Drawing.Size(827, 40)
        Me.GRBvaria.TabIndex = 22
        Me.GRBvaria.TabStop = False
        '
        'RBTvariasi
        '
        Me.RBTvariasi.AutoSize = True
        Me.RBTvariasi.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBTvariasi.Location = New System.Drawing.Point(7, 14)
        Me.RBTvariasi.Name = "RBTvariasi"
        Me.RBTvariasi.Size = New System.Drawing.Size(231, 21)
        Me.RBTvariasi.TabIndex = 0
        Me.RBTvariasi.Text = "è stata variata in senso sfavorevole"
        Me.RBTvariasi.UseVisualStyleBackColor = True
        '
        'RBTvariano
        '
        Me.RBTvariano.AutoSize = True
        Me.RBTvariano.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBTvariano.Location = New System.Drawing.Point(450, 14)
        Me.RBTvariano.Name = "RBTvariano"
        Me.RBTvariano.Size = New System.Drawing.Size(257, 21)
        Me.RBTvariano.TabIndex = 1
        Me.RBTvariano.Text = "non è stata variata in senso sfavorevole"
        Me.RBTvariano.UseVisualStyleBackColor = True
        '
        'TBRchiede
        '
        Me.TBRchiede.AllowDrop = True
        Me.TBRchiede.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.TBRchiede.Controls.Add(Me.BTTindietro)
        Me.TBRchiede.Controls.Add(Me.BTTavanti2)
        Me.TBRchiede.Controls.Add(Me.GRBcensito)
        Me.TBRchiede.Controls.Add(Me.GRBubicaz)
        Me.TBRchiede.Controls.Add(Me.GRBinterv)
        Me.TBRchiede.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBRchiede.Location = New System.Drawing.Point(4, 26)
        Me.TBRchiede.Name = "TBRchiede"
        Me.TBRchiede.Padding = New System.Windows.Forms.Padding(3)
        Me.TBRchiede.Size = New System.Drawing.Size(925, 719)
        Me.TBRchiede.TabIndex = 1
        Me.TBRchiede.Text = "CHIEDE"
        Me.TBRchiede.UseVisualStyleBackColor = True
        '
        'BTTindietro
        '
        Me.BTTindietro.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTTindietro.Image = My.Resources.Resources._28piccola
        Me.BTTindietro.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BTTindietro.Location = New System.Drawing.Point(7, 681)
        Me.BTTindietro.Name = "BTTindietro"
        Me.BTTindietro.Size = New System.Drawing.Size(90, 30)
        Me.BTTindietro.TabIndex = 3
        Me.BTTindietro.Text = "Indietro"
        Me.BTTindietro.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BTTindietro.UseVisualStyleBackColor = True
        '
        'BTTavanti2
        '
        Me.BTTavanti2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTTavanti2.Image = My.Resources.Resources._23piccola
        Me.BTTavanti2.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BTTavanti2.Location = New System.Drawing.Point(838, 681)
        Me.BTTavanti2.Name = "BTTavanti2"
        Me.BTTavanti2.Size = New System.Drawing.Size(80, 30)
        Me.BTTavanti2.TabIndex = 3
        Me.BTTavanti2.Text = "Avanti"
        Me.BTTavanti2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BTTavanti2.UseVisualStyleBackColor = True
        '
        'GRBcensito
        '
        Me.GRBcensito.Controls.Add(Me.RBTcatter)
        Me.GRBcensito.Controls.Add(Me.RBTcatfab)
        Me.GRBcensito.Controls.Add(Me.GroupBox6)
        Me.GRBcensito.Enabled = False
        Me.GRBcensito.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GRBcensito.ForeColor = System.Drawing.SystemColors.WindowText
        Me.GRBcensito.Location = New System.Drawing.Point(7, 239)
        Me.GRBcensito.Name = "GRBcensito"
        Me.GRBcensito.Size = New System.Drawing.Size(911, 237)
        Me.GRBcensito.TabIndex = 2
        Me.GRBcensito.TabStop = False
        Me.GRBcensito.Text = "Censito:"
        '
        'RBTcatter
        '
        Me.RBTcatter.AutoSize = True
        Me.RBTcatter.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBTcatter.Location = New System.Drawing.Point(10, 48)
        Me.RBTcatter.Name = "RBTcatter"
        Me.RBTcatter.Size = New System.Drawing.Size(124, 21)
        Me.RBTcatter.TabIndex = 1
        Me.RBTcatter.TabStop = True
        Me.RBTcatter.Text = "al catasto terreni"
        Me.RBTcatter.UseVisualStyleBackColor = True
        '
        'RBTcatfab
        '
        Me.RBTcatfab.AutoSize = True
        Me.RBTcatfab.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBTcatfab.Location = New System.Drawing.Point(10, 24)
        Me.RBTcatfab.Name = "RBTcatfab"
        Me.RBTcatfab.Size = New System.Drawing.Size(141, 21)
        Me.RBTcatfab.TabIndex = 0
        Me.RBTcatfab.TabStop = True
        Me.RBTcatfab.Text = "al catasto fabbricati"
        Me.RBTcatfab.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.TXBpar4g)
        Me.GroupBox6.Controls.Add(Me.TXBpar4f)
        Me.GroupBox6.Controls.Add(Me.TXBpar4e)
        Me.GroupBox6.Controls.Add(Me.TXBpar4d)
        Me.GroupBox6.Controls.Add(Me.TXBpar4c)
        Me.GroupBox6.Controls.Add(Me.TXBpar4b)
        Me.GroupBox6.Controls.Add(Me.TXBpar4a)
        Me.GroupBox6.Controls.Add(Me.Label28)
        Me.GroupBox6.Controls.Add(Me.Label29)
        Me.GroupBox6.Controls.Add(Me.TXBfog4)
        Me.GroupBox6.Controls.Add(Me.TXBpar3g)
        Me.GroupBox6.Controls.Add(Me.TXBpar3f)
        Me.GroupBox6.Controls.Add(Me.TXBpar3e)
        Me.GroupBox6.Controls.Add(Me.TXBpar3d)
        Me.GroupBox6.Controls.Add(Me.TXBpar3c)
        Me.GroupBox6.Controls.Add(Me.TXBpar3b)
        Me.GroupBox6.Controls.Add(Me.TXBpar3a)
        Me.GroupBox6.Controls.Add(Me.Label26)
        Me.GroupBox6.Controls.Add(Me.Label27)
        Me.GroupBox6.Controls.Add(Me.TXBfog3)
        Me.GroupBox6.Controls.Add(Me.TXBpar2g)
        Me.GroupBox6.Controls.Add(Me.TXBpar2f)
        Me.GroupBox6.Controls.Add(Me.TXBpar2e)
        Me.GroupBox6.Controls.Add(Me.TXBpar2d)
        Me.GroupBox6.Controls.Add(Me.TXBpar2c)
        Me.GroupBox6.Controls.Add(Me.TXBpar2b)
        Me.GroupBox6.Controls.Add(Me.TXBpar2a)
        Me.GroupBox6.Controls.Add(Me.Label24)
        Me.GroupBox6.Controls.Add(Me.Label25)
        Me.GroupBox6.Controls.Add(Me.TXBfog2)
        Me.GroupBox6.Controls.Add(Me.TXBpar1g)
        Me.GroupBox6.Controls.Add(Me.TXBpar1f)
        Me.GroupBox6.Controls.Add(Me.TXBpar1e)
        Me.GroupBox6.Controls.Add(Me.TXBpar1d)
        Me.GroupBox6.Controls.Add(Me.TXBpar1c)
        Me.GroupBox6.Controls.Add(Me.TXBpar1b)
        Me.GroupBox6.Controls.Add(Me.TXBpar1a)
        Me.GroupBox6.Controls.Add(Me.Label23)
        Me.GroupBox6.Controls.Add(Me.Label22)
        Me.GroupBox6.Controls.Add(Me.TXBfog1)
        Me.GroupBox6.Location = New System.Drawing.Point(10, 73)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(649, 153)
        Me.GroupBox6.TabIndex = 2
        Me.GroupBox6.TabStop = False
        '
        'TXBpar4g
        '
        Me.TXBpar4g.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXBpar4g.Location = New System.Drawing.Point(584, 119)
        Me.TXBpar4g.Name = "TXBpar4g"
        Me.TXBpar4g.Size = New System.Drawing.Size(55, 25)
        Me.TXBpar4g.TabIndex = 39
        '
        'TXBpar4f
        '
        Me.TXBpar4f.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXBpar4f.Location = New System.Drawing.Point(523, 119)
        Me.TXBpar4f.Name = "TXBpar4f"
        Me.TXBpar4f.Size = New System.Drawing.Size(55, 25)
        Me.TXBpar4f.TabIndex = 38
        '
        'TXBpar4e
        '
        Me.TXBpar4e.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXBpar4e.Location = New System.Drawing.Point(459, 119)
        Me.TXBpar4e.Name = "TXBpar4e"
        Me.TXBpar4e.Size = New System.Drawing.Size(55, 25)
        Me.TXBpar4e.TabIndex = 37
        '
        'TXBpar4d
        '
        Me.TXBpar4d.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXBpar4d.Location = New System.Drawing.Point(397, 119)
        Me.TXBpar4d.Name = "TXBpar4d"
        Me.TXBpar4d.Size = New System.Drawing.Size(55, 25)
        Me.TXBpar4d.TabIndex = 36
        '
        'TXBpar4c
        '
        Me.TXBpar4c.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXBpar4c.Location = New System.Drawing.Point(334, 119)
        Me.TXBpar4c.Name = "TXBpar4c"
        Me.TXBpar4c.Size = New System.Drawing.Size(55, 25)
        Me.TXBpar4c.TabIndex = 35
        '
        'TXBpar4b
        '
        Me.TXBpar4b.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXBpar4b.Location = New System.Drawing.Point(271, 119)
        Me.TXBpar4b.Name = "TXBpar4b"
        Me.TXBpar4b.Size = New System.Drawing.Size(55, 25)
        Me.TXBpar4b.TabIndex = 34
        '
        'TXBpar4a
        '
        Me.TXBpar4a.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXBpar4a.Location = New System.Drawing.Point(208, 119)
        Me.TXBpar4a.Name = "TXBpar4a"
        Me.TXBpar4a.Size = New System.Drawing.Size(55, 25)
        Me.TXBpar4a.TabIndex = 33
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(134, 124)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(61, 17)
        Me.Label28.TabIndex = 32
        Me.Label28.Text = "particella"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(7, 124)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(42, 17)
        Me.Label29.TabIndex = 30
        Me.Label29.Text = "foglio"
        '
        'TXBfog4
        '
        Me.TXBfog4.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXBfog4.Location = New System.Drawing.Point(54, 119)
        Me.TXBfog4.Name = "TXBfog4"
        Me.TXBfog4.Size = New System.Drawing.Size(55, 25)
        Me.TXBfog4.TabIndex = 31
        '
        'TXBpar3g
        '
        Me.TXBpar3g.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXBpar3g.Location = New System.Drawing.Point(584, 85)
        Me.TXBpar3g.Name = "TXBpar3g"
        Me.TXBpar3g.Size = New System.Drawing.Size(55, 25)
        Me.TXBpar3g.TabIndex = 29
        '
        'TXBpar3f
        '
        Me.TXBpar3f.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXBpar3f.Location = New System.Drawing.Point(523, 85)
        Me.TXBpar3f.Name = "TXBpar3f"
        Me.TXBpar3f.Size = New System.Drawing.Size(55, 25)
        Me.TXBpar3f.TabIndex = 28
        '
        'TXBpar3e
        '
        Me.TXBpar3e.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXBpar3e.Location = New System.Drawing.Point(459, 85)
        Me.TXBpar3e.Name = "TXBpar3e"
        Me.TXBpar3e.Size = New System.Drawing.Size(55, 25)
        Me.TXBpar3e.TabIndex = 27
        '
        'TXBpar3d
        '
        Me.TXBpar3d.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXBpar3d.Location = New System.Drawing.Point(397, 85)
        Me.TXBpar3d.Name = "TXBpar3d"
        Me.TXBpar3d.Size = New System.Drawing.Size(55, 25)
        Me.TXBpar3d.TabIndex = 26
        '
        'TXBpar3c
        '
        Me.TXBpar3c.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXBpar3c.Location = New System.Drawing.Point(334, 85)
        Me.TXBpar3c.Name = "TXBpar3c"
        Me.TXBpar3c.Size = New System.Drawing.Size(55, 25)
        Me.TXBpar3c.TabIndex = 25
        '
        'TXBpar3b
        '
        Me.TXBpar3b.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXBpar3b.Location = New System.Drawing.Point(271, 85)
        Me.TXBpar3b.Name = "TXBpar3b"
        Me.TXBpar3b.Size = New System.Drawing.Size(55, 25)
        Me.TXBpar3b.TabIndex = 24
        '
        'TXBpar3a
        '
        Me.TXBpar3a.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXBpar3a.Location = New System.Drawing.Point(208, 85)
        Me.TXBpar3a.Name = "TXBpar3a"
        Me.TXBpar3a.Size = New System.Drawing.Size(55, 25)
        Me.TXBpar3a.TabIndex = 23
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(134, 90)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(61, 17)
        Me.Label26.TabIndex = 22
        Me.Label26.Text = "particella"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(7, 90)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(42, 17)
        Me.Label27.TabIndex = 20
        Me.Label27.Text = "foglio"
        '
        'TXBfog3
        '
        Me.TXBfog3.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXBfog3.Location = New System.Drawing.Point(54, 85)
        Me.TXBfog3.Name = "TXBfog3"
        Me.TXBfog3.Size = New System.Drawing.Size(55, 25)
        Me.TXBfog3.TabIndex = 21
        '
        'TXBpar2g
        '
        Me.TXBpar2g.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXBpar2g.Location = New System.Drawing.Point(584, 52)
        Me.TXBpar2g.Name = "TXBpar2g"
        Me.TXBpar2g.Size = New System.Drawing.Size(55, 25)
        Me.TXBpar2g.TabIndex = 19
        '
        'TXBpar2f
        '
        Me.TXBpar2f.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXBpar2f.Location = New System.Drawing.Point(523, 52)
        Me.TXBpar2f.Name = "TXBpar2f"
        Me.TXBpar2f.Size = New System.Drawing.Size(55, 25)
        Me.TXBpar2f.TabIndex = 18
        '
        'TXBpar2e
        '
        Me.TXBpar2e.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXBpar2e.Location = New System.Drawing.Point(459, 52)
        Me.TXBpar2e.Name = "TXBpar2e"
        Me.TXBpar2e.Size = New System.Drawing.Size(55, 25)
        Me.TXBpar2e.TabIndex = 17
        '
        'TXBpar2d
        '
        Me.TXBpar2d.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXBpar2d.Location = New System.Drawing.Point(397, 52)
        Me.TXBpar2d.Name = "TXBpar2d"
        Me.TXBpar2d.Size = New System.Drawing.Size(55, 25)
        Me.TXBpar2d.TabIndex = 16
        '
        'TXBpar2c
        '
        Me.TXBpar2c.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXBpar2c.Location = New System.Drawing.Point(334, 52)
        Me.TXBpar2c.Name = "TXBpar2c"
        Me.TXBpar2c.Size = New System.Drawing.Size(55, 25)
        Me.TXBpar2c.TabIndex = 15
        '
        'TXBpar2b
        '
        Me.TXBpar2b.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXBpar2b.Location = New System.Drawing.Point(271, 52)
        Me.TXBpar2b.Name = "TXBpar2b"
        Me.TXBpar2b.Size = New System.Drawing.Size(55, 25)
        Me.TXBpar2b.TabIndex = 14
        '
        'TXBpar2a
        '
        Me.TXBpar2a.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXBpar2a.Location = New System.Drawing.Point(208, 52)
        Me.TXBpar2a.Name = "TXBpar2a"
        Me.TXBpar2a.Size = New System.Drawing.Size(55, 25)
        Me.TXBpar2a.TabIndex = 13
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(134, 57)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(61, 17)
        Me.Label24.TabIndex = 12
        Me.Label24.Text = "particella"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(7, 57)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(42, 17)
        Me.Label25.TabIndex = 10
        Me.Label25.Text = "foglio"
        '
        'TXBfog2
        '
        Me.TXBfog2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXBfog2.Location = New System.Drawing.Point(54, 52)
        Me.TXBfog2.Name = "TXBfog2"
        Me.TXBfog2.Size = New System.Drawing.Size(55, 25)
        Me.TXBfog2.TabIndex = 11
        '
        'TXBpar1g
        '
        Me.TXBpar1g.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXBpar1g.Location = New System.Drawing.Point(584, 18)
        Me.TXBpar1g.Name = "TXBpar1g"
        Me.TXBpar1g.Size = New System.Drawing.Size(55, 25)
        Me.TXBpar1g.TabIndex = 9
        '
        'TXBpar1f
        '
        Me.TXBpar1f.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXBpar1f.Location = New System.Drawing.Point(523, 18)
        Me.TXBpar1f.Name = "TXBpar1f"
        Me.TXBpar1f.Size = New System.Drawing.Size(55, 25)
        Me.TXBpar1f.TabIndex = 8
        '
        'TXBpar1e
        '
        Me.TXBpar1e.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXBpar1e.Location = New System.Drawing.Point(459, 18)
        Me.TXBpar1e.Name = "TXBpar1e"
        Me.TXBpar1e.Size = New System.Drawing.Size(55, 25)
        Me.TXBpar1e.TabIndex = 7
        '
        'TXBpar1d
        '
        Me.TXBpar1d.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXBpar1d.Location = New System.Drawing.Point(397, 18)
        Me.TXBpar1d.Name = "TXBpar1d"
        Me.TXBpar1d.Size = New System.Drawing.Size(55, 25)
        Me.TXBpar1d.TabIndex = 6
        '
        'TXBpar1c
        '
        Me.TXBpar1c.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXBpar1c.Location = New System.Drawing.Point(334, 18)
        Me.TXBpar1c.Name = "TXBpar1c"
        Me.TXBpar1c.Size = New System.Drawing.Size(55, 25)
        Me.TXBpar1c.TabIndex = 5
        '
        'TXBpar1b
        '
        Me.TXBpar1b.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXBpar1b.Location = New System.Drawing.Point(271, 18)
        Me.TXBpar1b.Name = "TXBpar1b"
        Me.TXBpar1b.Size = New System.Drawing.Size(55, 25)
        Me.TXBpar1b.TabIndex = 4
        '
        'TXBpar1a
        '
        Me.TXBpar1a.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXBpar1a.Location = New System.Drawing.Point(208, 18)
        Me.TXBpar1a.Name = "TXBpar1a"
        Me.TXBpar1a.Size = New System.Drawing.Size(55, 25)
        Me.TXBpar1a.TabIndex = 3
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(134, 23)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(61, 17)
        Me.Label23.TabIndex = 2
        Me.Label23.Text = "particella"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(7, 23)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(42, 17)
        Me.Label22.TabIndex = 0
        Me.Label22.Text = "foglio"
        '
        'TXBfog1
        '
        Me.TXBfog1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXBfog1.Location = New System.Drawing.Point(54, 18)
        Me.TXBfog1.Name = "TXBfog1"
        Me.TXBfog1.Size = New System.Drawing.Size(55, 25)
        Me.TXBfog1.TabIndex = 1
        '
        'GRBubicaz
        '
        Me.GRBubicaz.Controls.Add(Me.TXBcivico2)
        Me.GRBubicaz.Controls.Add(Me.Label41)
        Me.GRBubicaz.Controls.Add(Me.TXBviapiazza)
        Me.GRBubicaz.Controls.Add(Me.Label20)
        Me.GRBubicaz.Controls.Add(Me.TXBfrazione)
        Me.GRBubicaz.Controls.Add(Me.Label19)
        Me.GRBubicaz.Enabled = False
        Me.GRBubicaz.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GRBubicaz.ForeColor = System.Drawing.SystemColors.WindowText
        Me.GRBubicaz.Location = New System.Drawing.Point(7, 134)
        Me.GRBubicaz.Name = "GRBubicaz"
        Me.GRBubicaz.Size = New System.Drawing.Size(911, 101)
        Me.GRBubicaz.TabIndex = 1
        Me.GRBubicaz.TabStop = False
        Me.GRBubicaz.Text = "Relativi all'edificio ubicato in codesto Comune in:"
        '
        'TXBcivico2
        '
        Me.TXBcivico2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TXBcivico2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXBcivico2.Location = New System.Drawing.Point(806, 64)
        Me.TXBcivico2.Name = "TXBcivico2"
        Me.TXBcivico2.Size = New System.Drawing.Size(99, 25)
        Me.TXBcivico2.TabIndex = 6
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(746, 68)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(56, 17)
        Me.Label41.TabIndex = 5
        Me.Label41.Text = "n° civico"
        '
        'TXBviapiazza
        '
        Me.TXBviapiazza.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TXBviapiazza.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXBviapiazza.Location = New System.Drawing.Point(126, 64)
        Me.TXBviapiazza.Name = "TXBviapiazza"
        Me.TXBviapiazza.Size = New System.Drawing.Size(614, 25)
        Me.TXBviapiazza.TabIndex = 4
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(11, 65)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(66, 17)
        Me.Label20.TabIndex = 3
        Me.Label20.Text = "via/piazza"
        '
        'TXBfrazione
        '
        Me.TXBfrazione.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TXBfrazione.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXBfrazione.Location = New System.Drawing.Point(126, 33)
        Me.TXBfrazione.Name = "TXBfrazione"
        Me.TXBfrazione.Size = New System.Drawing.Size(315, 25)
        Me.TXBfrazione.TabIndex = 2
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(11, 34)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(103, 17)
        Me.Label19.TabIndex = 1
        Me.Label19.Text = "Frazione/località"
        '
        'GRBinterv
        '
        Me.GRBinterv.Controls.Add(Me.RBTdem)
        Me.GRBinterv.Controls.Add(Me.RBTmig)
        Me.GRBinterv.Controls.Add(Me.RBTraff)
        Me.GRBinterv.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GRBinterv.ForeColor = System.Drawing.SystemColors.WindowText
        Me.GRBinterv.Location = New System.Drawing.Point(7, 7)
        Me.GRBinterv.Name = "GRBinterv"
        Me.GRBinterv.Size = New System.Drawing.Size(441, 120)
        Me.GRBinterv.TabIndex = 0
        Me.GRBinterv.TabStop = False
        Me.GRBinterv.Text = "Indicare il tipo di intervento da effettuare:"
        '
        'RBTdem
        '
        Me.RBTdem.AutoSize = True
        Me.RBTdem.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBTdem.Location = New System.Drawing.Point(10, 88)
        Me.RBTdem.Name = "RBTdem"
        Me.RBTdem.Size = New System.Drawing.Size(187, 21)
        Me.RBTdem.TabIndex = 3
        Me.RBTdem.TabStop = True
        Me.RBTdem.Text = "demolizione e ricostruzione"
        Me.RBTdem.UseVisualStyleBackColor = True
        '
        'RBTmig
        '
        Me.RBTmig.AutoSize = True
        Me.RBTmig.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBTmig.Location = New System.Drawing.Point(10, 58)
        Me.RBTmig.Name = "RBTmig"
        Me.RBTmig.Size = New System.Drawing.Size(158, 21)
        Me.RBTmig.TabIndex = 2
        Me.RBTmig.TabStop = True
        Me.RBTmig.Text = "miglioramento sismico"
        Me.RBTmig.UseVisualStyleBackColor = True
        '
        'RBTraff
        '
        Me.RBTraff.AutoSize = True
        Me.RBTraff.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBTraff.Location = New System.Drawing.Point(10, 28)
        Me.RBTraff.Name = "RBTraff"
        Me.RBTraff.Size = New System.Drawing.Size(151, 21)
        Me.RBTraff.TabIndex = 1
        Me.RBTraff.TabStop = True
        Me.RBTraff.Text = "rafforzamento locale "
        Me.RBTraff.UseVisualStyleBackColor = True
        '
        'TBRdat
        '
        Me.TBRdat.AllowDrop = True
        Me.TBRdat.BackColor = System.Drawing.Color.White
        Me.TBRdat.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.TBRdat.Controls.Add(Me.BTTavanti)
        Me.TBRdat.Controls.Add(Me.GRBdatigen)
        Me.TBRdat.Controls.Add(Me.GRBdatiper)
        Me.TBRdat.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TBRdat.Location = New System.Drawing.Point(4, 26)
        Me.TBRdat.Name = "TBRdat"
        Me.TBRdat.Padding = New System.Windows.Forms.Padding(3)
        Me.TBRdat.Size = New System.Drawing.Size(925, 719)
        Me.TBRdat.TabIndex = 0
        Me.TBRdat.Text = "DATI GENERALI"
        Me.TBRdat.UseVisualStyleBackColor = True
        '
        'BTTavanti
        '
        Me.BTTavanti.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTTavanti.Image = My.Resources.Resources._23piccola
        Me.BTTavanti.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BTTavanti.Location = New System.Drawing.Point(836, 681)
        Me.BTTavanti.Name = "BTTavanti"
        Me.BTTavanti.Size = New System.Drawing.Size(80, 30)
        Me.BTTavanti.TabIndex = 2
        Me.BTTavanti.Text = "Avanti"
        Me.BTTavanti.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BTTavanti.UseVisualStyleBackColor = True
        '
        'GRBdatigen
        '
        Me.GRBdatigen.BackColor = System.Drawing.Color.Transparent
        Me.GRBdatigen.Controls.Add(Me.Label40)
        Me.GRBdatigen.Controls.Add(Me.TXBaccg)
        Me.GRBdatigen.Controls.Add(Me.TXBclass2)
        Me.GRBdatigen.Controls.Add(Me.LBLdeclass)
        Me.GRBdatigen.Controls.Add(Me.TXBclass1)
        Me.GRBdatigen.Controls.Add(Me.LBLclass)
        Me.GRBdatigen.Controls.Add(Me.Label4)
        Me.GRBdatigen.Controls.Add(Me.DTPin)
        Me.GRBdatigen.Controls.Add(Me.CMBcomune)
        Me.GRBdatigen.Controls.Add(Me.CMBprovincia)
        Me.GRBdatigen.Controls.Add(Me.CMBregione)
        Me.GRBdatigen.Controls.Add(Me.LBLcom)
        Me.GRBdatigen.Controls.Add(Me.LBLprov)
        Me.GRBdatigen.Controls.Add(Me.LBLreg)
        Me.GRBdatigen.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GRBdatigen.ForeColor = System.Drawing.SystemColors.WindowText
        Me.GRBdatigen.Location = New System.Drawing.Point(7, 7)
        Me.GRBdatigen.Name = "GRBdatigen"
        Me.GRBdatigen.Size = New System.Drawing.Size(909, 119)
        Me.GRBdatigen.TabIndex = 0
        Me.GRBdatigen.TabStop = False
        Me.GRBdatigen.Text = "Dati Generali"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(403, 62)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(129, 17)
        Me.Label40.TabIndex = 4
        Me.Label40.Text = "livello azione sismica"
        '
        'TXBaccg
        '
        Me.TXBaccg.BackColor = System.Drawing.SystemColors.Window
        Me.TXBaccg.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXBaccg.Location = New System.Drawing.Point(554, 59)
        Me.TXBaccg.Name = "TXBaccg"
        Me.TXBaccg.ReadOnly = True
        Me.TXBaccg.Size = New System.Drawing.Size(100, 25)
        Me.TXBaccg.TabIndex = 4
        '
        'TXBclass2
        '
        Me.TXBclass2.BackColor = System.Drawing.SystemColors.Window
        Me.TXBclass2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXBclass2.Location = New System.Drawing.Point(779, 88)
        Me.TXBclass2.Name = "TXBclass2"
        Me.TXBclass2.ReadOnly = True
        Me.TXBclass2.Size = New System.Drawing.Size(123, 25)
        Me.TXBclass2.TabIndex = 6
        '
        'LBLdeclass
        '
        Me.LBLdeclass.AutoSize = True
        Me.LBLdeclass.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLdeclass.Location = New System.Drawing.Point(662, 91)
        Me.LBLdeclass.Name = "LBLdeclass"
        Me.LBLdeclass.Size = New System.Drawing.Size(108, 17)
        Me.LBLdeclass.TabIndex = 6
        Me.LBLdeclass.Text = "declassificato dal"
        '
        'TXBclass1
        '
        Me.TXBclass1.BackColor = System.Drawing.SystemColors.Window
        Me.TXBclass1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXBclass1.Location = New System.Drawing.Point(554, 88)
        Me.TXBclass1.Name = "TXBclass1"
    End Sub

End Class
