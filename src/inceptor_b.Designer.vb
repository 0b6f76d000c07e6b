<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class inceptor_b
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(inceptor_b))
        Me.GPBopzioni1 = New System.Windows.Forms.GroupBox()
        Me.RDBapprofondisci = New System.Windows.Forms.RadioButton()
        Me.RDBconserva = New System.Windows.Forms.RadioButton()
        Me.RDBsovrascrivi = New System.Windows.Forms.RadioButton()
        Me.BottomToolStripPanel = New System.Windows.Forms.ToolStripPanel()
        Me.TopToolStripPanel = New System.Windows.Forms.ToolStripPanel()
        Me.RightToolStripPanel = New System.Windows.Forms.ToolStripPanel()
        Me.LeftToolStripPanel = New System.Windows.Forms.ToolStripPanel()
        Me.ContentPanel = New System.Windows.Forms.ToolStripContentPanel()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.DTGupdate = New System.Windows.Forms.DataGridView()
        Me.GPriep = New System.Windows.Forms.GroupBox()
        Me.TXBequa = New System.Windows.Forms.TextBox()
        Me.TXBnew = New System.Windows.Forms.TextBox()
        Me.TXBresid = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.DTGnew = New System.Windows.Forms.DataGridView()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.BTTimporta = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.BTTchiudi = New System.Windows.Forms.ToolStripButton()
        Me.BTTsfoglia = New System.Windows.Forms.Button()
        Me.TXBfile = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.GPBopzioni1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.DTGupdate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GPriep.SuspendLayout()
        CType(Me.DTGnew, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GPBopzioni1
        '
        Me.GPBopzioni1.Controls.Add(Me.RDBapprofondisci)
        Me.GPBopzioni1.Controls.Add(Me.RDBconserva)
        Me.GPBopzioni1.Controls.Add(Me.RDBsovrascrivi)
        Me.GPBopzioni1.Font = New System.Drawing.Font("Segoe UI", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GPBopzioni1.Location = New System.Drawing.Point(774, 545)
        Me.GPBopzioni1.Margin = New System.Windows.Forms.Padding(2)
        Me.GPBopzioni1.Name = "GPBopzioni1"
        Me.GPBopzioni1.Padding = New System.Windows.Forms.Padding(2)
        Me.GPBopzioni1.Size = New System.Drawing.Size(227, 106)
        Me.GPBopzioni1.TabIndex = 3
        Me.GPBopzioni1.TabStop = False
        Me.GPBopzioni1.Text = "Opzioni"
        Me.GPBopzioni1.Visible = False
        '
        'RDBapprofondisci
        '
        Me.RDBapprofondisci.AutoSize = True
        Me.RDBapprofondisci.Font = New System.Drawing.Font("Segoe UI", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RDBapprofondisci.Location = New System.Drawing.Point(18, 68)
        Me.RDBapprofondisci.Margin = New System.Windows.Forms.Padding(2)
        Me.RDBapprofondisci.Name = "RDBapprofondisci"
        Me.RDBapprofondisci.Size = New System.Drawing.Size(260, 17)
        Me.RDBapprofondisci.TabIndex = 2
        Me.RDBapprofondisci.TabStop = True
        Me.RDBapprofondisci.Text = "Visualizza i record con uguale codice richiesta"
        Me.RDBapprofondisci.UseVisualStyleBackColor = True
        '
        'RDBconserva
        '
        Me.RDBconserva.AutoSize = True
        Me.RDBconserva.Font = New System.Drawing.Font("Segoe UI", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RDBconserva.Location = New System.Drawing.Point(18, 46)
        Me.RDBconserva.Margin = New System.Windows.Forms.Padding(2)
        Me.RDBconserva.Name = "RDBconserva"
        Me.RDBconserva.Size = New System.Drawing.Size(278, 17)
        Me.RDBconserva.TabIndex = 1
        Me.RDBconserva.TabStop = True
        Me.RDBconserva.Text = "Visualizza i record con differente codice richiesta "
        Me.RDBconserva.UseVisualStyleBackColor = True
        '
        'RDBsovrascrivi
        '
        Me.RDBsovrascrivi.AutoSize = True
        Me.RDBsovrascrivi.Font = New System.Drawing.Font("Segoe UI", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RDBsovrascrivi.Location = New System.Drawing.Point(18, 24)
        Me.RDBsovrascrivi.Margin = New System.Windows.Forms.Padding(2)
        Me.RDBsovrascrivi.Name = "RDBsovrascrivi"
        Me.RDBsovrascrivi.Size = New System.Drawing.Size(142, 17)
        Me.RDBsovrascrivi.TabIndex = 0
        Me.RDBsovrascrivi.TabStop = True
        Me.RDBsovrascrivi.Text = "Visualizza tutti i record"
        Me.RDBsovrascrivi.UseVisualStyleBackColor = True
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
        Me.TableLayoutPanel1.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.InsetDouble
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.Controls.Add(Me.Label4, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.DTGupdate, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.GPriep, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Label5, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.DTGnew, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel4, 0, 2)
        Me.TableLayoutPanel1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(8, 38)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 6
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 200.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 45.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 200.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(708, 612)
        Me.TableLayoutPanel1.TabIndex = 11
        '
        'Label4
        '
        Me.Label4.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(6, 278)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(124, 17)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Database esistente"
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
        Me.DTGupdate.Location = New System.Drawing.Point(5, 302)
        Me.DTGupdate.Margin = New System.Windows.Forms.Padding(2)
        Me.DTGupdate.Name = "DTGupdate"
        Me.DTGupdate.RowTemplate.Height = 24
        Me.DTGupdate.Size = New System.Drawing.Size(700, 196)
        Me.DTGupdate.TabIndex = 1
        '
        'GPriep
        '
        Me.GPriep.Controls.Add(Me.TXBequa)
        Me.GPriep.Controls.Add(Me.TXBnew)
        Me.GPriep.Controls.Add(Me.TXBresid)
        Me.GPriep.Controls.Add(Me.Label3)
        Me.GPriep.Controls.Add(Me.Label2)
        Me.GPriep.Controls.Add(Me.Label1)
        Me.GPriep.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GPriep.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GPriep.Location = New System.Drawing.Point(5, 505)
        Me.GPriep.Margin = New System.Windows.Forms.Padding(2)
        Me.GPriep.Name = "GPriep"
        Me.GPriep.Padding = New System.Windows.Forms.Padding(2)
        Me.GPriep.Size = New System.Drawing.Size(395, 102)
        Me.GPriep.TabIndex = 2
        Me.GPriep.TabStop = False
        Me.GPriep.Text = "Riepilogo"
        '
        'TXBequa
        '
        Me.TXBequa.Enabled = False
        Me.TXBequa.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXBequa.Location = New System.Drawing.Point(306, 73)
        Me.TXBequa.Margin = New System.Windows.Forms.Padding(2)
        Me.TXBequa.Name = "TXBequa"
        Me.TXBequa.Size = New System.Drawing.Size(76, 25)
        Me.TXBequa.TabIndex = 5
        '
        'TXBnew
        '
        Me.TXBnew.Enabled = False
        Me.TXBnew.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXBnew.Location = New System.Drawing.Point(306, 19)
        Me.TXBnew.Margin = New System.Windows.Forms.Padding(2)
        Me.TXBnew.Name = "TXBnew"
        Me.TXBnew.Size = New System.Drawing.Size(76, 25)
        Me.TXBnew.TabIndex = 4
        '
        'TXBresid
        '
        Me.TXBresid.Enabled = False
        Me.TXBresid.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXBresid.Location = New System.Drawing.Point(306, 46)
        Me.TXBresid.Margin = New System.Windows.Forms.Padding(2)
        Me.TXBresid.Name = "TXBresid"
        Me.TXBresid.Size = New System.Drawing.Size(76, 25)
        Me.TXBresid.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(14, 74)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(267, 17)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "N° di richieste con uguale codice di richiesta"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(14, 23)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(239, 17)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "N° di richieste nel Database da caricare"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(14, 48)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(225, 17)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "N° di richieste nel Database esistente"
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
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTGnew.RowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DTGnew.RowTemplate.Height = 24
        Me.DTGnew.Size = New System.Drawing.Size(700, 196)
        Me.DTGnew.TabIndex = 0
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.ColumnCount = 2
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel4.Controls.Add(Me.ToolStrip1, 0, 0)
        Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(6, 232)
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
        'BTTsfoglia
        '
        Me.BTTsfoglia.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTTsfoglia.Location = New System.Drawing.Point(633, 6)
        Me.BTTsfoglia.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BTTsfoglia.Name = "BTTsfoglia"
        Me.BTTsfoglia.Size = New System.Drawing.Size(78, 25)
        Me.BTTsfoglia.TabIndex = 21
        Me.BTTsfoglia.Text = "Sfoglia..."
        Me.BTTsfoglia.UseVisualStyleBackColor = True
        '
        'TXBfile
        '
        Me.TXBfile.BackColor = System.Drawing.SystemColors.Window
        Me.TXBfile.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXBfile.Location = New System.Drawing.Point(235, 6)
        Me.TXBfile.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TXBfile.Name = "TXBfile"
        Me.TXBfile.ReadOnly = True
        Me.TXBfile.Size = New System.Drawing.Size(393, 25)
        Me.TXBfile.TabIndex = 20
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(10, 9)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(224, 17)
        Me.Label6.TabIndex = 19
        Me.Label6.Text = "Selezionare il database da importare"
        '
        'inceptor_b
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(720, 651)
        Me.Controls.Add(Me.BTTsfoglia)
        Me.Controls.Add(Me.TXBfile)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.GPBopzioni1)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.MaximizeBox = False
        Me.Name = "inceptor_b"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Accodamento dati"
        Me.GPBopzioni1.ResumeLayout(False)
        Me.GPBopzioni1.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        CType(Me.DTGupdate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GPriep.ResumeLayout(False)
        Me.GPriep.PerformLayout()
        CType(Me.DTGnew, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents GPBopzioni1 As System.Windows.Forms.GroupBox
    Friend WithEvents RDBapprofondisci As System.Windows.Forms.RadioButton
    Friend WithEvents RDBconserva As System.Windows.Forms.RadioButton
    Friend WithEvents RDBsovrascrivi As System.Windows.Forms.RadioButton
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
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents DTGnew As System.Windows.Forms.DataGridView
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents BTTimporta As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BTTchiudi As System.Windows.Forms.ToolStripButton
    Friend WithEvents BTTsfoglia As System.Windows.Forms.Button
    Friend WithEvents TXBfile As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
End Class
