Partial Class scheda_b
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(scheda_b))
        Me.RadioButton17 = New System.Windows.Forms.RadioButton()
        Me.RadioButton18 = New System.Windows.Forms.RadioButton()
        Me.RadioButton19 = New System.Windows.Forms.RadioButton()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.RadioButton20 = New System.Windows.Forms.RadioButton()
        Me.RadioButton21 = New System.Windows.Forms.RadioButton()
        Me.RadioButton22 = New System.Windows.Forms.RadioButton()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.RadioButton23 = New System.Windows.Forms.RadioButton()
        Me.RadioButton24 = New System.Windows.Forms.RadioButton()
        Me.RadioButton25 = New System.Windows.Forms.RadioButton()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.TextBox34 = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.GroupBox14 = New System.Windows.Forms.GroupBox()
        Me.RadioButton30 = New System.Windows.Forms.RadioButton()
        Me.RadioButton31 = New System.Windows.Forms.RadioButton()
        Me.RadioButton32 = New System.Windows.Forms.RadioButton()
        Me.RadioButton33 = New System.Windows.Forms.RadioButton()
        Me.RadioButton34 = New System.Windows.Forms.RadioButton()
        Me.RadioButton35 = New System.Windows.Forms.RadioButton()
        Me.RadioButton36 = New System.Windows.Forms.RadioButton()
        Me.GroupBox15 = New System.Windows.Forms.GroupBox()
        Me.RadioButton37 = New System.Windows.Forms.RadioButton()
        Me.RadioButton38 = New System.Windows.Forms.RadioButton()
        Me.RadioButton39 = New System.Windows.Forms.RadioButton()
        Me.GroupBox16 = New System.Windows.Forms.GroupBox()
        Me.RadioButton40 = New System.Windows.Forms.RadioButton()
        Me.RadioButton41 = New System.Windows.Forms.RadioButton()
        Me.RadioButton42 = New System.Windows.Forms.RadioButton()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.GroupBox17 = New System.Windows.Forms.GroupBox()
        Me.CheckBox6 = New System.Windows.Forms.CheckBox()
        Me.CheckBox7 = New System.Windows.Forms.CheckBox()
        Me.CheckBox8 = New System.Windows.Forms.CheckBox()
        Me.CheckBox9 = New System.Windows.Forms.CheckBox()
        Me.CheckBox10 = New System.Windows.Forms.CheckBox()
        Me.LBLcodice = New System.Windows.Forms.Label()
        Me.TXBcodice = New System.Windows.Forms.TextBox()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TLSnomeutente = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TBRcontrib = New System.Windows.Forms.TabPage()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.CKBallegati = New System.Windows.Forms.CheckBox()
        Me.GRBcontributo = New System.Windows.Forms.GroupBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TXBimporto = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TXBcofinanz = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TXBcontributo = New System.Windows.Forms.TextBox()
        Me.BTTindietro3 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.BTTannulla = New System.Windows.Forms.Button()
        Me.BTTstampa = New System.Windows.Forms.Button()
        Me.BTTsalva = New System.Windows.Forms.Button()
        Me.TBRdich = New System.Windows.Forms.TabPage()
        Me.GRBdichiara_2 = New System.Windows.Forms.GroupBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TXBpercofinan = New System.Windows.Forms.TextBox()
        Me.CKBdich_9 = New System.Windows.Forms.CheckBox()
        Me.GRBdichiara_1 = New System.Windows.Forms.GroupBox()
        Me.IPB_4 = New System.Windows.Forms.PictureBox()
        Me.IPB_5 = New System.Windows.Forms.PictureBox()
        Me.IPB_6 = New System.Windows.Forms.PictureBox()
        Me.CKBdich_8 = New System.Windows.Forms.CheckBox()
        Me.CKBdich_7 = New System.Windows.Forms.CheckBox()
        Me.CKBdich_6 = New System.Windows.Forms.CheckBox()
        Me.CKBdich_2 = New System.Windows.Forms.CheckBox()
        Me.CKBdich_5 = New System.Windows.Forms.CheckBox()
        Me.CKBdich_3 = New System.Windows.Forms.CheckBox()
        Me.CKBdich_4 = New System.Windows.Forms.CheckBox()
        Me.TXBvolume = New System.Windows.Forms.TextBox()
        Me.IPB_2 = New System.Windows.Forms.PictureBox()
        Me.IPB_1 = New System.Windows.Forms.PictureBox()
        Me.TXBindice = New System.Windows.Forms.TextBox()
        Me.TXBsuperficie = New System.Windows.Forms.TextBox()
        Me.CKBdich_1 = New System.Windows.Forms.CheckBox()
        Me.BTTindietro2 = New System.Windows.Forms.Button()
        Me.BTTavanti3 = New System.Windows.Forms.Button()
        Me.TBRchiede = New System.Windows.Forms.TabPage()
        Me.BTTindietro = New System.Windows.Forms.Button()
        Me.BTTavanti2 = New System.Windows.Forms.Button()
        Me.GRBdenom = New System.Windows.Forms.GroupBox()
        Me.TXBdestin = New System.Windows.Forms.TextBox()
        Me.TXBdenom = New System.Windows.Forms.TextBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.GRBcoordin = New System.Windows.Forms.GroupBox()
        Me.TXBfuso = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TXBn = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TXBe = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.GRBubicaz = New System.Windows.Forms.GroupBox()
        Me.TXBcivico = New System.Windows.Forms.TextBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.TXBviapiazza = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.TXBfrazione = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.GRBinterv = New System.Windows.Forms.GroupBox()
        Me.RBTdemo = New System.Windows.Forms.RadioButton()
        Me.RBTmigl = New System.Windows.Forms.RadioButton()
        Me.RBTraff = New System.Windows.Forms.RadioButton()
        Me.TBRdat = New System.Windows.Forms.TabPage()
        Me.BTTavanti = New System.Windows.Forms.Button()
        Me.GRBdatigen = New System.Windows.Forms.GroupBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.TXBaccg = New System.Windows.Forms.TextBox()
        Me.TXBclass2 = New System.Windows.Forms.TextBox()
        Me.LBLdeclass = New System.Windows.Forms.Label()
        Me.TXBclass1 = New System.Windows.Forms.TextBox()
        Me.LBLclass = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.DTPin = New System.Windows.Forms.DateTimePicker()
        Me.CMBcomune = New System.Windows.Forms.ComboBox()
        Me.CMBprovincia = New System.Windows.Forms.ComboBox()
        Me.CMBregione = New System.Windows.Forms.ComboBox()
        Me.LBLcom = New System.Windows.Forms.Label()
        Me.LBLprov = New System.Windows.Forms.Label()
        Me.LBLreg = New System.Windows.Forms.Label()
        Me.GRBdatiper = New System.Windows.Forms.GroupBox()
        Me.PCBko = New System.Windows.Forms.PictureBox()
        Me.PCBok = New System.Windows.Forms.PictureBox()
        Me.TXBqualità = New System.Windows.Forms.TextBox()
        Me.TXBcf = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.LBLcf = New System.Windows.Forms.Label()
        Me.TXBcognome = New System.Windows.Forms.TextBox()
        Me.TXBnome = New System.Windows.Forms.TextBox()
        Me.LBLcognome = New System.Windows.Forms.Label()
        Me.LBLnome = New System.Windows.Forms.Label()
        Me.TBCdatigenerali = New System.Windows.Forms.TabControl()
        Me.Pm1 = New System.Windows.Forms.Panel()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.TBRcontrib.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GRBcontributo.SuspendLayout()
        Me.TBRdich.SuspendLayout()
        Me.GRBdichiara_2.SuspendLayout()
        Me.GRBdichiara_1.SuspendLayout()
        CType(Me.IPB_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IPB_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IPB_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IPB_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IPB_1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TBRchiede.SuspendLayout()
        Me.GRBdenom.SuspendLayout()
        Me.GRBcoordin.SuspendLayout()
        Me.GRBubicaz.SuspendLayout()
        Me.GRBinterv.SuspendLayout()
        Me.TBRdat.SuspendLayout()
        Me.GRBdatigen.SuspendLayout()
        Me.GRBdatiper.SuspendLayout()
        CType(Me.PCBko, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PCBok, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TBCdatigenerali.SuspendLayout()
        Me.SuspendLayout()
        '
        'RadioButton17
        '
        Me.RadioButton17.AutoSize = True
        Me.RadioButton17.Location = New System.Drawing.Point(8, 22)
        Me.RadioButton17.Name = "RadioButton17"
        Me.RadioButton17.Size = New System.Drawing.Size(119, 17)
        Me.RadioButton17.TabIndex = 10
        Me.RadioButton17.TabStop = True
        Me.RadioButton17.Text = "calcestruzzo armato"
        Me.RadioButton17.UseVisualStyleBackColor = True
        '
        'RadioButton18
        '
        Me.RadioButton18.AutoSize = True
        Me.RadioButton18.Location = New System.Drawing.Point(8, 47)
        Me.RadioButton18.Name = "RadioButton18"
        Me.RadioButton18.Size = New System.Drawing.Size(102, 17)
        Me.RadioButton18.TabIndex = 8
        Me.RadioButton18.TabStop = True
        Me.RadioButton18.Text = "muratura o mista"
        Me.RadioButton18.UseVisualStyleBackColor = True
        '
        'RadioButton19
        '
        Me.RadioButton19.AutoSize = True
        Me.RadioButton19.Location = New System.Drawing.Point(8, 70)
        Me.RadioButton19.Name = "RadioButton19"
        Me.RadioButton19.Size = New System.Drawing.Size(59, 17)
        Me.RadioButton19.TabIndex = 9
        Me.RadioButton19.TabStop = True
        Me.RadioButton19.Text = "acciaio"
        Me.RadioButton19.UseVisualStyleBackColor = True
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.RadioButton17)
        Me.GroupBox10.Controls.Add(Me.RadioButton19)
        Me.GroupBox10.Controls.Add(Me.RadioButton18)
        Me.GroupBox10.Location = New System.Drawing.Point(7, 239)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(200, 224)
        Me.GroupBox10.TabIndex = 3
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Epoca di realizzazione"
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.RadioButton20)
        Me.GroupBox11.Controls.Add(Me.RadioButton21)
        Me.GroupBox11.Controls.Add(Me.RadioButton22)
        Me.GroupBox11.Location = New System.Drawing.Point(7, 132)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(200, 100)
        Me.GroupBox11.TabIndex = 2
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "Tipologia costruttiva"
        '
        'RadioButton20
        '
        Me.RadioButton20.AutoSize = True
        Me.RadioButton20.Location = New System.Drawing.Point(8, 21)
        Me.RadioButton20.Name = "RadioButton20"
        Me.RadioButton20.Size = New System.Drawing.Size(119, 17)
        Me.RadioButton20.TabIndex = 7
        Me.RadioButton20.TabStop = True
        Me.RadioButton20.Text = "calcestruzzo armato"
        Me.RadioButton20.UseVisualStyleBackColor = True
        '
        'RadioButton21
        '
        Me.RadioButton21.AutoSize = True
        Me.RadioButton21.Location = New System.Drawing.Point(8, 69)
        Me.RadioButton21.Name = "RadioButton21"
        Me.RadioButton21.Size = New System.Drawing.Size(59, 17)
        Me.RadioButton21.TabIndex = 6
        Me.RadioButton21.TabStop = True
        Me.RadioButton21.Text = "acciaio"
        Me.RadioButton21.UseVisualStyleBackColor = True
        '
        'RadioButton22
        '
        Me.RadioButton22.AutoSize = True
        Me.RadioButton22.Location = New System.Drawing.Point(8, 46)
        Me.RadioButton22.Name = "RadioButton22"
        Me.RadioButton22.Size = New System.Drawing.Size(102, 17)
        Me.RadioButton22.TabIndex = 5
        Me.RadioButton22.TabStop = True
        Me.RadioButton22.Text = "muratura o mista"
        Me.RadioButton22.UseVisualStyleBackColor = True
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.RadioButton23)
        Me.GroupBox12.Controls.Add(Me.RadioButton24)
        Me.GroupBox12.Controls.Add(Me.RadioButton25)
        Me.GroupBox12.Controls.Add(Me.Label31)
        Me.GroupBox12.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(384, 119)
        Me.GroupBox12.TabIndex = 1
        Me.GroupBox12.TabStop = False
        '
        'RadioButton23
        '
        Me.RadioButton23.AutoSize = True
        Me.RadioButton23.Location = New System.Drawing.Point(9, 89)
        Me.RadioButton23.Name = "RadioButton23"
        Me.RadioButton23.Size = New System.Drawing.Size(72, 17)
        Me.RadioButton23.TabIndex = 3
        Me.RadioButton23.TabStop = True
        Me.RadioButton23.Text = "produttivo"
        Me.RadioButton23.UseVisualStyleBackColor = True
        '
        'RadioButton24
        '
        Me.RadioButton24.AutoSize = True
        Me.RadioButton24.Location = New System.Drawing.Point(9, 64)
        Me.RadioButton24.Name = "RadioButton24"
        Me.RadioButton24.Size = New System.Drawing.Size(141, 17)
        Me.RadioButton24.TabIndex = 2
        Me.RadioButton24.TabStop = True
        Me.RadioButton24.Text = "eserc. arte o professione"
        Me.RadioButton24.UseVisualStyleBackColor = True
        '
        'RadioButton25
        '
        Me.RadioButton25.AutoSize = True
        Me.RadioButton25.Location = New System.Drawing.Point(9, 41)
        Me.RadioButton25.Name = "RadioButton25"
        Me.RadioButton25.Size = New System.Drawing.Size(65, 17)
        Me.RadioButton25.TabIndex = 1
        Me.RadioButton25.TabStop = True
        Me.RadioButton25.Text = "abitativo"
        Me.RadioButton25.UseVisualStyleBackColor = True
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(6, 16)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(95, 13)
        Me.Label31.TabIndex = 0
        Me.Label31.Text = "L'edificio è ad uso:"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(240, 267)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(25, 15)
        Me.Label34.TabIndex = 11
        Me.Label34.Text = "mq"
        '
        'TextBox34
        '
        Me.TextBox34.Location = New System.Drawing.Point(184, 265)
        Me.TextBox34.Name = "TextBox34"
        Me.TextBox34.Size = New System.Drawing.Size(53, 20)
        Me.TextBox34.TabIndex = 10
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(14, 266)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(164, 15)
        Me.Label35.TabIndex = 9
        Me.Label35.Text = "Superficie lorda complessiva"
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.RadioButton30)
        Me.GroupBox14.Controls.Add(Me.RadioButton31)
        Me.GroupBox14.Controls.Add(Me.RadioButton32)
        Me.GroupBox14.Controls.Add(Me.RadioButton33)
        Me.GroupBox14.Controls.Add(Me.RadioButton34)
        Me.GroupBox14.Controls.Add(Me.RadioButton35)
        Me.GroupBox14.Controls.Add(Me.RadioButton36)
        Me.GroupBox14.Location = New System.Drawing.Point(7, 177)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(743, 76)
        Me.GroupBox14.TabIndex = 3
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "Epoca di realizzazione"
        '
        'RadioButton30
        '
        Me.RadioButton30.Location = New System.Drawing.Point(631, 20)
        Me.RadioButton30.Name = "RadioButton30"
        Me.RadioButton30.Size = New System.Drawing.Size(94, 40)
        Me.RadioButton30.TabIndex = 14
        Me.RadioButton30.Text = "dopo il 1984"
        Me.RadioButton30.UseVisualStyleBackColor = True
        '
        'RadioButton31
        '
        Me.RadioButton31.Location = New System.Drawing.Point(307, 20)
        Me.RadioButton31.Name = "RadioButton31"
        Me.RadioButton31.Size = New System.Drawing.Size(87, 40)
        Me.RadioButton31.TabIndex = 13
        Me.RadioButton31.Text = "tra il 1962 ed il 1971"
        Me.RadioButton31.UseVisualStyleBackColor = True
        '
        'RadioButton32
        '
        Me.RadioButton32.Location = New System.Drawing.Point(525, 20)
        Me.RadioButton32.Name = "RadioButton32"
        Me.RadioButton32.Size = New System.Drawing.Size(87, 40)
        Me.RadioButton32.TabIndex = 12
        Me.RadioButton32.Text = "tra il 1982 ed il 1984"
        Me.RadioButton32.UseVisualStyleBackColor = True
        '
        'RadioButton33
        '
        Me.RadioButton33.Location = New System.Drawing.Point(412, 20)
        Me.RadioButton33.Name = "RadioButton33"
        Me.RadioButton33.Size = New System.Drawing.Size(87, 40)
        Me.RadioButton33.TabIndex = 11
        Me.RadioButton33.Text = "tra il 1972 ed il 1981"
        Me.RadioButton33.UseVisualStyleBackColor = True
        '
        'RadioButton34
        '
        Me.RadioButton34.BackColor = System.Drawing.Color.Transparent
        Me.RadioButton34.Location = New System.Drawing.Point(10, 18)
        Me.RadioButton34.Name = "RadioButton34"
        Me.RadioButton34.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioButton34.Size = New System.Drawing.Size(73, 40)
        Me.RadioButton34.TabIndex = 10
        Me.RadioButton34.Text = "prima del 1919"
        Me.RadioButton34.UseVisualStyleBackColor = False
        '
        'RadioButton35
        '
        Me.RadioButton35.Location = New System.Drawing.Point(205, 18)
        Me.RadioButton35.Name = "RadioButton35"
        Me.RadioButton35.Size = New System.Drawing.Size(87, 40)
        Me.RadioButton35.TabIndex = 9
        Me.RadioButton35.Text = "tra il 1946 ed il 1961"
        Me.RadioButton35.UseVisualStyleBackColor = True
        '
        'RadioButton36
        '
        Me.RadioButton36.Location = New System.Drawing.Point(104, 20)
        Me.RadioButton36.Name = "RadioButton36"
        Me.RadioButton36.Size = New System.Drawing.Size(87, 40)
        Me.RadioButton36.TabIndex = 8
        Me.RadioButton36.Text = "tra il 1920 ed il 1945"
        Me.RadioButton36.UseVisualStyleBackColor = True
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.RadioButton37)
        Me.GroupBox15.Controls.Add(Me.RadioButton38)
        Me.GroupBox15.Controls.Add(Me.RadioButton39)
        Me.GroupBox15.Location = New System.Drawing.Point(7, 116)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(743, 55)
        Me.GroupBox15.TabIndex = 2
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Text = "Tipologia costruttiva"
        '
        'RadioButton37
        '
        Me.RadioButton37.AutoSize = True
        Me.RadioButton37.Location = New System.Drawing.Point(8, 22)
        Me.RadioButton37.Name = "RadioButton37"
        Me.RadioButton37.Size = New System.Drawing.Size(119, 17)
        Me.RadioButton37.TabIndex = 7
        Me.RadioButton37.TabStop = True
        Me.RadioButton37.Text = "calcestruzzo armato"
        Me.RadioButton37.UseVisualStyleBackColor = True
        '
        'RadioButton38
        '
        Me.RadioButton38.AutoSize = True
        Me.RadioButton38.Location = New System.Drawing.Point(418, 22)
        Me.RadioButton38.Name = "RadioButton38"
        Me.RadioButton38.Size = New System.Drawing.Size(59, 17)
        Me.RadioButton38.TabIndex = 6
        Me.RadioButton38.TabStop = True
        Me.RadioButton38.Text = "acciaio"
        Me.RadioButton38.UseVisualStyleBackColor = True
        '
        'RadioButton39
        '
        Me.RadioButton39.AutoSize = True
        Me.RadioButton39.Location = New System.Drawing.Point(220, 22)
        Me.RadioButton39.Name = "RadioButton39"
        Me.RadioButton39.Size = New System.Drawing.Size(102, 17)
        Me.RadioButton39.TabIndex = 5
        Me.RadioButton39.TabStop = True
        Me.RadioButton39.Text = "muratura o mista"
        Me.RadioButton39.UseVisualStyleBackColor = True
        '
        'GroupBox16
        '
        Me.GroupBox16.Controls.Add(Me.RadioButton40)
        Me.GroupBox16.Controls.Add(Me.RadioButton41)
        Me.GroupBox16.Controls.Add(Me.RadioButton42)
        Me.GroupBox16.Controls.Add(Me.Label36)
        Me.GroupBox16.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(201, 106)
        Me.GroupBox16.TabIndex = 1
        Me.GroupBox16.TabStop = False
        '
        'RadioButton40
        '
        Me.RadioButton40.AutoSize = True
        Me.RadioButton40.Location = New System.Drawing.Point(9, 80)
        Me.RadioButton40.Name = "RadioButton40"
        Me.RadioButton40.Size = New System.Drawing.Size(72, 17)
        Me.RadioButton40.TabIndex = 3
        Me.RadioButton40.TabStop = True
        Me.RadioButton40.Text = "produttivo"
        Me.RadioButton40.UseVisualStyleBackColor = True
        '
        'RadioButton41
        '
        Me.RadioButton41.AutoSize = True
        Me.RadioButton41.Location = New System.Drawing.Point(9, 57)
        Me.RadioButton41.Name = "RadioButton41"
        Me.RadioButton41.Size = New System.Drawing.Size(141, 17)
        Me.RadioButton41.TabIndex = 2
        Me.RadioButton41.TabStop = True
        Me.RadioButton41.Text = "eserc. arte o professione"
        Me.RadioButton41.UseVisualStyleBackColor = True
        '
        'RadioButton42
        '
        Me.RadioButton42.AutoSize = True
        Me.RadioButton42.Location = New System.Drawing.Point(9, 34)
        Me.RadioButton42.Name = "RadioButton42"
        Me.RadioButton42.Size = New System.Drawing.Size(65, 17)
        Me.RadioButton42.TabIndex = 1
        Me.RadioButton42.TabStop = True
        Me.RadioButton42.Text = "abitativo"
        Me.RadioButton42.UseVisualStyleBackColor = True
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(6, 13)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(95, 13)
        Me.Label36.TabIndex = 0
        Me.Label36.Text = "L'edificio è ad uso:"
        '
        'GroupBox17
        '
        Me.GroupBox17.Controls.Add(Me.CheckBox6)
        Me.GroupBox17.Controls.Add(Me.CheckBox7)
        Me.GroupBox17.Controls.Add(Me.CheckBox8)
        Me.GroupBox17.Controls.Add(Me.CheckBox9)
        Me.GroupBox17.Controls.Add(Me.CheckBox10)
        Me.GroupBox17.Location = New System.Drawing.Point(7, 295)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New System.Drawing.Size(743, 216)
        Me.GroupBox17.TabIndex = 13
        Me.GroupBox17.TabStop = False
        Me.GroupBox17.Text = "dichiara inoltre che:"
        '
        'CheckBox6
        '
        Me.CheckBox6.AutoSize = True
        Me.CheckBox6.Location = New System.Drawing.Point(10, 144)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(289, 17)
        Me.CheckBox6.TabIndex = 16
        Me.CheckBox6.Text = "l'edificio è stato progettato o costruito quando il Comune"
        Me.CheckBox6.UseVisualStyleBackColor = True
        '
        'CheckBox7
        '
        Me.CheckBox7.Location = New System.Drawing.Point(10, 100)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(727, 38)
        Me.CheckBox7.TabIndex = 15
        Me.CheckBox7.Text = resources.GetString("CheckBox7.Text")
        Me.CheckBox7.UseVisualStyleBackColor = True
        '
        'CheckBox8
        '
        Me.CheckBox8.AutoSize = True
        Me.CheckBox8.Location = New System.Drawing.Point(10, 75)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Size = New System.Drawing.Size(289, 17)
        Me.CheckBox8.TabIndex = 14
        Me.CheckBox8.Text = "l'edificio non è ridotto allo stato di rudere o abbandonato"
        Me.CheckBox8.UseVisualStyleBackColor = True
        '
        'CheckBox9
        '
        Me.CheckBox9.AutoSize = True
        Me.CheckBox9.Location = New System.Drawing.Point(10, 50)
        Me.CheckBox9.Name = "CheckBox9"
        Me.CheckBox9.Size = New System.Drawing.Size(420, 17)
        Me.CheckBox9.TabIndex = 13
        Me.CheckBox9.Text = "l'edificio non ricade in area classificata R4 dal piano per l'assetto idrogeologic" & _
    "o (PAI)"
        Me.CheckBox9.UseVisualStyleBackColor = True
        '
        'CheckBox10
        '
        Me.CheckBox10.AutoSize = True
        Me.CheckBox10.Location = New System.Drawing.Point(10, 25)
        Me.CheckBox10.Name = "CheckBox10"
        Me.CheckBox10.Size = New System.Drawing.Size(601, 17)
        Me.CheckBox10.TabIndex = 12
        Me.CheckBox10.Text = "l'edificio non è oggetto di inteventi strutturali che usufruiscono di contributi a" & _
    " carico di risorse pubbliche per la stessa finalità"
        Me.CheckBox10.UseVisualStyleBackColor = True
        '
        'LBLcodice
        '
        Me.LBLcodice.AutoSize = True
        Me.LBLcodice.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLcodice.Location = New System.Drawing.Point(680, 9)
        Me.LBLcodice.Name = "LBLcodice"
        Me.LBLcodice.Size = New System.Drawing.Size(95, 17)
        Me.LBLcodice.TabIndex = 0
        Me.LBLcodice.Text = "Codice richiesta"
        '
        'TXBcodice
        '
        Me.TXBcodice.Enabled = False
        Me.TXBcodice.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXBcodice.Location = New System.Drawing.Point(808, 7)
        Me.TXBcodice.Name = "TXBcodice"
        Me.TXBcodice.Size = New System.Drawing.Size(287, 25)
        Me.TXBcodice.TabIndex = 0
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.TLSnomeutente})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 682)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Padding = New System.Windows.Forms.Padding(1, 0, 12, 0)
        Me.StatusStrip1.Size = New System.Drawing.Size(1108, 22)
        Me.StatusStrip1.TabIndex = 0
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripStatusLabel1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(45, 17)
        Me.ToolStripStatusLabel1.Text = "Utente:"
        '
        'TLSnomeutente
        '
        Me.TLSnomeutente.BackColor = System.Drawing.Color.Transparent
        Me.TLSnomeutente.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TLSnomeutente.Name = "TLSnomeutente"
        Me.TLSnomeutente.Size = New System.Drawing.Size(61, 17)
        Me.TLSnomeutente.Text = "non attivo"
        '
        'TBRcontrib
        '
        Me.TBRcontrib.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.TBRcontrib.Controls.Add(Me.GroupBox3)
        Me.TBRcontrib.Controls.Add(Me.GRBcontributo)
        Me.TBRcontrib.Controls.Add(Me.BTTindietro3)
        Me.TBRcontrib.Controls.Add(Me.Button1)
        Me.TBRcontrib.Controls.Add(Me.BTTannulla)
        Me.TBRcontrib.Controls.Add(Me.BTTstampa)
        Me.TBRcontrib.Controls.Add(Me.BTTsalva)
        Me.TBRcontrib.Location = New System.Drawing.Point(4, 26)
        Me.TBRcontrib.Name = "TBRcontrib"
        Me.TBRcontrib.Padding = New System.Windows.Forms.Padding(3)
        Me.TBRcontrib.Size = New System.Drawing.Size(1080, 628)
        Me.TBRcontrib.TabIndex = 3
        Me.TBRcontrib.Text = "CONTRIBUTO"
        Me.TBRcontrib.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.CKBallegati)
        Me.GroupBox3.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.GroupBox3.Location = New System.Drawing.Point(8, 312)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(1063, 76)
        Me.GroupBox3.TabIndex = 1
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Allegati:"
        '
        'CKBallegati
        '
        Me.CKBallegati.AutoSize = True
        Me.CKBallegati.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CKBallegati.Location = New System.Drawing.Point(12, 31)
        Me.CKBallegati.Name = "CKBallegati"
        Me.CKBallegati.Size = New System.Drawing.Size(276, 21)
        Me.CKBallegati.TabIndex = 1
        Me.CKBallegati.Text = "Relazione e schede delle verifiche sismiche"
        Me.CKBallegati.UseVisualStyleBackColor = True
        '
        'GRBcontributo
        '
        Me.GRBcontributo.Controls.Add(Me.Label10)
        Me.GRBcontributo.Controls.Add(Me.Label3)
        Me.GRBcontributo.Controls.Add(Me.Label8)
        Me.GRBcontributo.Controls.Add(Me.Label9)
        Me.GRBcontributo.Controls.Add(Me.TXBimporto)
        Me.GRBcontributo.Controls.Add(Me.Label2)
        Me.GRBcontributo.Controls.Add(Me.TXBcofinanz)
        Me.GRBcontributo.Controls.Add(Me.Label1)
        Me.GRBcontributo.Controls.Add(Me.TXBcontributo)
        Me.GRBcontributo.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GRBcontributo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.GRBcontributo.Location = New System.Drawing.Point(7, 8)
        Me.GRBcontributo.Name = "GRBcontributo"
        Me.GRBcontributo.Size = New System.Drawing.Size(1064, 297)
        Me.GRBcontributo.TabIndex = 0
        Me.GRBcontributo.TabStop = False
        Me.GRBcontributo.Text = "Per quanto dichiarato nelle sessioni precedenti:"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(1039, 170)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(15, 17)
        Me.Label10.TabIndex = 2
        Me.Label10.Text = "€"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(1039, 90)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(15, 17)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "€"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(1039, 44)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(15, 17)
        Me.Label8.TabIndex = 2
        Me.Label8.Text = "€"
        '
        'Label9
        '
        Me.Label9.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(487, 170)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(291, 17)
        Me.Label9.TabIndex = 8
        Me.Label9.Text = "L'IMPORTO TOTALE DELL'INTERVENTO È PARI A:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TXBimporto
        '
        Me.TXBimporto.BackColor = System.Drawing.SystemColors.Info
        Me.TXBimporto.Enabled = False
        Me.TXBimporto.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXBimporto.Location = New System.Drawing.Point(827, 166)
        Me.TXBimporto.Name = "TXBimporto"
        Me.TXBimporto.Size = New System.Drawing.Size(208, 25)
        Me.TXBimporto.TabIndex = 3
        Me.TXBimporto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(544, 90)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(234, 17)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "l'importo del cofinanziamento è pari a:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TXBcofinanz
        '
        Me.TXBcofinanz.BackColor = System.Drawing.SystemColors.Info
        Me.TXBcofinanz.Enabled = False
        Me.TXBcofinanz.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXBcofinanz.Location = New System.Drawing.Point(827, 87)
        Me.TXBcofinanz.Name = "TXBcofinanz"
        Me.TXBcofinanz.Size = New System.Drawing.Size(208, 25)
        Me.TXBcofinanz.TabIndex = 3
        Me.TXBcofinanz.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(417, 44)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(361, 17)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "l'importo del contributo concedibile per l'intervento è pari a:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TXBcontributo
        '
        Me.TXBcontributo.BackColor = System.Drawing.SystemColors.Info
        Me.TXBcontributo.Enabled = False
        Me.TXBcontributo.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXBcontributo.Location = New System.Drawing.Point(827, 40)
        Me.TXBcontributo.Name = "TXBcontributo"
        Me.TXBcontributo.Size = New System.Drawing.Size(208, 25)
        Me.TXBcontributo.TabIndex = 3
        Me.TXBcontributo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'BTTindietro3
        '
        Me.BTTindietro3.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTTindietro3.Image = My.Resources.Resources._28piccola
        Me.BTTindietro3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BTTindietro3.Location = New System.Drawing.Point(8, 590)
        Me.BTTindietro3.Name = "BTTindietro3"
        Me.BTTindietro3.Size = New System.Drawing.Size(90, 30)
        Me.BTTindietro3.TabIndex = 6
        Me.BTTindietro3.Text = "Indietro"
        Me.BTTindietro3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BTTindietro3.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Image = My.Resources.Resources.cancel_48piccolo
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(990, 590)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(80, 30)
        Me.Button1.TabIndex = 4
        Me.Button1.Text = "Chiudi"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button1.UseVisualStyleBackColor = True
        '
        'BTTannulla
        '
        Me.BTTannulla.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTTannulla.Image = My.Resources.Resources._72piccolo
        Me.BTTannulla.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BTTannulla.Location = New System.Drawing.Point(735, 590)
        Me.BTTannulla.Name = "BTTannulla"
        Me.BTTannulla.Size = New System.Drawing.Size(80, 30)
        Me.BTTannulla.TabIndex = 5
        Me.BTTannulla.Text = "&Annulla"
        Me.BTTannulla.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BTTannulla.UseVisualStyleBackColor = True
        '
        'BTTstampa
        '
        Me.BTTstampa.Enabled = False
        Me.BTTstampa.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTTstampa.Image = My.Resources.Resources.printer_48piccolo
        Me.BTTstampa.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BTTstampa.Location = New System.Drawing.Point(905, 590)
        Me.BTTstampa.Name = "BTTstampa"
        Me.BTTstampa.Size = New System.Drawing.Size(80, 30)
        Me.BTTstampa.TabIndex = 3
        Me.BTTstampa.Text = "S&tampa"
        Me.BTTstampa.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BTTstampa.UseVisualStyleBackColor = True
        '
        'BTTsalva
        '
        Me.BTTsalva.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTTsalva.Image = My.Resources.Resources.floppy_disk_48piccolo
        Me.BTTsalva.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BTTsalva.Location = New System.Drawing.Point(820, 590)
        Me.BTTsalva.Name = "BTTsalva"
        Me.BTTsalva.Size = New System.Drawing.Size(80, 30)
        Me.BTTsalva.TabIndex = 2
        Me.BTTsalva.Text = "&Salva"
        Me.BTTsalva.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BTTsalva.UseVisualStyleBackColor = True
        '
        'TBRdich
        '
        Me.TBRdich.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.TBRdich.Controls.Add(Me.GRBdichiara_2)
        Me.TBRdich.Controls.Add(Me.GRBdichiara_1)
        Me.TBRdich.Controls.Add(Me.BTTindietro2)
        Me.TBRdich.Controls.Add(Me.BTTavanti3)
        Me.TBRdich.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TBRdich.Location = New System.Drawing.Point(4, 26)
        Me.TBRdich.Name = "TBRdich"
        Me.TBRdich.Padding = New System.Windows.Forms.Padding(3)
        Me.TBRdich.Size = New System.Drawing.Size(1080, 628)
        Me.TBRdich.TabIndex = 2
        Me.TBRdich.Text = "DICHIARA"
        Me.TBRdich.UseVisualStyleBackColor = True
        '
        'GRBdichiara_2
        '
        Me.GRBdichiara_2.Controls.Add(Me.Label6)
        Me.GRBdichiara_2.Controls.Add(Me.TXBpercofinan)
        Me.GRBdichiara_2.Controls.Add(Me.CKBdich_9)
        Me.GRBdichiara_2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GRBdichiara_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.GRBdichiara_2.Location = New System.Drawing.Point(9, 420)
        Me.GRBdichiara_2.Name = "GRBdichiara_2"
        Me.GRBdichiara_2.Size = New System.Drawing.Size(1066, 150)
        Me.GRBdichiara_2.TabIndex = 1
        Me.GRBdichiara_2.TabStop = False
        Me.GRBdichiara_2.Text = "Dichiara inoltre che:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(658, 31)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(15, 17)
        Me.Label6.TabIndex = 3
        Me.Label6.Text = "€"
        '
        'TXBpercofinan
        '
        Me.TXBpercofinan.Enabled = False
        Me.TXBpercofinan.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXBpercofinan.Location = New System.Drawing.Point(558, 28)
        Me.TXBpercofinan.Name = "TXBpercofinan"
        Me.TXBpercofinan.Size = New System.Drawing.Size(94, 25)
        Me.TXBpercofinan.TabIndex = 2
        Me.TXBpercofinan.Text = "0"
        Me.TXBpercofinan.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CKBdich_9
        '
        Me.CKBdich_9.AutoSize = True
        Me.CKBdich_9.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CKBdich_9.Location = New System.Drawing.Point(10, 30)
        Me.CKBdich_9.Name = "CKBdich_9"
        Me.CKBdich_9.Size = New System.Drawing.Size(542, 21)
        Me.CKBdich_9.TabIndex = 1
        Me.CKBdich_9.Text = "l’Amministrazione è disponibile a cofinanziare, con mezzi propri, una quota parte " & _
    "pari a "
        Me.CKBdich_9.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.CKBdich_9.UseVisualStyleBackColor = True
        '
        'GRBdichiara_1
        '
        Me.GRBdichiara_1.Controls.Add(Me.IPB_4)
        Me.GRBdichiara_1.Controls.Add(Me.IPB_5)
        Me.GRBdichiara_1.Controls.Add(Me.IPB_6)
        Me.GRBdichiara_1.Controls.Add(Me.CKBdich_8)
        Me.GRBdichiara_1.Controls.Add(Me.CKBdich_7)
        Me.GRBdichiara_1.Controls.Add(Me.CKBdich_6)
        Me.GRBdichiara_1.Controls.Add(Me.CKBdich_2)
        Me.GRBdichiara_1.Controls.Add(Me.CKBdich_5)
        Me.GRBdichiara_1.Controls.Add(Me.CKBdich_3)
        Me.GRBdichiara_1.Controls.Add(Me.CKBdich_4)
        Me.GRBdichiara_1.Controls.Add(Me.TXBvolume)
        Me.GRBdichiara_1.Controls.Add(Me.IPB_2)
        Me.GRBdichiara_1.Controls.Add(Me.IPB_1)
        Me.GRBdichiara_1.Controls.Add(Me.TXBindice)
        Me.GRBdichiara_1.Controls.Add(Me.TXBsuperficie)
        Me.GRBdichiara_1.Controls.Add(Me.CKBdich_1)
        Me.GRBdichiara_1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GRBdichiara_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.GRBdichiara_1.Location = New System.Drawing.Point(8, 3)
        Me.GRBdichiara_1.Name = "GRBdichiara_1"
        Me.GRBdichiara_1.Size = New System.Drawing.Size(1064, 410)
        Me.GRBdichiara_1.TabIndex = 0
        Me.GRBdichiara_1.TabStop = False
        Me.GRBdichiara_1.Text = "Dichiara che:"
        '
        'IPB_4
        '
        Me.IPB_4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.IPB_4.Image = My.Resources.Resources.info_icon
        Me.IPB_4.Location = New System.Drawing.Point(1030, 167)
        Me.IPB_4.Name = "IPB_4"
        Me.IPB_4.Size = New System.Drawing.Size(27, 27)
        Me.IPB_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.IPB_4.TabIndex = 45
        Me.IPB_4.TabStop = False
        '
        'IPB_5
        '
        Me.IPB_5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.IPB_5.Image = My.Resources.Resources.info_icon
        Me.IPB_5.Location = New System.Drawing.Point(1030, 208)
        Me.IPB_5.Name = "IPB_5"
        Me.IPB_5.Size = New System.Drawing.Size(27, 27)
        Me.IPB_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.IPB_5.TabIndex = 43
        Me.IPB_5.TabStop = False
        '
        'IPB_6
        '
        Me.IPB_6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.IPB_6.Image = My.Resources.Resources.info_icon
        Me.IPB_6.Location = New System.Drawing.Point(1030, 248)
        Me.IPB_6.Name = "IPB_6"
        Me.IPB_6.Size = New System.Drawing.Size(27, 27)
        Me.IPB_6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.IPB_6.TabIndex = 42
        Me.IPB_6.TabStop = False
        '
        'CKBdich_8
        '
        Me.CKBdich_8.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.CKBdich_8.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CKBdich_8.Location = New System.Drawing.Point(12, 346)
        Me.CKBdich_8.Name = "CKBdich_8"
        Me.CKBdich_8.Size = New System.Drawing.Size(1010, 51)
        Me.CKBdich_8.TabIndex = 11
        Me.CKBdich_8.Text = "per gli interventi di rafforzamento locale, è stata verificata l'assenza di carenz" & _
    "e gravi: l’edificio rispetta contemporaneamente tutte le condizioni contenute ne" & _
    "ll’allegato 5 alla presente ordinanza"
        Me.CKBdich_8.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.CKBdich_8.UseVisualStyleBackColor = True
        '
        'CKBdich_7
        '
        Me.CKBdich_7.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.CKBdich_7.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CKBdich_7.Location = New System.Drawing.Point(12, 288)
        Me.CKBdich_7.Name = "CKBdich_7"
        Me.CKBdich_7.Size = New System.Drawing.Size(1010, 51)
        Me.CKBdich_7.TabIndex = 10
        Me.CKBdich_7.Text = "l'edificio o l'opera non risulta realizzato o adeguato alle norme sismiche emanate" & _
    " dopo il 1984, oppure lo è ma la classificazione sismica è stata successivamente " & _
    "variata in senso sfavorevole"
        Me.CKBdich_7.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.CKBdich_7.UseVisualStyleBackColor = True
        '
        'CKBdich_6
        '
        Me.CKBdich_6.AutoSize = True
        Me.CKBdich_6.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CKBdich_6.Location = New System.Drawing.Point(12, 248)
        Me.CKBdich_6.Name = "CKBdich_6"
        Me.CKBdich_6.Size = New System.Drawing.Size(818, 21)
        Me.CKBdich_6.TabIndex = 9
        Me.CKBdich_6.Text = "l'edificio o l'opera non è ridotto allo stato di rudere o abbandonato e non ricade" & _
    " nella fattispecie di cui all’art. 51 del D.P.R. n. 380/2001"
        Me.CKBdich_6.UseVisualStyleBackColor = True
        '
        'CKBdich_2
        '
        Me.CKBdich_2.AutoSize = True
        Me.CKBdich_2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CKBdich_2.Location = New System.Drawing.Point(12, 69)
        Me.CKBdich_2.Name = "CKBdich_2"
        Me.CKBdich_2.Size = New System.Drawing.Size(229, 21)
        Me.CKBdich_2.TabIndex = 4
        Me.CKBdich_2.Text = "il valore dell’indice di rischio Rcd è"
        Me.CKBdich_2.UseVisualStyleBackColor = True
        '
        'CKBdich_5
        '
        Me.CKBdich_5.AutoSize = True
        Me.CKBdich_5.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CKBdich_5.Location = New System.Drawing.Point(12, 208)
        Me.CKBdich_5.Name = "CKBdich_5"
        Me.CKBdich_5.Size = New System.Drawing.Size(579, 21)
        Me.CKBdich_5.TabIndex = 8
        Me.CKBdich_5.Text = "l'edificio o l'opera non ricade in area classificata R4 dal piano per l'assetto id" & _
    "rogeologico (PAI)"
        Me.CKBdich_5.UseVisualStyleBackColor = True
        '
        'CKBdich_3
        '
        Me.CKBdich_3.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.CKBdich_3.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CKBdich_3.Location = New System.Drawing.Point(12, 110)
        Me.CKBdich_3.Name = "CKBdich_3"
        Me.CKBdich_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CKBdich_3.Size = New System.Drawing.Size(1010, 54)
        Me.CKBdich_3.TabIndex = 6
        Me.CKBdich_3.Text = resources.GetString("CKBdich_3.Text")
        Me.CKBdich_3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.CKBdich_3.UseVisualStyleBackColor = True
        '
        'CKBdich_4
        '
        Me.CKBdich_4.AutoSize = True
        Me.CKBdich_4.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CKBdich_4.Location = New System.Drawing.Point(12, 167)
        Me.CKBdich_4.Name = "CKBdich_4"
        Me.CKBdich_4.Size = New System.Drawing.Size(817, 21)
        Me.CKBdich_4.TabIndex = 7
        Me.CKBdich_4.Text = "l'edificio o l'opera non è oggetto di interventi strutturali che usufruiscono di c" & _
    "ontributi a carico di risorse pubbliche per la stessa finalità"
        Me.CKBdich_4.UseVisualStyleBackColor = True
        '
        'TXBvolume
        '
        Me.TXBvolume.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXBvolume.Location = New System.Drawing.Point(415, 27)
        Me.TXBvolume.Name = "TXBvolume"
        Me.TXBvolume.Size = New System.Drawing.Size(58, 25)
        Me.TXBvolume.TabIndex = 2
        Me.TXBvolume.Text = "0"
        Me.TXBvolume.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'IPB_2
        '
        Me.IPB_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.IPB_2.Image = My.Resources.Resources.info_icon
        Me.IPB_2.Location = New System.Drawing.Point(1030, 69)
        Me.IPB_2.Name = "IPB_2"
        Me.IPB_2.Size = New System.Drawing.Size(27, 27)
        Me.IPB_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.IPB_2.TabIndex = 17
        Me.IPB_2.TabStop = False
        '
        'IPB_1
        '
        Me.IPB_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.IPB_1.Image = My.Resources.Resources.info_icon
        Me.IPB_1.Location = New System.Drawing.Point(1030, 29)
        Me.IPB_1.Name = "IPB_1"
        Me.IPB_1.Size = New System.Drawing.Size(27, 27)
        Me.IPB_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.IPB_1.TabIndex = 17
        Me.IPB_1.TabStop = False
        '
        'TXBindice
        '
        Me.TXBindice.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.TXBindice.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXBindice.Location = New System.Drawing.Point(247, 67)
        Me.TXBindice.Name = "TXBindice"
        Me.TXBindice.Size = New System.Drawing.Size(58, 25)
        Me.TXBindice.TabIndex = 5
        '
        'TXBsuperficie
        '
        Me.TXBsuperficie.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXBsuperficie.Location = New System.Drawing.Point(519, 27)
        Me.TXBsuperficie.Name = "TXBsuperficie"
        Me.TXBsuperficie.Size = New System.Drawing.Size(58, 25)
        Me.TXBsuperficie.TabIndex = 3
        Me.TXBsuperficie.Text = "0"
        Me.TXBsuperficie.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CKBdich_1
        '
        Me.CKBdich_1.AutoSize = True
        Me.CKBdich_1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CKBdich_1.Location = New System.Drawing.Point(12, 29)
        Me.CKBdich_1.Name = "CKBdich_1"
        Me.CKBdich_1.Size = New System.Drawing.Size(780, 21)
        Me.CKBdich_1.TabIndex = 1
        Me.CKBdich_1.Text = "il volume dell’edificio o dell’opera interessata dall’intervento è di                  mc (o                  mq di impalcato nel caso di ponti)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.CKBdich_1.UseVisualStyleBackColor = True
        '
        'BTTindietro2
        '
        Me.BTTindietro2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTTindietro2.Image = My.Resources.Resources._28piccola
        Me.BTTindietro2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BTTindietro2.Location = New System.Drawing.Point(8, 590)
        Me.BTTindietro2.Name = "BTTindietro2"
        Me.BTTindietro2.Size = New System.Drawing.Size(90, 30)
        Me.BTTindietro2.TabIndex = 3
        Me.BTTindietro2.Text = "Indietro"
        Me.BTTindietro2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BTTindietro2.UseVisualStyleBackColor = True
        '
        'BTTavanti3
        '
        Me.BTTavanti3.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTTavanti3.Image = My.Resources.Resources._23piccola
        Me.BTTavanti3.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BTTavanti3.Location = New System.Drawing.Point(980, 590)
        Me.BTTavanti3.Name = "BTTavanti3"
        Me.BTTavanti3.Size = New System.Drawing.Size(90, 30)
        Me.BTTavanti3.TabIndex = 2
        Me.BTTavanti3.Text = "Avanti"
        Me.BTTavanti3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BTTavanti3.UseVisualStyleBackColor = True
        '
        'TBRchiede
        '
        Me.TBRchiede.AllowDrop = True
        Me.TBRchiede.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.TBRchiede.Controls.Add(Me.BTTindietro)
        Me.TBRchiede.Controls.Add(Me.BTTavanti2)
        Me.TBRchiede.Controls.Add(Me.GRBdenom)
        Me.TBRchiede.Controls.Add(Me.GRBcoordin)
        Me.TBRchiede.Controls.Add(Me.GRBubicaz)
        Me.TBRchiede.Controls.Add(Me.GRBinterv)
        Me.TBRchiede.Font = New System.Drawing.Font("Segoe UI", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBRchiede.Location = New System.Drawing.Point(4, 26)
        Me.TBRchiede.Name = "TBRchiede"
        Me.TBRchiede.Padding = New System.Windows.Forms.Padding(3)
        Me.TBRchiede.Size = New System.Drawing.Size(1080, 628)
        Me.TBRchiede.TabIndex = 1
        Me.TBRchiede.Text = "CHIEDE"
        Me.TBRchiede.UseVisualStyleBackColor = True
        '
        'BTTindietro
        '
        Me.BTTindietro.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTTindietro.Image = My.Resources.Resources._28piccola
        Me.BTTindietro.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BTTindietro.Location = New System.Drawing.Point(8, 590)
        Me.BTTindietro.Name = "BTTindietro"
        Me.BTTindietro.Size = New System.Drawing.Size(90, 30)
        Me.BTTindietro.TabIndex = 5
        Me.BTTindietro.Text = "Indietro"
        Me.BTTindietro.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BTTindietro.UseVisualStyleBackColor = True
        '
        'BTTavanti2
        '
        Me.BTTavanti2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTTavanti2.Image = My.Resources.Resources._23piccola
        Me.BTTavanti2.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BTTavanti2.Location = New System.Drawing.Point(980, 590)
        Me.BTTavanti2.Name = "BTTavanti2"
        Me.BTTavanti2.Size = New System.Drawing.Size(90, 30)
        Me.BTTavanti2.TabIndex = 4
        Me.BTTavanti2.Text = "Avanti"
        Me.BTTavanti2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BTTavanti2.UseVisualStyleBackColor = True
        '
        'GRBdenom
        '
        Me.GRBdenom.Controls.Add(Me.TXBdestin)
        Me.GRBdenom.Controls.Add(Me.TXBdenom)
        Me.GRBdenom.Controls.Add(Me.Label47)
        Me.GRBdenom.Controls.Add(Me.Label48)
        Me.GRBdenom.Enabled = False
        Me.GRBdenom.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GRBdenom.ForeColor = System.Drawing.SystemColors.WindowText
        Me.GRBdenom.Location = New System.Drawing.Point(7, 156)
        Me.GRBdenom.Name = "GRBdenom"
        Me.GRBdenom.Size = New System.Drawing.Size(1063, 107)
        Me.GRBdenom.TabIndex = 1
        Me.GRBdenom.TabStop = False
        Me.GRBdenom.Text = "Relativi all'edificio/opera:"
        '
        'TXBdestin
        '
        Me.TXBdestin.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TXBdestin.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXBdestin.Location = New System.Drawing.Point(143, 67)
        Me.TXBdestin.Name = "TXBdestin"
        Me.TXBdestin.Size = New System.Drawing.Size(367, 25)
        Me.TXBdestin.TabIndex = 3
        '
        'TXBdenom
        '
        Me.TXBdenom.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TXBdenom.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXBdenom.Location = New System.Drawing.Point(143, 29)
        Me.TXBdenom.Name = "TXBdenom"
        Me.TXBdenom.Size = New System.Drawing.Size(367, 25)
        Me.TXBdenom.TabIndex = 1
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.Location = New System.Drawing.Point(9, 68)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(92, 17)
        Me.Label47.TabIndex = 2
        Me.Label47.Text = "a destinazione"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.Location = New System.Drawing.Point(9, 30)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(78, 17)
        Me.Label48.TabIndex = 0
        Me.Label48.Text = "denominato"
        '
        'GRBcoordin
        '
        Me.GRBcoordin.Controls.Add(Me.TXBfuso)
        Me.GRBcoordin.Controls.Add(Me.Label7)
        Me.GRBcoordin.Controls.Add(Me.TXBn)
        Me.GRBcoordin.Controls.Add(Me.Label11)
        Me.GRBcoordin.Controls.Add(Me.TXBe)
        Me.GRBcoordin.Controls.Add(Me.Label12)
        Me.GRBcoordin.Enabled = False
        Me.GRBcoordin.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GRBcoordin.ForeColor = System.Drawing.SystemColors.WindowText
        Me.GRBcoordin.Location = New System.Drawing.Point(8, 403)
        Me.GRBcoordin.Name = "GRBcoordin"
        Me.GRBcoordin.Size = New System.Drawing.Size(1063, 111)
        Me.GRBcoordin.TabIndex = 3
        Me.GRBcoordin.TabStop = False
        Me.GRBcoordin.Text = "Coordinate geografiche (ED50 – UTM fuso 32-33):"
        '
        'TXBfuso
        '
        Me.TXBfuso.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TXBfuso.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXBfuso.Location = New System.Drawing.Point(418, 36)
        Me.TXBfuso.Name = "TXBfuso"
        Me.TXBfuso.Size = New System.Drawing.Size(91, 25)
        Me.TXBfuso.TabIndex = 3
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(370, 39)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(33, 17)
        Me.Label7.TabIndex = 2
        Me.Label7.Text = "fuso"
        '
        'TXBn
        '
        Me.TXBn.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TXBn.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXBn.Location = New System.Drawing.Point(32, 72)
        Me.TXBn.Name = "TXBn"
        Me.TXBn.Size = New System.Drawing.Size(288, 25)
        Me.TXBn.TabIndex = 5
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(8, 75)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(18, 17)
        Me.Label11.TabIndex = 4
        Me.Label11.Text = "N"
        '
        'TXBe
        '
        Me.TXBe.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TXBe.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXBe.Location = New System.Drawing.Point(32, 36)
        Me.TXBe.Name = "TXBe"
        Me.TXBe.Size = New System.Drawing.Size(288, 25)
        Me.TXBe.TabIndex = 1
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(8, 39)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(15, 17)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "E"
        '
        'GRBubicaz
        '
        Me.GRBubicaz.Controls.Add(Me.TXBcivico)
        Me.GRBubicaz.Controls.Add(Me.Label41)
        Me.GRBubicaz.Controls.Add(Me.TXBviapiazza)
        Me.GRBubicaz.Controls.Add(Me.Label20)
        Me.GRBubicaz.Controls.Add(Me.TXBfrazione)
        Me.GRBubicaz.Controls.Add(Me.Label19)
        Me.GRBubicaz.Enabled = False
        Me.GRBubicaz.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GRBubicaz.ForeColor = System.Drawing.SystemColors.WindowText
        Me.GRBubicaz.Location = New System.Drawing.Point(7, 270)
        Me.GRBubicaz.Name = "GRBubicaz"
        Me.GRBubicaz.Size = New System.Drawing.Size(1063, 127)
        Me.GRBubicaz.TabIndex = 2
        Me.GRBubicaz.TabStop = False
        Me.GRBubicaz.Text = "Ubicato/a in codesto Comune in:"
        '
        'TXBcivico
        '
        Me.TXBcivico.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TXBcivico.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXBcivico.Location = New System.Drawing.Point(938, 73)
        Me.TXBcivico.Name = "TXBcivico"
        Me.TXBcivico.Size = New System.Drawing.Size(115, 25)
        Me.TXBcivico.TabIndex = 5
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(868, 77)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(56, 17)
        Me.Label41.TabIndex = 4
        Me.Label41.Text = "n° civico"
        '
        'TXBviapiazza
        '
        Me.TXBviapiazza.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TXBviapiazza.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXBviapiazza.Location = New System.Drawing.Point(143, 73)
        Me.TXBviapiazza.Name = "TXBviapiazza"
        Me.TXBviapiazza.Size = New System.Drawing.Size(718, 25)
        Me.TXBviapiazza.TabIndex = 3
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(10, 74)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(67, 17)
        Me.Label20.TabIndex = 2
        Me.Label20.Text = "Via/Piazza"
        '
        'TXBfrazione
        '
        Me.TXBfrazione.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TXBfrazione.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXBfrazione.Location = New System.Drawing.Point(143, 37)
        Me.TXBfrazione.Name = "TXBfrazione"
        Me.TXBfrazione.Size = New System.Drawing.Size(367, 25)
        Me.TXBfrazione.TabIndex = 1
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(10, 38)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(103, 17)
        Me.Label19.TabIndex = 0
        Me.Label19.Text = "Frazione/località"
        '
        'GRBinterv
        '
        Me.GRBinterv.Controls.Add(Me.RBTdemo)
        Me.GRBinterv.Controls.Add(Me.RBTmigl)
        Me.GRBinterv.Controls.Add(Me.RBTraff)
        Me.GRBinterv.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GRBinterv.ForeColor = System.Drawing.SystemColors.WindowText
        Me.GRBinterv.Location = New System.Drawing.Point(8, 10)
        Me.GRBinterv.Name = "GRBinterv"
        Me.GRBinterv.Size = New System.Drawing.Size(1062, 138)
        Me.GRBinterv.TabIndex = 0
        Me.GRBinterv.TabStop = False
        Me.GRBinterv.Text = "Indicare il tipo di intervento da effettuare:"
        '
        'RBTdemo
        '
        Me.RBTdemo.AutoSize = True
        Me.RBTdemo.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBTdemo.Location = New System.Drawing.Point(12, 104)
        Me.RBTdemo.Name = "RBTdemo"
        Me.RBTdemo.Size = New System.Drawing.Size(187, 21)
        Me.RBTdemo.TabIndex = 2
        Me.RBTdemo.TabStop = True
        Me.RBTdemo.Text = "demolizione e ricostruzione"
        Me.RBTdemo.UseVisualStyleBackColor = True
        '
        'RBTmigl
        '
        Me.RBTmigl.AutoSize = True
        Me.RBTmigl.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBTmigl.Location = New System.Drawing.Point(12, 69)
        Me.RBTmigl.Name = "RBTmigl"
        Me.RBTmigl.Size = New System.Drawing.Size(158, 21)
        Me.RBTmigl.TabIndex = 1
        Me.RBTmigl.TabStop = True
        Me.RBTmigl.Text = "miglioramento sismico"
        Me.RBTmigl.UseVisualStyleBackColor = True
        '
        'RBTraff
        '
        Me.RBTraff.AutoSize = True
        Me.RBTraff.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBTraff.Location = New System.Drawing.Point(12, 35)
        Me.RBTraff.Name = "RBTraff"
        Me.RBTraff.Size = New System.Drawing.Size(147, 21)
        Me.RBTraff.TabIndex = 0
        Me.RBTraff.TabStop = True
        Me.RBTraff.Text = "rafforzamento locale"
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
        Me.TBRdat.Size = New System.Drawing.Size(1080, 628)
        Me.TBRdat.TabIndex = 0
        Me.TBRdat.Text = "DATI GENERALI"
        Me.TBRdat.UseVisualStyleBackColor = True
        '
        'BTTavanti
        '
        Me.BTTavanti.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTTavanti.Image = My.Resources.Resources._23piccola
        Me.BTTavanti.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BTTavanti.Location = New System.Drawing.Point(980, 590)
        Me.BTTavanti.Name = "BTTavanti"
        Me.BTTavanti.Size = New System.Drawing.Size(90, 30)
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
        Me.GRBdatigen.Location = New System.Drawing.Point(8, 8)
        Me.GRBdatigen.Name = "GRBdatigen"
        Me.GRBdatigen.Size = New System.Drawing.Size(1060, 179)
        Me.GRBdatigen.TabIndex = 0
        Me.GRBdatigen.TabStop = False
        Me.GRBdatigen.Text = "Dati generali"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(470, 96)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(129, 17)
        Me.Label40.TabIndex = 4
        Me.Label40.Text = "livello azione sismica"
        '
        'TXBaccg
        '
        Me.TXBaccg.BackColor = System.Drawing.Color.White
        Me.TXBaccg.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXBaccg.Location = New System.Drawing.Point(646, 92)
        Me.TXBaccg.Name = "TXBaccg"
        Me.TXBaccg.ReadOnly = True
        Me.TXBaccg.Size = New System.Drawing.Size(116, 25)
        Me.TXBaccg.TabIndex = 4
        '
        'TXBclass2
        '
        Me.TXBclass2.BackColor = System.Drawing.Color.White
        Me.TXBclass2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXBclass2.Location = New System.Drawing.Point(909, 133)
        Me.TXBclass2.Name = "TXBclass2"
        Me.TXBclass2.ReadOnly = True
        Me.TXBclass2.Size = New System.Drawing.Size(143, 25)
        Me.TXBclass2.TabIndex = 6
        '
        'LBLdeclass
        '
        Me.LBLdeclass.AutoSize = True
        Me.LBLdeclass.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLdeclass.Location = New System.Drawing.Point(772, 136)
        Me.LBLdeclass.Name = "LBLdeclass"
        Me.LBLdeclass.Size = New System.Drawing.Size(108, 17)
        Me.LBLdeclass.TabIndex = 6
        Me.LBLdeclass.Text = "declassificato dal"
        '
        'TXBclass1
        '
        Me.TXBclass1.BackColor = System.Drawing.Color.White
        Me.TXBclass1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXBclass1.Location = New System.Drawing.Point(646, 133)
        Me.TXBclass1.Name = "TXBclass1"
        Me.TXBclass1.ReadOnly = True
        Me.TXBclass1.Size = New System.Drawing.Size(116, 25)
        Me.TXBclass1.TabIndex = 5
        Me.TXBclass1.Text = "0"
        '
        'LBLclass
        '
        Me.LBLclass.AutoSize = True
        Me.LBLclass.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLclass.Location = New System.Drawing.Point(470, 136)
        Me.LBLclass.Name = "LBLclass"
        Me.LBLclass.Size = New System.Drawing.Size(140, 17)
        Me.LBLclass.TabIndex = 5
        Me.LBLclass.Text = "classificato sismico dal"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(740, 27)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(35, 17)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Data"
        '
        'DTPin
        '
        Me.DTPin.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTPin.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTPin.Location = New System.Drawing.Point(784, 22)
        Me.DTPin.MaxDate = New Date(2100, 12, 31, 0, 0, 0, 0)
        Me.DTPin.MinDate = New Date(1900, 1, 1, 0, 0, 0, 0)
        Me.DTPin.Name = "DTPin"
        Me.DTPin.Size = New System.Drawing.Size(268, 25)
        Me.DTPin.TabIndex = 0
        Me.DTPin.Value = New Date(2011, 6, 21, 0, 0, 0, 0)
        '
        'CMBcomune
        '
        Me.CMBcomune.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.CMBcomune.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CMBcomune.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CMBcomune.FormattingEnabled = True
        Me.CMBcomune.Location = New System.Drawing.Point(105, 134)
        Me.CMBcomune.Name = "CMBcomune"
        Me.CMBcomune.Size = New System.Drawing.Size(327, 25)
        Me.CMBcomune.TabIndex = 3
        '
        'CMBprovincia
        '
        Me.CMBprovincia.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.CMBprovincia.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CMBprovincia.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CMBprovincia.FormattingEnabled = True
        Me.CMBprovincia.Location = New System.Drawing.Point(105, 89)
        Me.CMBprovincia.Name = "CMBprovincia"
        Me.CMBprovincia.Size = New System.Drawing.Size(327, 25)
        Me.CMBprovincia.TabIndex = 2
        '
        'CMBregione
        '
        Me.CMBregione.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.CMBregione.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.CMBregione.BackColor = System.Drawing.SystemColors.Window
        Me.CMBregione.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CMBregione.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CMBregione.FormattingEnabled = True
        Me.CMBregione.Location = New System.Drawing.Point(105, 43)
        Me.CMBregione.Name = "CMBregione"
        Me.CMBregione.Size = New System.Drawing.Size(327, 25)
        Me.CMBregione.TabIndex = 1
        '
        'LBLcom
        '
        Me.LBLcom.AutoSize = True
        Me.LBLcom.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLcom.Location = New System.Drawing.Point(8, 137)
        Me.LBLcom.Name = "LBLcom"
        Me.LBLcom.Size = New System.Drawing.Size(56, 17)
        Me.LBLcom.TabIndex = 3
        Me.LBLcom.Text = "Comune"
        '
        'LBLprov
        '
        Me.LBLprov.AutoSize = True
        Me.LBLprov.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLprov.Location = New System.Drawing.Point(8, 92)
        Me.LBLprov.Name = "LBLprov"
        Me.LBLprov.Size = New System.Drawing.Size(60, 17)
        Me.LBLprov.TabIndex = 2
        Me.LBLprov.Text = "Provincia"
        '
        'LBLreg
        '
        Me.LBLreg.AutoSize = True
        Me.LBLreg.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLreg.Location = New System.Drawing.Point(9, 46)
        Me.LBLreg.Name = "LBLreg"
        Me.LBLreg.Size = New System.Drawing.Size(56, 17)
        Me.LBLreg.TabIndex = 1
        Me.LBLreg.Text = "Regione"
        '
        'GRBdatiper
        '
        Me.GRBdatiper.BackColor = System.Drawing.Color.Transparent
        Me.GRBdatiper.Controls.Add(Me.PCBko)
        Me.GRBdatiper.Controls.Add(Me.PCBok)
        Me.GRBdatiper.Controls.Add(Me.TXBqualità)
        Me.GRBdatiper.Controls.Add(Me.TXBcf)
        Me.GRBdatiper.Controls.Add(Me.Label5)
        Me.GRBdatiper.Controls.Add(Me.LBLcf)
        Me.GRBdatiper.Controls.Add(Me.TXBcognome)
        Me.GRBdatiper.Controls.Add(Me.TXBnome)
        Me.GRBdatiper.Controls.Add(Me.LBLcognome)
        Me.GRBdatiper.Controls.Add(Me.LBLnome)
        Me.GRBdatiper.Enabled = False
        Me.GRBdatiper.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GRBdatiper.ForeColor = System.Drawing.SystemColors.WindowText
        Me.GRBdatiper.Location = New System.Drawing.Point(8, 194)
        Me.GRBdatiper.Name = "GRBdatiper"
        Me.GRBdatiper.Size = New System.Drawing.Size(1060, 142)
        Me.GRBdatiper.TabIndex = 1
        Me.GRBdatiper.TabStop = False
        Me.GRBdatiper.Text = "Dati richiedente"
        '
        'PCBko
        '
        Me.PCBko.Image = My.Resources.Resources.onebit_33
        Me.PCBko.Location = New System.Drawing.Point(443, 63)
        Me.PCBko.Name = "PCBko"
        Me.PCBko.Size = New System.Drawing.Size(27, 27)
        Me.PCBko.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PCBko.TabIndex = 31
        Me.PCBko.TabStop = False
        Me.PCBko.Visible = False
        '
        'PCBok
        '
        Me.PCBok.Image = CType(resources.GetObject("PCBok.Image"), System.Drawing.Image)
        Me.PCBok.Location = New System.Drawing.Point(443, 63)
        Me.PCBok.Name = "PCBok"
        Me.PCBok.Size = New System.Drawing.Size(27, 27)
        Me.PCBok.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PCBok.TabIndex = 30
        Me.PCBok.TabStop = False
        Me.PCBok.Visible = False
        '
        'TXBqualità
        '
        Me.TXBqualità.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TXBqualità.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXBqualità.Location = New System.Drawing.Point(105, 99)
        Me.TXBqualità.MaxLength = 32767
        Me.TXBqualità.Name = "TXBqualità"
        Me.TXBqualità.Size = New System.Drawing.Size(327, 25)
        Me.TXBqualità.TabIndex = 4
        '
        'TXBcf
        '
        Me.TXBcf.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TXBcf.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXBcf.Location = New System.Drawing.Point(105, 63)
        Me.TXBcf.MaxLength = 16
        Me.TXBcf.Name = "TXBcf"
        Me.TXBcf.Size = New System.Drawing.Size(327, 25)
        Me.TXBcf.TabIndex = 3
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(10, 103)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(80, 17)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "in qualità di "
        '
        'LBLcf
        '
        Me.LBLcf.AutoSize = True
        Me.LBLcf.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLcf.Location = New System.Drawing.Point(9, 67)
        Me.LBLcf.Name = "LBLcf"
        Me.LBLcf.Size = New System.Drawing.Size(28, 17)
        Me.LBLcf.TabIndex = 3
        Me.LBLcf.Text = "C.F."
        '
        'TXBcognome
        '
        Me.TXBcognome.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TXBcognome.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXBcognome.Location = New System.Drawing.Point(526, 29)
        Me.TXBcognome.Name = "TXBcognome"
        Me.TXBcognome.Size = New System.Drawing.Size(327, 25)
        Me.TXBcognome.TabIndex = 2
        '
        'TXBnome
        '
        Me.TXBnome.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TXBnome.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXBnome.Location = New System.Drawing.Point(105, 28)
        Me.TXBnome.Name = "TXBnome"
        Me.TXBnome.Size = New System.Drawing.Size(327, 25)
        Me.TXBnome.TabIndex = 1
        '
        'LBLcognome
        '
        Me.LBLcognome.AutoSize = True
        Me.LBLcognome.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLcognome.Location = New System.Drawing.Point(443, 31)
        Me.LBLcognome.Name = "LBLcognome"
        Me.LBLcognome.Size = New System.Drawing.Size(65, 17)
        Me.LBLcognome.TabIndex = 2
        Me.LBLcognome.Text = "Cognome"
        '
        'LBLnome
        '
        Me.LBLnome.AutoSize = True
        Me.LBLnome.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLnome.Location = New System.Drawing.Point(8, 30)
        Me.LBLnome.Name = "LBLnome"
        Me.LBLnome.Size = New System.Drawing.Size(44, 17)
        Me.LBLnome.TabIndex = 1
        Me.LBLnome.Text = "Nome"
        '
        'TBCdatigenerali
        '
        Me.TBCdatigenerali.Controls.Add(Me.TBRdat)
        Me.TBCdatigenerali.Controls.Add(Me.TBRchiede)
        Me.TBCdatigenerali.Controls.Add(Me.TBRdich)
        Me.TBCdatigenerali.Controls.Add(Me.TBRcontrib)
        Me.TBCdatigenerali.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBCdatigenerali.HotTrack = True
        Me.TBCdatigenerali.Location = New System.Drawing.Point(12, 12)
        Me.TBCdatigenerali.Name = "TBCdatigenerali"
        Me.TBCdatigenerali.SelectedIndex = 0
        Me.TBCdatigenerali.Size = New System.Drawing.Size(1088, 658)
        Me.TBCdatigenerali.TabIndex = 0
        Me.TBCdatigenerali.TabStop = False
        '
        'Pm1
        '
        Me.Pm1.Location = New System.Drawing.Point(331, 8)
        Me.Pm1.Name = "Pm1"
        Me.Pm1.Size = New System.Drawing.Size(258, 28)
        Me.Pm1.TabIndex = 4
        '
        'scheda_b
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ControlLight
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(1108, 704)
        Me.Controls.Add(Me.Pm1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.TXBcodice)
        Me.Controls.Add(Me.LBLcodice)
        Me.Controls.Add(Me.TBCdatigenerali)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "scheda_b"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Scheda"
        Me.TransparencyKey = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox16.PerformLayout()
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox17.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.TBRcontrib.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GRBcontributo.ResumeLayout(False)
        Me.GRBcontributo.PerformLayout()
        Me.TBRdich.ResumeLayout(False)
        Me.GRBdichiara_2.ResumeLayout(False)
        Me.GRBdichiara_2.PerformLayout()
        Me.GRBdichiara_1.ResumeLayout(False)
        Me.GRBdichiara_1.PerformLayout()
        CType(Me.IPB_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IPB_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IPB_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IPB_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IPB_1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TBRchiede.ResumeLayout(False)
        Me.GRBdenom.ResumeLayout(False)
        Me.GRBdenom.PerformLayout()
        Me.GRBcoordin.ResumeLayout(False)
        Me.GRBcoordin.PerformLayout()
        Me.GRBubicaz.ResumeLayout(False)
        Me.GRBubicaz.PerformLayout()
        Me.GRBinterv.ResumeLayout(False)
        Me.GRBinterv.PerformLayout()
        Me.TBRdat.ResumeLayout(False)
        Me.GRBdatigen.ResumeLayout(False)
        Me.GRBdatigen.PerformLayout()
        Me.GRBdatiper.ResumeLayout(False)
        Me.GRBdatiper.PerformLayout()
        CType(Me.PCBko, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PCBok, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TBCdatigenerali.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
