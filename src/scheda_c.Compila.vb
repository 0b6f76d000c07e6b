Imports System.Data.SqlClient
Imports System.Data.OleDb

Partial Public Class scheda_c
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Written unquoted and unaltered into the qualità column of the record that compila inserts.
    ''' </summary>
    Public qualita As String
    ''' <summary>
    ''' Written unquoted and unaltered into the censito column of the record that compila inserts.
    ''' </summary>
    Public censito As String

    Friend WithEvents TLSnomeutente As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TXBprod As System.Windows.Forms.TextBox
    Friend WithEvents DTPprocura As System.Windows.Forms.DateTimePicker
    Friend WithEvents TXBprocura As System.Windows.Forms.TextBox
    Friend WithEvents DTPrepertorio As System.Windows.Forms.DateTimePicker
    Friend WithEvents TXBrepertorio As System.Windows.Forms.TextBox
    Friend WithEvents TXBnotaio As System.Windows.Forms.TextBox


    ''' <summary>
    ''' Gathers every field on the form and builds a single INSERT ... SELECT of literal values. It
    ''' runs the statement against the Jet database in the program folder. If the open or the insert
    ''' fails, it shows the error and clears TXBcodice; otherwise the form is left as it was.
    ''' </summary>
    Private Sub compila()
        ' CType throws InvalidCastException on empty or non-numeric text. The LostFocus handler of
        ' TXBannoreal puts "0" back into the box when it is left empty, so it normally holds
        ' digits here.
        Dim epocaimp As Integer = CType(TXBannoreal.Text, Integer)
        ' Doubling each single quote keeps the value inside its quoted SQL literal. For example,
        ' D'Amico becomes D''Amico, which Jet stores as D'Amico.
        Dim codscheda As String = Replace(TXBcodice.Text, "'", "''")
        Dim reggip, provp, comp, classifip, declassifp As String
        ' The combo texts are quoted and trimmed later, inside the statement itself, not here.
        reggip = CMBregione.Text
        provp = CMBprovincia.Text
        comp = CMBcomune.Text
        declassifp = Replace(TXBaccg.Text, "'", "''")
        classifip = Replace(TXBclass1.Text, "'", "''")
        Dim declassifpl = Replace(TXBclass2.Text, "'", "''")
        ' The picker text is parsed with the current culture. The resulting Date is turned back
        ' into text with that same culture when it is concatenated into the statement.
        Dim data_in As Date = CType(DTPin.Text, Date)
        Dim data_na As Date = CType(DTPna.Text, Date)

        Dim nome As String = TXBnome.Text
        Dim Cognome As String = TXBcognome.Text
        Dim reggir, provr, comr, viar, civicor, cfisc1, cfisc2, cfisc3, cfisc4, cfisc5, regp, provp2, compr, sedevia As String
        viar = TXBvia.Text
        civicor = Replace(TXBcivico.Text, "'", "''")
        cfisc1 = Replace(TXBcf.Text, "'", "''")
        provr = CMBprovincia3.Text
        comr = CMBcomune3.Text
        reggir = CMBregione3.Text
        compr = CMBcomune2.Text
        provp2 = CMBprovincia2.Text
        regp = CMBregione2.Text
        Dim frazione As String = TXBfrazione.Text
        Dim viapiazza As String = TXBviapiazza.Text
        Dim civicoch As String = Replace(TXBcivico2.Text, "'", "''")

        Dim produttore As String = TXBprod.Text
        Dim procura As String = TXBprocura.Text
        Dim data_pr As String = DTPprocura.Text
        Dim notaio As String = TXBnotaio.Text
        Dim reper As String = TXBrepertorio.Text
        Dim data_rep As String = DTPrepertorio.Text
        Dim rag_soc As String = TXBpropri.Text
        Dim sede_leg As String = TXBsede.Text
        Dim viasede As String = TXBsedevia.Text
        Dim cfisc2s As String = TXBcf2.Text

        Dim foglio1 As String = Replace(TXBfog1.Text, "'", "''")
        Dim foglio2 As String = Replace(TXBfog2.Text, "'", "''")
        Dim foglio3 As String = Replace(TXBfog3.Text, "'", "''")
        Dim foglio4 As String = Replace(TXBfog4.Text, "'", "''")
        Dim particella1a As String = Replace(TXBpar1a.Text, "'", "''")
        Dim particella1b As String = Replace(TXBpar1b.Text, "'", "''")
        Dim particella1c As String = Replace(TXBpar1c.Text, "'", "''")
        Dim particella1d As String = Replace(TXBpar1d.Text, "'", "''")
        Dim particella1e As String = Replace(TXBpar1e.Text, "'", "''")
        Dim particella1f As String = Replace(TXBpar1f.Text, "'", "''")
        Dim particella1g As String = Replace(TXBpar1g.Text, "'", "''")
        Dim particella2a As String = Replace(TXBpar2a.Text, "'", "''")
        Dim particella2b As String = Replace(TXBpar2b.Text, "'", "''")
        Dim particella2c As String = Replace(TXBpar2c.Text, "'", "''")
        Dim particella2d As String = Replace(TXBpar2d.Text, "'", "''")
        Dim particella2e As String = Replace(TXBpar2e.Text, "'", "''")
        Dim particella2f As String = Replace(TXBpar2f.Text, "'", "''")
        Dim particella2g As String = Replace(TXBpar2g.Text, "'", "''")
        Dim particella3a As String = Replace(TXBpar3a.Text, "'", "''")
        Dim particella3b As String = Replace(TXBpar3b.Text, "'", "''")
        Dim particella3c As String = Replace(TXBpar3c.Text, "'", "''")
        Dim particella3d As String = Replace(TXBpar3d.Text, "'", "''")
        Dim particella3e As String = Replace(TXBpar3e.Text, "'", "''")
        Dim particella3f As String = Replace(TXBpar3f.Text, "'", "''")
        Dim particella3g As String = Replace(TXBpar3g.Text, "'", "''")
        Dim particella4a As String = Replace(TXBpar4a.Text, "'", "''")
        Dim particella4b As String = Replace(TXBpar4b.Text, "'", "''")
        Dim particella4c As String = Replace(TXBpar4c.Text, "'", "''")
        Dim particella4d As String = Replace(TXBpar4d.Text, "'", "''")
        Dim particella4e As String = Replace(TXBpar4e.Text, "'", "''")
        Dim particella4f As String = Replace(TXBpar4f.Text, "'", "''")
        Dim particella4g As String = Replace(TXBpar4g.Text, "'", "''")

        ' Converting a CheckState to String gives its number. So the column receives "0" for
        ' unchecked, "1" for checked and "2" for indeterminate.
        Dim abitativo As String = CKBabit.CheckState
        Dim artigianale As String = CKBarte.CheckState
        Dim produttivo As String = CKBprod.CheckState
        Dim unitaabit As String = Replace(TXBunitaAbit.Text, "'", "''")
        Dim unitaart As String = Replace(TXBunitaArte.Text, "'", "''")
        Dim unitapro As String = Replace(TXBunitaProd.Text, "'", "''")
        Dim noccupab As String = Replace(TXBoccupAbit.Text, "'", "''")
        Dim noccupar As String = Replace(TXBoccupArte.Text, "'", "''")
        Dim noccupr As String = Replace(TXBoccupProd.Text, "'", "''")
        Dim mqtotab As String = Replace(TXBmq_abit.Text, "'", "''")
        Dim mqtotart As String = Replace(TXBmq_arte.Text, "'", "''")
        Dim mqtotpro As String = Replace(TXBmq_prod.Text, "'", "''")
        ' TXBmq holds the sum that the area TextChanged handler writes back. The implicit Single
        ' conversion reads it with the current culture.
        Dim mqtot As Single = TXBmq.Text
        Dim dich1 As String = CKBdich1.CheckState
        ' If neither option is checked, dich11 stays Nothing. Concatenation treats Nothing as an
        ' empty string, so the column receives ''. The same holds for dich12.
        Dim dich11 As String
        If RBTsilav.Checked Then
            dich11 = "1"
        ElseIf RBTnolav.Checked Then
            dich11 = "2"
        End If
        Dim dich12 As String
        If RBTsiconcl.Checked Then
            dich12 = "1"
        ElseIf RBTnoconcl.Checked Then
            dich12 = "2"
        End If
        ' The conclusion date is read whatever dich12 holds. annulla resets the picker to
        ' 01/01/1900.
        Dim dich121 As Date = CType(DTPconcl.Text, Date)
        Dim dich2 As String = CKBdich2.CheckState
        Dim dich3 As String = CKBdich3.CheckState
        Dim dich4 As String = CKBdich4.CheckState
        ' Checkbox names and columns do not line up one to one. dich5 goes to dich_5 and alfs to
        ' dich_5_1, dich6 to dich_6 and alfv to dich_6_1, and dich7 to dich_7 and alfo to
        ' dich_7_1. dich71, taken from CKBdich8, goes to dich_8, and dich8, taken from CKBdich9,
        ' goes to dich_9.
        Dim dich5 As String = CKBclassificazione.CheckState
        Dim dich6 As String = CKBfuga.CheckState
        Dim dich7 As String = CKBsgombero.CheckState
        Dim dich71 As String = CKBdich8.CheckState
        Dim dich8 As String = CKBdich9.CheckState
        Dim datapiano As Date = CType(DTPdatapiano.Text, Date)
        Dim datasgombero As Date = CType(DTPdatasgombero.Text, Date)
        Dim protocollo As String = Replace(TXBprotocollo.Text, "'", "''")

        'recupera contributi e punteggi
        Dim contraff As Single = TXBcontraff.Text
        ' These boxes are filled by calcoloIncent and calcolaPunt when the contributions tab is
        ' entered. After annulla they are empty, and the implicit Single conversion then throws
        ' InvalidCastException.
        Dim contmigl As Single = TXBcontmigl.Text
        Dim contdem As Single = TXBcontdem.Text
        Dim puntraff As Single = TXBpuntraff.Text
        Dim puntmigl As Single = TXBpuntmigl.Text
        Dim puntdem As Single = TXBpuntdem.Text
        'determina intervento scelto con contributo e punteggio corrispondente
        Dim interven As String
        Dim contributo As Single
        Dim puntscelto As Single
        ' Options 1 to 3 pick index 1 to 3 of calcoloIncent's output: reinforcement, improvement
        ' and demolition. For example, with option 2 checked and the boxes showing 18000 and 13,
        ' the record gets Miglioramento_sismico, 18000 and 13.
        If RBTincent1.Checked Then
            interven = "Rafforzamento_locale"
            contributo = TXBcontraff.Text
            puntscelto = TXBpuntraff.Text
        ElseIf RBTincent2.Checked Then
            interven = "Miglioramento_sismico"
            contributo = TXBcontmigl.Text
            puntscelto = TXBpuntmigl.Text
        ElseIf RBTincen3.Checked Then
            interven = "Demolizione_e_ricostruzione"
            contributo = TXBcontdem.Text
            puntscelto = TXBpuntdem.Text
        End If

        Dim nomeprivacy As String = TXBprivacy.Text
        ' The status label text is recorded as the responsabile of the row.
        Dim responsabileVar = TLSnomeutente.Text

        ' The database file is looked up in the folder of the running executable, not in the
        ' working directory.
        Dim strProviderr = "data source=" + Application.StartupPath + "\R8FG79.MDB;"
        ' The Jet 4.0 OLE DB provider is only available to 32-bit processes.
        Dim connString As String = "Provider=Microsoft.Jet.OLEDB.4.0;" & strProviderr & "Persist Security Info=True;Jet OLEDB:Database Password=password;"
        ' The column list and the value list must keep the same count and order, so adding a field
        ' means editing both at the same position. Every value is written as a quoted text
        ' literal, so Jet converts it to each column's type. Dates and Singles are concatenated in
        ' the current culture's format. tipologia, epoca, alfs, alfv and alfo are class fields set
        ' by the scoring code, and privacy is read here as it stands.
        Dim queryString As String = "INSERT into DATI1 (codrich,regin,provin,comin,datin,livello,classif,declassif,Nome,Cognome,datana,regna,provna,comna,regre,provre,comre,viare,civicore,codfis,qualità,prod_qu,procura,data_pr,notaio,reper,data_rep,rag_soc,sede_leg,via_sede,cf_sede,intervento,frazione,viapiazza,civicoch,censito,foglio1,particella1a,particella1b,particella1c,particella1d,particella1e,particella1f,particella1g,foglio2,particella2a,particella2b,particella2c,particella2d,particella2e,particella2f,particella2g,foglio3,particella3a,particella3b,particella3c,particella3d,particella3e,particella3f,particella3g,foglio4,particella4a,particella4b,particella4c,particella4d,particella4e,particella4f,particella4g,uso_ab,uso_ar,uso_pr,unita_ab,noccup_ab,mq_ab,unita_ar,noccup_ar,mq_ar,unita_pr,noccup_pr,mq_pr,tipologia,superficie,annoreal,epoca,dich_1,dich_1_1,dich_1_2,data_1_2,dich_2,dich_3,dich_4,dich_5,dich_5_1,dich_6,dich_6_1,datapiano,dich_7,dich_7_1,datasgomb,protocollo,dich_8,dich_9,raffeuro,migleuro,demoleuro,puntraff,puntmigl,puntdemol,scelta,interventoscelto,punteggioscelto,nomeprivacy,privacy,responsabile) " & _
                                                                       "SELECT '" & codscheda & "','" & Trim(Replace(reggip, "'", "''")) & "','" & Trim(Replace(provp, "'", "''")) & "','" & Trim(Replace(comp, "'", "''")) & "','" & data_in & "','" & declassifp & "','" & classifip & "','" & declassifpl & "','" & Trim(Replace(nome, "'", "''")) & "','" & Trim(Replace(Cognome, "'", "''")) & "','" & data_na & "','" & Trim(Replace(regp, "'", "''")) & "','" & Trim(Replace(provp2, "'", "''")) & "','" & Trim(Replace(compr, "'", "''")) & "','" & Trim(Replace(reggir, "'", "''")) & "','" & Trim(Replace(provr, "'", "''")) & "','" & Trim(Replace(comr, "'", "''")) & "','" & Trim(Replace(viar, "'", "''")) & "','" & civicor & "','" & cfisc1 & "','" & qualita & "','" & Trim(Replace(produttore, "'", "''")) & "','" & Trim(Replace(procura, "'", "''")) & "','" & data_pr & "','" & Trim(Replace(notaio, "'", "''")) & "','" & Trim(Replace(reper, "'", "''")) & "','" & data_rep & "','" & Trim(Replace(rag_soc, "'", "''")) & "','" & Trim(Replace(sede_leg, "'", "''")) & "','" & Trim(Replace(viasede, "'", "''")) & "','" & Trim(Replace(cfisc2s, "'", "''")) & "','" & intervento & "','" & Trim(Replace(frazione, "'", "''")) & "','" & Trim(Replace(viapiazza, "'", "''")) & "','" & civicoch & "','" & censito & "','" & foglio1 & "','" & particella1a & "','" & particella1b & "','" & particella1c & "','" & particella1d & "','" & particella1e & "','" & particella1f & "','" & particella1g & "','" & foglio2 & "','" & particella2a & "','" & particella2b & "','" & particella2c & "','" & particella2d & "','" & particella2e & "','" & particella2f & "','" & particella2g & "','" & foglio3 & "','" & particella3a & "','" & particella3b & "','" & particella3c & "','" & particella3d & "','" & particella3e & "','" & particella3f & "','" & particella3g & "','" & foglio4 & "','" & particella4a & "','" & particella4b & "','" & particella4c & "','" & particella4d & "','" & particella4e & "','" & particella4f & "','" & particella4g & "','" & abitativo & "','" & artigianale & "','" & produttivo & "','" & unitaabit & "','" & noccupab & "','" & mqtotab & "','" & unitaart & "','" & noccupar & "','" & mqtotart & "','" & unitapro & "','" & noccupr & "','" & mqtotpro & "','" & tipologia & "','" & mqtot & "','" & epocaimp & "','" & epoca & "','" & dich1 & "','" & dich11 & "','" & dich12 & "','" & dich121 & "','" & dich2 & "','" & dich3 & "','" & dich4 & "','" & dich5 & "','" & alfs & "','" & dich6 & "','" & alfv & "','" & datapiano & "','" & dich7 & "','" & alfo & "','" & datasgombero & "','" & protocollo & "','" & dich71 & "','" & dich8 & "','" & contraff & "','" & contmigl & "','" & contdem & "','" & puntraff & "','" & puntmigl & "','" & puntdem & "','" & interven & "','" & contributo & "','" & puntscelto & "','" & Trim(Replace(nomeprivacy, "'", "''")) & "','" & privacy & "','" & Trim(Replace(responsabileVar, "'", "''")) & "'"
        'qui va tutto in un singolo stringone

        Dim cn As OleDbConnection = New OleDbConnection(connString)
        ' The command is created before opening. It is executed only if Open succeeds.
        Dim cmd As OleDbCommand = New OleDbCommand(queryString, cn)
        Try
            ' When Open fails, the message is shown and TXBcodice is cleared. The connection stays
            ' closed, so the insert below is skipped.
            cn.Open()
        Catch myerror As Exception
            MessageBox.Show(myerror.Message)
            TXBcodice.Text = ""
        End Try
        ' This check skips the insert when the open above failed.
        If cn.State = ConnectionState.Open Then
            Try
                ' The whole record is written by this one statement. On any error no row is added,
                ' the message is shown and TXBcodice is cleared.
                cmd.ExecuteNonQuery()
            Catch MyError As Exception
                MessageBox.Show(MyError.Message)
                TXBcodice.Text = ""
            End Try
        End If
        ' Close runs on every path. Calling Close on a connection that never opened does not
        ' throw.
        cn.Close()
    End Sub
End Class
