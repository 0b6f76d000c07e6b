Partial Class scheda_c
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(scheda_c))
        '
        'TXBclass1
        '
        Me.TXBclass1.ReadOnly = True
        Me.TXBclass1.Size = New System.Drawing.Size(100, 25)
        Me.TXBclass1.TabIndex = 5
        Me.TXBclass1.Text = "0"
        '
        'LBLclass
        '
        Me.LBLclass.AutoSize = True
        Me.LBLclass.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLclass.Location = New System.Drawing.Point(403, 91)
        Me.LBLclass.Name = "LBLclass"
        Me.LBLclass.Size = New System.Drawing.Size(140, 17)
        Me.LBLclass.TabIndex = 5
        Me.LBLclass.Text = "classificato sismico dal"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(634, 23)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(35, 17)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Data"
        '
        'DTPin
        '
        Me.DTPin.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTPin.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTPin.Location = New System.Drawing.Point(672, 19)
        Me.DTPin.MaxDate = New Date(2100, 12, 31, 0, 0, 0, 0)
        Me.DTPin.MinDate = New Date(1900, 1, 1, 0, 0, 0, 0)
        Me.DTPin.Name = "DTPin"
        Me.DTPin.Size = New System.Drawing.Size(230, 25)
        Me.DTPin.TabIndex = 0
        Me.DTPin.Value = New Date(2011, 6, 21, 0, 0, 0, 0)
        '
        'CMBcomune
        '
        Me.CMBcomune.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.CMBcomune.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CMBcomune.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CMBcomune.FormattingEnabled = True
        Me.CMBcomune.Location = New System.Drawing.Point(90, 88)
        Me.CMBcomune.Name = "CMBcomune"
        Me.CMBcomune.Size = New System.Drawing.Size(271, 25)
        Me.CMBcomune.TabIndex = 3
        '
        'CMBprovincia
        '
        Me.CMBprovincia.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.CMBprovincia.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CMBprovincia.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CMBprovincia.FormattingEnabled = True
        Me.CMBprovincia.Location = New System.Drawing.Point(90, 55)
        Me.CMBprovincia.Name = "CMBprovincia"
        Me.CMBprovincia.Size = New System.Drawing.Size(271, 25)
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
        Me.CMBregione.Location = New System.Drawing.Point(90, 23)
        Me.CMBregione.Name = "CMBregione"
        Me.CMBregione.Size = New System.Drawing.Size(271, 25)
        Me.CMBregione.TabIndex = 1
        '
        'LBLcom
        '
        Me.LBLcom.AutoSize = True
        Me.LBLcom.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLcom.Location = New System.Drawing.Point(7, 91)
        Me.LBLcom.Name = "LBLcom"
        Me.LBLcom.Size = New System.Drawing.Size(56, 17)
        Me.LBLcom.TabIndex = 3
        Me.LBLcom.Text = "Comune"
        '
        'LBLprov
        '
        Me.LBLprov.AutoSize = True
        Me.LBLprov.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLprov.Location = New System.Drawing.Point(7, 58)
        Me.LBLprov.Name = "LBLprov"
        Me.LBLprov.Size = New System.Drawing.Size(60, 17)
        Me.LBLprov.TabIndex = 2
        Me.LBLprov.Text = "Provincia"
        '
        'LBLreg
        '
        Me.LBLreg.AutoSize = True
        Me.LBLreg.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLreg.Location = New System.Drawing.Point(8, 26)
        Me.LBLreg.Name = "LBLreg"
        Me.LBLreg.Size = New System.Drawing.Size(56, 17)
        Me.LBLreg.TabIndex = 1
        Me.LBLreg.Text = "Regione"
        '
        'GRBdatiper
        '
        Me.GRBdatiper.BackColor = System.Drawing.Color.Transparent
        Me.GRBdatiper.Controls.Add(Me.GRBprodut)
        Me.GRBdatiper.Controls.Add(Me.PCBko)
        Me.GRBdatiper.Controls.Add(Me.PCBok)
        Me.GRBdatiper.Controls.Add(Me.CMBcomune3)
        Me.GRBdatiper.Controls.Add(Me.Label5)
        Me.GRBdatiper.Controls.Add(Me.CMBprovincia3)
        Me.GRBdatiper.Controls.Add(Me.Label6)
        Me.GRBdatiper.Controls.Add(Me.CMBregione3)
        Me.GRBdatiper.Controls.Add(Me.Label7)
        Me.GRBdatiper.Controls.Add(Me.CMBcomune2)
        Me.GRBdatiper.Controls.Add(Me.LBLcomune)
        Me.GRBdatiper.Controls.Add(Me.CMBprovincia2)
        Me.GRBdatiper.Controls.Add(Me.LBLprovincia)
        Me.GRBdatiper.Controls.Add(Me.CMBregione2)
        Me.GRBdatiper.Controls.Add(Me.LBLregione)
        Me.GRBdatiper.Controls.Add(Me.GRBinqual)
        Me.GRBdatiper.Controls.Add(Me.TXBcf)
        Me.GRBdatiper.Controls.Add(Me.LBLcf)
        Me.GRBdatiper.Controls.Add(Me.TXBcivico)
        Me.GRBdatiper.Controls.Add(Me.LBLcivico)
        Me.GRBdatiper.Controls.Add(Me.TXBvia)
        Me.GRBdatiper.Controls.Add(Me.LBLvia)
        Me.GRBdatiper.Controls.Add(Me.DTPna)
        Me.GRBdatiper.Controls.Add(Me.TXBcognome)
        Me.GRBdatiper.Controls.Add(Me.TXBnome)
        Me.GRBdatiper.Controls.Add(Me.LBLresid)
        Me.GRBdatiper.Controls.Add(Me.LBLil)
        Me.GRBdatiper.Controls.Add(Me.LBLnato)
        Me.GRBdatiper.Controls.Add(Me.LBLcognome)
        Me.GRBdatiper.Controls.Add(Me.LBLnome)
        Me.GRBdatiper.Controls.Add(Me.GroupBox5)
        Me.GRBdatiper.Controls.Add(Me.GroupBox7)
        Me.GRBdatiper.Enabled = False
        Me.GRBdatiper.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GRBdatiper.ForeColor = System.Drawing.SystemColors.WindowText
        Me.GRBdatiper.Location = New System.Drawing.Point(7, 132)
        Me.GRBdatiper.Name = "GRBdatiper"
        Me.GRBdatiper.Size = New System.Drawing.Size(909, 543)
        Me.GRBdatiper.TabIndex = 1
        Me.GRBdatiper.TabStop = False
        Me.GRBdatiper.Text = "Dati Personali"
        '
        'GRBprodut
        '
        Me.GRBprodut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.GRBprodut.Controls.Add(Me.TXBcf2)
        Me.GRBprodut.Controls.Add(Me.Label104)
        Me.GRBprodut.Controls.Add(Me.Label103)
        Me.GRBprodut.Controls.Add(Me.TXBsedevia)
        Me.GRBprodut.Controls.Add(Me.TXBsede)
        Me.GRBprodut.Controls.Add(Me.Label102)
        Me.GRBprodut.Controls.Add(Me.TXBpropri)
        Me.GRBprodut.Controls.Add(Me.Label73)
        Me.GRBprodut.Controls.Add(Me.DTPrepertorio)
        Me.GRBprodut.Controls.Add(Me.Label72)
        Me.GRBprodut.Controls.Add(Me.Label71)
        Me.GRBprodut.Controls.Add(Me.TXBrepertorio)
        Me.GRBprodut.Controls.Add(Me.Label70)
        Me.GRBprodut.Controls.Add(Me.TXBnotaio)
        Me.GRBprodut.Controls.Add(Me.DTPprocura)
        Me.GRBprodut.Controls.Add(Me.Label45)
        Me.GRBprodut.Controls.Add(Me.Label42)
        Me.GRBprodut.Controls.Add(Me.TXBprocura)
        Me.GRBprodut.Controls.Add(Me.Label32)
        Me.GRBprodut.Controls.Add(Me.TXBprod)
        Me.GRBprodut.Enabled = False
        Me.GRBprodut.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GRBprodut.ForeColor = System.Drawing.SystemColors.WindowText
        Me.GRBprodut.Location = New System.Drawing.Point(461, 264)
        Me.GRBprodut.Name = "GRBprodut"
        Me.GRBprodut.Size = New System.Drawing.Size(440, 273)
        Me.GRBprodut.TabIndex = 32
        Me.GRBprodut.TabStop = False
        Me.GRBprodut.Text = "Per le attività produttive"
        '
        'TXBcf2
        '
        Me.TXBcf2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXBcf2.Location = New System.Drawing.Point(127, 242)
        Me.TXBcf2.Name = "TXBcf2"
        Me.TXBcf2.Size = New System.Drawing.Size(305, 25)
        Me.TXBcf2.TabIndex = 52
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label104.Location = New System.Drawing.Point(92, 245)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(28, 17)
        Me.Label104.TabIndex = 51
        Me.Label104.Text = "C.F."
        '
        'Label103
        '
        Me.Label103.AutoSize = True
        Me.Label103.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label103.Location = New System.Drawing.Point(96, 214)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(24, 17)
        Me.Label103.TabIndex = 50
        Me.Label103.Text = "via"
        '
        'TXBsedevia
        '
        Me.TXBsedevia.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXBsedevia.Location = New System.Drawing.Point(127, 211)
        Me.TXBsedevia.Name = "TXBsedevia"
        Me.TXBsedevia.Size = New System.Drawing.Size(305, 25)
        Me.TXBsedevia.TabIndex = 49
        '
        'TXBsede
        '
        Me.TXBsede.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXBsede.Location = New System.Drawing.Point(127, 180)
        Me.TXBsede.Name = "TXBsede"
        Me.TXBsede.Size = New System.Drawing.Size(305, 25)
        Me.TXBsede.TabIndex = 48
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label102.Location = New System.Drawing.Point(6, 184)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(114, 17)
        Me.Label102.TabIndex = 47
        Me.Label102.Text = "con sede legale in"
        '
        'TXBpropri
        '
        Me.TXBpropri.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXBpropri.Location = New System.Drawing.Point(189, 149)
        Me.TXBpropri.Name = "TXBpropri"
        Me.TXBpropri.Size = New System.Drawing.Size(243, 25)
        Me.TXBpropri.TabIndex = 46
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.Location = New System.Drawing.Point(6, 152)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(180, 17)
        Me.Label73.TabIndex = 45
        Me.Label73.Text = "proprietario (ragione sociale)"
        '
        'DTPrepertorio
        '
        Me.DTPrepertorio.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTPrepertorio.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTPrepertorio.Location = New System.Drawing.Point(333, 118)
        Me.DTPrepertorio.MaxDate = New Date(2100, 12, 31, 0, 0, 0, 0)
        Me.DTPrepertorio.MinDate = New Date(1900, 1, 1, 0, 0, 0, 0)
        Me.DTPrepertorio.Name = "DTPrepertorio"
        Me.DTPrepertorio.Size = New System.Drawing.Size(99, 25)
        Me.DTPrepertorio.TabIndex = 44
        Me.DTPrepertorio.Value = New Date(1900, 1, 1, 0, 0, 0, 0)
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.Location = New System.Drawing.Point(301, 121)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(26, 17)
        Me.Label72.TabIndex = 43
        Me.Label72.Text = "del"
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label71.Location = New System.Drawing.Point(83, 122)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(45, 17)
        Me.Label71.TabIndex = 42
        Me.Label71.Text = "n. rep."
        '
        'TXBrepertorio
        '
        Me.TXBrepertorio.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXBrepertorio.Location = New System.Drawing.Point(134, 118)
        Me.TXBrepertorio.Name = "TXBrepertorio"
        Me.TXBrepertorio.Size = New System.Drawing.Size(162, 25)
        Me.TXBrepertorio.TabIndex = 41
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.Location = New System.Drawing.Point(7, 90)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(121, 17)
        Me.Label70.TabIndex = 40
        Me.Label70.Text = "a rogito del Notaio"
        '
        'TXBnotaio
        '
        Me.TXBnotaio.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXBnotaio.Location = New System.Drawing.Point(134, 87)
        Me.TXBnotaio.Name = "TXBnotaio"
        Me.TXBnotaio.Size = New System.Drawing.Size(298, 25)
        Me.TXBnotaio.TabIndex = 39
        '
        'DTPprocura
        '
        Me.DTPprocura.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTPprocura.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTPprocura.Location = New System.Drawing.Point(333, 56)
        Me.DTPprocura.MaxDate = New Date(2100, 12, 31, 0, 0, 0, 0)
        Me.DTPprocura.MinDate = New Date(1900, 1, 1, 0, 0, 0, 0)
        Me.DTPprocura.Name = "DTPprocura"
        Me.DTPprocura.Size = New System.Drawing.Size(99, 25)
        Me.DTPprocura.TabIndex = 38
        Me.DTPprocura.Value = New Date(1900, 1, 1, 0, 0, 0, 0)
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.Location = New System.Drawing.Point(281, 59)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(48, 17)
        Me.Label45.TabIndex = 37
        Me.Label45.Text = "in data"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(7, 59)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(93, 17)
        Me.Label42.TabIndex = 35
        Me.Label42.Text = "giusta procura"
        '
        'TXBprocura
        '
        Me.TXBprocura.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXBprocura.Location = New System.Drawing.Point(134, 56)
        Me.TXBprocura.Name = "TXBprocura"
        Me.TXBprocura.Size = New System.Drawing.Size(143, 25)
        Me.TXBprocura.TabIndex = 34
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(6, 27)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(76, 17)
        Me.Label32.TabIndex = 33
        Me.Label32.Text = "in qualità di"
        '
        'TXBprod
        '
        Me.TXBprod.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXBprod.Location = New System.Drawing.Point(97, 24)
        Me.TXBprod.Name = "TXBprod"
        Me.TXBprod.Size = New System.Drawing.Size(335, 25)
        Me.TXBprod.TabIndex = 30
        '
        'PCBko
        '
        Me.PCBko.Image = My.Resources.Resources.onebit_33
        Me.PCBko.Location = New System.Drawing.Point(374, 264)
        Me.PCBko.Name = "PCBko"
        Me.PCBko.Size = New System.Drawing.Size(23, 23)
        Me.PCBko.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PCBko.TabIndex = 31
        Me.PCBko.TabStop = False
        Me.PCBko.Visible = False
        '
        'PCBok
        '
        Me.PCBok.Image = CType(resources.GetObject("PCBok.Image"), System.Drawing.Image)
        Me.PCBok.Location = New System.Drawing.Point(374, 264)
        Me.PCBok.Name = "PCBok"
        Me.PCBok.Size = New System.Drawing.Size(23, 23)
        Me.PCBok.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PCBok.TabIndex = 30
        Me.PCBok.TabStop = False
        Me.PCBok.Visible = False
        '
        'CMBcomune3
        '
        Me.CMBcomune3.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.CMBcomune3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CMBcomune3.Enabled = False
        Me.CMBcomune3.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CMBcomune3.FormattingEnabled = True
        Me.CMBcomune3.Location = New System.Drawing.Point(707, 196)
        Me.CMBcomune3.Name = "CMBcomune3"
        Me.CMBcomune3.Size = New System.Drawing.Size(196, 25)
        Me.CMBcomune3.TabIndex = 22
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(645, 199)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(56, 17)
        Me.Label5.TabIndex = 21
        Me.Label5.Text = "Comune"
        '
        'CMBprovincia3
        '
        Me.CMBprovincia3.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.CMBprovincia3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CMBprovincia3.Enabled = False
        Me.CMBprovincia3.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CMBprovincia3.FormattingEnabled = True
        Me.CMBprovincia3.Location = New System.Drawing.Point(445, 196)
        Me.CMBprovincia3.Name = "CMBprovincia3"
        Me.CMBprovincia3.Size = New System.Drawing.Size(196, 25)
        Me.CMBprovincia3.TabIndex = 20
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(374, 200)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(60, 17)
        Me.Label6.TabIndex = 19
        Me.Label6.Text = "Provincia"
        '
        'CMBregione3
        '
        Me.CMBregione3.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.CMBregione3.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.CMBregione3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CMBregione3.Enabled = False
        Me.CMBregione3.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CMBregione3.FormattingEnabled = True
        Me.CMBregione3.Location = New System.Drawing.Point(90, 196)
        Me.CMBregione3.Name = "CMBregione3"
        Me.CMBregione3.Size = New System.Drawing.Size(275, 25)
        Me.CMBregione3.TabIndex = 18
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(7, 200)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(56, 17)
        Me.Label7.TabIndex = 17
        Me.Label7.Text = "Regione"
        '
        'CMBcomune2
        '
        Me.CMBcomune2.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.CMBcomune2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CMBcomune2.Enabled = False
        Me.CMBcomune2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CMBcomune2.FormattingEnabled = True
        Me.CMBcomune2.Location = New System.Drawing.Point(707, 93)
        Me.CMBcomune2.Name = "CMBcomune2"
        Me.CMBcomune2.Size = New System.Drawing.Size(196, 25)
        Me.CMBcomune2.TabIndex = 12
        '
        'LBLcomune
        '
        Me.LBLcomune.AutoSize = True
        Me.LBLcomune.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLcomune.Location = New System.Drawing.Point(646, 96)
        Me.LBLcomune.Name = "LBLcomune"
        Me.LBLcomune.Size = New System.Drawing.Size(56, 17)
        Me.LBLcomune.TabIndex = 11
        Me.LBLcomune.Text = "Comune"
        '
        'CMBprovincia2
        '
        Me.CMBprovincia2.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.CMBprovincia2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CMBprovincia2.Enabled = False
        Me.CMBprovincia2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CMBprovincia2.FormattingEnabled = True
        Me.CMBprovincia2.Location = New System.Drawing.Point(445, 93)
        Me.CMBprovincia2.Name = "CMBprovincia2"
        Me.CMBprovincia2.Size = New System.Drawing.Size(196, 25)
        Me.CMBprovincia2.TabIndex = 10
        '
        'LBLprovincia
        '
        Me.LBLprovincia.AutoSize = True
        Me.LBLprovincia.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLprovincia.Location = New System.Drawing.Point(374, 97)
        Me.LBLprovincia.Name = "LBLprovincia"
        Me.LBLprovincia.Size = New System.Drawing.Size(60, 17)
        Me.LBLprovincia.TabIndex = 9
        Me.LBLprovincia.Text = "Provincia"
        '
        'CMBregione2
        '
        Me.CMBregione2.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.CMBregione2.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.CMBregione2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CMBregione2.Enabled = False
        Me.CMBregione2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CMBregione2.FormattingEnabled = True
        Me.CMBregione2.Location = New System.Drawing.Point(90, 93)
        Me.CMBregione2.Name = "CMBregione2"
        Me.CMBregione2.Size = New System.Drawing.Size(275, 25)
        Me.CMBregione2.TabIndex = 8
        '
        'LBLregione
        '
        Me.LBLregione.AutoSize = True
        Me.LBLregione.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLregione.Location = New System.Drawing.Point(7, 97)
        Me.LBLregione.Name = "LBLregione"
        Me.LBLregione.Size = New System.Drawing.Size(56, 17)
        Me.LBLregione.TabIndex = 7
        Me.LBLregione.Text = "Regione"
        '
        'GRBinqual
        '
        Me.GRBinqual.BackColor = System.Drawing.Color.Transparent
        Me.GRBinqual.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.GRBinqual.Controls.Add(Me.IPBrappr)
        Me.GRBinqual.Controls.Add(Me.RBTrappr)
        Me.GRBinqual.Controls.Add(Me.RBTammin)
        Me.GRBinqual.Controls.Add(Me.IPBammin)
        Me.GRBinqual.Controls.Add(Me.RBTpropr)
        Me.GRBinqual.Enabled = False
        Me.GRBinqual.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GRBinqual.ForeColor = System.Drawing.SystemColors.WindowText
        Me.GRBinqual.Location = New System.Drawing.Point(10, 295)
        Me.GRBinqual.Name = "GRBinqual"
        Me.GRBinqual.Size = New System.Drawing.Size(440, 242)
        Me.GRBinqual.TabIndex = 29
        Me.GRBinqual.TabStop = False
        Me.GRBinqual.Text = "In qualità di"
        '
        'IPBrappr
        '
        Me.IPBrappr.Cursor = System.Windows.Forms.Cursors.Hand
        Me.IPBrappr.Image = My.Resources.Resources.info_icon
        Me.IPBrappr.Location = New System.Drawing.Point(410, 85)
        Me.IPBrappr.Name = "IPBrappr"
        Me.IPBrappr.Size = New System.Drawing.Size(23, 23)
        Me.IPBrappr.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.IPBrappr.TabIndex = 28
        Me.IPBrappr.TabStop = False
        '
        'RBTrappr
        '
        Me.RBTrappr.AutoSize = True
        Me.RBTrappr.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBTrappr.Location = New System.Drawing.Point(7, 85)
        Me.RBTrappr.Name = "RBTrappr"
        Me.RBTrappr.Size = New System.Drawing.Size(356, 21)
        Me.RBTrappr.TabIndex = 2
        Me.RBTrappr.TabStop = True
        Me.RBTrappr.Text = "Rappresentante della comunione designato all'unanimità"
        Me.RBTrappr.UseVisualStyleBackColor = True
        '
        'RBTammin
        '
        Me.RBTammin.AutoSize = True
        Me.RBTammin.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBTammin.Location = New System.Drawing.Point(7, 55)
        Me.RBTammin.Name = "RBTammin"
        Me.RBTammin.Size = New System.Drawing.Size(393, 21)
        Me.RBTammin.TabIndex = 1
        Me.RBTammin.TabStop = True
        Me.RBTammin.Text = "Amministratore di edificio condominiale formalmente costituito"
        Me.RBTammin.UseVisualStyleBackColor = True
        '
        'IPBammin
        '
        Me.IPBammin.Cursor = System.Windows.Forms.Cursors.Hand
        Me.IPBammin.Image = My.Resources.Resources.info_icon
        Me.IPBammin.Location = New System.Drawing.Point(410, 55)
        Me.IPBammin.Name = "IPBammin"
        Me.IPBammin.Size = New System.Drawing.Size(23, 23)
        Me.IPBammin.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.IPBammin.TabIndex = 27
        Me.IPBammin.TabStop = False
        '
        'RBTpropr
        '
        Me.RBTpropr.AutoSize = True
        Me.RBTpropr.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBTpropr.Location = New System.Drawing.Point(7, 25)
        Me.RBTpropr.Name = "RBTpropr"
        Me.RBTpropr.Size = New System.Drawing.Size(204, 21)
        Me.RBTpropr.TabIndex = 0
        Me.RBTpropr.TabStop = True
        Me.RBTpropr.Text = "Proprietario di edificio singolo"
        Me.RBTpropr.UseVisualStyleBackColor = True
        '
        'TXBcf
        '
        Me.TXBcf.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TXBcf.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXBcf.Location = New System.Drawing.Point(90, 264)
        Me.TXBcf.MaxLength = 16
        Me.TXBcf.Name = "TXBcf"
        Me.TXBcf.Size = New System.Drawing.Size(275, 25)
        Me.TXBcf.TabIndex = 28
        '
        'LBLcf
        '
        Me.LBLcf.AutoSize = True
        Me.LBLcf.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLcf.Location = New System.Drawing.Point(8, 267)
        Me.LBLcf.Name = "LBLcf"
        Me.LBLcf.Size = New System.Drawing.Size(28, 17)
        Me.LBLcf.TabIndex = 27
        Me.LBLcf.Text = "C.F."
        '
        'TXBcivico
        '
        Me.TXBcivico.Enabled = False
        Me.TXBcivico.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXBcivico.Location = New System.Drawing.Point(804, 230)
        Me.TXBcivico.Name = "TXBcivico"
        Me.TXBcivico.Size = New System.Drawing.Size(99, 25)
        Me.TXBcivico.TabIndex = 26
        '
        'LBLcivico
        '
        Me.LBLcivico.AutoSize = True
        Me.LBLcivico.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLcivico.Location = New System.Drawing.Point(744, 233)
        Me.LBLcivico.Name = "LBLcivico"
        Me.LBLcivico.Size = New System.Drawing.Size(56, 17)
        Me.LBLcivico.TabIndex = 25
        Me.LBLcivico.Text = "n° civico"
        '
        'TXBvia
        '
        Me.TXBvia.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TXBvia.Enabled = False
        Me.TXBvia.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXBvia.Location = New System.Drawing.Point(90, 230)
        Me.TXBvia.Name = "TXBvia"
        Me.TXBvia.Size = New System.Drawing.Size(648, 25)
        Me.TXBvia.TabIndex = 24
        '
        'LBLvia
        '
        Me.LBLvia.AutoSize = True
        Me.LBLvia.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLvia.Location = New System.Drawing.Point(8, 234)
        Me.LBLvia.Name = "LBLvia"
        Me.LBLvia.Size = New System.Drawing.Size(66, 17)
        Me.LBLvia.TabIndex = 23
        Me.LBLvia.Text = "via/piazza"
        '
        'DTPna
        '
        Me.DTPna.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTPna.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTPna.Location = New System.Drawing.Point(90, 126)
        Me.DTPna.MaxDate = New Date(2012, 12, 31, 0, 0, 0, 0)
        Me.DTPna.MinDate = New Date(1900, 1, 1, 0, 0, 0, 0)
        Me.DTPna.Name = "DTPna"
        Me.DTPna.Size = New System.Drawing.Size(103, 25)
        Me.DTPna.TabIndex = 14
        Me.DTPna.Value = New Date(1900, 1, 1, 0, 0, 0, 0)
        '
        'TXBcognome
        '
        Me.TXBcognome.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TXBcognome.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXBcognome.Location = New System.Drawing.Point(445, 24)
        Me.TXBcognome.Name = "TXBcognome"
        Me.TXBcognome.Size = New System.Drawing.Size(281, 25)
        Me.TXBcognome.TabIndex = 2
        '
        'TXBnome
        '
        Me.TXBnome.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TXBnome.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXBnome.Location = New System.Drawing.Point(90, 24)
        Me.TXBnome.Name = "TXBnome"
        Me.TXBnome.Size = New System.Drawing.Size(275, 25)
        Me.TXBnome.TabIndex = 1
        '
        'LBLresid
        '
        Me.LBLresid.AutoSize = True
        Me.LBLresid.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLresid.Location = New System.Drawing.Point(7, 165)
        Me.LBLresid.Name = "LBLresid"
        Me.LBLresid.Size = New System.Drawing.Size(79, 17)
        Me.LBLresid.TabIndex = 15
        Me.LBLresid.Text = "Residente in"
        '
        'LBLil
        '
        Me.LBLil.AutoSize = True
        Me.LBLil.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLil.Location = New System.Drawing.Point(7, 130)
        Me.LBLil.Name = "LBLil"
        Me.LBLil.Size = New System.Drawing.Size(14, 17)
        Me.LBLil.TabIndex = 13
        Me.LBLil.Text = "il"
        '
        'LBLnato
        '
        Me.LBLnato.AutoSize = True
        Me.LBLnato.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLnato.Location = New System.Drawing.Point(7, 62)
        Me.LBLnato.Name = "LBLnato"
        Me.LBLnato.Size = New System.Drawing.Size(51, 17)
        Me.LBLnato.TabIndex = 3
        Me.LBLnato.Text = "Nato in"
        '
        'LBLcognome
        '
        Me.LBLcognome.AutoSize = True
        Me.LBLcognome.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLcognome.Location = New System.Drawing.Point(374, 27)
        Me.LBLcognome.Name = "LBLcognome"
        Me.LBLcognome.Size = New System.Drawing.Size(65, 17)
        Me.LBLcognome.TabIndex = 2
        Me.LBLcognome.Text = "Cognome"
        '
        'LBLnome
        '
        Me.LBLnome.AutoSize = True
        Me.LBLnome.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLnome.Location = New System.Drawing.Point(7, 26)
        Me.LBLnome.Name = "LBLnome"
        Me.LBLnome.Size = New System.Drawing.Size(44, 17)
        Me.LBLnome.TabIndex = 1
        Me.LBLnome.Text = "Nome"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.RBTitalia)
        Me.GroupBox5.Controls.Add(Me.RBTestero)
        Me.GroupBox5.Location = New System.Drawing.Point(90, 47)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(157, 40)
        Me.GroupBox5.TabIndex = 4
        Me.GroupBox5.TabStop = False
        '
        'RBTitalia
        '
        Me.RBTitalia.AutoSize = True
        Me.RBTitalia.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBTitalia.Location = New System.Drawing.Point(8, 13)
        Me.RBTitalia.Name = "RBTitalia"
        Me.RBTitalia.Size = New System.Drawing.Size(53, 21)
        Me.RBTitalia.TabIndex = 5
        Me.RBTitalia.TabStop = True
        Me.RBTitalia.Text = "Italia"
        Me.RBTitalia.UseVisualStyleBackColor = True
        '
        'RBTestero
        '
        Me.RBTestero.AutoSize = True
        Me.RBTestero.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBTestero.Location = New System.Drawing.Point(86, 13)
        Me.RBTestero.Name = "RBTestero"
        Me.RBTestero.Size = New System.Drawing.Size(63, 21)
        Me.RBTestero.TabIndex = 6
        Me.RBTestero.TabStop = True
        Me.RBTestero.Text = "Estero"
        Me.RBTestero.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.RBTestero2)
        Me.GroupBox7.Controls.Add(Me.RBTitalia2)
        Me.GroupBox7.Location = New System.Drawing.Point(90, 148)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(157, 40)
        Me.GroupBox7.TabIndex = 16
        Me.GroupBox7.TabStop = False
        '
        'RBTestero2
        '
        Me.RBTestero2.AutoSize = True
        Me.RBTestero2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBTestero2.Location = New System.Drawing.Point(86, 14)
        Me.RBTestero2.Name = "RBTestero2"
        Me.RBTestero2.Size = New System.Drawing.Size(63, 21)
        Me.RBTestero2.TabIndex = 1
        Me.RBTestero2.TabStop = True
        Me.RBTestero2.Text = "Estero"
        Me.RBTestero2.UseVisualStyleBackColor = True
        '
        'RBTitalia2
        '
        Me.RBTitalia2.AutoSize = True
        Me.RBTitalia2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBTitalia2.Location = New System.Drawing.Point(8, 14)
        Me.RBTitalia2.Name = "RBTitalia2"
        Me.RBTitalia2.Size = New System.Drawing.Size(53, 21)
        Me.RBTitalia2.TabIndex = 0
        Me.RBTitalia2.TabStop = True
        Me.RBTitalia2.Text = "Italia"
        Me.RBTitalia2.UseVisualStyleBackColor = True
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
        Me.TBCdatigenerali.Size = New System.Drawing.Size(933, 749)
        Me.TBCdatigenerali.TabIndex = 0
        Me.TBCdatigenerali.TabStop = False
        '
        'Pm1
        '
        Me.Pm1.Location = New System.Drawing.Point(334, 12)
        Me.Pm1.Name = "Pm1"
        Me.Pm1.Size = New System.Drawing.Size(221, 26)
        Me.Pm1.TabIndex = 4
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Image = My.Resources.Resources._23piccola
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button2.Location = New System.Drawing.Point(836, 681)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(80, 30)
        Me.Button2.TabIndex = 2
        Me.Button2.Text = "Avanti"
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button2.UseVisualStyleBackColor = True
        '
        'GroupBox8
        '
        Me.GroupBox8.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox8.Controls.Add(Me.Label46)
        Me.GroupBox8.Controls.Add(Me.TextBox2)
        Me.GroupBox8.Controls.Add(Me.TextBox3)
        Me.GroupBox8.Controls.Add(Me.Label47)
        Me.GroupBox8.Controls.Add(Me.TextBox4)
        Me.GroupBox8.Controls.Add(Me.Label48)
        Me.GroupBox8.Controls.Add(Me.Label49)
        Me.GroupBox8.Controls.Add(Me.DateTimePicker2)
        Me.GroupBox8.Controls.Add(Me.ComboBox1)
        Me.GroupBox8.Controls.Add(Me.ComboBox2)
        Me.GroupBox8.Controls.Add(Me.ComboBox3)
        Me.GroupBox8.Controls.Add(Me.Label50)
        Me.GroupBox8.Controls.Add(Me.Label51)
        Me.GroupBox8.Controls.Add(Me.Label52)
        Me.GroupBox8.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.GroupBox8.Location = New System.Drawing.Point(7, 7)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(909, 130)
        Me.GroupBox8.TabIndex = 0
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Dati Generali"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.Location = New System.Drawing.Point(403, 70)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(129, 17)
        Me.Label46.TabIndex = 4
        Me.Label46.Text = "livello azione sismica"
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.Location = New System.Drawing.Point(554, 67)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.ReadOnly = True
        Me.TextBox2.Size = New System.Drawing.Size(100, 25)
        Me.TextBox2.TabIndex = 4
        '
        'TextBox3
        '
        Me.TextBox3.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox3.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox3.Location = New System.Drawing.Point(779, 96)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.ReadOnly = True
        Me.TextBox3.Size = New System.Drawing.Size(123, 25)
        Me.TextBox3.TabIndex = 6
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.Location = New System.Drawing.Point(662, 99)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(108, 17)
        Me.Label47.TabIndex = 6
        Me.Label47.Text = "declassificato dal"
        '
        'TextBox4
        '
        Me.TextBox4.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox4.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox4.Location = New System.Drawing.Point(554, 96)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.ReadOnly = True
        Me.TextBox4.Size = New System.Drawing.Size(100, 25)
        Me.TextBox4.TabIndex = 5
        Me.TextBox4.Text = "0"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.Location = New System.Drawing.Point(403, 99)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(140, 17)
        Me.Label48.TabIndex = 5
        Me.Label48.Text = "classificato sismico dal"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.Location = New System.Drawing.Point(634, 23)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(35, 17)
        Me.Label49.TabIndex = 0
        Me.Label49.Text = "Data"
        '
        'DateTimePicker2
        '
        Me.DateTimePicker2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePicker2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker2.Location = New System.Drawing.Point(672, 19)
        Me.DateTimePicker2.MaxDate = New Date(2100, 12, 31, 0, 0, 0, 0)
        Me.DateTimePicker2.MinDate = New Date(1900, 1, 1, 0, 0, 0, 0)
        Me.DateTimePicker2.Name = "DateTimePicker2"
        Me.DateTimePicker2.Size = New System.Drawing.Size(230, 25)
        Me.DateTimePicker2.TabIndex = 0
        Me.DateTimePicker2.Value = New Date(2011, 6, 21, 0, 0, 0, 0)
        '
        'ComboBox1
        '
        Me.ComboBox1.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(90, 96)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(271, 25)
        Me.ComboBox1.TabIndex = 3
        '
        'ComboBox2
        '
        Me.ComboBox2.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Location = New System.Drawing.Point(90, 63)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(271, 25)
        Me.ComboBox2.TabIndex = 2
        '
        'ComboBox3
        '
        Me.ComboBox3.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.ComboBox3.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.ComboBox3.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox3.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Location = New System.Drawing.Point(90, 31)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(271, 25)
        Me.ComboBox3.TabIndex = 1
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.Location = New System.Drawing.Point(7, 99)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(56, 17)
        Me.Label50.TabIndex = 3
        Me.Label50.Text = "Comune"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.Location = New System.Drawing.Point(7, 66)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(60, 17)
        Me.Label51.TabIndex = 2
        Me.Label51.Text = "Provincia"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.Location = New System.Drawing.Point(8, 34)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(56, 17)
        Me.Label52.TabIndex = 1
        Me.Label52.Text = "Regione"
        '
        'GroupBox13
        '
        Me.GroupBox13.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox13.Controls.Add(Me.GroupBox18)
    End Sub

End Class
