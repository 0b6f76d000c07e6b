<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class inceptor_c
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
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(inceptor_c))
        Me.BottomToolStripPanel = New System.Windows.Forms.ToolStripPanel()
        Me.TopToolStripPanel = New System.Windows.Forms.ToolStripPanel()
        Me.RightToolStripPanel = New System.Windows.Forms.ToolStripPanel()
        Me.LeftToolStripPanel = New System.Windows.Forms.ToolStripPanel()
        Me.ContentPanel = New System.Windows.Forms.ToolStripContentPanel()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel6 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TXBnew = New System.Windows.Forms.TextBox()
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel()
        Me.TXBresid = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.BTTimporta = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.BTTchiudi = New System.Windows.Forms.ToolStripButton()
        Me.GPriep = New System.Windows.Forms.GroupBox()
        Me.LNLugu = New System.Windows.Forms.LinkLabel()
        Me.LNLimp = New System.Windows.Forms.LinkLabel()
        Me.IPB_3 = New System.Windows.Forms.PictureBox()
        Me.IPB_2 = New System.Windows.Forms.PictureBox()
        Me.IPB_1 = New System.Windows.Forms.PictureBox()
        Me.LNLagg = New System.Windows.Forms.LinkLabel()
        Me.TXBagg = New System.Windows.Forms.TextBox()
        Me.TXBnon = New System.Windows.Forms.TextBox()
        Me.TXBequa = New System.Windows.Forms.TextBox()
        Me.DTGupdate = New System.Windows.Forms.DataGridView()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.DTGnew = New System.Windows.Forms.DataGridView()
        Me.DTGappoggio = New System.Windows.Forms.DataGridView()
        Me.DTGuguali = New System.Windows.Forms.DataGridView()
        Me.DTGmodif = New System.Windows.Forms.DataGridView()
        Me.DTGnonimp = New System.Windows.Forms.DataGridView()
        Me.BTTsfoglia = New System.Windows.Forms.Button()
        Me.TXBfile = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel6.SuspendLayout()
        Me.TableLayoutPanel5.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.GPriep.SuspendLayout()
        CType(Me.IPB_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IPB_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IPB_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DTGupdate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DTGnew, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DTGappoggio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DTGuguali, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DTGmodif, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DTGnonimp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BottomToolStripPanel
        '
        Me.BottomToolStripPanel.Font = New System.Drawing.Font("Segoe UI", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BottomToolStripPanel.Location = New System.Drawing.Point(0, 0)
        Me.BottomToolStripPanel.Name = "BottomToolStripPanel"
        Me.BottomToolStripPanel.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.BottomToolStripPanel.RowMargin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.BottomToolStripPanel.Size = New System.Drawing.Size(0, 0)
        '
        'TopToolStripPanel
        '
        Me.TopToolStripPanel.Font = New System.Drawing.Font("Segoe UI", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TopToolStripPanel.Location = New System.Drawing.Point(0, 0)
        Me.TopToolStripPanel.Name = "TopToolStripPanel"
        Me.TopToolStripPanel.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.TopToolStripPanel.RowMargin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.TopToolStripPanel.Size = New System.Drawing.Size(0, 0)
        '
        'RightToolStripPanel
        '
        Me.RightToolStripPanel.Font = New System.Drawing.Font("Segoe UI", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RightToolStripPanel.Location = New System.Drawing.Point(0, 0)
        Me.RightToolStripPanel.Name = "RightToolStripPanel"
        Me.RightToolStripPanel.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.RightToolStripPanel.RowMargin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.RightToolStripPanel.Size = New System.Drawing.Size(0, 0)
        '
        'LeftToolStripPanel
        '
        Me.LeftToolStripPanel.Font = New System.Drawing.Font("Segoe UI", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LeftToolStripPanel.Location = New System.Drawing.Point(0, 0)
        Me.LeftToolStripPanel.Name = "LeftToolStripPanel"
        Me.LeftToolStripPanel.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.LeftToolStripPanel.RowMargin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.LeftToolStripPanel.Size = New System.Drawing.Size(0, 0)
        '
        'ContentPanel
        '
        Me.ContentPanel.Font = New System.Drawing.Font("Segoe UI", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContentPanel.Size = New System.Drawing.Size(150, 0)
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 1
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel2.Margin = New System.Windows.Forms.Padding(4)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(200, 100)
        Me.TableLayoutPanel2.TabIndex = 0
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 1
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel3.Margin = New System.Windows.Forms.Padding(4)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 1
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(200, 100)
        Me.TableLayoutPanel3.TabIndex = 0
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.InsetDouble
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel6, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel5, 0, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.Label5, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel4, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.GPriep, 0, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.DTGupdate, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Label4, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.DTGnew, 0, 1)
        Me.TableLayoutPanel1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(8, 43)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 8
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 200.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 45.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 200.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(708, 705)
        Me.TableLayoutPanel1.TabIndex = 11
        '
        'TableLayoutPanel6
        '
        Me.TableLayoutPanel6.ColumnCount = 2
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 70.0!))
        Me.TableLayoutPanel6.Controls.Add(Me.Label2, 0, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.TXBnew, 1, 0)
        Me.TableLayoutPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel6.Location = New System.Drawing.Point(6, 232)
        Me.TableLayoutPanel6.Name = "TableLayoutPanel6"
        Me.TableLayoutPanel6.RowCount = 1
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel6.Size = New System.Drawing.Size(698, 29)
        Me.TableLayoutPanel6.TabIndex = 13
        '
        'Label2
        '
        Me.Label2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(2, 0)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(174, 29)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Numero di richieste presenti"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXBnew
        '
        Me.TXBnew.BackColor = System.Drawing.Color.White
        Me.TXBnew.Enabled = False
        Me.TXBnew.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXBnew.Location = New System.Drawing.Point(211, 2)
        Me.TXBnew.Margin = New System.Windows.Forms.Padding(2)
        Me.TXBnew.Name = "TXBnew"
        Me.TXBnew.ReadOnly = True
        Me.TXBnew.Size = New System.Drawing.Size(76, 25)
        Me.TXBnew.TabIndex = 4
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.ColumnCount = 2
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 70.0!))
        Me.TableLayoutPanel5.Controls.Add(Me.TXBresid, 1, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.Label1, 0, 0)
        Me.TableLayoutPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(6, 544)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.RowCount = 1
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(698, 29)
        Me.TableLayoutPanel5.TabIndex = 12
        '
        'TXBresid
        '
        Me.TXBresid.BackColor = System.Drawing.Color.White
        Me.TXBresid.Enabled = False
        Me.TXBresid.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXBresid.Location = New System.Drawing.Point(211, 2)
        Me.TXBresid.Margin = New System.Windows.Forms.Padding(2)
        Me.TXBresid.Name = "TXBresid"
        Me.TXBresid.ReadOnly = True
        Me.TXBresid.Size = New System.Drawing.Size(76, 25)
        Me.TXBresid.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(2, 0)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(174, 29)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Numero di richieste presenti"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(6, 4)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(135, 17)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "Database da caricare"
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.ColumnCount = 2
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel4.Controls.Add(Me.ToolStrip1, 0, 0)
        Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(6, 270)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 1
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(698, 39)
        Me.TableLayoutPanel4.TabIndex = 11
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ToolStrip1.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip1.Font = New System.Drawing.Font("Segoe UI", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(25, 25)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BTTimporta, Me.ToolStripSeparator4, Me.BTTchiudi})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 3)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ToolStrip1.Size = New System.Drawing.Size(174, 32)
        Me.ToolStrip1.TabIndex = 11
        Me.ToolStrip1.Text = "TLScomandi"
        '
        'BTTimporta
        '
        Me.BTTimporta.Enabled = False
        Me.BTTimporta.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTTimporta.Image = My.Resources.Resources.box_download_48
        Me.BTTimporta.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BTTimporta.Name = "BTTimporta"
        Me.BTTimporta.Size = New System.Drawing.Size(83, 29)
        Me.BTTimporta.Text = "&Importa"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.ForeColor = System.Drawing.SystemColors.Control
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 32)
        '
        'BTTchiudi
        '
        Me.BTTchiudi.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTTchiudi.Image = My.Resources.Resources.cancel_48
        Me.BTTchiudi.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BTTchiudi.Name = "BTTchiudi"
        Me.BTTchiudi.Size = New System.Drawing.Size(73, 29)
        Me.BTTchiudi.Text = "&Chiudi"
        '
        'GPriep
        '
        Me.GPriep.Controls.Add(Me.LNLugu)
        Me.GPriep.Controls.Add(Me.LNLimp)
        Me.GPriep.Controls.Add(Me.IPB_3)
        Me.GPriep.Controls.Add(Me.IPB_2)
        Me.GPriep.Controls.Add(Me.IPB_1)
        Me.GPriep.Controls.Add(Me.LNLagg)
        Me.GPriep.Controls.Add(Me.TXBagg)
        Me.GPriep.Controls.Add(Me.TXBnon)
        Me.GPriep.Controls.Add(Me.TXBequa)
        Me.GPriep.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GPriep.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GPriep.Location = New System.Drawing.Point(5, 581)
        Me.GPriep.Margin = New System.Windows.Forms.Padding(2)
        Me.GPriep.Name = "GPriep"
        Me.GPriep.Padding = New System.Windows.Forms.Padding(2)
        Me.GPriep.Size = New System.Drawing.Size(444, 118)
        Me.GPriep.TabIndex = 2
        Me.GPriep.TabStop = False
        Me.GPriep.Text = "Riepilogo"
        '
        'LNLugu
        '
        Me.LNLugu.AutoSize = True
        Me.LNLugu.Enabled = False
        Me.LNLugu.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LNLugu.Location = New System.Drawing.Point(8, 25)
        Me.LNLugu.Name = "LNLugu"
        Me.LNLugu.Size = New System.Drawing.Size(129, 17)
        Me.LNLugu.TabIndex = 22
        Me.LNLugu.TabStop = True
        Me.LNLugu.Text = "N° di richieste uguali"
        '
        'LNLimp
        '
        Me.LNLimp.AutoSize = True
        Me.LNLimp.Enabled = False
        Me.LNLimp.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LNLimp.Location = New System.Drawing.Point(8, 85)
        Me.LNLimp.Name = "LNLimp"
        Me.LNLimp.Size = New System.Drawing.Size(177, 17)
        Me.LNLimp.TabIndex = 21
        Me.LNLimp.TabStop = True
        Me.LNLimp.Text = "N° di richieste non importate"
        '
        'IPB_3
        '
        Me.IPB_3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.IPB_3.Image = My.Resources.Resources.info_icon
        Me.IPB_3.Location = New System.Drawing.Point(412, 83)
        Me.IPB_3.Name = "IPB_3"
        Me.IPB_3.Size = New System.Drawing.Size(23, 23)
        Me.IPB_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.IPB_3.TabIndex = 20
        Me.IPB_3.TabStop = False
        '
        'IPB_2
        '
        Me.IPB_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.IPB_2.Image = My.Resources.Resources.info_icon
        Me.IPB_2.Location = New System.Drawing.Point(412, 53)
        Me.IPB_2.Name = "IPB_2"
        Me.IPB_2.Size = New System.Drawing.Size(23, 23)
        Me.IPB_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.IPB_2.TabIndex = 19
        Me.IPB_2.TabStop = False
        '
        'IPB_1
        '
        Me.IPB_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.IPB_1.Image = My.Resources.Resources.info_icon
        Me.IPB_1.Location = New System.Drawing.Point(412, 23)
        Me.IPB_1.Name = "IPB_1"
        Me.IPB_1.Size = New System.Drawing.Size(23, 23)
        Me.IPB_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.IPB_1.TabIndex = 18
        Me.IPB_1.TabStop = False
        '
        'LNLagg
        '
        Me.LNLagg.AutoSize = True
        Me.LNLagg.Enabled = False
        Me.LNLagg.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LNLagg.Location = New System.Drawing.Point(8, 55)
        Me.LNLagg.Name = "LNLagg"
        Me.LNLagg.Size = New System.Drawing.Size(155, 17)
        Me.LNLagg.TabIndex = 11
        Me.LNLagg.TabStop = True
        Me.LNLagg.Text = "N° di richieste modificate"
        '
        'TXBagg
        '
        Me.TXBagg.BackColor = System.Drawing.Color.White
        Me.TXBagg.Enabled = False
        Me.TXBagg.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXBagg.Location = New System.Drawing.Point(326, 52)
        Me.TXBagg.Margin = New System.Windows.Forms.Padding(2)
        Me.TXBagg.Name = "TXBagg"
        Me.TXBagg.ReadOnly = True
        Me.TXBagg.Size = New System.Drawing.Size(76, 25)
        Me.TXBagg.TabIndex = 10
        '
        'TXBnon
        '
        Me.TXBnon.BackColor = System.Drawing.Color.White
        Me.TXBnon.Enabled = False
        Me.TXBnon.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXBnon.Location = New System.Drawing.Point(326, 82)
        Me.TXBnon.Name = "TXBnon"
        Me.TXBnon.ReadOnly = True
        Me.TXBnon.Size = New System.Drawing.Size(76, 25)
        Me.TXBnon.TabIndex = 7
        '
        'TXBequa
        '
        Me.TXBequa.BackColor = System.Drawing.Color.White
        Me.TXBequa.Enabled = False
        Me.TXBequa.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXBequa.Location = New System.Drawing.Point(326, 22)
        Me.TXBequa.Margin = New System.Windows.Forms.Padding(2)
        Me.TXBequa.Name = "TXBequa"
        Me.TXBequa.ReadOnly = True
        Me.TXBequa.Size = New System.Drawing.Size(76, 25)
        Me.TXBequa.TabIndex = 5
        '
        'DTGupdate
        '
        Me.DTGupdate.AllowUserToAddRows = False
        Me.DTGupdate.AllowUserToDeleteRows = False
        Me.DTGupdate.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DTGupdate.BackgroundColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.DTGupdate.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DTGupdate.Location = New System.Drawing.Point(5, 340)
        Me.DTGupdate.Margin = New System.Windows.Forms.Padding(2)
        Me.DTGupdate.Name = "DTGupdate"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTGupdate.RowsDefaultCellStyle = DataGridViewCellStyle2
        Me.DTGupdate.RowTemplate.Height = 24
        Me.DTGupdate.Size = New System.Drawing.Size(700, 196)
        Me.DTGupdate.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(6, 316)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(124, 17)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Database esistente"
        '
        'DTGnew
        '
        Me.DTGnew.AllowUserToAddRows = False
        Me.DTGnew.AllowUserToDeleteRows = False
        Me.DTGnew.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DTGnew.BackgroundColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.DTGnew.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DTGnew.Location = New System.Drawing.Point(5, 28)
        Me.DTGnew.Margin = New System.Windows.Forms.Padding(2)
        Me.DTGnew.Name = "DTGnew"
        Me.DTGnew.RowTemplate.Height = 24
        Me.DTGnew.Size = New System.Drawing.Size(700, 196)
        Me.DTGnew.TabIndex = 0
        '
        'DTGappoggio
        '
        Me.DTGappoggio.AllowUserToAddRows = False
        Me.DTGappoggio.AllowUserToDeleteRows = False
        Me.DTGappoggio.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DTGappoggio.Location = New System.Drawing.Point(722, 6)
        Me.DTGappoggio.Name = "DTGappoggio"
        Me.DTGappoggio.Size = New System.Drawing.Size(506, 142)
        Me.DTGappoggio.TabIndex = 13
        '
        'DTGuguali
        '
        Me.DTGuguali.AllowUserToAddRows = False
        Me.DTGuguali.AllowUserToDeleteRows = False
        Me.DTGuguali.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DTGuguali.Location = New System.Drawing.Point(722, 154)
        Me.DTGuguali.Name = "DTGuguali"
        Me.DTGuguali.Size = New System.Drawing.Size(506, 126)
        Me.DTGuguali.TabIndex = 13
        '
        'DTGmodif
        '
        Me.DTGmodif.AllowUserToAddRows = False
        Me.DTGmodif.AllowUserToDeleteRows = False
        Me.DTGmodif.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DTGmodif.Location = New System.Drawing.Point(722, 286)
        Me.DTGmodif.Name = "DTGmodif"
        Me.DTGmodif.Size = New System.Drawing.Size(506, 126)
        Me.DTGmodif.TabIndex = 14
        '
        'DTGnonimp
        '
        Me.DTGnonimp.AllowUserToAddRows = False
        Me.DTGnonimp.AllowUserToDeleteRows = False
        Me.DTGnonimp.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DTGnonimp.Location = New System.Drawing.Point(722, 418)
        Me.DTGnonimp.Name = "DTGnonimp"
        Me.DTGnonimp.Size = New System.Drawing.Size(506, 126)
        Me.DTGnonimp.TabIndex = 15
        '
        'BTTsfoglia
        '
        Me.BTTsfoglia.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTTsfoglia.Location = New System.Drawing.Point(634, 11)
        Me.BTTsfoglia.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BTTsfoglia.Name = "BTTsfoglia"
        Me.BTTsfoglia.Size = New System.Drawing.Size(78, 25)
        Me.BTTsfoglia.TabIndex = 18
        Me.BTTsfoglia.Text = "Sfoglia..."
        Me.BTTsfoglia.UseVisualStyleBackColor = True
        '
        'TXBfile
        '
        Me.TXBfile.BackColor = System.Drawing.SystemColors.Window
        Me.TXBfile.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXBfile.Location = New System.Drawing.Point(236, 11)
        Me.TXBfile.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TXBfile.Name = "TXBfile"
        Me.TXBfile.ReadOnly = True
        Me.TXBfile.Size = New System.Drawing.Size(393, 25)
        Me.TXBfile.TabIndex = 17
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(11, 14)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(224, 17)
        Me.Label3.TabIndex = 16
        Me.Label3.Text = "Selezionare il database da importare"
        '
        'inceptor_c
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(720, 752)
        Me.Controls.Add(Me.BTTsfoglia)
        Me.Controls.Add(Me.TXBfile)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.DTGnonimp)
        Me.Controls.Add(Me.DTGmodif)
        Me.Controls.Add(Me.DTGuguali)
        Me.Controls.Add(Me.DTGappoggio)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.MaximizeBox = False
        Me.Name = "inceptor_c"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Accodamento dati"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.TableLayoutPanel6.ResumeLayout(False)
        Me.TableLayoutPanel6.PerformLayout()
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.TableLayoutPanel5.PerformLayout()
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.GPriep.ResumeLayout(False)
        Me.GPriep.PerformLayout()
        CType(Me.IPB_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IPB_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IPB_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DTGupdate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DTGnew, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DTGappoggio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DTGuguali, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DTGmodif, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DTGnonimp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BottomToolStripPanel As System.Windows.Forms.ToolStripPanel
    Friend WithEvents TopToolStripPanel As System.Windows.Forms.ToolStripPanel
    Friend WithEvents RightToolStripPanel As System.Windows.Forms.ToolStripPanel
    Friend WithEvents LeftToolStripPanel As System.Windows.Forms.ToolStripPanel
    Friend WithEvents ContentPanel As System.Windows.Forms.ToolStripContentPanel
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents DTGupdate As System.Windows.Forms.DataGridView
    Friend WithEvents GPriep As System.Windows.Forms.GroupBox
    Friend WithEvents TXBequa As System.Windows.Forms.TextBox
    Friend WithEvents TXBnew As System.Windows.Forms.TextBox
    Friend WithEvents TXBresid As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents DTGnew As System.Windows.Forms.DataGridView
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents BTTimporta As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BTTchiudi As System.Windows.Forms.ToolStripButton
    Friend WithEvents DTGappoggio As System.Windows.Forms.DataGridView
    Friend WithEvents DTGuguali As System.Windows.Forms.DataGridView
    Friend WithEvents TXBnon As System.Windows.Forms.TextBox
    Friend WithEvents TableLayoutPanel5 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel6 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TXBagg As System.Windows.Forms.TextBox
    Friend WithEvents LNLagg As System.Windows.Forms.LinkLabel
    Friend WithEvents IPB_3 As System.Windows.Forms.PictureBox
    Friend WithEvents IPB_2 As System.Windows.Forms.PictureBox
    Friend WithEvents IPB_1 As System.Windows.Forms.PictureBox
    Friend WithEvents LNLimp As System.Windows.Forms.LinkLabel
    Friend WithEvents LNLugu As System.Windows.Forms.LinkLabel
    Friend WithEvents DTGmodif As System.Windows.Forms.DataGridView
    Friend WithEvents DTGnonimp As System.Windows.Forms.DataGridView
    Friend WithEvents BTTsfoglia As System.Windows.Forms.Button
    Friend WithEvents TXBfile As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
End Class
