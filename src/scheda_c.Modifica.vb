' Writes the edited contents of this form back to one row of table DATI1 in an Access database,
' and handles the print button. modifica reads every control into locals, converts the numeric and
' date fields, and runs a single positional UPDATE matched on codrich. The print path is
' BTTstampa_Click, then invia_stampa, then STAMPAPDF. It goes ahead only when RBTdo is checked and
' RBTnondo is not, and it first makes sure the archive folder for the selected comune exists.
' After printing, the click handler opens the path held in sfilestr.
Imports iTextSharp.text
Imports System.IO
Imports System.Data.OleDb

Partial Public Class scheda_c
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Path that BTTstampa_Click passes to Process.Start after printing, so it must hold a file
    ''' path by the time that handler runs.
    ''' </summary>
    Public sfilestr As String


    ''' <summary>
    ''' Builds and runs one UPDATE for the row whose codrich matches TXBcodice. All values are bound
    ''' as OleDb positional parameters, so only the order of the AddWithValue calls ties each value
    ''' to its column.
    ''' </summary>
    Private Sub modifica()
        Dim annoreal As Integer
        Dim contraff, contmigl, contdem, puntraff, puntmigl, puntdem As Single
        Dim regin, provin, comin, codrich, nome, cognome, regna, provna, comna, regre, provre, comre As String
        Dim viare, civicore, codfis, qualitap, procura, data_pr, notaio, reper, data_rep, rag_soc, sede_leg, via_sede, cf_sede As String
        Dim livello, classif, declassif As String
        Dim frazione, viapiazza, civicoch, nomeprivacy, responsabilemodifica, updatestring, dich_1, dich_1_1, dich_1_2, dich_2, dich_3, dich_4, dich_5, dich_6, dich_7, dich_8, dich_9, protocollo As String
        Dim uso_ab, uso_ar, uso_pr, Cus, cxn As String
        Dim interventoscelt, interventoscelto As Single
        Dim unita_ab, unita_ar, unita_pr, noccup_ab, noccup_ar, noccup_pr, mq_ab, mq_arte, mq_pr, foglio1, particella1a, particella1b, particella1c, particella1d, particella1e, particella1f, particella1g, foglio2, particella2a, particella2b, particella2c, particella2d, particella2e, particella2f, particella2g, foglio3, particella3a, particella3b, particella3c, particella3d, particella3e, particella3f, particella3g, foglio4, particella4a, particella4b, particella4c, particella4d, particella4e, particella4f, particella4g As String
        Dim superficie As Single
        Dim riferimento As String

        Dim datains, datasgombs, datapianos, data_1_2 As DateTime
        Dim datana1 As Date
        ' TXBannoreal must hold an integer. Otherwise CInt throws here, before any connection is
        ' opened, and nothing is saved.
        annoreal = CInt(TXBannoreal.Text)
        codrich = TXBcodice.Text
        regin = CMBregione.Text
        provin = CMBprovincia.Text
        comin = CMBcomune.Text
        livello = TXBaccg.Text
        classif = TXBclass1.Text
        declassif = TXBclass2.Text
        ' Assigning picker text to a DateTime converts it with the current culture. Text that does
        ' not parse throws at this point.
        datains = DTPin.Text
        datana1 = DTPna.Text
        nome = TXBnome.Text
        cognome = TXBcognome.Text
        viare = TXBvia.Text
        civicore = TXBcivico.Text
        codfis = TXBcf.Text
        provre = CMBprovincia3.Text
        comre = CMBcomune3.Text
        regre = CMBregione3.Text
        comna = CMBcomune2.Text
        provna = CMBprovincia2.Text
        regna = CMBregione2.Text
        frazione = TXBfrazione.Text
        viapiazza = TXBviapiazza.Text
        civicoch = TXBcivico2.Text
        qualitap = TXBprod.Text
        procura = TXBprocura.Text
        data_pr = DTPprocura.Text
        notaio = TXBnotaio.Text
        reper = TXBrepertorio.Text
        data_rep = DTPrepertorio.Text
        rag_soc = TXBpropri.Text
        sede_leg = TXBsede.Text
        via_sede = TXBsedevia.Text
        cf_sede = TXBcf2.Text
        foglio1 = TXBfog1.Text
        foglio2 = TXBfog2.Text
        foglio3 = TXBfog3.Text
        foglio4 = TXBfog4.Text
        particella1a = TXBpar1a.Text
        particella1b = TXBpar1b.Text
        particella1c = TXBpar1c.Text
        particella1d = TXBpar1d.Text
        particella1e = TXBpar1e.Text
        particella1f = TXBpar1f.Text
        particella1g = TXBpar1g.Text
        particella2a = TXBpar2a.Text
        particella2b = TXBpar2b.Text
        particella2c = TXBpar2c.Text
        particella2d = TXBpar2d.Text
        particella2e = TXBpar2e.Text
        particella2f = TXBpar2f.Text
        particella2g = TXBpar2g.Text
        particella3a = TXBpar3a.Text
        particella3b = TXBpar3b.Text
        particella3c = TXBpar3c.Text
        particella3d = TXBpar3d.Text
        particella3e = TXBpar3e.Text
        particella3f = TXBpar3f.Text
        particella3g = TXBpar3g.Text
        particella4a = TXBpar4a.Text
        particella4b = TXBpar4b.Text
        particella4c = TXBpar4c.Text
        particella4d = TXBpar4d.Text
        particella4e = TXBpar4e.Text
        particella4f = TXBpar4f.Text
        particella4g = TXBpar4g.Text
        ' Under late-bound conversion, a CheckState stored in a String becomes its numeric value:
        ' "0" for unchecked, "1" for checked, "2" for indeterminate. The same holds for the dich_
        ' fields below.
        uso_ab = CKBabit.CheckState
        uso_ar = CKBarte.CheckState
        uso_pr = CKBprod.CheckState
        unita_ab = TXBunitaAbit.Text
        unita_ar = TXBunitaArte.Text
        unita_pr = TXBunitaProd.Text
        noccup_ab = TXBoccupAbit.Text
        noccup_ar = TXBoccupArte.Text
        noccup_pr = TXBoccupProd.Text
        mq_ab = TXBmq_abit.Text
        mq_arte = TXBmq_arte.Text
        mq_pr = TXBmq_prod.Text
        ' CSng needs numeric text. An empty TXBmq throws, just like the six cost and score boxes
        ' further down.
        superficie = CSng(TXBmq.Text)
        dich_1 = CKBdich1.CheckState
        ' Encodes the yes/no radio pair as "1" or "2". If neither button is checked, dich_1_1
        ' stays Nothing, and later If(dich_1_1, "") stores an empty string. dich_1_2 follows the
        ' same rule.
        If RBTsilav.Checked = True Then
            dich_1_1 = "1"
        ElseIf RBTnolav.Checked = True Then
            dich_1_1 = "2"
        End If
        If RBTsiconcl.Checked = True Then
            dich_1_2 = "1"
        ElseIf RBTnoconcl.Checked = True Then
            dich_1_2 = "2"
        End If
        ' data_1_2 is converted even when the concluded-works answer is "2", so the picker must
        ' always hold a valid date.
        data_1_2 = DTPconcl.Text
        dich_2 = CKBdich2.CheckState
        dich_3 = CKBdich3.CheckState
        dich_4 = CKBdich4.CheckState
        dich_5 = CKBclassificazione.CheckState
        dich_6 = CKBfuga.CheckState
        dich_7 = CKBsgombero.CheckState
        dich_8 = CKBdich8.CheckState
        dich_9 = CKBdich9.CheckState
        datapianos = DTPdatapiano.Text
        datasgombs = DTPdatasgombero.Text
        protocollo = TXBprotocollo.Text
        contraff = CSng(TXBcontraff.Text)
        contmigl = CSng(TXBcontmigl.Text)
        contdem = CSng(TXBcontdem.Text)
        puntraff = CSng(TXBpuntraff.Text)
        puntmigl = CSng(TXBpuntmigl.Text)
        puntdem = CSng(TXBpuntdem.Text)
        ' Copies the cost and score of the selected option into the two chosen fields. For
        ' example, with RBTincent2 checked, riferimento becomes "Miglioramento_sismico",
        ' interventoscelt takes TXBcontmigl and interventoscelto takes TXBpuntmigl. With no option
        ' checked, riferimento stays Nothing and is saved as "", and both Singles stay 0 and are
        ' saved as "0".
        If RBTincent1.Checked = True Then
            riferimento = "Rafforzamento_locale"
            interventoscelt = CSng(TXBcontraff.Text)
            interventoscelto = CSng(TXBpuntraff.Text)
        ElseIf RBTincent2.Checked = True Then
            riferimento = "Miglioramento_sismico"
            interventoscelt = CSng(TXBcontmigl.Text)
            interventoscelto = CSng(TXBpuntmigl.Text)
        ElseIf RBTincen3.Checked = True Then
            riferimento = "Demolizione_e_ricostruzione"
            interventoscelt = CSng(TXBcontdem.Text)
            interventoscelto = CSng(TXBpuntdem.Text)
        End If

        nomeprivacy = TXBprivacy.Text
        ' The user name shown in TLSnomeutente is written to responsabilemodifica, so each save
        ' records who made it.
        responsabilemodifica = TLSnomeutente.Text

        ' The database file is looked up next to the running executable, so moving the program
        ' without it makes Open fail.
        Cus = "data source=" & Application.StartupPath & "\R8FG79.MDB;"
        cxn = "Provider=Microsoft.Jet.OLEDB.4.0;" & Cus & "Persist Security Info=True;Jet OLEDB:Database Password=password;"

        ' Every ? is filled strictly by position. Adding, removing or reordering a column here
        ' requires the same change in the AddWithValue sequence below, or values land in the wrong
        ' columns. The last ? belongs to the WHERE clause.
        updatestring = "UPDATE DATI1 SET codrich = ?, regin = ?, provin = ?, comin = ?, datin = ?, livello = ?, classif = ?, declassif = ?, Nome = ?, Cognome = ?, datana = ?, regna = ?, provna = ?, comna = ?, regre = ?, provre = ?, comre = ?, viare = ?, civicore = ?, codfis = ?, qualità = ?, prod_qu = ?, procura = ?, data_pr = ?, notaio = ?, reper = ?, data_rep = ?, rag_soc = ?, sede_leg = ?, via_sede = ?, cf_sede = ?, intervento = ?, frazione = ?, viapiazza = ?, civicoch = ?, censito = ?, foglio1 = ?, particella1a = ?, particella1b = ?, particella1c = ?, particella1d = ?, particella1e = ?, particella1f = ?, particella1g = ?, foglio2 = ?, particella2a = ?, particella2b = ?, particella2c = ?, particella2d = ?, particella2e = ?, particella2f = ?, particella2g = ?, foglio3 = ?, particella3a = ?, particella3b = ?, particella3c = ?, particella3d = ?, particella3e = ?, particella3f = ?, particella3g = ?, foglio4 = ?, particella4a = ?, particella4b = ?, particella4c = ?, particella4d = ?, particella4e = ?, particella4f = ?, particella4g = ?, uso_ab = ?, uso_ar = ?, uso_pr = ?, unita_ab = ?, noccup_ab = ?, mq_ab = ?, unita_ar = ?, noccup_ar = ?, mq_ar = ?, unita_pr = ?, noccup_pr = ?, mq_pr = ?, tipologia = ?, superficie = ?, annoreal = ?, epoca = ?, dich_1 = ?, dich_1_1 = ?, dich_1_2 = ?, data_1_2 = ?, dich_2 = ?, dich_3 = ?, dich_4 = ?, dich_5 = ?, dich_5_1 = ?, dich_6 = ?, dich_6_1 = ?, datapiano = ?, dich_7 = ?, dich_7_1 = ?, datasgomb = ?, protocollo = ?, dich_8 = ?, dich_9 = ?, raffeuro = ?, migleuro = ?, demoleuro = ?, puntraff = ?, puntmigl = ?, puntdemol = ?, scelta = ?,interventoscelto = ?,punteggioscelto = ?, privacy = ?, nomeprivacy = ?, responsabilemodifica = ? WHERE codrich = ?"

        Dim adattatorectc As OleDbConnection
        adattatorectc = New OleDbConnection(cxn)
        ' The connection is only created here, not opened. Opening is deferred until every
        ' parameter is attached.
        Dim xupdate As OleDbCommand = New OleDbCommand(updatestring, adattatorectc)
        ' codrich is bound first for SET codrich, and bound again as the final parameter for
        ' WHERE. Because both copies are the same value, the row keeps its key.
        xupdate.Parameters.AddWithValue("?", codrich)
        ' Names and place fields are passed through Trim, so leading and trailing blanks never
        ' reach the database.
        xupdate.Parameters.AddWithValue("?", Trim(regin))
        xupdate.Parameters.AddWithValue("?", Trim(provin))
        xupdate.Parameters.AddWithValue("?", Trim(comin))
        ' CStr of a Date uses the current short-date format. A value with no time part is written
        ' as a date only, so the stored text depends on the machine's regional settings.
        xupdate.Parameters.AddWithValue("?", CStr(datains))
        xupdate.Parameters.AddWithValue("?", livello)
        xupdate.Parameters.AddWithValue("?", classif)
        xupdate.Parameters.AddWithValue("?", declassif)
        xupdate.Parameters.AddWithValue("?", Trim(nome))
        xupdate.Parameters.AddWithValue("?", Trim(cognome))
        xupdate.Parameters.AddWithValue("?", CStr(datana1))
        xupdate.Parameters.AddWithValue("?", Trim(regna))
        xupdate.Parameters.AddWithValue("?", Trim(provna))
        xupdate.Parameters.AddWithValue("?", Trim(comna))
        xupdate.Parameters.AddWithValue("?", Trim(regre))
        xupdate.Parameters.AddWithValue("?", Trim(provre))
        xupdate.Parameters.AddWithValue("?", Trim(comre))
        xupdate.Parameters.AddWithValue("?", Trim(viare))
        xupdate.Parameters.AddWithValue("?", civicore)
        xupdate.Parameters.AddWithValue("?", codfis)
        xupdate.Parameters.AddWithValue("?", Trim(qualita))
        xupdate.Parameters.AddWithValue("?", Trim(qualitap))
        xupdate.Parameters.AddWithValue("?", Trim(procura))
        xupdate.Parameters.AddWithValue("?", data_pr)
        xupdate.Parameters.AddWithValue("?", Trim(notaio))
        xupdate.Parameters.AddWithValue("?", Trim(reper))
        xupdate.Parameters.AddWithValue("?", data_rep)
        xupdate.Parameters.AddWithValue("?", Trim(rag_soc))
        xupdate.Parameters.AddWithValue("?", Trim(sede_leg))
        xupdate.Parameters.AddWithValue("?", Trim(via_sede))
        xupdate.Parameters.AddWithValue("?", Trim(cf_sede))
        ' If(x, "") replaces Nothing with an empty string. A Nothing value would otherwise go to
        ' AddWithValue with no usable type.
        xupdate.Parameters.AddWithValue("?", If(intervento, ""))
        xupdate.Parameters.AddWithValue("?", Trim(frazione))
        xupdate.Parameters.AddWithValue("?", Trim(viapiazza))
        xupdate.Parameters.AddWithValue("?", civicoch)
        xupdate.Parameters.AddWithValue("?", If(censito, ""))
        xupdate.Parameters.AddWithValue("?", foglio1)
        xupdate.Parameters.AddWithValue("?", particella1a)
        xupdate.Parameters.AddWithValue("?", particella1b)
        xupdate.Parameters.AddWithValue("?", particella1c)
        xupdate.Parameters.AddWithValue("?", particella1d)
        xupdate.Parameters.AddWithValue("?", particella1e)
        xupdate.Parameters.AddWithValue("?", particella1f)
        xupdate.Parameters.AddWithValue("?", particella1g)
        xupdate.Parameters.AddWithValue("?", foglio2)
        xupdate.Parameters.AddWithValue("?", particella2a)
        xupdate.Parameters.AddWithValue("?", particella2b)
        xupdate.Parameters.AddWithValue("?", particella2c)
        xupdate.Parameters.AddWithValue("?", particella2d)
        xupdate.Parameters.AddWithValue("?", particella2e)
        xupdate.Parameters.AddWithValue("?", particella2f)
        xupdate.Parameters.AddWithValue("?", particella2g)
        xupdate.Parameters.AddWithValue("?", foglio3)
        xupdate.Parameters.AddWithValue("?", particella3a)
        xupdate.Parameters.AddWithValue("?", particella3b)
        xupdate.Parameters.AddWithValue("?", particella3c)
        xupdate.Parameters.AddWithValue("?", particella3d)
        xupdate.Parameters.AddWithValue("?", particella3e)
        xupdate.Parameters.AddWithValue("?", particella3f)
        xupdate.Parameters.AddWithValue("?", particella3g)
        xupdate.Parameters.AddWithValue("?", foglio4)
        xupdate.Parameters.AddWithValue("?", particella4a)
        xupdate.Parameters.AddWithValue("?", particella4b)
        xupdate.Parameters.AddWithValue("?", particella4c)
        xupdate.Parameters.AddWithValue("?", particella4d)
        xupdate.Parameters.AddWithValue("?", particella4e)
        xupdate.Parameters.AddWithValue("?", particella4f)
        xupdate.Parameters.AddWithValue("?", particella4g)
        xupdate.Parameters.AddWithValue("?", uso_ab)
        xupdate.Parameters.AddWithValue("?", uso_ar)
        xupdate.Parameters.AddWithValue("?", uso_pr)
        xupdate.Parameters.AddWithValue("?", unita_ab)
        xupdate.Parameters.AddWithValue("?", noccup_ab)
        xupdate.Parameters.AddWithValue("?", mq_ab)
        xupdate.Parameters.AddWithValue("?", unita_ar)
        xupdate.Parameters.AddWithValue("?", noccup_ar)
        xupdate.Parameters.AddWithValue("?", mq_arte)
        xupdate.Parameters.AddWithValue("?", unita_pr)
        xupdate.Parameters.AddWithValue("?", noccup_pr)
        xupdate.Parameters.AddWithValue("?", mq_pr)
        xupdate.Parameters.AddWithValue("?", If(tipologia, ""))
        ' Numeric values are stored as text. For example, a superficie of 120.5 becomes "120.5" or
        ' "120,5", depending on the culture's decimal separator.
        xupdate.Parameters.AddWithValue("?", CStr(superficie))
        xupdate.Parameters.AddWithValue("?", CStr(annoreal))
        xupdate.Parameters.AddWithValue("?", CStr(epoca))
        xupdate.Parameters.AddWithValue("?", dich_1)
        xupdate.Parameters.AddWithValue("?", If(dich_1_1, ""))
        xupdate.Parameters.AddWithValue("?", If(dich_1_2, ""))
        xupdate.Parameters.AddWithValue("?", CStr(data_1_2))
        xupdate.Parameters.AddWithValue("?", dich_2)
        xupdate.Parameters.AddWithValue("?", dich_3)
        xupdate.Parameters.AddWithValue("?", dich_4)
        xupdate.Parameters.AddWithValue("?", dich_5)
        ' alfs, alfv and alfo fill the dich_5_1, dich_6_1 and dich_7_1 columns, each immediately
        ' after its matching checkbox value.
        xupdate.Parameters.AddWithValue("?", CStr(alfs))
        xupdate.Parameters.AddWithValue("?", dich_6)
        xupdate.Parameters.AddWithValue("?", CStr(alfv))
        xupdate.Parameters.AddWithValue("?", CStr(datapianos))
        xupdate.Parameters.AddWithValue("?", dich_7)
        xupdate.Parameters.AddWithValue("?", CStr(alfo))
        xupdate.Parameters.AddWithValue("?", CStr(datasgombs))
        xupdate.Parameters.AddWithValue("?", protocollo)
        xupdate.Parameters.AddWithValue("?", dich_8)
        xupdate.Parameters.AddWithValue("?", dich_9)
        ' The three costs and three scores are always saved, whichever intervention option is
        ' selected. Only the scelta, interventoscelto and punteggioscelto columns follow the radio
        ' choice.
        xupdate.Parameters.AddWithValue("?", CStr(contraff))
        xupdate.Parameters.AddWithValue("?", CStr(contmigl))
        xupdate.Parameters.AddWithValue("?", CStr(contdem))
        xupdate.Parameters.AddWithValue("?", CStr(puntraff))
        xupdate.Parameters.AddWithValue("?", CStr(puntmigl))
        xupdate.Parameters.AddWithValue("?", CStr(puntdem))
        xupdate.Parameters.AddWithValue("?", If(riferimento, ""))
        xupdate.Parameters.AddWithValue("?", CStr(interventoscelt))
        xupdate.Parameters.AddWithValue("?", CStr(interventoscelto))
        xupdate.Parameters.AddWithValue("?", If(privacy, ""))
        xupdate.Parameters.AddWithValue("?", Trim(nomeprivacy))
        xupdate.Parameters.AddWithValue("?", Trim(responsabilemodifica))
        ' Fills the WHERE placeholder. If no row has this codrich, the command affects zero rows
        ' and no message is shown.
        xupdate.Parameters.AddWithValue("?", codrich)
        ' A failed Open only shows the exception text. The State check below then skips the
        ' update, so no exception escapes this method.
        Try
            adattatorectc.Open()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        If adattatorectc.State = ConnectionState.Open Then
            Try
                ' ExecuteNonQuery returns the number of affected rows, but the result is not
                ' checked. A database error is reported only through the message box.
                xupdate.ExecuteNonQuery()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End If
        ' Close runs whether or not Open succeeded. On a connection that never opened it has no
        ' effect.
        adattatorectc.Close()
    End Sub



    ''' <summary>
    ''' Prints, then opens sfilestr with its associated program. The Process.Start runs only when
    ''' consent was given.
    ''' </summary>
    Private Sub BTTstampa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTTstampa.Click
        ' The print step runs first. When consent is refused, invia_stampa shows its warning, and
        ' the check below also skips opening the file.
        Call invia_stampa()
        ' The same two-button test used in invia_stampa. Both conditions must hold, so a state
        ' where both or neither button is checked counts as no consent.
        If RBTnondo.Checked = False And RBTdo.Checked = True Then
            Process.Start(sfilestr)
        End If
        ' The button is disabled after every click, even when consent was refused and nothing was
        ' printed.
        BTTstampa.Enabled = False
    End Sub


    ''' <summary>
    ''' Lets printing proceed only with consent. Before STAMPAPDF runs, it guarantees that the
    ''' folder archivio_c\&lt;comune&gt; exists under the startup folder.
    ''' </summary>
    Private Sub invia_stampa()
        If RBTnondo.Checked = False And RBTdo.Checked = True Then
            Dim doc As New Document
            Dim pathstr As String = Application.StartupPath & "\"
            ' Directory.Exists returns a Boolean that is compared with "True" through late-bound
            ' conversion. Both branches end up calling STAMPAPDF, and only the second one creates
            ' the folder first.
            If Directory.Exists(pathstr & "archivio_c\" & CMBcomune.Text) = "True" Then
                Call STAMPAPDF()
            Else
                ' CreateDirectory also creates archivio_c itself if it is missing, so the first
                ' print for a new comune still works. The folder name is the raw CMBcomune text.
                Directory.CreateDirectory(pathstr & "archivio_c\" & CMBcomune.Text)
                Call STAMPAPDF()
            End If
        Else
            ' The warning tells the user that printing requires consent to the processing of
            ' personal data. Nothing is printed, and control returns to the click handler.
            MessageBox.Show("Per stampare i dati è necessario prestare il consenso al trattamento dei dati personali", "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1, MessageBoxOptions.RightAlign)
        End If
    End Sub


End Class
