Partial Class scheda_c
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(scheda_c))
        Label88.Size = New System.Drawing.Size(56, 17)
        Label88.TabIndex = 21
        Label88.Text = "Comune"
        ComboBox14.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        ComboBox14.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        ComboBox14.Enabled = False
        ComboBox14.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ComboBox14.FormattingEnabled = True
        ComboBox14.Location = New System.Drawing.Point(445, 196)
        ComboBox14.Name = "ComboBox14"
        ComboBox14.Size = New System.Drawing.Size(196, 25)
        ComboBox14.TabIndex = 20
        Label89.AutoSize = True
        Label89.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label89.Location = New System.Drawing.Point(374, 200)
        Label89.Name = "Label89"
        Label89.Size = New System.Drawing.Size(60, 17)
        Label89.TabIndex = 19
        Label89.Text = "Provincia"
        ComboBox15.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        ComboBox15.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        ComboBox15.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        ComboBox15.Enabled = False
        ComboBox15.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ComboBox15.FormattingEnabled = True
        ComboBox15.Location = New System.Drawing.Point(90, 196)
        ComboBox15.Name = "ComboBox15"
        ComboBox15.Size = New System.Drawing.Size(275, 25)
        ComboBox15.TabIndex = 18
        Label90.AutoSize = True
        Label90.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label90.Location = New System.Drawing.Point(7, 200)
        Label90.Name = "Label90"
        Label90.Size = New System.Drawing.Size(56, 17)
        Label90.TabIndex = 17
        Label90.Text = "Regione"
        ComboBox16.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        ComboBox16.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        ComboBox16.Enabled = False
        ComboBox16.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ComboBox16.FormattingEnabled = True
        ComboBox16.Location = New System.Drawing.Point(707, 93)
        ComboBox16.Name = "ComboBox16"
        ComboBox16.Size = New System.Drawing.Size(196, 25)
        ComboBox16.TabIndex = 12
        Label91.AutoSize = True
        Label91.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label91.Location = New System.Drawing.Point(646, 96)
        Label91.Name = "Label91"
        Label91.Size = New System.Drawing.Size(56, 17)
        Label91.TabIndex = 11
        Label91.Text = "Comune"
        ComboBox17.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        ComboBox17.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        ComboBox17.Enabled = False
        ComboBox17.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ComboBox17.FormattingEnabled = True
        ComboBox17.Location = New System.Drawing.Point(445, 93)
        ComboBox17.Name = "ComboBox17"
        ComboBox17.Size = New System.Drawing.Size(196, 25)
        ComboBox17.TabIndex = 10
        Label92.AutoSize = True
        Label92.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label92.Location = New System.Drawing.Point(374, 97)
        Label92.Name = "Label92"
        Label92.Size = New System.Drawing.Size(60, 17)
        Label92.TabIndex = 9
        Label92.Text = "Provincia"
        ComboBox18.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        ComboBox18.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        ComboBox18.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        ComboBox18.Enabled = False
        ComboBox18.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ComboBox18.FormattingEnabled = True
        ComboBox18.Location = New System.Drawing.Point(90, 93)
        ComboBox18.Name = "ComboBox18"
        ComboBox18.Size = New System.Drawing.Size(275, 25)
        ComboBox18.TabIndex = 8
        Label93.AutoSize = True
        Label93.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label93.Location = New System.Drawing.Point(7, 97)
        Label93.Name = "Label93"
        Label93.Size = New System.Drawing.Size(56, 17)
        Label93.TabIndex = 7
        Label93.Text = "Regione"
        GroupBox26.BackColor = System.Drawing.Color.Transparent
        GroupBox26.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        GroupBox26.Controls.Add(Me.PictureBox7)
        GroupBox26.Controls.Add(Me.RadioButton8)
        GroupBox26.Controls.Add(Me.RadioButton9)
        GroupBox26.Controls.Add(Me.PictureBox8)
        GroupBox26.Controls.Add(Me.RadioButton10)
        GroupBox26.Enabled = False
        GroupBox26.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupBox26.ForeColor = System.Drawing.SystemColors.WindowText
        GroupBox26.Location = New System.Drawing.Point(10, 295)
        GroupBox26.Name = "GroupBox26"
        GroupBox26.Size = New System.Drawing.Size(440, 242)
        GroupBox26.TabIndex = 29
        GroupBox26.TabStop = False
        GroupBox26.Text = "In qualità di"
        PictureBox7.Cursor = System.Windows.Forms.Cursors.Hand
        PictureBox7.Image = My.Resources.Resources.info_icon
        PictureBox7.Location = New System.Drawing.Point(410, 85)
        PictureBox7.Name = "PictureBox7"
        PictureBox7.Size = New System.Drawing.Size(23, 23)
        PictureBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        PictureBox7.TabIndex = 28
        PictureBox7.TabStop = False
        RadioButton8.AutoSize = True
        RadioButton8.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        RadioButton8.Location = New System.Drawing.Point(7, 85)
        RadioButton8.Name = "RadioButton8"
        RadioButton8.Size = New System.Drawing.Size(356, 21)
        RadioButton8.TabIndex = 2
        RadioButton8.TabStop = True
        RadioButton8.Text = "Rappresentante della comunione designato all'unanimità"
        RadioButton8.UseVisualStyleBackColor = True
        RadioButton9.AutoSize = True
        RadioButton9.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        RadioButton9.Location = New System.Drawing.Point(7, 55)
        RadioButton9.Name = "RadioButton9"
        RadioButton9.Size = New System.Drawing.Size(393, 21)
        RadioButton9.TabIndex = 1
        RadioButton9.TabStop = True
        RadioButton9.Text = "Amministratore di edificio condominiale formalmente costituito"
        RadioButton9.UseVisualStyleBackColor = True
        PictureBox8.Cursor = System.Windows.Forms.Cursors.Hand
        PictureBox8.Image = My.Resources.Resources.info_icon
        PictureBox8.Location = New System.Drawing.Point(410, 55)
        PictureBox8.Name = "PictureBox8"
        PictureBox8.Size = New System.Drawing.Size(23, 23)
        PictureBox8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        PictureBox8.TabIndex = 27
        PictureBox8.TabStop = False
        RadioButton10.AutoSize = True
        RadioButton10.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        RadioButton10.Location = New System.Drawing.Point(7, 25)
        RadioButton10.Name = "RadioButton10"
        RadioButton10.Size = New System.Drawing.Size(204, 21)
        RadioButton10.TabIndex = 0
        RadioButton10.TabStop = True
        RadioButton10.Text = "Proprietario di edificio singolo"
        RadioButton10.UseVisualStyleBackColor = True
        TextBox23.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        TextBox23.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TextBox23.Location = New System.Drawing.Point(90, 264)
        TextBox23.MaxLength = 16
        TextBox23.Name = "TextBox23"
        TextBox23.Size = New System.Drawing.Size(275, 25)
        TextBox23.TabIndex = 28
        Label94.AutoSize = True
        Label94.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label94.Location = New System.Drawing.Point(8, 267)
        Label94.Name = "Label94"
        Label94.Size = New System.Drawing.Size(28, 17)
        Label94.TabIndex = 27
        Label94.Text = "C.F."
        TextBox24.Enabled = False
        TextBox24.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TextBox24.Location = New System.Drawing.Point(804, 230)
        TextBox24.Name = "TextBox24"
        TextBox24.Size = New System.Drawing.Size(99, 25)
        TextBox24.TabIndex = 26
        Label95.AutoSize = True
        Label95.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label95.Location = New System.Drawing.Point(744, 233)
        Label95.Name = "Label95"
        Label95.Size = New System.Drawing.Size(56, 17)
        Label95.TabIndex = 25
        Label95.Text = "n° civico"
        TextBox25.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        TextBox25.Enabled = False
        TextBox25.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TextBox25.Location = New System.Drawing.Point(90, 230)
        TextBox25.Name = "TextBox25"
        TextBox25.Size = New System.Drawing.Size(648, 25)
        TextBox25.TabIndex = 24
        Label96.AutoSize = True
        Label96.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label96.Location = New System.Drawing.Point(8, 234)
        Label96.Name = "Label96"
        Label96.Size = New System.Drawing.Size(66, 17)
        Label96.TabIndex = 23
        Label96.Text = "via/piazza"
        DateTimePicker9.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DateTimePicker9.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        DateTimePicker9.Location = New System.Drawing.Point(90, 126)
        DateTimePicker9.MaxDate = New Date(2012, 12, 31, 0, 0, 0, 0)
        DateTimePicker9.MinDate = New Date(1900, 1, 1, 0, 0, 0, 0)
        DateTimePicker9.Name = "DateTimePicker9"
        DateTimePicker9.Size = New System.Drawing.Size(103, 25)
        DateTimePicker9.TabIndex = 14
        DateTimePicker9.Value = New Date(1900, 1, 1, 0, 0, 0, 0)
        TextBox26.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        TextBox26.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TextBox26.Location = New System.Drawing.Point(445, 24)
        TextBox26.Name = "TextBox26"
        TextBox26.Size = New System.Drawing.Size(281, 25)
        TextBox26.TabIndex = 2
        TextBox27.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        TextBox27.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TextBox27.Location = New System.Drawing.Point(90, 24)
        TextBox27.Name = "TextBox27"
        TextBox27.Size = New System.Drawing.Size(275, 25)
        TextBox27.TabIndex = 1
        Label97.AutoSize = True
        Label97.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label97.Location = New System.Drawing.Point(7, 165)
        Label97.Name = "Label97"
        Label97.Size = New System.Drawing.Size(79, 17)
        Label97.TabIndex = 15
        Label97.Text = "Residente in"
        Label98.AutoSize = True
        Label98.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label98.Location = New System.Drawing.Point(7, 130)
        Label98.Name = "Label98"
        Label98.Size = New System.Drawing.Size(14, 17)
        Label98.TabIndex = 13
        Label98.Text = "il"
        Label99.AutoSize = True
        Label99.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label99.Location = New System.Drawing.Point(7, 62)
        Label99.Name = "Label99"
        Label99.Size = New System.Drawing.Size(51, 17)
        Label99.TabIndex = 3
        Label99.Text = "Nato in"
        Label100.AutoSize = True
        Label100.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label100.Location = New System.Drawing.Point(374, 27)
        Label100.Name = "Label100"
        Label100.Size = New System.Drawing.Size(65, 17)
        Label100.TabIndex = 2
        Label100.Text = "Cognome"
        Label101.AutoSize = True
        Label101.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label101.Location = New System.Drawing.Point(7, 26)
        Label101.Name = "Label101"
        Label101.Size = New System.Drawing.Size(44, 17)
        Label101.TabIndex = 1
        Label101.Text = "Nome"
        GroupBox27.Controls.Add(Me.RadioButton11)
        GroupBox27.Controls.Add(Me.RadioButton12)
        GroupBox27.Location = New System.Drawing.Point(90, 47)
        GroupBox27.Name = "GroupBox27"
        GroupBox27.Size = New System.Drawing.Size(157, 40)
        GroupBox27.TabIndex = 4
        GroupBox27.TabStop = False
        RadioButton11.AutoSize = True
        RadioButton11.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        RadioButton11.Location = New System.Drawing.Point(8, 13)
        RadioButton11.Name = "RadioButton11"
        RadioButton11.Size = New System.Drawing.Size(53, 21)
        RadioButton11.TabIndex = 5
        RadioButton11.TabStop = True
        RadioButton11.Text = "Italia"
        RadioButton11.UseVisualStyleBackColor = True
        RadioButton12.AutoSize = True
        RadioButton12.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        RadioButton12.Location = New System.Drawing.Point(86, 13)
        RadioButton12.Name = "RadioButton12"
        RadioButton12.Size = New System.Drawing.Size(63, 21)
        RadioButton12.TabIndex = 6
        RadioButton12.TabStop = True
        RadioButton12.Text = "Estero"
        RadioButton12.UseVisualStyleBackColor = True
        GroupBox28.Controls.Add(Me.RadioButton13)
        GroupBox28.Controls.Add(Me.RadioButton14)
        GroupBox28.Location = New System.Drawing.Point(90, 148)
        GroupBox28.Name = "GroupBox28"
        GroupBox28.Size = New System.Drawing.Size(157, 40)
        GroupBox28.TabIndex = 16
        GroupBox28.TabStop = False
        RadioButton13.AutoSize = True
        RadioButton13.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        RadioButton13.Location = New System.Drawing.Point(86, 14)
        RadioButton13.Name = "RadioButton13"
        RadioButton13.Size = New System.Drawing.Size(63, 21)
        RadioButton13.TabIndex = 1
        RadioButton13.TabStop = True
        RadioButton13.Text = "Estero"
        RadioButton13.UseVisualStyleBackColor = True
        RadioButton14.AutoSize = True
        RadioButton14.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        RadioButton14.Location = New System.Drawing.Point(8, 14)
        RadioButton14.Name = "RadioButton14"
        RadioButton14.Size = New System.Drawing.Size(53, 21)
        RadioButton14.TabIndex = 0
        RadioButton14.TabStop = True
        RadioButton14.Text = "Italia"
        RadioButton14.UseVisualStyleBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(950, 791)
        Me.Controls.Add(Me.Pm1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.TXBcodice)
        Me.Controls.Add(Me.LBLcodice)
        Me.Controls.Add(Me.TBCdatigenerali)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "scheda_c"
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
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.TBRdich.ResumeLayout(False)
        Me.GRBuso.ResumeLayout(False)
        Me.GRBuso.PerformLayout()
        CType(Me.HPBoccupprod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HPBoccupeser, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HPBoccupab, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GRBanno.ResumeLayout(False)
        Me.GRBanno.PerformLayout()
        Me.GRBsup.ResumeLayout(False)
        Me.GRBsup.PerformLayout()
        CType(Me.HPBsuper, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GRBepoca.ResumeLayout(False)
        Me.GRBtip.ResumeLayout(False)
        Me.GRBtip.PerformLayout()
        Me.GRBdichiara.ResumeLayout(False)
        Me.GRBdichiara.PerformLayout()
        Me.GRBlav.ResumeLayout(False)
        Me.GRBlav.PerformLayout()
        Me.GRBlav2.ResumeLayout(False)
        Me.GRBlav2.PerformLayout()
        Me.GRBsism.ResumeLayout(False)
        Me.GRBsism.PerformLayout()
        CType(Me.IPBsgomb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IPBvar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IPBres, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IPBaltrinterv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IPBr4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IPBdpr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IPBfuga, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IPBclassif, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox19.ResumeLayout(False)
        Me.GroupBox19.PerformLayout()
        Me.GRBvaria.ResumeLayout(False)
        Me.GRBvaria.PerformLayout()
        Me.TBRchiede.ResumeLayout(False)
        Me.GRBcensito.ResumeLayout(False)
        Me.GRBcensito.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GRBubicaz.ResumeLayout(False)
        Me.GRBubicaz.PerformLayout()
        Me.GRBinterv.ResumeLayout(False)
        Me.GRBinterv.PerformLayout()
        Me.TBRdat.ResumeLayout(False)
        Me.GRBdatigen.ResumeLayout(False)
        Me.GRBdatigen.PerformLayout()
        Me.GRBdatiper.ResumeLayout(False)
        Me.GRBdatiper.PerformLayout()
        Me.GRBprodut.ResumeLayout(False)
        Me.GRBprodut.PerformLayout()
        CType(Me.PCBko, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PCBok, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GRBinqual.ResumeLayout(False)
        Me.GRBinqual.PerformLayout()
        CType(Me.IPBrappr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IPBammin, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.TBCdatigenerali.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.GroupBox18.ResumeLayout(False)
        Me.GroupBox18.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox20.ResumeLayout(False)
        Me.GroupBox20.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox21.ResumeLayout(False)
        Me.GroupBox21.PerformLayout()
        Me.GroupBox22.ResumeLayout(False)
        Me.GroupBox22.PerformLayout()
        Me.GroupBox23.ResumeLayout(False)
        Me.GroupBox23.PerformLayout()
        Me.GroupBox24.ResumeLayout(False)
        Me.GroupBox24.PerformLayout()
        Me.GroupBox25.ResumeLayout(False)
        Me.GroupBox25.PerformLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox26.ResumeLayout(False)
        Me.GroupBox26.PerformLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox27.ResumeLayout(False)
        Me.GroupBox27.PerformLayout()
        Me.GroupBox28.ResumeLayout(False)
        Me.GroupBox28.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
