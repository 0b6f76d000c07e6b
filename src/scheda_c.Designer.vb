<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class scheda_c
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(scheda_c))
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
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.RBTincent1 = New System.Windows.Forms.RadioButton()
        Me.RBTincent2 = New System.Windows.Forms.RadioButton()
        Me.RBTincen3 = New System.Windows.Forms.RadioButton()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TXBcontraff = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TXBcontmigl = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TXBpuntdem = New System.Windows.Forms.TextBox()
        Me.TXBcontdem = New System.Windows.Forms.TextBox()
        Me.TXBpuntraff = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TXBpuntmigl = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TXBprivacy = New System.Windows.Forms.TextBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.RBTnondo = New System.Windows.Forms.RadioButton()
        Me.RBTdo = New System.Windows.Forms.RadioButton()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.BTTindietro3 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.BTTannulla = New System.Windows.Forms.Button()
        Me.BTTstampa = New System.Windows.Forms.Button()
        Me.BTTsalva = New System.Windows.Forms.Button()
        Me.TBRdich = New System.Windows.Forms.TabPage()
        Me.GRBuso = New System.Windows.Forms.GroupBox()
        Me.HPBoccupprod = New System.Windows.Forms.PictureBox()
        Me.HPBoccupeser = New System.Windows.Forms.PictureBox()
        Me.HPBoccupab = New System.Windows.Forms.PictureBox()
        Me.CKBprod = New System.Windows.Forms.CheckBox()
        Me.CKBarte = New System.Windows.Forms.CheckBox()
        Me.TXBmq_prod = New System.Windows.Forms.TextBox()
        Me.TXBoccupProd = New System.Windows.Forms.TextBox()
        Me.CKBabit = New System.Windows.Forms.CheckBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.TXBunitaProd = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.TXBmq_arte = New System.Windows.Forms.TextBox()
        Me.TXBoccupArte = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.TXBunitaArte = New System.Windows.Forms.TextBox()
        Me.TXBmq_abit = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.TXBoccupAbit = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TXBunitaAbit = New System.Windows.Forms.TextBox()
        Me.BTTindietro2 = New System.Windows.Forms.Button()
        Me.BTTavanti3 = New System.Windows.Forms.Button()
        Me.GRBanno = New System.Windows.Forms.GroupBox()
        Me.TXBannoreal = New System.Windows.Forms.TextBox()
        Me.GRBsup = New System.Windows.Forms.GroupBox()
        Me.TXBmq = New System.Windows.Forms.TextBox()
        Me.HPBsuper = New System.Windows.Forms.PictureBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.GRBepoca = New System.Windows.Forms.GroupBox()
        Me.RBT1984 = New System.Windows.Forms.RadioButton()
        Me.RBT1962 = New System.Windows.Forms.RadioButton()
        Me.RBT1982 = New System.Windows.Forms.RadioButton()
        Me.RBT1972 = New System.Windows.Forms.RadioButton()
        Me.RBT1919 = New System.Windows.Forms.RadioButton()
        Me.RBT1946 = New System.Windows.Forms.RadioButton()
        Me.RBT1920 = New System.Windows.Forms.RadioButton()
        Me.GRBtip = New System.Windows.Forms.GroupBox()
        Me.RBTcls = New System.Windows.Forms.RadioButton()
        Me.RBTacc = New System.Windows.Forms.RadioButton()
        Me.RBTmurat = New System.Windows.Forms.RadioButton()
        Me.GRBdichiara = New System.Windows.Forms.GroupBox()
        Me.CKBdich1 = New System.Windows.Forms.CheckBox()
        Me.GRBlav = New System.Windows.Forms.GroupBox()
        Me.RBTnolav = New System.Windows.Forms.RadioButton()
        Me.RBTsilav = New System.Windows.Forms.RadioButton()
        Me.GRBlav2 = New System.Windows.Forms.GroupBox()
        Me.RBTnoconcl = New System.Windows.Forms.RadioButton()
        Me.RBTsiconcl = New System.Windows.Forms.RadioButton()
        Me.DTPconcl = New System.Windows.Forms.DateTimePicker()
        Me.GRBsism = New System.Windows.Forms.GroupBox()
        Me.RBTsiclass = New System.Windows.Forms.RadioButton()
        Me.RBTnoclass = New System.Windows.Forms.RadioButton()
        Me.CKBdich9 = New System.Windows.Forms.CheckBox()
        Me.CKBdich8 = New System.Windows.Forms.CheckBox()
        Me.CKBvariaz = New System.Windows.Forms.CheckBox()
        Me.IPBsgomb = New System.Windows.Forms.PictureBox()
        Me.IPBvar = New System.Windows.Forms.PictureBox()
        Me.IPBres = New System.Windows.Forms.PictureBox()
        Me.IPBaltrinterv = New System.Windows.Forms.PictureBox()
        Me.IPBr4 = New System.Windows.Forms.PictureBox()
        Me.IPBdpr = New System.Windows.Forms.PictureBox()
        Me.IPBfuga = New System.Windows.Forms.PictureBox()
        Me.IPBclassif = New System.Windows.Forms.PictureBox()
        Me.CKBsgombero = New System.Windows.Forms.CheckBox()
        Me.CKBfuga = New System.Windows.Forms.CheckBox()
        Me.CKBclassificazione = New System.Windows.Forms.CheckBox()
        Me.CKBdich4 = New System.Windows.Forms.CheckBox()
        Me.CKBdich3 = New System.Windows.Forms.CheckBox()
        Me.CKBdich2 = New System.Windows.Forms.CheckBox()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.TXBprotocollo = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DTPdatasgombero = New System.Windows.Forms.DateTimePicker()
        Me.RBTnosgomb = New System.Windows.Forms.RadioButton()
        Me.RBTsisgomb = New System.Windows.Forms.RadioButton()
        Me.GroupBox19 = New System.Windows.Forms.GroupBox()
        Me.DTPdatapiano = New System.Windows.Forms.DateTimePicker()
        Me.RBTnopiano = New System.Windows.Forms.RadioButton()
        Me.RBTsipiano = New System.Windows.Forms.RadioButton()
        Me.GRBvaria = New System.Windows.Forms.GroupBox()
        Me.RBTvariasi = New System.Windows.Forms.RadioButton()
        Me.RBTvariano = New System.Windows.Forms.RadioButton()
        Me.TBRchiede = New System.Windows.Forms.TabPage()
        Me.BTTindietro = New System.Windows.Forms.Button()
        Me.BTTavanti2 = New System.Windows.Forms.Button()
        Me.GRBcensito = New System.Windows.Forms.GroupBox()
        Me.RBTcatter = New System.Windows.Forms.RadioButton()
        Me.RBTcatfab = New System.Windows.Forms.RadioButton()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.TXBpar4g = New System.Windows.Forms.TextBox()
        Me.TXBpar4f = New System.Windows.Forms.TextBox()
        Me.TXBpar4e = New System.Windows.Forms.TextBox()
        Me.TXBpar4d = New System.Windows.Forms.TextBox()
        Me.TXBpar4c = New System.Windows.Forms.TextBox()
        Me.TXBpar4b = New System.Windows.Forms.TextBox()
        Me.TXBpar4a = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.TXBfog4 = New System.Windows.Forms.TextBox()
        Me.TXBpar3g = New System.Windows.Forms.TextBox()
        Me.TXBpar3f = New System.Windows.Forms.TextBox()
        Me.TXBpar3e = New System.Windows.Forms.TextBox()
        Me.TXBpar3d = New System.Windows.Forms.TextBox()
        Me.TXBpar3c = New System.Windows.Forms.TextBox()
        Me.TXBpar3b = New System.Windows.Forms.TextBox()
        Me.TXBpar3a = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.TXBfog3 = New System.Windows.Forms.TextBox()
        Me.TXBpar2g = New System.Windows.Forms.TextBox()
        Me.TXBpar2f = New System.Windows.Forms.TextBox()
        Me.TXBpar2e = New System.Windows.Forms.TextBox()
        Me.TXBpar2d = New System.Windows.Forms.TextBox()
        Me.TXBpar2c = New System.Windows.Forms.TextBox()
        Me.TXBpar2b = New System.Windows.Forms.TextBox()
        Me.TXBpar2a = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.TXBfog2 = New System.Windows.Forms.TextBox()
        Me.TXBpar1g = New System.Windows.Forms.TextBox()
        Me.TXBpar1f = New System.Windows.Forms.TextBox()
        Me.TXBpar1e = New System.Windows.Forms.TextBox()
        Me.TXBpar1d = New System.Windows.Forms.TextBox()
        Me.TXBpar1c = New System.Windows.Forms.TextBox()
        Me.TXBpar1b = New System.Windows.Forms.TextBox()
        Me.TXBpar1a = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.TXBfog1 = New System.Windows.Forms.TextBox()
        Me.GRBubicaz = New System.Windows.Forms.GroupBox()
        Me.TXBcivico2 = New System.Windows.Forms.TextBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.TXBviapiazza = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.TXBfrazione = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.GRBinterv = New System.Windows.Forms.GroupBox()
        Me.RBTdem = New System.Windows.Forms.RadioButton()
        Me.RBTmig = New System.Windows.Forms.RadioButton()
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
        Me.GRBprodut = New System.Windows.Forms.GroupBox()
        Me.TXBcf2 = New System.Windows.Forms.TextBox()
        Me.Label104 = New System.Windows.Forms.Label()
        Me.Label103 = New System.Windows.Forms.Label()
        Me.TXBsedevia = New System.Windows.Forms.TextBox()
        Me.TXBsede = New System.Windows.Forms.TextBox()
        Me.Label102 = New System.Windows.Forms.Label()
        Me.TXBpropri = New System.Windows.Forms.TextBox()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.DTPrepertorio = New System.Windows.Forms.DateTimePicker()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.TXBrepertorio = New System.Windows.Forms.TextBox()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.TXBnotaio = New System.Windows.Forms.TextBox()
        Me.DTPprocura = New System.Windows.Forms.DateTimePicker()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.TXBprocura = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.TXBprod = New System.Windows.Forms.TextBox()
        Me.PCBko = New System.Windows.Forms.PictureBox()
        Me.PCBok = New System.Windows.Forms.PictureBox()
        Me.CMBcomune3 = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.CMBprovincia3 = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.CMBregione3 = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.CMBcomune2 = New System.Windows.Forms.ComboBox()
        Me.LBLcomune = New System.Windows.Forms.Label()
        Me.CMBprovincia2 = New System.Windows.Forms.ComboBox()
        Me.LBLprovincia = New System.Windows.Forms.Label()
        Me.CMBregione2 = New System.Windows.Forms.ComboBox()
        Me.LBLregione = New System.Windows.Forms.Label()
        Me.GRBinqual = New System.Windows.Forms.GroupBox()
        Me.IPBrappr = New System.Windows.Forms.PictureBox()
        Me.RBTrappr = New System.Windows.Forms.RadioButton()
        Me.RBTammin = New System.Windows.Forms.RadioButton()
        Me.IPBammin = New System.Windows.Forms.PictureBox()
        Me.RBTpropr = New System.Windows.Forms.RadioButton()
        Me.TXBcf = New System.Windows.Forms.TextBox()
        Me.LBLcf = New System.Windows.Forms.Label()
        Me.TXBcivico = New System.Windows.Forms.TextBox()
        Me.LBLcivico = New System.Windows.Forms.Label()
        Me.TXBvia = New System.Windows.Forms.TextBox()
        Me.LBLvia = New System.Windows.Forms.Label()
        Me.DTPna = New System.Windows.Forms.DateTimePicker()
        Me.TXBcognome = New System.Windows.Forms.TextBox()
        Me.TXBnome = New System.Windows.Forms.TextBox()
        Me.LBLresid = New System.Windows.Forms.Label()
        Me.LBLil = New System.Windows.Forms.Label()
        Me.LBLnato = New System.Windows.Forms.Label()
        Me.LBLcognome = New System.Windows.Forms.Label()
        Me.LBLnome = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.RBTitalia = New System.Windows.Forms.RadioButton()
        Me.RBTestero = New System.Windows.Forms.RadioButton()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.RBTestero2 = New System.Windows.Forms.RadioButton()
        Me.RBTitalia2 = New System.Windows.Forms.RadioButton()
        Me.TBCdatigenerali = New System.Windows.Forms.TabControl()
        Me.Pm1 = New System.Windows.Forms.Panel()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.DateTimePicker2 = New System.Windows.Forms.DateTimePicker()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.GroupBox18 = New System.Windows.Forms.GroupBox()
        Me.DateTimePicker3 = New System.Windows.Forms.DateTimePicker()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.ComboBox4 = New System.Windows.Forms.ComboBox()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.ComboBox5 = New System.Windows.Forms.ComboBox()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.ComboBox6 = New System.Windows.Forms.ComboBox()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.ComboBox7 = New System.Windows.Forms.ComboBox()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.ComboBox8 = New System.Windows.Forms.ComboBox()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.ComboBox9 = New System.Windows.Forms.ComboBox()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.GroupBox20 = New System.Windows.Forms.GroupBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.DateTimePicker4 = New System.Windows.Forms.DateTimePicker()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.TextBox11 = New System.Windows.Forms.TextBox()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.GroupBox21 = New System.Windows.Forms.GroupBox()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.RadioButton5 = New System.Windows.Forms.RadioButton()
        Me.GroupBox22 = New System.Windows.Forms.GroupBox()
        Me.RadioButton6 = New System.Windows.Forms.RadioButton()
        Me.RadioButton7 = New System.Windows.Forms.RadioButton()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.GroupBox23 = New System.Windows.Forms.GroupBox()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.TextBox15 = New System.Windows.Forms.TextBox()
        Me.TextBox16 = New System.Windows.Forms.TextBox()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.TextBox17 = New System.Windows.Forms.TextBox()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.DateTimePicker6 = New System.Windows.Forms.DateTimePicker()
        Me.ComboBox10 = New System.Windows.Forms.ComboBox()
        Me.ComboBox11 = New System.Windows.Forms.ComboBox()
        Me.ComboBox12 = New System.Windows.Forms.ComboBox()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.GroupBox24 = New System.Windows.Forms.GroupBox()
        Me.GroupBox25 = New System.Windows.Forms.GroupBox()
        Me.TextBox18 = New System.Windows.Forms.TextBox()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.DateTimePicker7 = New System.Windows.Forms.DateTimePicker()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.TextBox19 = New System.Windows.Forms.TextBox()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.TextBox20 = New System.Windows.Forms.TextBox()
        Me.DateTimePicker8 = New System.Windows.Forms.DateTimePicker()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.TextBox21 = New System.Windows.Forms.TextBox()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.TextBox22 = New System.Windows.Forms.TextBox()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.ComboBox13 = New System.Windows.Forms.ComboBox()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.ComboBox14 = New System.Windows.Forms.ComboBox()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.ComboBox15 = New System.Windows.Forms.ComboBox()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.ComboBox16 = New System.Windows.Forms.ComboBox()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.ComboBox17 = New System.Windows.Forms.ComboBox()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.ComboBox18 = New System.Windows.Forms.ComboBox()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.GroupBox26 = New System.Windows.Forms.GroupBox()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.RadioButton8 = New System.Windows.Forms.RadioButton()
        Me.RadioButton9 = New System.Windows.Forms.RadioButton()
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.RadioButton10 = New System.Windows.Forms.RadioButton()
        Me.TextBox23 = New System.Windows.Forms.TextBox()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.TextBox24 = New System.Windows.Forms.TextBox()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.TextBox25 = New System.Windows.Forms.TextBox()
        Me.Label96 = New System.Windows.Forms.Label()
        Me.DateTimePicker9 = New System.Windows.Forms.DateTimePicker()
        Me.TextBox26 = New System.Windows.Forms.TextBox()
        Me.TextBox27 = New System.Windows.Forms.TextBox()
        Me.Label97 = New System.Windows.Forms.Label()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.Label99 = New System.Windows.Forms.Label()
        Me.Label100 = New System.Windows.Forms.Label()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.GroupBox27 = New System.Windows.Forms.GroupBox()
        Me.RadioButton11 = New System.Windows.Forms.RadioButton()
        Me.RadioButton12 = New System.Windows.Forms.RadioButton()
        Me.GroupBox28 = New System.Windows.Forms.GroupBox()
        Me.RadioButton13 = New System.Windows.Forms.RadioButton()
        Me.RadioButton14 = New System.Windows.Forms.RadioButton()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.TBRcontrib.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.TBRdich.SuspendLayout()
        Me.GRBuso.SuspendLayout()
        CType(Me.HPBoccupprod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HPBoccupeser, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HPBoccupab, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GRBanno.SuspendLayout()
        Me.GRBsup.SuspendLayout()
        CType(Me.HPBsuper, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GRBepoca.SuspendLayout()
        Me.GRBtip.SuspendLayout()
        Me.GRBdichiara.SuspendLayout()
        Me.GRBlav.SuspendLayout()
        Me.GRBlav2.SuspendLayout()
        Me.GRBsism.SuspendLayout()
        CType(Me.IPBsgomb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IPBvar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IPBres, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IPBaltrinterv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IPBr4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IPBdpr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IPBfuga, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IPBclassif, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox19.SuspendLayout()
        Me.GRBvaria.SuspendLayout()
        Me.TBRchiede.SuspendLayout()
        Me.GRBcensito.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GRBubicaz.SuspendLayout()
        Me.GRBinterv.SuspendLayout()
        Me.TBRdat.SuspendLayout()
        Me.GRBdatigen.SuspendLayout()
        Me.GRBdatiper.SuspendLayout()
        Me.GRBprodut.SuspendLayout()
        CType(Me.PCBko, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PCBok, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GRBinqual.SuspendLayout()
        CType(Me.IPBrappr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IPBammin, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.TBCdatigenerali.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.GroupBox18.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox20.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox21.SuspendLayout()
        Me.GroupBox22.SuspendLayout()
        Me.GroupBox23.SuspendLayout()
        Me.GroupBox24.SuspendLayout()
        Me.GroupBox25.SuspendLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox26.SuspendLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox27.SuspendLayout()
        Me.GroupBox28.SuspendLayout()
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
        Me.LBLcodice.Location = New System.Drawing.Point(583, 9)
        Me.LBLcodice.Name = "LBLcodice"
        Me.LBLcodice.Size = New System.Drawing.Size(95, 17)
        Me.LBLcodice.TabIndex = 0
        Me.LBLcodice.Text = "Codice richiesta"
        '
        'TXBcodice
        '
        Me.TXBcodice.Enabled = False
        Me.TXBcodice.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXBcodice.Location = New System.Drawing.Point(693, 6)
        Me.TXBcodice.Name = "TXBcodice"
        Me.TXBcodice.Size = New System.Drawing.Size(247, 25)
        Me.TXBcodice.TabIndex = 0
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.TLSnomeutente})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 769)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Padding = New System.Windows.Forms.Padding(1, 0, 10, 0)
        Me.StatusStrip1.Size = New System.Drawing.Size(950, 22)
        Me.StatusStrip1.TabIndex = 0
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
        'TBRcontrib
        '
        Me.TBRcontrib.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.TBRcontrib.Controls.Add(Me.GroupBox4)
        Me.TBRcontrib.Controls.Add(Me.GroupBox3)
        Me.TBRcontrib.Controls.Add(Me.GroupBox2)
        Me.TBRcontrib.Controls.Add(Me.BTTindietro3)
        Me.TBRcontrib.Controls.Add(Me.Button1)
        Me.TBRcontrib.Controls.Add(Me.BTTannulla)
        Me.TBRcontrib.Controls.Add(Me.BTTstampa)
        Me.TBRcontrib.Controls.Add(Me.BTTsalva)
        Me.TBRcontrib.Location = New System.Drawing.Point(4, 26)
        Me.TBRcontrib.Name = "TBRcontrib"
        Me.TBRcontrib.Padding = New System.Windows.Forms.Padding(3)
        Me.TBRcontrib.Size = New System.Drawing.Size(925, 719)
        Me.TBRcontrib.TabIndex = 3
        Me.TBRcontrib.Text = "CONTRIBUTO"
        Me.TBRcontrib.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.RBTincent1)
        Me.GroupBox4.Controls.Add(Me.RBTincent2)
        Me.GroupBox4.Controls.Add(Me.RBTincen3)
        Me.GroupBox4.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.GroupBox4.Location = New System.Drawing.Point(7, 178)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(911, 127)
        Me.GroupBox4.TabIndex = 1
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Si richiede di poter accedere all'incentivo per l'intervento strutturale di:"
        '
        'RBTincent1
        '
        Me.RBTincent1.AutoSize = True
        Me.RBTincent1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBTincent1.Location = New System.Drawing.Point(13, 30)
        Me.RBTincent1.Name = "RBTincent1"
        Me.RBTincent1.Size = New System.Drawing.Size(181, 21)
        Me.RBTincent1.TabIndex = 0
        Me.RBTincent1.TabStop = True
        Me.RBTincent1.Text = "RAFFORZAMENTO LOCALE"
        Me.RBTincent1.UseVisualStyleBackColor = True
        '
        'RBTincent2
        '
        Me.RBTincent2.AutoSize = True
        Me.RBTincent2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBTincent2.Location = New System.Drawing.Point(13, 61)
        Me.RBTincent2.Name = "RBTincent2"
        Me.RBTincent2.Size = New System.Drawing.Size(184, 21)
        Me.RBTincent2.TabIndex = 2
        Me.RBTincent2.TabStop = True
        Me.RBTincent2.Text = "MIGLIORAMENTO SISMICO"
        Me.RBTincent2.UseVisualStyleBackColor = True
        '
        'RBTincen3
        '
        Me.RBTincen3.AutoSize = True
        Me.RBTincen3.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBTincen3.Location = New System.Drawing.Point(13, 92)
        Me.RBTincen3.Name = "RBTincen3"
        Me.RBTincen3.Size = New System.Drawing.Size(222, 21)
        Me.RBTincen3.TabIndex = 4
        Me.RBTincen3.TabStop = True
        Me.RBTincen3.Text = "DEMOLIZIONE E RICOSTRUZIONE"
        Me.RBTincen3.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.GroupBox1)
        Me.GroupBox3.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.GroupBox3.Location = New System.Drawing.Point(6, 12)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(912, 160)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Per quanto dichiarato nelle sessioni precedenti, l'importo massimo dell'incentivo " & _
    "per l'intervento è di:"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.TXBcontraff)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.TXBcontmigl)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.TXBpuntdem)
        Me.GroupBox1.Controls.Add(Me.TXBcontdem)
        Me.GroupBox1.Controls.Add(Me.TXBpuntraff)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.TXBpuntmigl)
        Me.GroupBox1.Location = New System.Drawing.Point(178, 25)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(724, 125)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(100, 57)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(213, 17)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "in caso di miglioramento sismico"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
    End Sub

    Friend WithEvents RadioButton17 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton18 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton19 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton20 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton21 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton22 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton23 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton24 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton25 As System.Windows.Forms.RadioButton
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents TextBox34 As System.Windows.Forms.TextBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents GroupBox14 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton30 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton31 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton32 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton33 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton34 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton35 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton36 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox15 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton37 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton38 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton39 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox16 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton40 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton41 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton42 As System.Windows.Forms.RadioButton
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents GroupBox17 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox7 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox8 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox9 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox10 As System.Windows.Forms.CheckBox
    Friend WithEvents LBLcodice As System.Windows.Forms.Label
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TBRcontrib As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents BTTindietro3 As System.Windows.Forms.Button
    Friend WithEvents BTTannulla As System.Windows.Forms.Button
    Friend WithEvents BTTsalva As System.Windows.Forms.Button
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents IPBvar As System.Windows.Forms.PictureBox
    Friend WithEvents GRBvaria As System.Windows.Forms.GroupBox
    Friend WithEvents GRBprodut As System.Windows.Forms.GroupBox
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents DateTimePicker2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox18 As System.Windows.Forms.GroupBox
    Friend WithEvents DateTimePicker3 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents ComboBox4 As System.Windows.Forms.ComboBox
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents ComboBox5 As System.Windows.Forms.ComboBox
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents ComboBox6 As System.Windows.Forms.ComboBox
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents ComboBox7 As System.Windows.Forms.ComboBox
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents ComboBox8 As System.Windows.Forms.ComboBox
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents ComboBox9 As System.Windows.Forms.ComboBox
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents GroupBox20 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
End Class
