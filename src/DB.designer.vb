<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DB
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DB))
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TLSnomeutente = New System.Windows.Forms.ToolStripStatusLabel()
        Me.DTGdatabaseR = New System.Windows.Forms.DataGridView()
        Me.TXBrich = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.CMBcomune = New System.Windows.Forms.ComboBox()
        Me.CMBprovincia = New System.Windows.Forms.ComboBox()
        Me.LBLcom = New System.Windows.Forms.Label()
        Me.LBLprov = New System.Windows.Forms.Label()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.BTTvisualizza = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.BTTannulla = New System.Windows.Forms.ToolStripButton()
        Me.LBLreg = New System.Windows.Forms.Label()
        Me.CMBregione = New System.Windows.Forms.ComboBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.BTTmodifica = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.BTTelimina = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.BTTchiudi = New System.Windows.Forms.ToolStripButton()
        Me.TXBrichiesta = New System.Windows.Forms.TextBox()
        Me.StatusStrip1.SuspendLayout()
        CType(Me.DTGdatabaseR, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.TLSnomeutente})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 535)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Padding = New System.Windows.Forms.Padding(1, 0, 9, 0)
        Me.StatusStrip1.Size = New System.Drawing.Size(815, 25)
        Me.StatusStrip1.TabIndex = 9
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(56, 20)
        Me.ToolStripStatusLabel1.Text = "Utente:"
        '
        'TLSnomeutente
        '
        Me.TLSnomeutente.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TLSnomeutente.Name = "TLSnomeutente"
        Me.TLSnomeutente.Size = New System.Drawing.Size(76, 20)
        Me.TLSnomeutente.Text = "non attivo"
        '
        'DTGdatabaseR
        '
        Me.DTGdatabaseR.AllowUserToAddRows = False
        Me.DTGdatabaseR.AllowUserToDeleteRows = False
        Me.DTGdatabaseR.AllowUserToOrderColumns = True
        Me.DTGdatabaseR.AllowUserToResizeRows = False
        Me.DTGdatabaseR.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DTGdatabaseR.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DTGdatabaseR.BackgroundColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.DTGdatabaseR.Location = New System.Drawing.Point(12, 148)
        Me.DTGdatabaseR.MultiSelect = False
        Me.DTGdatabaseR.Name = "DTGdatabaseR"
        Me.DTGdatabaseR.ReadOnly = True
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTGdatabaseR.RowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DTGdatabaseR.RowTemplate.Height = 24
        Me.DTGdatabaseR.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DTGdatabaseR.Size = New System.Drawing.Size(794, 348)
        Me.DTGdatabaseR.TabIndex = 7
        '
        'TXBrich
        '
        Me.TXBrich.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TXBrich.BackColor = System.Drawing.Color.White
        Me.TXBrich.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXBrich.Location = New System.Drawing.Point(144, 501)
        Me.TXBrich.Margin = New System.Windows.Forms.Padding(2)
        Me.TXBrich.Name = "TXBrich"
        Me.TXBrich.ReadOnly = True
        Me.TXBrich.Size = New System.Drawing.Size(88, 29)
        Me.TXBrich.TabIndex = 1
        Me.TXBrich.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(14, 504)
        Me.Label6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(164, 23)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Numero di Richieste"
        '
        'CMBcomune
        '
        Me.CMBcomune.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CMBcomune.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.CMBcomune.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CMBcomune.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CMBcomune.FormattingEnabled = True
        Me.CMBcomune.Location = New System.Drawing.Point(74, 66)
        Me.CMBcomune.Margin = New System.Windows.Forms.Padding(2)
        Me.CMBcomune.Name = "CMBcomune"
        Me.CMBcomune.Size = New System.Drawing.Size(245, 29)
        Me.CMBcomune.TabIndex = 5
        '
        'CMBprovincia
        '
        Me.CMBprovincia.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CMBprovincia.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.CMBprovincia.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CMBprovincia.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CMBprovincia.FormattingEnabled = True
        Me.CMBprovincia.Location = New System.Drawing.Point(74, 34)
        Me.CMBprovincia.Margin = New System.Windows.Forms.Padding(2)
        Me.CMBprovincia.Name = "CMBprovincia"
        Me.CMBprovincia.Size = New System.Drawing.Size(245, 29)
        Me.CMBprovincia.TabIndex = 3
        '
        'LBLcom
        '
        Me.LBLcom.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.LBLcom.AutoSize = True
        Me.LBLcom.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLcom.Location = New System.Drawing.Point(2, 64)
        Me.LBLcom.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LBLcom.Name = "LBLcom"
        Me.LBLcom.Size = New System.Drawing.Size(66, 32)
        Me.LBLcom.TabIndex = 4
        Me.LBLcom.Text = "Comune"
        '
        'LBLprov
        '
        Me.LBLprov.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.LBLprov.AutoSize = True
        Me.LBLprov.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLprov.Location = New System.Drawing.Point(2, 32)
        Me.LBLprov.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LBLprov.Name = "LBLprov"
        Me.LBLprov.Size = New System.Drawing.Size(66, 32)
        Me.LBLprov.TabIndex = 2
        Me.LBLprov.Text = "Provincia"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.ToolStrip1.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip1.Font = New System.Drawing.Font("Segoe UI", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(25, 25)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BTTvisualizza, Me.ToolStripSeparator1, Me.BTTannulla})
        Me.ToolStrip1.Location = New System.Drawing.Point(149, 97)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.ToolStrip1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ToolStrip1.Size = New System.Drawing.Size(172, 32)
        Me.ToolStrip1.TabIndex = 6
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'BTTvisualizza
        '
        Me.BTTvisualizza.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTTvisualizza.Image = My.Resources.Resources._16
        Me.BTTvisualizza.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BTTvisualizza.Name = "BTTvisualizza"
        Me.BTTvisualizza.Size = New System.Drawing.Size(75, 29)
        Me.BTTvisualizza.Text = "&Cerca"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.ForeColor = System.Drawing.SystemColors.Control
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 32)
        '
        'BTTannulla
        '
        Me.BTTannulla.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTTannulla.Image = My.Resources.Resources._72
        Me.BTTannulla.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BTTannulla.Name = "BTTannulla"
        Me.BTTannulla.Size = New System.Drawing.Size(88, 29)
        Me.BTTannulla.Text = "&Annulla"
        '
        'LBLreg
        '
        Me.LBLreg.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.LBLreg.AutoSize = True
        Me.LBLreg.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLreg.Location = New System.Drawing.Point(2, 0)
        Me.LBLreg.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LBLreg.Name = "LBLreg"
        Me.LBLreg.Size = New System.Drawing.Size(63, 32)
        Me.LBLreg.TabIndex = 0
        Me.LBLreg.Text = "Regione"
        '
        'CMBregione
        '
        Me.CMBregione.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.CMBregione.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CMBregione.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.CMBregione.BackColor = System.Drawing.SystemColors.Window
        Me.CMBregione.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CMBregione.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CMBregione.FormattingEnabled = True
        Me.CMBregione.Location = New System.Drawing.Point(74, 2)
        Me.CMBregione.Margin = New System.Windows.Forms.Padding(2)
        Me.CMBregione.Name = "CMBregione"
        Me.CMBregione.Size = New System.Drawing.Size(245, 29)
        Me.CMBregione.TabIndex = 1
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 22.74143!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 77.25857!))
        Me.TableLayoutPanel1.Controls.Add(Me.LBLreg, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.ToolStrip1, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.CMBregione, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.CMBcomune, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.LBLprov, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LBLcom, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.CMBprovincia, 1, 1)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(12, 10)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 4
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(321, 130)
        Me.TableLayoutPanel1.TabIndex = 10
        '
        'ToolStrip2
        '
        Me.ToolStrip2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ToolStrip2.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStrip2.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip2.Font = New System.Drawing.Font("Segoe UI", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStrip2.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip2.ImageScalingSize = New System.Drawing.Size(25, 25)
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BTTmodifica, Me.ToolStripSeparator4, Me.BTTelimina, Me.ToolStripSeparator3, Me.BTTchiudi})
        Me.ToolStrip2.Location = New System.Drawing.Point(338, 499)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ToolStrip2.Size = New System.Drawing.Size(468, 32)
        Me.ToolStrip2.TabIndex = 13
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'BTTmodifica
        '
        Me.BTTmodifica.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTTmodifica.Image = My.Resources.Resources._2
        Me.BTTmodifica.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BTTmodifica.Name = "BTTmodifica"
        Me.BTTmodifica.ShowDropDownArrow = False
        Me.BTTmodifica.Size = New System.Drawing.Size(172, 29)
        Me.BTTmodifica.Text = "&Modifica richiesta"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.ForeColor = System.Drawing.SystemColors.Control
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 32)
        '
        'BTTelimina
        '
        Me.BTTelimina.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTTelimina.Image = CType(resources.GetObject("BTTelimina.Image"), System.Drawing.Image)
        Me.BTTelimina.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BTTelimina.Name = "BTTelimina"
        Me.BTTelimina.Size = New System.Drawing.Size(162, 29)
        Me.BTTelimina.Text = "&Elimina richiesta"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 32)
        '
        'BTTchiudi
        '
        Me.BTTchiudi.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTTchiudi.Image = My.Resources.Resources.cancel_48
        Me.BTTchiudi.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BTTchiudi.Name = "BTTchiudi"
        Me.BTTchiudi.Size = New System.Drawing.Size(88, 29)
        Me.BTTchiudi.Text = "&Chiudi"
        '
        'TXBrichiesta
        '
        Me.TXBrichiesta.Location = New System.Drawing.Point(558, 119)
        Me.TXBrichiesta.Name = "TXBrichiesta"
        Me.TXBrichiesta.Size = New System.Drawing.Size(248, 27)
        Me.TXBrichiesta.TabIndex = 14
        Me.TXBrichiesta.Visible = False
        '
        'DB
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(815, 560)
        Me.Controls.Add(Me.TXBrichiesta)
        Me.Controls.Add(Me.TXBrich)
        Me.Controls.Add(Me.ToolStrip2)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.DTGdatabaseR)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "DB"
        Me.Text = "Database"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        CType(Me.DTGdatabaseR, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TLSnomeutente As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents DTGdatabaseR As System.Windows.Forms.DataGridView
    Friend WithEvents TXBrich As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents CMBcomune As System.Windows.Forms.ComboBox
    Friend WithEvents CMBprovincia As System.Windows.Forms.ComboBox
    Friend WithEvents LBLcom As System.Windows.Forms.Label
    Friend WithEvents LBLprov As System.Windows.Forms.Label
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents BTTvisualizza As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BTTannulla As System.Windows.Forms.ToolStripButton
    Friend WithEvents LBLreg As System.Windows.Forms.Label
    Friend WithEvents CMBregione As System.Windows.Forms.ComboBox
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents ToolStrip2 As System.Windows.Forms.ToolStrip
    Friend WithEvents BTTmodifica As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BTTelimina As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BTTchiudi As System.Windows.Forms.ToolStripButton
    Friend WithEvents TXBrichiesta As System.Windows.Forms.TextBox
End Class
