<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class main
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(main))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.TSMFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMEsci = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMUtenti = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMRegione = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMLoginR = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMLogoutR = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSMNuovaUtenzaR = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMComune = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMLoginC = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMLogoutC = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSMNuovaUtenzaC = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMInterventi = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMLetterab = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMApri_b = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMModifica_b = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMLetterac = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMApri_c = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMModifica_c = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMGestioneDB = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMDb = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMDb_b = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMDb_c = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSMImporta = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMImporta_b = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMImporta_c = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMEsporta = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMEsporta_b = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMEsporta_c = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSMGraduatoria = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMGraduatoria_b = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMGraduatoria_c = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMManuale = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMInfo = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TLSnomeutente = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.TSBesci = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSBNew = New System.Windows.Forms.ToolStripDropDownButton()
        Me.TSBRegione = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSBComune = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSBLogin = New System.Windows.Forms.ToolStripDropDownButton()
        Me.TSBRegioneLI = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSBComuneLI = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSBLogout = New System.Windows.Forms.ToolStripDropDownButton()
        Me.TSBRegioneLO = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSBComuneLO = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSBLetterab = New System.Windows.Forms.ToolStripDropDownButton()
        Me.TSBApri_b = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSBModifica_b = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSBLetterac = New System.Windows.Forms.ToolStripDropDownButton()
        Me.TSBApri_c = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSBModifica_c = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSBapri = New System.Windows.Forms.ToolStripDropDownButton()
        Me.TSBApri_b2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSBApri_c2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSBmodifica = New System.Windows.Forms.ToolStripDropDownButton()
        Me.TSBModifica_b2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSBModifica_c2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSBDb = New System.Windows.Forms.ToolStripDropDownButton()
        Me.TSBDb_b = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSBDb_c = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSBImporta = New System.Windows.Forms.ToolStripDropDownButton()
        Me.TSBImporta_b = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSBImporta_c = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSBEsporta = New System.Windows.Forms.ToolStripDropDownButton()
        Me.TSBEsporta_b = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSBEsporta_c = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSBGraduatoria = New System.Windows.Forms.ToolStripDropDownButton()
        Me.TSBGraduatoria_b = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSBGraduatoria_c = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSBManuale = New System.Windows.Forms.ToolStripButton()
        Me.TSBInfo = New System.Windows.Forms.ToolStripButton()
        Me.toolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSBloginC = New System.Windows.Forms.ToolStripButton()
        Me.TXBregione = New System.Windows.Forms.TextBox()
        Me.TXBprovincia = New System.Windows.Forms.TextBox()
        Me.TXBcomune = New System.Windows.Forms.TextBox()
        Me.SFDsalva = New System.Windows.Forms.SaveFileDialog()
        Me.MenuStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.SystemColors.Control
        Me.MenuStrip1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSMFile, Me.TSMUtenti, Me.TSMInterventi, Me.TSMGestioneDB, Me.TSMHelp})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Padding = New System.Windows.Forms.Padding(7, 2, 0, 2)
        Me.MenuStrip1.Size = New System.Drawing.Size(584, 25)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'TSMFile
        '
        Me.TSMFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSMEsci})
        Me.TSMFile.Name = "TSMFile"
        Me.TSMFile.Size = New System.Drawing.Size(39, 21)
        Me.TSMFile.Text = "&File"
        '
        'TSMEsci
        '
        Me.TSMEsci.Image = My.Resources.Resources.cancel_48
        Me.TSMEsci.Name = "TSMEsci"
        Me.TSMEsci.Size = New System.Drawing.Size(98, 22)
        Me.TSMEsci.Text = "Esci"
        '
        'TSMUtenti
        '
        Me.TSMUtenti.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSMRegione, Me.TSMComune})
        Me.TSMUtenti.Name = "TSMUtenti"
        Me.TSMUtenti.Size = New System.Drawing.Size(54, 21)
        Me.TSMUtenti.Text = "&Utenti"
        '
        'TSMRegione
        '
        Me.TSMRegione.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSMLoginR, Me.TSMLogoutR, Me.ToolStripSeparator2, Me.TSMNuovaUtenzaR})
        Me.TSMRegione.Name = "TSMRegione"
        Me.TSMRegione.Size = New System.Drawing.Size(124, 22)
        Me.TSMRegione.Text = "&Regione"
        '
        'TSMLoginR
        '
        Me.TSMLoginR.Image = CType(resources.GetObject("TSMLoginR.Image"), System.Drawing.Image)
        Me.TSMLoginR.Name = "TSMLoginR"
        Me.TSMLoginR.Size = New System.Drawing.Size(156, 22)
        Me.TSMLoginR.Text = "Login"
        '
        'TSMLogoutR
        '
        Me.TSMLogoutR.Enabled = False
        Me.TSMLogoutR.Image = My.Resources.Resources.user_48_no
        Me.TSMLogoutR.Name = "TSMLogoutR"
        Me.TSMLogoutR.Size = New System.Drawing.Size(156, 22)
        Me.TSMLogoutR.Text = "Logout"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(153, 6)
        '
        'TSMNuovaUtenzaR
        '
        Me.TSMNuovaUtenzaR.Image = CType(resources.GetObject("TSMNuovaUtenzaR.Image"), System.Drawing.Image)
        Me.TSMNuovaUtenzaR.Name = "TSMNuovaUtenzaR"
        Me.TSMNuovaUtenzaR.Size = New System.Drawing.Size(156, 22)
        Me.TSMNuovaUtenzaR.Text = "Nuova utenza"
        '
        'TSMComune
        '
        Me.TSMComune.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSMLoginC, Me.TSMLogoutC, Me.ToolStripSeparator3, Me.TSMNuovaUtenzaC})
        Me.TSMComune.Name = "TSMComune"
        Me.TSMComune.Size = New System.Drawing.Size(124, 22)
        Me.TSMComune.Text = "&Comune"
        '
        'TSMLoginC
        '
        Me.TSMLoginC.Image = CType(resources.GetObject("TSMLoginC.Image"), System.Drawing.Image)
        Me.TSMLoginC.Name = "TSMLoginC"
        Me.TSMLoginC.Size = New System.Drawing.Size(156, 22)
        Me.TSMLoginC.Text = "Login"
        '
        'TSMLogoutC
        '
        Me.TSMLogoutC.Enabled = False
        Me.TSMLogoutC.Image = My.Resources.Resources.user_48_no
        Me.TSMLogoutC.Name = "TSMLogoutC"
        Me.TSMLogoutC.Size = New System.Drawing.Size(156, 22)
        Me.TSMLogoutC.Text = "Logout"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(153, 6)
        '
        'TSMNuovaUtenzaC
        '
        Me.TSMNuovaUtenzaC.Image = CType(resources.GetObject("TSMNuovaUtenzaC.Image"), System.Drawing.Image)
        Me.TSMNuovaUtenzaC.Name = "TSMNuovaUtenzaC"
        Me.TSMNuovaUtenzaC.Size = New System.Drawing.Size(156, 22)
        Me.TSMNuovaUtenzaC.Text = "Nuova utenza"
        '
        'TSMInterventi
        '
        Me.TSMInterventi.BackColor = System.Drawing.SystemColors.Control
        Me.TSMInterventi.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSMLetterab, Me.TSMLetterac})
        Me.TSMInterventi.Name = "TSMInterventi"
        Me.TSMInterventi.Size = New System.Drawing.Size(73, 21)
        Me.TSMInterventi.Text = "&Interventi"
        '
        'TSMLetterab
        '
        Me.TSMLetterab.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSMApri_b, Me.TSMModifica_b})
        Me.TSMLetterab.Enabled = False
        Me.TSMLetterab.Image = My.Resources.Resources.onebit_13
        Me.TSMLetterab.Name = "TSMLetterab"
        Me.TSMLetterab.Size = New System.Drawing.Size(129, 22)
        Me.TSMLetterab.Text = "lettera b)"
        '
        'TSMApri_b
        '
        Me.TSMApri_b.Image = My.Resources.Resources._1
        Me.TSMApri_b.Name = "TSMApri_b"
        Me.TSMApri_b.Size = New System.Drawing.Size(179, 22)
        Me.TSMApri_b.Text = "Nuova richiesta"
        '
        'TSMModifica_b
        '
        Me.TSMModifica_b.Image = My.Resources.Resources._2
        Me.TSMModifica_b.Name = "TSMModifica_b"
        Me.TSMModifica_b.Size = New System.Drawing.Size(179, 22)
        Me.TSMModifica_b.Text = "Modifica richiesta"
        '
        'TSMLetterac
        '
        Me.TSMLetterac.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSMApri_c, Me.TSMModifica_c})
        Me.TSMLetterac.Enabled = False
        Me.TSMLetterac.Image = My.Resources.Resources.onebit_13_r
        Me.TSMLetterac.Name = "TSMLetterac"
        Me.TSMLetterac.Size = New System.Drawing.Size(129, 22)
        Me.TSMLetterac.Text = "lettera c)"
        '
        'TSMApri_c
        '
        Me.TSMApri_c.Image = CType(resources.GetObject("TSMApri_c.Image"), System.Drawing.Image)
        Me.TSMApri_c.Name = "TSMApri_c"
        Me.TSMApri_c.Size = New System.Drawing.Size(179, 22)
        Me.TSMApri_c.Text = "Nuova richiesta"
        '
        'TSMModifica_c
        '
        Me.TSMModifica_c.Image = CType(resources.GetObject("TSMModifica_c.Image"), System.Drawing.Image)
        Me.TSMModifica_c.Name = "TSMModifica_c"
        Me.TSMModifica_c.Size = New System.Drawing.Size(179, 22)
        Me.TSMModifica_c.Text = "Modifica richiesta"
        '
        'TSMGestioneDB
        '
        Me.TSMGestioneDB.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSMDb, Me.ToolStripSeparator9, Me.TSMImporta, Me.TSMEsporta, Me.ToolStripSeparator5, Me.TSMGraduatoria})
        Me.TSMGestioneDB.Name = "TSMGestioneDB"
        Me.TSMGestioneDB.Size = New System.Drawing.Size(123, 21)
        Me.TSMGestioneDB.Text = "&Gestione richieste"
        '
        'TSMDb
        '
        Me.TSMDb.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSMDb_b, Me.TSMDb_c})
        Me.TSMDb.Enabled = False
        Me.TSMDb.Image = My.Resources.Resources.box_48
        Me.TSMDb.Name = "TSMDb"
        Me.TSMDb.Size = New System.Drawing.Size(180, 22)
        Me.TSMDb.Text = "&Database"
        '
        'TSMDb_b
        '
        Me.TSMDb_b.Image = My.Resources.Resources.onebit_13
        Me.TSMDb_b.Name = "TSMDb_b"
        Me.TSMDb_b.Size = New System.Drawing.Size(129, 22)
        Me.TSMDb_b.Text = "lettera b)"
        '
        'TSMDb_c
        '
        Me.TSMDb_c.Image = My.Resources.Resources.onebit_13_r
        Me.TSMDb_c.Name = "TSMDb_c"
        Me.TSMDb_c.Size = New System.Drawing.Size(129, 22)
        Me.TSMDb_c.Text = "lettera c)"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(177, 6)
        '
        'TSMImporta
        '
        Me.TSMImporta.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSMImporta_b, Me.TSMImporta_c})
        Me.TSMImporta.Enabled = False
        Me.TSMImporta.Image = My.Resources.Resources.box_download_48
        Me.TSMImporta.Name = "TSMImporta"
        Me.TSMImporta.Size = New System.Drawing.Size(180, 22)
        Me.TSMImporta.Text = "&Importa database"
        '
        'TSMImporta_b
        '
        Me.TSMImporta_b.Name = "TSMImporta_b"
        Me.TSMImporta_b.Size = New System.Drawing.Size(129, 22)
        Me.TSMImporta_b.Text = "lettera b)"
        '
        'TSMImporta_c
        '
        Me.TSMImporta_c.Name = "TSMImporta_c"
        Me.TSMImporta_c.Size = New System.Drawing.Size(129, 22)
        Me.TSMImporta_c.Text = "lettera c)"
        '
        'TSMEsporta
        '
        Me.TSMEsporta.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSMEsporta_b, Me.TSMEsporta_c})
        Me.TSMEsporta.Enabled = False
        Me.TSMEsporta.Image = My.Resources.Resources.box_upload_48
        Me.TSMEsporta.Name = "TSMEsporta"
        Me.TSMEsporta.Size = New System.Drawing.Size(180, 22)
        Me.TSMEsporta.Text = "&Esporta database"
        '
        'TSMEsporta_b
        '
        Me.TSMEsporta_b.Name = "TSMEsporta_b"
        Me.TSMEsporta_b.Size = New System.Drawing.Size(129, 22)
        Me.TSMEsporta_b.Text = "lettera b)"
        '
        'TSMEsporta_c
        '
        Me.TSMEsporta_c.Name = "TSMEsporta_c"
        Me.TSMEsporta_c.Size = New System.Drawing.Size(129, 22)
        Me.TSMEsporta_c.Text = "lettera c)"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(177, 6)
        '
        'TSMGraduatoria
        '
        Me.TSMGraduatoria.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSMGraduatoria_b, Me.TSMGraduatoria_c})
        Me.TSMGraduatoria.Enabled = False
        Me.TSMGraduatoria.Image = My.Resources.Resources._81c
        Me.TSMGraduatoria.Name = "TSMGraduatoria"
        Me.TSMGraduatoria.Size = New System.Drawing.Size(180, 22)
        Me.TSMGraduatoria.Text = "Crea graduatoria"
        '
        'TSMGraduatoria_b
        '
        Me.TSMGraduatoria_b.Name = "TSMGraduatoria_b"
        Me.TSMGraduatoria_b.Size = New System.Drawing.Size(129, 22)
        Me.TSMGraduatoria_b.Text = "lettera b)"
        '
        'TSMGraduatoria_c
        '
        Me.TSMGraduatoria_c.Name = "TSMGraduatoria_c"
        Me.TSMGraduatoria_c.Size = New System.Drawing.Size(129, 22)
        Me.TSMGraduatoria_c.Text = "lettera c)"
        '
        'TSMHelp
        '
        Me.TSMHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSMManuale, Me.TSMInfo})
        Me.TSMHelp.Name = "TSMHelp"
        Me.TSMHelp.Size = New System.Drawing.Size(47, 21)
        Me.TSMHelp.Text = "&Help"
        '
        'TSMManuale
        '
        Me.TSMManuale.Image = My.Resources.Resources._123
        Me.TSMManuale.Name = "TSMManuale"
        Me.TSMManuale.Size = New System.Drawing.Size(148, 22)
        Me.TSMManuale.Text = "Manuale"
        '
        'TSMInfo
        '
        Me.TSMInfo.Image = My.Resources.Resources._65
        Me.TSMInfo.Name = "TSMInfo"
        Me.TSMInfo.Size = New System.Drawing.Size(148, 22)
        Me.TSMInfo.Text = "Informazioni"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.TLSnomeutente})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 118)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Padding = New System.Windows.Forms.Padding(1, 0, 12, 0)
        Me.StatusStrip1.Size = New System.Drawing.Size(584, 22)
        Me.StatusStrip1.TabIndex = 2
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(45, 17)
        Me.ToolStripStatusLabel1.Text = "Utente:"
        '
        'TLSnomeutente
        '
        Me.TLSnomeutente.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TLSnomeutente.Name = "TLSnomeutente"
        Me.TLSnomeutente.Size = New System.Drawing.Size(61, 17)
        Me.TLSnomeutente.Text = "non attivo"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStrip1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(25, 25)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSBesci, Me.ToolStripSeparator13, Me.TSBNew, Me.ToolStripSeparator7, Me.TSBLogin, Me.TSBLogout, Me.ToolStripSeparator12, Me.TSBLetterab, Me.TSBLetterac, Me.ToolStripSeparator4, Me.TSBapri, Me.TSBmodifica, Me.ToolStripSeparator6, Me.TSBDb, Me.ToolStripSeparator10, Me.TSBImporta, Me.TSBEsporta, Me.ToolStripSeparator11, Me.TSBGraduatoria, Me.ToolStripSeparator8, Me.TSBManuale, Me.TSBInfo, Me.toolStripSeparator1})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 25)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ToolStrip1.Size = New System.Drawing.Size(584, 32)
        Me.ToolStrip1.TabIndex = 1
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'TSBesci
        '
        Me.TSBesci.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSBesci.Image = My.Resources.Resources.cancel_48
        Me.TSBesci.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSBesci.Name = "TSBesci"
        Me.TSBesci.Size = New System.Drawing.Size(29, 29)
        Me.TSBesci.Text = "Esci"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(6, 32)
        '
        'TSBNew
        '
        Me.TSBNew.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSBNew.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSBRegione, Me.TSBComune})
        Me.TSBNew.Image = CType(resources.GetObject("TSBNew.Image"), System.Drawing.Image)
        Me.TSBNew.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSBNew.Name = "TSBNew"
        Me.TSBNew.ShowDropDownArrow = False
        Me.TSBNew.Size = New System.Drawing.Size(29, 29)
        Me.TSBNew.Text = "Nuova utenza"
        Me.TSBNew.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'TSBRegione
        '
        Me.TSBRegione.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TSBRegione.Name = "TSBRegione"
        Me.TSBRegione.Size = New System.Drawing.Size(124, 22)
        Me.TSBRegione.Text = "Regione"
        '
        'TSBComune
        '
        Me.TSBComune.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TSBComune.Name = "TSBComune"
        Me.TSBComune.Size = New System.Drawing.Size(124, 22)
        Me.TSBComune.Text = "Comune"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 32)
        '
        'TSBLogin
        '
        Me.TSBLogin.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSBLogin.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSBRegioneLI, Me.TSBComuneLI})
        Me.TSBLogin.Image = My.Resources.Resources.user_481
        Me.TSBLogin.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSBLogin.Name = "TSBLogin"
        Me.TSBLogin.ShowDropDownArrow = False
        Me.TSBLogin.Size = New System.Drawing.Size(29, 29)
        Me.TSBLogin.Text = "Login"
        Me.TSBLogin.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'TSBRegioneLI
        '
        Me.TSBRegioneLI.BackColor = System.Drawing.SystemColors.Control
        Me.TSBRegioneLI.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TSBRegioneLI.Name = "TSBRegioneLI"
        Me.TSBRegioneLI.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TSBRegioneLI.Size = New System.Drawing.Size(124, 22)
        Me.TSBRegioneLI.Text = "Regione"
        Me.TSBRegioneLI.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        '
        'TSBComuneLI
        '
        Me.TSBComuneLI.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TSBComuneLI.Name = "TSBComuneLI"
        Me.TSBComuneLI.Size = New System.Drawing.Size(124, 22)
        Me.TSBComuneLI.Text = "Comune"
        '
        'TSBLogout
        '
        Me.TSBLogout.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSBLogout.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSBRegioneLO, Me.TSBComuneLO})
        Me.TSBLogout.Enabled = False
        Me.TSBLogout.Image = My.Resources.Resources.user_48_no
        Me.TSBLogout.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSBLogout.Name = "TSBLogout"
        Me.TSBLogout.ShowDropDownArrow = False
        Me.TSBLogout.Size = New System.Drawing.Size(29, 29)
        Me.TSBLogout.Text = "Logout"
        Me.TSBLogout.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'TSBRegioneLO
        '
        Me.TSBRegioneLO.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TSBRegioneLO.Name = "TSBRegioneLO"
        Me.TSBRegioneLO.Size = New System.Drawing.Size(124, 22)
        Me.TSBRegioneLO.Text = "Regione"
        '
        'TSBComuneLO
        '
        Me.TSBComuneLO.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TSBComuneLO.Name = "TSBComuneLO"
        Me.TSBComuneLO.Size = New System.Drawing.Size(124, 22)
        Me.TSBComuneLO.Text = "Comune"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(6, 32)
        '
        'TSBLetterab
        '
        Me.TSBLetterab.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSBLetterab.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSBApri_b, Me.TSBModifica_b})
        Me.TSBLetterab.Enabled = False
        Me.TSBLetterab.Image = My.Resources.Resources.onebit_13
        Me.TSBLetterab.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSBLetterab.Name = "TSBLetterab"
        Me.TSBLetterab.ShowDropDownArrow = False
        Me.TSBLetterab.Size = New System.Drawing.Size(29, 29)
        Me.TSBLetterab.Text = "lettera b)"
        Me.TSBLetterab.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'TSBApri_b
        '
        Me.TSBApri_b.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TSBApri_b.Name = "TSBApri_b"
        Me.TSBApri_b.Size = New System.Drawing.Size(179, 22)
        Me.TSBApri_b.Text = "Nuova richiesta"
        '
        'TSBModifica_b
        '
        Me.TSBModifica_b.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TSBModifica_b.Name = "TSBModifica_b"
        Me.TSBModifica_b.Size = New System.Drawing.Size(179, 22)
        Me.TSBModifica_b.Text = "Modifica richiesta"
        '
        'TSBLetterac
        '
        Me.TSBLetterac.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSBLetterac.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSBApri_c, Me.TSBModifica_c})
        Me.TSBLetterac.Enabled = False
        Me.TSBLetterac.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TSBLetterac.Image = My.Resources.Resources.onebit_13_r
        Me.TSBLetterac.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSBLetterac.Name = "TSBLetterac"
        Me.TSBLetterac.ShowDropDownArrow = False
        Me.TSBLetterac.Size = New System.Drawing.Size(29, 29)
        Me.TSBLetterac.Text = "lettera c)"
        Me.TSBLetterac.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'TSBApri_c
        '
        Me.TSBApri_c.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TSBApri_c.Name = "TSBApri_c"
        Me.TSBApri_c.Size = New System.Drawing.Size(178, 22)
        Me.TSBApri_c.Text = "Nuova richiesta"
        '
        'TSBModifica_c
        '
        Me.TSBModifica_c.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TSBModifica_c.Name = "TSBModifica_c"
        Me.TSBModifica_c.Size = New System.Drawing.Size(178, 22)
        Me.TSBModifica_c.Text = "Modifica richiesta"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.ForeColor = System.Drawing.SystemColors.Control
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 32)
        '
        'TSBapri
        '
        Me.TSBapri.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSBapri.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSBApri_b2, Me.TSBApri_c2})
        Me.TSBapri.Enabled = False
        Me.TSBapri.Image = CType(resources.GetObject("TSBapri.Image"), System.Drawing.Image)
        Me.TSBapri.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSBapri.Name = "TSBapri"
        Me.TSBapri.ShowDropDownArrow = False
        Me.TSBapri.Size = New System.Drawing.Size(29, 29)
        Me.TSBapri.Text = "Nuova richiesta"
        Me.TSBapri.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'TSBApri_b2
        '
        Me.TSBApri_b2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TSBApri_b2.Name = "TSBApri_b2"
        Me.TSBApri_b2.Size = New System.Drawing.Size(129, 22)
        Me.TSBApri_b2.Text = "lettera b)"
        '
        'TSBApri_c2
        '
        Me.TSBApri_c2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TSBApri_c2.Name = "TSBApri_c2"
        Me.TSBApri_c2.Size = New System.Drawing.Size(129, 22)
        Me.TSBApri_c2.Text = "lettera c)"
        '
        'TSBmodifica
        '
        Me.TSBmodifica.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSBmodifica.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSBModifica_b2, Me.TSBModifica_c2})
        Me.TSBmodifica.Enabled = False
        Me.TSBmodifica.Image = CType(resources.GetObject("TSBmodifica.Image"), System.Drawing.Image)
        Me.TSBmodifica.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSBmodifica.Name = "TSBmodifica"
        Me.TSBmodifica.ShowDropDownArrow = False
        Me.TSBmodifica.Size = New System.Drawing.Size(29, 29)
        Me.TSBmodifica.Text = "Modifica richiesta"
        Me.TSBmodifica.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'TSBModifica_b2
        '
        Me.TSBModifica_b2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TSBModifica_b2.Name = "TSBModifica_b2"
        Me.TSBModifica_b2.Size = New System.Drawing.Size(129, 22)
        Me.TSBModifica_b2.Text = "lettera b)"
        '
        'TSBModifica_c2
        '
        Me.TSBModifica_c2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TSBModifica_c2.Name = "TSBModifica_c2"
        Me.TSBModifica_c2.Size = New System.Drawing.Size(129, 22)
        Me.TSBModifica_c2.Text = "lettera c)"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 32)
        '
        'TSBDb
        '
        Me.TSBDb.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSBDb.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSBDb_b, Me.TSBDb_c})
        Me.TSBDb.Enabled = False
        Me.TSBDb.Image = My.Resources.Resources.box_48
        Me.TSBDb.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSBDb.Name = "TSBDb"
        Me.TSBDb.ShowDropDownArrow = False
        Me.TSBDb.Size = New System.Drawing.Size(29, 29)
        Me.TSBDb.Text = "Database"
        '
        'TSBDb_b
        '
        Me.TSBDb_b.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TSBDb_b.Name = "TSBDb_b"
        Me.TSBDb_b.Size = New System.Drawing.Size(129, 22)
        Me.TSBDb_b.Text = "lettera b)"
        '
        'TSBDb_c
        '
        Me.TSBDb_c.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TSBDb_c.Name = "TSBDb_c"
        Me.TSBDb_c.Size = New System.Drawing.Size(129, 22)
        Me.TSBDb_c.Text = "lettera c)"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(6, 32)
        '
        'TSBImporta
        '
        Me.TSBImporta.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSBImporta.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSBImporta_b, Me.TSBImporta_c})
        Me.TSBImporta.Enabled = False
        Me.TSBImporta.Image = My.Resources.Resources.box_download_48
        Me.TSBImporta.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSBImporta.Name = "TSBImporta"
        Me.TSBImporta.ShowDropDownArrow = False
        Me.TSBImporta.Size = New System.Drawing.Size(29, 29)
        Me.TSBImporta.Text = "Importa Database"
        '
        'TSBImporta_b
        '
        Me.TSBImporta_b.Name = "TSBImporta_b"
        Me.TSBImporta_b.Size = New System.Drawing.Size(129, 22)
        Me.TSBImporta_b.Text = "lettera b)"
        '
        'TSBImporta_c
        '
        Me.TSBImporta_c.Name = "TSBImporta_c"
        Me.TSBImporta_c.Size = New System.Drawing.Size(129, 22)
        Me.TSBImporta_c.Text = "lettera c)"
        '
        'TSBEsporta
        '
        Me.TSBEsporta.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSBEsporta.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSBEsporta_b, Me.TSBEsporta_c})
        Me.TSBEsporta.Enabled = False
        Me.TSBEsporta.Image = My.Resources.Resources.box_upload_48
        Me.TSBEsporta.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSBEsporta.Name = "TSBEsporta"
        Me.TSBEsporta.ShowDropDownArrow = False
        Me.TSBEsporta.Size = New System.Drawing.Size(29, 29)
        Me.TSBEsporta.Text = "Esporta Database"
        '
        'TSBEsporta_b
        '
        Me.TSBEsporta_b.Name = "TSBEsporta_b"
        Me.TSBEsporta_b.Size = New System.Drawing.Size(129, 22)
        Me.TSBEsporta_b.Text = "lettera b)"
        '
        'TSBEsporta_c
        '
        Me.TSBEsporta_c.Name = "TSBEsporta_c"
        Me.TSBEsporta_c.Size = New System.Drawing.Size(129, 22)
        Me.TSBEsporta_c.Text = "lettera c)"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(6, 32)
        '
        'TSBGraduatoria
        '
        Me.TSBGraduatoria.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSBGraduatoria.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSBGraduatoria_b, Me.TSBGraduatoria_c})
        Me.TSBGraduatoria.Enabled = False
        Me.TSBGraduatoria.Image = CType(resources.GetObject("TSBGraduatoria.Image"), System.Drawing.Image)
        Me.TSBGraduatoria.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSBGraduatoria.Name = "TSBGraduatoria"
        Me.TSBGraduatoria.ShowDropDownArrow = False
        Me.TSBGraduatoria.Size = New System.Drawing.Size(29, 29)
        Me.TSBGraduatoria.Text = "Crea graduatoria"
        '
        'TSBGraduatoria_b
        '
        Me.TSBGraduatoria_b.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TSBGraduatoria_b.Name = "TSBGraduatoria_b"
        Me.TSBGraduatoria_b.Size = New System.Drawing.Size(129, 22)
        Me.TSBGraduatoria_b.Text = "lettera b)"
        '
        'TSBGraduatoria_c
        '
        Me.TSBGraduatoria_c.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TSBGraduatoria_c.Name = "TSBGraduatoria_c"
        Me.TSBGraduatoria_c.Size = New System.Drawing.Size(129, 22)
        Me.TSBGraduatoria_c.Text = "lettera c)"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(6, 32)
        '
        'TSBManuale
        '
        Me.TSBManuale.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSBManuale.Image = My.Resources.Resources._123
        Me.TSBManuale.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSBManuale.Name = "TSBManuale"
        Me.TSBManuale.Size = New System.Drawing.Size(29, 29)
        Me.TSBManuale.Text = "Manuale"
        '
        'TSBInfo
        '
        Me.TSBInfo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSBInfo.Image = My.Resources.Resources._65
        Me.TSBInfo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSBInfo.Name = "TSBInfo"
        Me.TSBInfo.Size = New System.Drawing.Size(29, 29)
        Me.TSBInfo.Text = "Informazioni"
        '
        'toolStripSeparator1
        '
        Me.toolStripSeparator1.Name = "toolStripSeparator1"
        Me.toolStripSeparator1.Size = New System.Drawing.Size(6, 32)
        '
        'TSBloginC
        '
        Me.TSBloginC.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSBloginC.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSBloginC.Name = "TSBloginC"
        Me.TSBloginC.Size = New System.Drawing.Size(29, 29)
        Me.TSBloginC.Text = "Login"
        '
        'TXBregione
        '
        Me.TXBregione.Location = New System.Drawing.Point(12, 83)
        Me.TXBregione.Name = "TXBregione"
        Me.TXBregione.Size = New System.Drawing.Size(100, 23)
        Me.TXBregione.TabIndex = 3
        Me.TXBregione.Visible = False
        '
        'TXBprovincia
        '
        Me.TXBprovincia.Location = New System.Drawing.Point(118, 83)
        Me.TXBprovincia.Name = "TXBprovincia"
        Me.TXBprovincia.Size = New System.Drawing.Size(100, 23)
        Me.TXBprovincia.TabIndex = 4
        Me.TXBprovincia.Visible = False
        '
        'TXBcomune
        '
        Me.TXBcomune.Location = New System.Drawing.Point(224, 83)
        Me.TXBcomune.Name = "TXBcomune"
        Me.TXBcomune.Size = New System.Drawing.Size(100, 23)
        Me.TXBcomune.TabIndex = 5
        Me.TXBcomune.Visible = False
        '
        'SFDsalva
        '
        Me.SFDsalva.DefaultExt = "mdb"
        Me.SFDsalva.Filter = "mdb files (*.mdb)|*.mdb"
        Me.SFDsalva.Title = "Nome del file da salvare"
        '
        'main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(584, 140)
        Me.Controls.Add(Me.TXBcomune)
        Me.Controls.Add(Me.TXBprovincia)
        Me.Controls.Add(Me.TXBregione)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(50, 50)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "main"
        Me.Text = "Home"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents TSMFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMUtenti As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMGestioneDB As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMEsci As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMManuale As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMInfo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMRegione As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMLoginR As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMLogoutR As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSMNuovaUtenzaR As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMComune As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMLoginC As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMLogoutC As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSMNuovaUtenzaC As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TLSnomeutente As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TSMImporta As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMEsporta As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSMGraduatoria As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSBloginC As System.Windows.Forms.ToolStripButton
    Friend WithEvents TSBLogin As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents TSBLogout As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents TSBRegioneLI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSBComuneLI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSBRegioneLO As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSBComuneLO As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSBNew As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSBRegione As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSBComune As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSBManuale As System.Windows.Forms.ToolStripButton
    Friend WithEvents TSMDb As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSBInfo As System.Windows.Forms.ToolStripButton
    Friend WithEvents TSMInterventi As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMLetterab As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMLetterac As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMApri_b As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMModifica_b As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMApri_c As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMModifica_c As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSBLetterab As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents TSBLetterac As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents TSBApri_c As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSBModifica_c As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSBApri_b As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMDb_b As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMDb_c As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMGraduatoria_b As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMGraduatoria_c As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSBModifica_b As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSBapri As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents TSBApri_b2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSBApri_c2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSBmodifica As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents TSBModifica_b2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSBModifica_c2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSBDb As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents TSBDb_b As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSBDb_c As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSBGraduatoria As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents TSBGraduatoria_b As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSBGraduatoria_c As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMImporta_b As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMImporta_c As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMEsporta_b As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMEsporta_c As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSBImporta As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents TSBImporta_b As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSBImporta_c As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSBEsporta As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents TSBEsporta_b As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSBEsporta_c As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TXBregione As System.Windows.Forms.TextBox
    Friend WithEvents TXBprovincia As System.Windows.Forms.TextBox
    Friend WithEvents TXBcomune As System.Windows.Forms.TextBox
    Friend WithEvents toolStripSeparator1 As System.Windows.Forms.ToolStripSeparator

    Friend WithEvents TSBesci As System.Windows.Forms.ToolStripButton

    Friend WithEvents ToolStripSeparator13 As System.Windows.Forms.ToolStripSeparator

    Friend WithEvents SFDsalva As System.Windows.Forms.SaveFileDialog
End Class
