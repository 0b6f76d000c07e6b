Partial Class scheda_c
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(scheda_c))
        Label3.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label3.Location = New System.Drawing.Point(71, 92)
        Label3.Name = "Label3"
        Label3.Size = New System.Drawing.Size(242, 17)
        Label3.TabIndex = 11
        Label3.Text = "in caso di demolizione e ricostruzione"
        TXBcontraff.BackColor = System.Drawing.SystemColors.Info
        TXBcontraff.Enabled = False
        TXBcontraff.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TXBcontraff.Location = New System.Drawing.Point(366, 17)
        TXBcontraff.Name = "TXBcontraff"
        TXBcontraff.Size = New System.Drawing.Size(179, 25)
        TXBcontraff.TabIndex = 3
        TXBcontraff.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Label8.AutoSize = True
        Label8.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label8.Location = New System.Drawing.Point(346, 20)
        Label8.Name = "Label8"
        Label8.Size = New System.Drawing.Size(15, 17)
        Label8.TabIndex = 2
        Label8.Text = "€"
        Label12.AutoSize = True
        Label12.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label12.Location = New System.Drawing.Point(566, 92)
        Label12.Name = "Label12"
        Label12.Size = New System.Drawing.Size(72, 17)
        Label12.TabIndex = 14
        Label12.Text = "punteggio"
        TXBcontmigl.BackColor = System.Drawing.SystemColors.Info
        TXBcontmigl.Enabled = False
        TXBcontmigl.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TXBcontmigl.Location = New System.Drawing.Point(366, 54)
        TXBcontmigl.Name = "TXBcontmigl"
        TXBcontmigl.Size = New System.Drawing.Size(179, 25)
        TXBcontmigl.TabIndex = 8
        TXBcontmigl.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Label14.AutoSize = True
        Label14.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label14.Location = New System.Drawing.Point(114, 21)
        Label14.Name = "Label14"
        Label14.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Label14.Size = New System.Drawing.Size(199, 17)
        Label14.TabIndex = 0
        Label14.Text = "in caso di rafforzamento locale"
        Label14.TextAlign = System.Drawing.ContentAlignment.TopRight
        Label9.AutoSize = True
        Label9.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label9.Location = New System.Drawing.Point(346, 57)
        Label9.Name = "Label9"
        Label9.Size = New System.Drawing.Size(15, 17)
        Label9.TabIndex = 7
        Label9.Text = "€"
        Label11.AutoSize = True
        Label11.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label11.Location = New System.Drawing.Point(566, 55)
        Label11.Name = "Label11"
        Label11.Size = New System.Drawing.Size(72, 17)
        Label11.TabIndex = 9
        Label11.Text = "punteggio"
        Label10.AutoSize = True
        Label10.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label10.Location = New System.Drawing.Point(346, 92)
        Label10.Name = "Label10"
        Label10.Size = New System.Drawing.Size(15, 17)
        Label10.TabIndex = 12
        Label10.Text = "€"
        TXBpuntdem.BackColor = System.Drawing.SystemColors.Info
        TXBpuntdem.Enabled = False
        TXBpuntdem.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TXBpuntdem.Location = New System.Drawing.Point(647, 89)
        TXBpuntdem.Name = "TXBpuntdem"
        TXBpuntdem.Size = New System.Drawing.Size(71, 25)
        TXBpuntdem.TabIndex = 15
        TXBpuntdem.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        TXBcontdem.BackColor = System.Drawing.SystemColors.Info
        TXBcontdem.Enabled = False
        TXBcontdem.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TXBcontdem.Location = New System.Drawing.Point(366, 89)
        TXBcontdem.Name = "TXBcontdem"
        TXBcontdem.Size = New System.Drawing.Size(179, 25)
        TXBcontdem.TabIndex = 13
        TXBcontdem.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        TXBpuntraff.BackColor = System.Drawing.SystemColors.Info
        TXBpuntraff.Enabled = False
        TXBpuntraff.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TXBpuntraff.Location = New System.Drawing.Point(647, 17)
        TXBpuntraff.Name = "TXBpuntraff"
        TXBpuntraff.Size = New System.Drawing.Size(71, 25)
        TXBpuntraff.TabIndex = 5
        TXBpuntraff.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Label13.AutoSize = True
        Label13.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label13.Location = New System.Drawing.Point(566, 20)
        Label13.Name = "Label13"
        Label13.Size = New System.Drawing.Size(72, 17)
        Label13.TabIndex = 4
        Label13.Text = "punteggio"
        TXBpuntmigl.BackColor = System.Drawing.SystemColors.Info
        TXBpuntmigl.Enabled = False
        TXBpuntmigl.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TXBpuntmigl.Location = New System.Drawing.Point(647, 52)
        TXBpuntmigl.Name = "TXBpuntmigl"
        TXBpuntmigl.Size = New System.Drawing.Size(71, 25)
        TXBpuntmigl.TabIndex = 10
        TXBpuntmigl.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        GroupBox2.Controls.Add(TextBox1)
        GroupBox2.Controls.Add(TXBprivacy)
        GroupBox2.Controls.Add(Label43)
        GroupBox2.Controls.Add(RBTnondo)
        GroupBox2.Controls.Add(RBTdo)
        GroupBox2.Controls.Add(Label33)
        GroupBox2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupBox2.ForeColor = System.Drawing.SystemColors.WindowText
        GroupBox2.Location = New System.Drawing.Point(6, 311)
        GroupBox2.Name = "GroupBox2"
        GroupBox2.Size = New System.Drawing.Size(912, 364)
        GroupBox2.TabIndex = 2
        GroupBox2.TabStop = False
        GroupBox2.Text = "Formula di acquisizione del consenso dell'interessato"
        TextBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        TextBox1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TextBox1.Location = New System.Drawing.Point(13, 41)
        TextBox1.Multiline = True
        TextBox1.Name = "TextBox1"
        TextBox1.ReadOnly = True
        TextBox1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        TextBox1.Size = New System.Drawing.Size(883, 181)
        TextBox1.TabIndex = 5
        TextBox1.Text = resources.GetString("TextBox1.Text")
        TXBprivacy.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        TXBprivacy.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TXBprivacy.Location = New System.Drawing.Point(112, 253)
        TXBprivacy.Name = "TXBprivacy"
        TXBprivacy.Size = New System.Drawing.Size(346, 25)
        TXBprivacy.TabIndex = 1
        Label43.AutoSize = True
        Label43.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label43.Location = New System.Drawing.Point(10, 256)
        Label43.Name = "Label43"
        Label43.Size = New System.Drawing.Size(96, 17)
        Label43.TabIndex = 0
        Label43.Text = "Il sottoscritto/a"
        RBTnondo.AutoSize = True
        RBTnondo.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        RBTnondo.Location = New System.Drawing.Point(139, 326)
        RBTnondo.Name = "RBTnondo"
        RBTnondo.Size = New System.Drawing.Size(125, 21)
        RBTnondo.TabIndex = 4
        RBTnondo.TabStop = True
        RBTnondo.Text = "nego il consenso"
        RBTnondo.UseVisualStyleBackColor = True
        RBTdo.AutoSize = True
        RBTdo.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        RBTdo.Location = New System.Drawing.Point(13, 326)
        RBTdo.Name = "RBTdo"
        RBTdo.Size = New System.Drawing.Size(111, 21)
        RBTdo.TabIndex = 3
        RBTdo.TabStop = True
        RBTdo.Text = "do il consenso"
        RBTdo.UseVisualStyleBackColor = True
        Label33.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label33.Location = New System.Drawing.Point(10, 278)
        Label33.Name = "Label33"
        Label33.Size = New System.Drawing.Size(875, 48)
        Label33.TabIndex = 2
        Label33.Text = resources.GetString("Label33.Text")
        BTTindietro3.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        BTTindietro3.Image = My.Resources.Resources._28piccola
        BTTindietro3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        BTTindietro3.Location = New System.Drawing.Point(6, 681)
        BTTindietro3.Name = "BTTindietro3"
        BTTindietro3.Size = New System.Drawing.Size(90, 30)
        BTTindietro3.TabIndex = 6
        BTTindietro3.Text = "Indietro"
        BTTindietro3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        BTTindietro3.UseVisualStyleBackColor = True
        Button1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Button1.Image = My.Resources.Resources.cancel_48piccolo
        Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Button1.Location = New System.Drawing.Point(838, 681)
        Button1.Name = "Button1"
        Button1.Size = New System.Drawing.Size(80, 30)
        Button1.TabIndex = 7
        Button1.Text = "Chiudi"
        Button1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Button1.UseVisualStyleBackColor = True
        BTTannulla.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        BTTannulla.Image = My.Resources.Resources._72piccolo
        BTTannulla.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        BTTannulla.Location = New System.Drawing.Point(580, 681)
        BTTannulla.Name = "BTTannulla"
        BTTannulla.Size = New System.Drawing.Size(80, 30)
        BTTannulla.TabIndex = 5
        BTTannulla.Text = "&Annulla"
        BTTannulla.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        BTTannulla.UseVisualStyleBackColor = True
        BTTstampa.Enabled = False
        BTTstampa.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        BTTstampa.Image = My.Resources.Resources.printer_48piccolo
        BTTstampa.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        BTTstampa.Location = New System.Drawing.Point(752, 681)
        BTTstampa.Name = "BTTstampa"
        BTTstampa.Size = New System.Drawing.Size(80, 30)
        BTTstampa.TabIndex = 4
        BTTstampa.Text = "S&tampa"
        BTTstampa.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        BTTstampa.UseVisualStyleBackColor = True
        BTTsalva.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        BTTsalva.Image = My.Resources.Resources.floppy_disk_48piccolo
        BTTsalva.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        BTTsalva.Location = New System.Drawing.Point(666, 681)
        BTTsalva.Name = "BTTsalva"
        BTTsalva.Size = New System.Drawing.Size(80, 30)
        BTTsalva.TabIndex = 3
        BTTsalva.Text = "&Salva"
        BTTsalva.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        BTTsalva.UseVisualStyleBackColor = True
        TBRdich.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        TBRdich.Controls.Add(GRBuso)
        TBRdich.Controls.Add(BTTindietro2)
        TBRdich.Controls.Add(BTTavanti3)
        TBRdich.Controls.Add(GRBanno)
        TBRdich.Controls.Add(GRBsup)
        TBRdich.Controls.Add(GRBepoca)
        TBRdich.Controls.Add(GRBtip)
        TBRdich.Controls.Add(GRBdichiara)
        TBRdich.Location = New System.Drawing.Point(4, 26)
        TBRdich.Name = "TBRdich"
        TBRdich.Padding = New System.Windows.Forms.Padding(3)
        TBRdich.Size = New System.Drawing.Size(925, 719)
        TBRdich.TabIndex = 2
        TBRdich.Text = "DICHIARA"
        TBRdich.UseVisualStyleBackColor = True
        GRBuso.Controls.Add(HPBoccupprod)
        GRBuso.Controls.Add(HPBoccupeser)
        GRBuso.Controls.Add(HPBoccupab)
        GRBuso.Controls.Add(CKBprod)
        GRBuso.Controls.Add(CKBarte)
        GRBuso.Controls.Add(TXBmq_prod)
        GRBuso.Controls.Add(TXBoccupProd)
        GRBuso.Controls.Add(CKBabit)
        GRBuso.Controls.Add(Label21)
        GRBuso.Controls.Add(Label38)
        GRBuso.Controls.Add(TXBunitaProd)
        GRBuso.Controls.Add(Label37)
        GRBuso.Controls.Add(TXBmq_arte)
        GRBuso.Controls.Add(TXBoccupArte)
        GRBuso.Controls.Add(Label18)
        GRBuso.Controls.Add(Label30)
        GRBuso.Controls.Add(TXBunitaArte)
        GRBuso.Controls.Add(TXBmq_abit)
        GRBuso.Controls.Add(Label39)
        GRBuso.Controls.Add(Label17)
        GRBuso.Controls.Add(TXBoccupAbit)
        GRBuso.Controls.Add(Label15)
        GRBuso.Controls.Add(Label16)
        GRBuso.Controls.Add(TXBunitaAbit)
        GRBuso.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GRBuso.ForeColor = System.Drawing.SystemColors.WindowText
        GRBuso.Location = New System.Drawing.Point(7, 1)
        GRBuso.Name = "GRBuso"
        GRBuso.Size = New System.Drawing.Size(911, 110)
        GRBuso.TabIndex = 8
        GRBuso.TabStop = False
        GRBuso.Text = "L'edificio è ad uso:"
        HPBoccupprod.Cursor = System.Windows.Forms.Cursors.Help
        HPBoccupprod.Image = My.Resources.Resources.Icon_help
        HPBoccupprod.Location = New System.Drawing.Point(881, 78)
        HPBoccupprod.Name = "HPBoccupprod"
        HPBoccupprod.Size = New System.Drawing.Size(25, 25)
        HPBoccupprod.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        HPBoccupprod.TabIndex = 33
        HPBoccupprod.TabStop = False
        HPBoccupeser.Cursor = System.Windows.Forms.Cursors.Help
        HPBoccupeser.Image = My.Resources.Resources.Icon_help
        HPBoccupeser.Location = New System.Drawing.Point(881, 48)
        HPBoccupeser.Name = "HPBoccupeser"
        HPBoccupeser.Size = New System.Drawing.Size(25, 25)
        HPBoccupeser.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        HPBoccupeser.TabIndex = 32
        HPBoccupeser.TabStop = False
        HPBoccupab.Cursor = System.Windows.Forms.Cursors.Help
        HPBoccupab.Image = My.Resources.Resources.Icon_help
        HPBoccupab.Location = New System.Drawing.Point(881, 18)
        HPBoccupab.Name = "HPBoccupab"
        HPBoccupab.Size = New System.Drawing.Size(25, 25)
        HPBoccupab.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        HPBoccupab.TabIndex = 31
        HPBoccupab.TabStop = False
        CKBprod.AutoSize = True
        CKBprod.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CKBprod.Location = New System.Drawing.Point(12, 80)
        CKBprod.Name = "CKBprod"
        CKBprod.Size = New System.Drawing.Size(88, 21)
        CKBprod.TabIndex = 14
        CKBprod.Text = "produttivo"
        CKBprod.UseVisualStyleBackColor = True
        CKBarte.AutoSize = True
        CKBarte.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CKBarte.Location = New System.Drawing.Point(12, 50)
        CKBarte.Name = "CKBarte"
        CKBarte.Size = New System.Drawing.Size(190, 21)
        CKBarte.TabIndex = 7
        CKBarte.Text = "esercizio arte o professione"
        CKBarte.UseVisualStyleBackColor = True
        TXBmq_prod.Enabled = False
        TXBmq_prod.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TXBmq_prod.Location = New System.Drawing.Point(812, 78)
        TXBmq_prod.Name = "TXBmq_prod"
        TXBmq_prod.Size = New System.Drawing.Size(50, 25)
        TXBmq_prod.TabIndex = 20
        TXBmq_prod.Text = "0"
        TXBmq_prod.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        TXBoccupProd.Enabled = False
        TXBoccupProd.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TXBoccupProd.Location = New System.Drawing.Point(609, 78)
        TXBoccupProd.Name = "TXBoccupProd"
        TXBoccupProd.Size = New System.Drawing.Size(50, 25)
        TXBoccupProd.TabIndex = 18
        TXBoccupProd.Text = "0"
        TXBoccupProd.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        CKBabit.AutoSize = True
        CKBabit.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CKBabit.Location = New System.Drawing.Point(12, 20)
        CKBabit.Name = "CKBabit"
        CKBabit.Size = New System.Drawing.Size(77, 21)
        CKBabit.TabIndex = 0
        CKBabit.Text = "abitativo"
        CKBabit.UseVisualStyleBackColor = True
        Label21.AutoSize = True
        Label21.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label21.Location = New System.Drawing.Point(683, 81)
        Label21.Name = "Label21"
        Label21.Size = New System.Drawing.Size(123, 17)
        Label21.TabIndex = 19
        Label21.Text = "superfici lorde (mq)"
        Label21.TextAlign = System.Drawing.ContentAlignment.TopRight
        Label38.AutoSize = True
        Label38.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label38.Location = New System.Drawing.Point(490, 81)
        Label38.Name = "Label38"
        Label38.Size = New System.Drawing.Size(113, 17)
        Label38.TabIndex = 17
        Label38.Text = "numero occupanti"
        Label38.TextAlign = System.Drawing.ContentAlignment.TopRight
        TXBunitaProd.Enabled = False
        TXBunitaProd.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TXBunitaProd.Location = New System.Drawing.Point(412, 78)
        TXBunitaProd.Name = "TXBunitaProd"
        TXBunitaProd.Size = New System.Drawing.Size(50, 25)
        TXBunitaProd.TabIndex = 16
        TXBunitaProd.Text = "0"
        TXBunitaProd.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Label37.AutoSize = True
        Label37.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label37.Location = New System.Drawing.Point(252, 81)
        Label37.Name = "Label37"
        Label37.Size = New System.Drawing.Size(154, 17)
        Label37.TabIndex = 15
        Label37.Text = "numero unità immobiliari"
        Label37.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        TXBmq_arte.Enabled = False
        TXBmq_arte.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TXBmq_arte.Location = New System.Drawing.Point(812, 48)
        TXBmq_arte.Name = "TXBmq_arte"
        TXBmq_arte.Size = New System.Drawing.Size(50, 25)
        TXBmq_arte.TabIndex = 13
        TXBmq_arte.Text = "0"
        TXBmq_arte.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        TXBoccupArte.Enabled = False
        TXBoccupArte.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TXBoccupArte.Location = New System.Drawing.Point(609, 48)
        TXBoccupArte.Name = "TXBoccupArte"
        TXBoccupArte.Size = New System.Drawing.Size(50, 25)
        TXBoccupArte.TabIndex = 11
        TXBoccupArte.Text = "0"
        TXBoccupArte.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Label18.AutoSize = True
        Label18.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label18.Location = New System.Drawing.Point(683, 51)
        Label18.Name = "Label18"
        Label18.Size = New System.Drawing.Size(123, 17)
        Label18.TabIndex = 12
        Label18.Text = "superfici lorde (mq)"
        Label18.TextAlign = System.Drawing.ContentAlignment.TopRight
        Label30.AutoSize = True
        Label30.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label30.Location = New System.Drawing.Point(490, 51)
        Label30.Name = "Label30"
        Label30.Size = New System.Drawing.Size(113, 17)
        Label30.TabIndex = 10
        Label30.Text = "numero occupanti"
        Label30.TextAlign = System.Drawing.ContentAlignment.TopRight
        TXBunitaArte.Enabled = False
        TXBunitaArte.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TXBunitaArte.Location = New System.Drawing.Point(412, 48)
        TXBunitaArte.Name = "TXBunitaArte"
        TXBunitaArte.Size = New System.Drawing.Size(50, 25)
        TXBunitaArte.TabIndex = 9
        TXBunitaArte.Text = "0"
        TXBunitaArte.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        TXBmq_abit.Enabled = False
        TXBmq_abit.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TXBmq_abit.Location = New System.Drawing.Point(812, 18)
        TXBmq_abit.Name = "TXBmq_abit"
        TXBmq_abit.Size = New System.Drawing.Size(50, 25)
        TXBmq_abit.TabIndex = 6
        TXBmq_abit.Text = "0"
        TXBmq_abit.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Label39.AutoSize = True
        Label39.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label39.Location = New System.Drawing.Point(252, 51)
        Label39.Name = "Label39"
        Label39.Size = New System.Drawing.Size(154, 17)
        Label39.TabIndex = 8
        Label39.Text = "numero unità immobiliari"
        Label39.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Label17.AutoSize = True
        Label17.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label17.Location = New System.Drawing.Point(683, 21)
        Label17.Name = "Label17"
        Label17.Size = New System.Drawing.Size(123, 17)
        Label17.TabIndex = 5
        Label17.Text = "superfici lorde (mq)"
        Label17.TextAlign = System.Drawing.ContentAlignment.TopRight
        TXBoccupAbit.Enabled = False
        TXBoccupAbit.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TXBoccupAbit.Location = New System.Drawing.Point(609, 18)
        TXBoccupAbit.Name = "TXBoccupAbit"
        TXBoccupAbit.Size = New System.Drawing.Size(50, 25)
        TXBoccupAbit.TabIndex = 4
        TXBoccupAbit.Text = "0"
        TXBoccupAbit.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Label15.AutoSize = True
        Label15.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label15.Location = New System.Drawing.Point(490, 21)
        Label15.Name = "Label15"
        Label15.Size = New System.Drawing.Size(113, 17)
        Label15.TabIndex = 3
        Label15.Text = "numero occupanti"
        Label15.TextAlign = System.Drawing.ContentAlignment.TopRight
        Label16.AutoSize = True
        Label16.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label16.Location = New System.Drawing.Point(252, 21)
        Label16.Name = "Label16"
        Label16.Size = New System.Drawing.Size(154, 17)
        Label16.TabIndex = 1
        Label16.Text = "numero unità immobiliari"
        Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        TXBunitaAbit.Enabled = False
        TXBunitaAbit.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TXBunitaAbit.Location = New System.Drawing.Point(412, 18)
        TXBunitaAbit.Name = "TXBunitaAbit"
        TXBunitaAbit.Size = New System.Drawing.Size(50, 25)
        TXBunitaAbit.TabIndex = 2
        TXBunitaAbit.Text = "0"
        TXBunitaAbit.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        BTTindietro2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        BTTindietro2.Image = My.Resources.Resources._28piccola
        BTTindietro2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        BTTindietro2.Location = New System.Drawing.Point(6, 681)
        BTTindietro2.Name = "BTTindietro2"
        BTTindietro2.Size = New System.Drawing.Size(90, 30)
        BTTindietro2.TabIndex = 7
        BTTindietro2.Text = "Indietro"
        BTTindietro2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        BTTindietro2.UseVisualStyleBackColor = True
        BTTavanti3.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        BTTavanti3.Image = My.Resources.Resources._23piccola
        BTTavanti3.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        BTTavanti3.Location = New System.Drawing.Point(839, 681)
        BTTavanti3.Name = "BTTavanti3"
        BTTavanti3.Size = New System.Drawing.Size(80, 30)
        BTTavanti3.TabIndex = 6
        BTTavanti3.Text = "Avanti"
        BTTavanti3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        BTTavanti3.UseVisualStyleBackColor = True
        GRBanno.Controls.Add(TXBannoreal)
        GRBanno.Enabled = False
        GRBanno.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GRBanno.ForeColor = System.Drawing.SystemColors.WindowText
        GRBanno.Location = New System.Drawing.Point(706, 112)
        GRBanno.Name = "GRBanno"
        GRBanno.Size = New System.Drawing.Size(212, 51)
        GRBanno.TabIndex = 3
        GRBanno.TabStop = False
        GRBanno.Text = "Anno di realizzazione"
        TXBannoreal.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TXBannoreal.Location = New System.Drawing.Point(139, 20)
        TXBannoreal.MaxLength = 4
        TXBannoreal.Name = "TXBannoreal"
        TXBannoreal.Size = New System.Drawing.Size(61, 25)
        TXBannoreal.TabIndex = 0
        TXBannoreal.Text = "0"
        TXBannoreal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        GRBsup.Controls.Add(TXBmq)
        GRBsup.Controls.Add(HPBsuper)
        GRBsup.Controls.Add(Label44)
        GRBsup.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GRBsup.ForeColor = System.Drawing.SystemColors.WindowText
        GRBsup.Location = New System.Drawing.Point(436, 112)
        GRBsup.Name = "GRBsup"
        GRBsup.Size = New System.Drawing.Size(263, 51)
        GRBsup.TabIndex = 2
        GRBsup.TabStop = False
        GRBsup.Text = "Superficie lorda complessiva"
        TXBmq.BackColor = System.Drawing.SystemColors.Window
        TXBmq.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TXBmq.Location = New System.Drawing.Point(145, 20)
        TXBmq.Name = "TXBmq"
        TXBmq.Size = New System.Drawing.Size(75, 25)
        TXBmq.TabIndex = 1
        TXBmq.Text = "0"
        TXBmq.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        HPBsuper.Cursor = System.Windows.Forms.Cursors.Help
        HPBsuper.Image = My.Resources.Resources.Icon_help
        HPBsuper.Location = New System.Drawing.Point(227, 18)
        HPBsuper.Name = "HPBsuper"
        HPBsuper.Size = New System.Drawing.Size(25, 25)
        HPBsuper.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        HPBsuper.TabIndex = 34
        HPBsuper.TabStop = False
        Label44.AutoSize = True
        Label44.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label44.Location = New System.Drawing.Point(110, 22)
        Label44.Name = "Label44"
        Label44.Size = New System.Drawing.Size(27, 17)
        Label44.TabIndex = 0
        Label44.Text = "mq"
        GRBepoca.Controls.Add(RBT1984)
        GRBepoca.Controls.Add(RBT1962)
        GRBepoca.Controls.Add(RBT1982)
        GRBepoca.Controls.Add(RBT1972)
        GRBepoca.Controls.Add(RBT1919)
        GRBepoca.Controls.Add(RBT1946)
        GRBepoca.Controls.Add(RBT1920)
        GRBepoca.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GRBepoca.ForeColor = System.Drawing.SystemColors.WindowText
        GRBepoca.Location = New System.Drawing.Point(7, 163)
        GRBepoca.Name = "GRBepoca"
        GRBepoca.Size = New System.Drawing.Size(911, 55)
        GRBepoca.TabIndex = 4
        GRBepoca.TabStop = False
        GRBepoca.Text = "Epoca di realizzazione"
        RBT1984.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        RBT1984.Location = New System.Drawing.Point(810, 7)
        RBT1984.Name = "RBT1984"
        RBT1984.Size = New System.Drawing.Size(89, 46)
        RBT1984.TabIndex = 6
        RBT1984.Text = "dopo il 1984"
        RBT1984.UseVisualStyleBackColor = True
        RBT1962.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        RBT1962.Location = New System.Drawing.Point(480, 7)
        RBT1962.Name = "RBT1962"
        RBT1962.Size = New System.Drawing.Size(101, 46)
        RBT1962.TabIndex = 3
        RBT1962.Text = "tra il 1962 ed il 1971"
        RBT1962.UseVisualStyleBackColor = True
        RBT1982.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        RBT1982.Location = New System.Drawing.Point(700, 7)
        RBT1982.Name = "RBT1982"
        RBT1982.Size = New System.Drawing.Size(101, 46)
        RBT1982.TabIndex = 5
        RBT1982.Text = "tra il 1982 ed il 1984"
        RBT1982.UseVisualStyleBackColor = True
        RBT1972.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        RBT1972.Location = New System.Drawing.Point(590, 7)
        RBT1972.Name = "RBT1972"
        RBT1972.Size = New System.Drawing.Size(101, 46)
        RBT1972.TabIndex = 4
        RBT1972.Text = "tra il 1972 ed il 1981"
        RBT1972.UseVisualStyleBackColor = True
        RBT1919.BackColor = System.Drawing.Color.Transparent
        RBT1919.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        RBT1919.Location = New System.Drawing.Point(150, 7)
        RBT1919.Name = "RBT1919"
        RBT1919.RightToLeft = System.Windows.Forms.RightToLeft.No
        RBT1919.Size = New System.Drawing.Size(85, 46)
        RBT1919.TabIndex = 0
        RBT1919.Text = "prima del 1919"
        RBT1919.UseVisualStyleBackColor = False
        RBT1946.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        RBT1946.Location = New System.Drawing.Point(370, 7)
        RBT1946.Name = "RBT1946"
        RBT1946.Size = New System.Drawing.Size(101, 46)
        RBT1946.TabIndex = 2
        RBT1946.Text = "tra il 1946 ed il 1961"
        RBT1946.UseVisualStyleBackColor = True
        RBT1920.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        RBT1920.Location = New System.Drawing.Point(260, 7)
        RBT1920.Name = "RBT1920"
        RBT1920.Size = New System.Drawing.Size(101, 46)
        RBT1920.TabIndex = 1
        RBT1920.Text = "tra il 1920 ed il 1945"
        RBT1920.UseVisualStyleBackColor = True
        GRBtip.Controls.Add(RBTcls)
        GRBtip.Controls.Add(RBTacc)
        GRBtip.Controls.Add(RBTmurat)
        GRBtip.Enabled = False
        GRBtip.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GRBtip.ForeColor = System.Drawing.SystemColors.WindowText
        GRBtip.Location = New System.Drawing.Point(7, 112)
        GRBtip.Name = "GRBtip"
        GRBtip.Size = New System.Drawing.Size(422, 51)
        GRBtip.TabIndex = 1
        GRBtip.TabStop = False
        GRBtip.Text = "Tipologia costruttiva"
        RBTcls.AutoSize = True
        RBTcls.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        RBTcls.Location = New System.Drawing.Point(12, 22)
        RBTcls.Name = "RBTcls"
        RBTcls.Size = New System.Drawing.Size(143, 21)
        RBTcls.TabIndex = 0
        RBTcls.TabStop = True
        RBTcls.Text = "calcestruzzo armato"
        RBTcls.UseVisualStyleBackColor = True
        RBTacc.AutoSize = True
        RBTacc.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        RBTacc.Location = New System.Drawing.Point(350, 22)
        RBTacc.Name = "RBTacc"
        RBTacc.Size = New System.Drawing.Size(66, 21)
        RBTacc.TabIndex = 2
        RBTacc.TabStop = True
        RBTacc.Text = "acciaio"
        RBTacc.UseVisualStyleBackColor = True
        RBTmurat.AutoSize = True
        RBTmurat.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        RBTmurat.Location = New System.Drawing.Point(189, 22)
        RBTmurat.Name = "RBTmurat"
        RBTmurat.Size = New System.Drawing.Size(126, 21)
        RBTmurat.TabIndex = 1
        RBTmurat.TabStop = True
        RBTmurat.Text = "muratura o mista"
        RBTmurat.UseVisualStyleBackColor = True
        GRBdichiara.Controls.Add(CKBdich1)
        GRBdichiara.Controls.Add(GRBlav)
        GRBdichiara.Controls.Add(GRBsism)
        GRBdichiara.Controls.Add(CKBdich9)
        GRBdichiara.Controls.Add(CKBdich8)
        GRBdichiara.Controls.Add(CKBvariaz)
        GRBdichiara.Controls.Add(IPBsgomb)
        GRBdichiara.Controls.Add(IPBvar)
        GRBdichiara.Controls.Add(IPBres)
        GRBdichiara.Controls.Add(IPBaltrinterv)
        GRBdichiara.Controls.Add(IPBr4)
        GRBdichiara.Controls.Add(IPBdpr)
        GRBdichiara.Controls.Add(IPBfuga)
        GRBdichiara.Controls.Add(IPBclassif)
        GRBdichiara.Controls.Add(CKBsgombero)
        GRBdichiara.Controls.Add(CKBfuga)
        GRBdichiara.Controls.Add(CKBclassificazione)
        GRBdichiara.Controls.Add(CKBdich4)
        GRBdichiara.Controls.Add(CKBdich3)
        GRBdichiara.Controls.Add(CKBdich2)
        GRBdichiara.Controls.Add(GroupBox9)
        GRBdichiara.Controls.Add(GroupBox19)
        GRBdichiara.Controls.Add(GRBvaria)
        GRBdichiara.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GRBdichiara.ForeColor = System.Drawing.SystemColors.WindowText
        GRBdichiara.Location = New System.Drawing.Point(7, 218)
        GRBdichiara.Name = "GRBdichiara"
        GRBdichiara.Size = New System.Drawing.Size(911, 457)
        GRBdichiara.TabIndex = 5
        GRBdichiara.TabStop = False
        GRBdichiara.Text = "Dichiara inoltre che:"
        CKBdich1.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        CKBdich1.Checked = True
        CKBdich1.CheckState = System.Windows.Forms.CheckState.Checked
        CKBdich1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CKBdich1.Location = New System.Drawing.Point(10, 20)
        CKBdich1.Name = "CKBdich1"
        CKBdich1.Size = New System.Drawing.Size(864, 38)
        CKBdich1.TabIndex = 0
        CKBdich1.Text = resources.GetString("CKBdich1.Text")
        CKBdich1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        CKBdich1.UseVisualStyleBackColor = True
        GRBlav.Controls.Add(RBTnolav)
        GRBlav.Controls.Add(RBTsilav)
        GRBlav.Controls.Add(GRBlav2)
        GRBlav.Location = New System.Drawing.Point(30, 49)
        GRBlav.Name = "GRBlav"
        GRBlav.Size = New System.Drawing.Size(827, 70)
        GRBlav.TabIndex = 25
        GRBlav.TabStop = False
        RBTnolav.AutoSize = True
        RBTnolav.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        RBTnolav.Location = New System.Drawing.Point(213, 12)
        RBTnolav.Name = "RBTnolav"
        RBTnolav.Size = New System.Drawing.Size(579, 21)
        RBTnolav.TabIndex = 2
        RBTnolav.TabStop = True
        RBTnolav.Text = "non sono stati già eseguiti o erano in corso alla data di pubblicazione dell'OPCM" & _
    " 3907 e sono:"
        RBTnolav.UseVisualStyleBackColor = True
        RBTsilav.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        RBTsilav.Location = New System.Drawing.Point(7, 13)
        RBTsilav.Name = "RBTsilav"
        RBTsilav.Size = New System.Drawing.Size(165, 21)
        RBTsilav.TabIndex = 0
        RBTsilav.TabStop = True
        RBTsilav.Text = "non sono ancora iniziati"
        RBTsilav.UseVisualStyleBackColor = True
        GRBlav2.Controls.Add(RBTnoconcl)
        GRBlav2.Controls.Add(RBTsiconcl)
        GRBlav2.Controls.Add(DTPconcl)
        GRBlav2.Enabled = False
        GRBlav2.Location = New System.Drawing.Point(231, 25)
        GRBlav2.Name = "GRBlav2"
        GRBlav2.Size = New System.Drawing.Size(561, 42)
        GRBlav2.TabIndex = 5
        GRBlav2.TabStop = False
        RBTnoconcl.AutoSize = True
        RBTnoconcl.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        RBTnoconcl.Location = New System.Drawing.Point(289, 15)
        RBTnoconcl.Name = "RBTnoconcl"
        RBTnoconcl.Size = New System.Drawing.Size(117, 21)
        RBTnoconcl.TabIndex = 4
        RBTnoconcl.TabStop = True
        RBTnoconcl.Text = "ancora in corso"
        RBTnoconcl.UseVisualStyleBackColor = True
        RBTsiconcl.AutoSize = True
        RBTsiconcl.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        RBTsiconcl.Location = New System.Drawing.Point(12, 15)
        RBTsiconcl.Name = "RBTsiconcl"
        RBTsiconcl.Size = New System.Drawing.Size(116, 21)
        RBTsiconcl.TabIndex = 3
        RBTsiconcl.TabStop = True
        RBTsiconcl.Text = "conclusi in data"
        RBTsiconcl.UseVisualStyleBackColor = True
        DTPconcl.Enabled = False
        DTPconcl.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DTPconcl.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        DTPconcl.Location = New System.Drawing.Point(134, 13)
        DTPconcl.MaxDate = New Date(2030, 12, 31, 0, 0, 0, 0)
        DTPconcl.MinDate = New Date(1900, 1, 1, 0, 0, 0, 0)
        DTPconcl.Name = "DTPconcl"
        DTPconcl.Size = New System.Drawing.Size(91, 25)
        DTPconcl.TabIndex = 1
        DTPconcl.Value = New Date(1900, 1, 1, 0, 0, 0, 0)
        GRBsism.Controls.Add(RBTsiclass)
        GRBsism.Controls.Add(RBTnoclass)
        GRBsism.Location = New System.Drawing.Point(395, 194)
        GRBsism.Name = "GRBsism"
        GRBsism.Size = New System.Drawing.Size(462, 40)
        GRBsism.TabIndex = 5
        GRBsism.TabStop = False
        RBTsiclass.AutoSize = True
        RBTsiclass.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        RBTsiclass.Location = New System.Drawing.Point(16, 14)
        RBTsiclass.Name = "RBTsiclass"
        RBTsiclass.Size = New System.Drawing.Size(159, 21)
        RBTsiclass.TabIndex = 0
        RBTsiclass.Text = "era classificato sismico"
        RBTsiclass.UseVisualStyleBackColor = True
        RBTnoclass.AutoSize = True
        RBTnoclass.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        RBTnoclass.Location = New System.Drawing.Point(202, 13)
        RBTnoclass.Name = "RBTnoclass"
        RBTnoclass.Size = New System.Drawing.Size(185, 21)
        RBTnoclass.TabIndex = 1
        RBTnoclass.Text = "non era classificato sismico"
        RBTnoclass.UseVisualStyleBackColor = True
        CKBdich9.AutoSize = True
        CKBdich9.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CKBdich9.Location = New System.Drawing.Point(10, 430)
        CKBdich9.Name = "CKBdich9"
        CKBdich9.Size = New System.Drawing.Size(767, 21)
        CKBdich9.TabIndex = 25
        CKBdich9.Text = "relativamente alla tipologia di ""rafforzamento locale"", sono rispettate tutte le " & _
    "condizioni di ammissibilità previste dall'ordinanza"
        CKBdich9.UseVisualStyleBackColor = True
        CKBdich8.AutoSize = True
        CKBdich8.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CKBdich8.Location = New System.Drawing.Point(10, 408)
        CKBdich8.Name = "CKBdich8"
        CKBdich8.Size = New System.Drawing.Size(589, 21)
        CKBdich8.TabIndex = 24
    End Sub

End Class
