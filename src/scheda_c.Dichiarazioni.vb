' Runs the data-entry form's rules and checks, then saves the request. It looks up the town's
' classification years in CLASS.MDB to decide whether the building counts as classified, and
' radio-button handlers set the alfs, alfv and alfo factors. The "next" button runs a chain of
' checks in a fixed order (units and surfaces, then construction period, then required fields,
' then total surface), and each step calls the next only if it passes. Saving runs a similar chain
' (intervention match, required fields, privacy consent), then either creates a new request code
' and record or updates the existing one.
Imports System.Drawing.Printing
Imports System.Resources
Imports System.Data.OleDb
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Partial Public Class scheda_c
    Inherits System.Windows.Forms.Form

    Public intervento As String
    Public uso As String
    ''' <summary>
    ''' Set to "S" or "N" by the consent radio buttons. It keeps its last value, because neither
    ''' handler checks whether its button is actually checked.
    ''' </summary>
    Public privacy As String

    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents BTTstampa As System.Windows.Forms.Button
    Friend WithEvents CKBvariaz As System.Windows.Forms.CheckBox

    '*****************************************************Classificazione
    Private Sub cercaclass()
        Dim class1 As Integer
        Dim anno_da, anno_a As Integer
        Dim rid_da, rid_a As Integer
        Dim comando As OleDbCommand
        Dim connessione As OleDbConnection
        Dim reader As OleDbDataReader
        Dim stringa_connessione As String
        Dim percorso As String
        ' The database path is built from Application.StartupPath, so CLASS.MDB must sit in the
        ' program folder.
        percorso = "data source=" & Application.StartupPath & "\CLASS.MDB;"
        stringa_connessione = "Provider=Microsoft.Jet.OLEDB.4.0;" & percorso & "Persist Security Info=False"
        Dim query As String = " SELECT [anno di declassificazione], [anno di riclassificazione] FROM CLASS WHERE Comune=? "

        connessione = New OleDbConnection(stringa_connessione)
        comando = New OleDbCommand(query, connessione)
        comando.Parameters.AddWithValue("@Comune", Trim(CMBcomune.Text))
        ' These are implicit String-to-Integer conversions, so non-numeric text in these boxes
        ' raises an exception before the query runs.
        anno_da = TXBannoreal.Text
        class1 = TXBclass1.Text
        anno_a = DTPin.Value.Year

        Try
            connessione.Open()

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        If connessione.State = ConnectionState.Open Then
            Try
                reader = comando.ExecuteReader

                ' If the town matches several rows, the values from the last row read are kept. If
                ' no row matches, both stay 0.
                While reader.Read
                    rid_da = reader.GetValue(0)
                    rid_a = reader.GetValue(1)
                End While
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End If

        connessione.Close()
        ' Example: class1=1982, rid_da=1998, anno_da=1990. Since 1982≤1990≤1998, the building is
        ' classified and alfs becomes 0. With anno_da=2000 and rid_a=2005, the second test fails
        ' (2000<2005), so the building counts as not classified and alfs becomes 0.2.
        If rid_da > 0 Then
            If anno_da >= class1 And anno_da <= rid_da Then
                RBTsiclass.Checked = "true"
                RBTnoclass.Checked = "false"
                segna_alfs()
            ElseIf rid_a > 0 And anno_da >= rid_a And anno_da <= anno_a Then
                RBTsiclass.Checked = "true"
                RBTnoclass.Checked = "false"
                segna_alfs()
            Else
                RBTsiclass.Checked = "false"
                RBTnoclass.Checked = "true"
                segna_alfs()
            End If
        Else
            ' With no declassification year, the building is classified from class1 up to the
            ' current year of DTPin.
            If anno_da >= class1 And anno_da <= anno_a Then
                RBTsiclass.Checked = "true"
                RBTnoclass.Checked = "false"
                segna_alfs()
            Else
                RBTsiclass.Checked = "false"
                RBTnoclass.Checked = "true"
                segna_alfs()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Maps the classification choice to alfs: 0 if classified, 0.2 if not. If neither button is
    ''' checked, alfs keeps its previous value.
    ''' </summary>
    Private Sub segna_alfs()
        If RBTsiclass.Checked = True Then
            alfs = 0
        ElseIf RBTnoclass.Checked = True Then
            alfs = 0.2
        End If
    End Sub
    ''' <summary>
    ''' Despite the name, this runs on GotFocus, so GRBdichiara is enabled as soon as the
    ''' construction-year box receives focus.
    ''' </summary>
    Private Sub TXBannoreal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TXBannoreal.GotFocus
        GRBdichiara.Enabled = True
    End Sub

    '*******************************************************Parametri spazio-temporali
    Private Sub RBTsiclass_CheckedChanged(sender As Object, e As EventArgs) Handles RBTsiclass.CheckedChanged
        segna_alfs()
    End Sub
    Private Sub RBTnoclass_CheckedChanged(sender As Object, e As EventArgs) Handles RBTnoclass.CheckedChanged
        segna_alfs()
    End Sub
    ''' <summary>
    ''' These handlers run on every CheckedChanged, including unchecking, and they don't test
    ''' Checked. The factor they set therefore comes from whichever handler of the pair runs last.
    ''' </summary>
    Private Sub RBTsipiano_CheckedChanged(sender As Object, e As EventArgs) Handles RBTsipiano.CheckedChanged
        alfv = 0.5
        DTPdatapiano.Enabled = True
    End Sub
    Private Sub RBTnopiano_CheckedChanged(sender As Object, e As EventArgs) Handles RBTnopiano.CheckedChanged
        alfv = 0
        DTPdatapiano.Enabled = False
        ' The date is reset to a fixed default whenever the plan option is turned off.
        DTPdatapiano.Text = "01/01/1900"
    End Sub
    Private Sub RBTsisgomb_CheckedChanged(sender As Object, e As EventArgs) Handles RBTsisgomb.CheckedChanged
        alfo = 0.3
        DTPdatasgombero.Enabled = True
        TXBprotocollo.Enabled = True
    End Sub
    Private Sub RBTnosgomb_CheckedChanged(sender As Object, e As EventArgs) Handles RBTnosgomb.CheckedChanged
        alfo = 0
        DTPdatasgombero.Enabled = False
        TXBprotocollo.Enabled = False
        ' Clearing the eviction date and protocol keeps stale values from being saved when
        ' eviction is set to no.
        DTPdatasgombero.Text = "01/01/1900"
        TXBprotocollo.Text = " "
    End Sub
    ''' <summary>
    ''' The second work group stays usable only when "no" is chosen. Choosing "yes" disables it but
    ''' leaves whatever was entered in it.
    ''' </summary>
    Private Sub RBTsilav_CheckedChanged(sender As Object, e As EventArgs) Handles RBTsilav.CheckedChanged
        If RBTsilav.Checked = True Then
            GRBlav2.Enabled = False
        End If
    End Sub
    Private Sub RBTnolav_CheckedChanged(sender As Object, e As EventArgs) Handles RBTnolav.CheckedChanged
        If RBTnolav.Checked = True Then
            GRBlav2.Enabled = True
        End If
    End Sub

    Private Sub RBTsiconcl_CheckedChanged(sender As Object, e As EventArgs) Handles RBTsiconcl.CheckedChanged
        If RBTsiconcl.Checked = True Then
            RBTnoconcl.Checked = False
            DTPconcl.Enabled = True
        End If
    End Sub
    Private Sub RBTnoconcl_CheckedChanged(sender As Object, e As EventArgs) Handles RBTnoconcl.CheckedChanged
        If RBTnoconcl.Checked = True Then
            RBTsiconcl.Checked = False
            DTPconcl.Enabled = False
            DTPconcl.Text = "01/01/1900"
        End If
    End Sub
    '*******************************************************

    Private Sub HPBoccupeser_Click_1(sender As System.Object, e As System.EventArgs) Handles HPBoccupeser.Click
        info_1.Show()
    End Sub

    Private Sub HPBoccupprod_Click_1(sender As System.Object, e As System.EventArgs) Handles HPBoccupprod.Click
        info_1.Show()
    End Sub

    Private Sub HPBoccupab_Click_1(sender As System.Object, e As System.EventArgs) Handles HPBoccupab.Click
        info_1.Show()
    End Sub

    Private Sub IPBsgomb_Click(sender As System.Object, e As System.EventArgs) Handles IPBsgomb.Click
        nota_7.Show()
    End Sub

    Private Sub IPBfuga_Click(sender As System.Object, e As System.EventArgs) Handles IPBfuga.Click
        Piano.Show()
    End Sub

    Private Sub IPBclassif_Click(sender As System.Object, e As System.EventArgs) Handles IPBclassif.Click
        Classificazione.Show()
    End Sub

    Private Sub IPBdpr_Click(sender As System.Object, e As System.EventArgs) Handles IPBdpr.Click
        nota_3.Show()
    End Sub

    Private Sub IPBammin_Click(sender As System.Object, e As System.EventArgs) Handles IPBammin.Click
        MessageBox.Show("Nel caso di condomini costituiti formalmente, la domanda di accesso ai contributi può essere prodotta dall’Amministratore in conformità al regolamento adottato dal condominio - vedi All. 6 punto 2 sub a) all’ordinanza")
    End Sub

    Private Sub IPBrappr_Click(sender As System.Object, e As System.EventArgs) Handles IPBrappr.Click
        MessageBox.Show("Nel caso di comunioni i proprietari designano all’unanimità, con apposita scrittura privata o procura un rappresentante della comunione. Questi provvede a redigere la richiesta di incentivo di cui al comma 5 dell’art. 14. Copia conforme della scrittura privata va allegata alla richiesta di incentivo. - vedi All. 6 punto 2 sub b) all’ordinanza")
    End Sub

    ''' <summary>
    ''' These three handlers have no Handles clause, so they run only if wired up elsewhere. The
    ''' Click_1 versions above are bound to the same buttons.
    ''' </summary>
    Private Sub HPBoccupab_Click(sender As System.Object, e As System.EventArgs)
        MessageBox.Show("Numero medio di occupanti giornalmente l’edificio (dimoranti stabilmente per le unità ad uso abitativo -allegato 3 punto 3-)")
    End Sub

    Private Sub HPBoccupeser_Click(sender As System.Object, e As System.EventArgs)
        MessageBox.Show("Numero medio di occupanti giornalmente l’edificio (esercenti arte o professione per le unità immobiliari destinate a tali usi -allegato 3 punto 3-)")
    End Sub

    Private Sub HPBoccupprod_Click(sender As System.Object, e As System.EventArgs)
        MessageBox.Show("Numero medio di occupanti giornalmente l’edificio (impiegati in attività produttive per le unità immobiliari destinate a tali usi -allegato 3 punto 3-)")
    End Sub

    Private Sub HPBsuper_Click(sender As System.Object, e As System.EventArgs) Handles HPBsuper.Click
        info_2.Show()
    End Sub

    Private Sub IPBincent_Click(sender As System.Object, e As System.EventArgs)
        MessageBox.Show("L’importo si ottiene come il minore fra due prodotti: 1) il prodotto della superficie coperta lorda dell’edificio per il contributo a metro quadrato di: 100 €/m2 nel caso di rafforzamento locale, 150 €/m2 nel caso di miglioramento sismico, 200 €/m2 nel caso di demolizione e ricostruzione; 2)la somma dei prodotti delle unità immobiliari su cui si interviene per il contributo massimo per unità immobiliare. Quest’ultimo, per le u.i. ad uso abitativo è pari a 20.000€ per quelle soggette a rafforzamento locale, 30.000€ per quelle soggette a miglioramento e 40.000€ , per quelle soggette a demolizione e ricostruzione; il contributo si dimezza per le u.i. destinate ad esercizio di arte o professione o ad uso produttivo.")
    End Sub

    Private Sub IPBaltrinterv_Click(sender As System.Object, e As System.EventArgs) Handles IPBaltrinterv.Click
        nota_1.Show()
    End Sub

    Private Sub IPBr4_Click(sender As System.Object, e As System.EventArgs) Handles IPBr4.Click
        nota_2.Show()
    End Sub

    Private Sub IPBres_Click(sender As System.Object, e As System.EventArgs) Handles IPBres.Click
        nota_4.Show()
    End Sub

    Private Sub IPBvar_Click(sender As System.Object, e As System.EventArgs) Handles IPBvar.Click
        nota_6.Show()
    End Sub

    '**************************************************controllo superfici
    Private Sub BTTavanti3_Click(sender As System.Object, e As System.EventArgs) Handles BTTavanti3.Click
        controllaunità()
    End Sub
    ''' <summary>
    ''' For each checked use category, the unit count and the surface must both be "0" or both be
    ''' non-zero. Example: residential checked, units "2", surface "0" gives the warning. The test
    ''' compares text, so "00" or an empty box doesn't count as zero.
    ''' </summary>
    Private Sub controllaunità()
        If (CKBabit.Checked = True And TXBunitaAbit.Text <> "0" And TXBmq_abit.Text = "0") Or _
            (CKBabit.Checked = True And TXBunitaAbit.Text = "0" And TXBmq_abit.Text <> "0") Or _
            (CKBarte.Checked = True And TXBunitaArte.Text <> "0" And TXBmq_arte.Text = "0") Or _
            (CKBarte.Checked = True And TXBunitaArte.Text = "0" And TXBmq_arte.Text <> "0") Or _
            (CKBprod.Checked = True And TXBunitaProd.Text <> "0" And TXBmq_prod.Text = "0") Or _
        (CKBprod.Checked = True And TXBunitaProd.Text = "0" And TXBmq_prod.Text <> "0") Then
            MessageBox.Show("Attenzione: verificare di aver inserito correttamente i dati relativi a unità immobiliari e superfici lorde", "", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
        Else
            controllaepoca()
        End If
    End Sub
    ''' <summary>
    ''' A construction year of "0" means none was given, so the period check is skipped.
    ''' </summary>
    Private Sub controllaepoca()
        If TXBannoreal.Text <> "0" Then
            verifica_epoca()
        Else
            controllodat3()
        End If
    End Sub
    ''' <summary>
    ''' Each period button maps to an inclusive year range. If no period button is checked, both
    ''' bounds stay 0, and any real year then fails the match. Example: RBT1962 checked gives
    ''' 1962–1971, so a year of 1975 leads to the mismatch warning.
    ''' </summary>
    Private Sub verifica_epoca()
        Dim epoca1, epoca2 As Integer
        Dim annoreal As Integer
        Dim ritorno As Integer
        If RBT1919.Checked = True Then
            epoca1 = 1
            epoca2 = 1919
        ElseIf RBT1920.Checked = True Then
            epoca1 = 1920
            epoca2 = 1945
        ElseIf RBT1946.Checked = True Then
            epoca1 = 1946
            epoca2 = 1961
        ElseIf RBT1962.Checked = True Then
            epoca1 = 1962
            epoca2 = 1971
        ElseIf RBT1972.Checked = True Then
            epoca1 = 1972
            epoca2 = 1981
        ElseIf RBT1982.Checked = True Then
            epoca1 = 1982
            epoca2 = 1984
        ElseIf RBT1984.Checked = True Then
            ' This range starts at 1985, so a year of 1984 matches only the RBT1982 period.
            epoca1 = 1985
            epoca2 = 2020
        End If

        annoreal = TXBannoreal.Text
        Select Case annoreal
            Case epoca1 To epoca2
                ritorno = 1
            Case Else
                ritorno = 0
        End Select

        If ritorno <> 0 Then
            controllodat3()
        Else
            MessageBox.Show("Attenzione: i dati relativi ad anno di realizzazione ed epoca di realizzazione non corrispondono", "", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
        End If

    End Sub
    ''' <summary>
    ''' Each group in this condition represents a missing required answer, and any single one stops
    ''' the flow. The string literals are converted to Boolean before comparing. Dependent answers
    ''' are required only when their trigger is set, for example the conclusion date choice only
    ''' when RBTnolav is checked.
    ''' </summary>
    Private Sub controllodat3()
        If (CKBabit.Checked = "False" And CKBarte.Checked = "False" And CKBprod.Checked = "False") Or _
(TXBunitaAbit.Text = "0" And TXBunitaArte.Text = "0" And TXBunitaProd.Text = "0") Or _
(TXBoccupAbit.Text = "0" And TXBoccupArte.Text = "0" And TXBoccupProd.Text = "0") Or _
(RBTcls.Checked = "False" And RBTmurat.Checked = "False" And RBTacc.Checked = "False") Or _
(TXBmq.Text = "0") Or _
(CKBdich1.Checked = "False" And RBTsilav.Checked = "false" And RBTnolav.Checked = "false") Or _
(RBTnolav.Checked = "True" And RBTsiconcl.Checked = "false" And RBTnoconcl.Checked = "False") Or _
(CKBdich2.Checked = "False") Or _
(CKBdich3.Checked = "False") Or _
(CKBdich4.Checked = "False") Or _
(RBTsiclass.Checked = "False" And RBTnoclass.Checked = "False") Or _
(RBTsipiano.Checked = "False" And RBTnopiano.Checked = "False") Or _
(RBTsisgomb.Checked = "False" And RBTnosgomb.Checked = "False") Or _
(CKBvariaz.Checked = "True" And RBTvariasi.Checked = "False" And RBTvariano.Checked = "False") Or _
(CKBdich8.Checked = "False") Or _
(CKBdich9.Checked = "False") Then
            MessageBox.Show("Inserire i dati mancanti", "", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
        Else
            controllo_superficie()
        End If
    End Sub
    ''' <summary>
    ''' The total gross surface must be at least the sum of the per-use surfaces. Example: total 300
    ''' with 120+100+90=310 gives the warning. When the check passes, the form moves to tab index 3
    ''' and repositions Pm1.
    ''' </summary>
    Private Sub controllo_superficie()
        Dim mq_lordi As Single
        Dim mq_lordiab, mq_lordiarte, mq_lordiprod As Single
        Dim somma As Single
        mq_lordi = TXBmq.Text
        mq_lordiab = TXBmq_abit.Text
        mq_lordiarte = TXBmq_arte.Text
        mq_lordiprod = TXBmq_prod.Text
        somma = mq_lordiab + mq_lordiarte + mq_lordiprod
        If mq_lordi < somma Then
            MessageBox.Show("Attenzione: la superficie lorda complessiva non può essere inferiore alla somma delle superfici lorde delle singole unità immobiliari", "", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
        Else
            TBCdatigenerali.SelectedIndex = 3
            Pm1.Location = New Point(331, 10)
        End If
    End Sub
    Private Sub BTTindietro2_Click(sender As System.Object, e As System.EventArgs) Handles BTTindietro2.Click
        TBCdatigenerali.SelectedIndex = 1
    End Sub
    ''' <summary>
    ''' Requires at least one use surface to reach two thirds of TXBmq. Example: total 300 gives a
    ''' threshold of 200, so 150, 100 and 0 are all below it and trigger the warning. Val returns 0
    ''' for non-numeric text, so blank boxes count as zero.
    ''' </summary>
    Private Sub controllamq()
        If Val(TXBmq_abit.Text) < Val(TXBmq.Text) * 2 / 3 And Val(TXBmq_arte.Text) < Val(TXBmq.Text) * 2 / 3 And Val(TXBmq_prod.Text) < Val(TXBmq.Text) * 2 / 3 Then
            MessageBox.Show("Attenzione: oltre due terzi dei millesimi di proprietà delle unità immobiliari devono esser destinati a residenza stabile e continuativa di nuclei familiari, oppure all’esercizio continuativo di arte o professione o attività produttiva. Verificare le superfici inserite", "", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
        Else
            controllodat3()
        End If
    End Sub

    '************************************************************privacy
    Private Sub RBTdo_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RBTdo.CheckedChanged
        privacy = "S"
    End Sub

    Private Sub RBTnondo_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RBTnondo.CheckedChanged
        privacy = "N"
    End Sub

    '*****************************************salvataggio
    Private Sub BTTsalva_Click(sender As System.Object, e As System.EventArgs) Handles BTTsalva.Click
        controlla_intervento_2()
    End Sub
    ''' <summary>
    ''' Each incentive option pairs with one intervention type: RBTincent1 with RBTraff, RBTincent2
    ''' with RBTmig, RBTincen3 with RBTdem. Any other combination is rejected before the
    ''' required-field check runs.
    ''' </summary>
    Private Sub controlla_intervento_2()
        If (RBTincent1.Checked = True And RBTmig.Checked = True) Or _
            (RBTincent1.Checked = True And RBTdem.Checked = True) Or _
            (RBTincent2.Checked = True And RBTraff.Checked = True) Or _
            (RBTincent2.Checked = True And RBTdem.Checked = True) Or _
            (RBTincen3.Checked = True And RBTraff.Checked = True) Or _
            (RBTincen3.Checked = True And RBTmig.Checked = True) Then
            MessageBox.Show("L'intervento selezionato nella seconda sezione non corrisponde a quello selezionato nell'ultima", "", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
        Else
            controllodat4()
        End If
    End Sub
    Private Sub controllodat4()
        ' Requires an incentive option, some text in TXBprivacy, and a consent answer. Consent
        ' itself is enforced in salva.
        If (RBTincent1.Checked = "False" And RBTincent2.Checked = "False" And RBTincen3.Checked = "False") Or _
    (TXBprivacy.Text = "") Or _
    (RBTdo.Checked = "False" And RBTnondo.Checked = "False") Then
            MessageBox.Show("Inserire i dati mancanti", "", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
        Else
            salva()
        End If
    End Sub

    ''' <summary>
    ''' An empty TXBcodice means a new request: a code is generated, compila runs, and printing and
    ''' the success message happen only if a code is still present afterwards. A filled code means
    ''' an existing record, so modifica runs instead. Printing is enabled only after a successful
    ''' save.
    ''' </summary>
    Private Sub salva()
        If RBTdo.Checked = True And RBTnondo.Checked = False Then
            If MessageBox.Show("Salvare i dati inseriti?", "", MessageBoxButtons.OKCancel, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1, MessageBoxOptions.RightAlign) = DialogResult.OK Then
                If TXBcodice.Text = "" Then
                    codrichiesta()
                    compila()
                    If TXBcodice.Text = "" Then Exit Sub
                    invia_stampa()
                Else
                    modifica()
                    invia_stampa()
                End If
                BTTstampa.Enabled = "True"
                MessageBox.Show("I dati inseriti sono stati salvati correttamente", "", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            End If
        ElseIf RBTnondo.Checked = True And RBTdo.Checked = False Then
            MessageBox.Show("Per salvare i dati è necessario prestare il consenso al trattamento dei dati personali", "", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1, MessageBoxOptions.RightAlign)
        End If
    End Sub

    ''' <summary>
    ''' Builds a request code from TXBcf, a timestamp, and a random number between 10000 and 99999
    ''' inclusive. If a code already exists, it is kept.
    ''' </summary>
    Public Sub codrichiesta()
        Dim cam, data As String
        Dim numero As Integer
        Dim generator As New Random()
        Dim now1 As DateTime = DateTime.Now
        ' The timestamp is DateTime.Now converted with the current culture's format. Removing "/",
        ' ":" and "." and turning spaces into "-" gives, for a format like dd/MM/yyyy HH:mm:ss,
        ' the pattern ddMMyyyy-HHmmss.
        data = Trim(Replace(now1, "/", ""))
        data = Trim(Replace(data, ":", ""))
        data = Trim(Replace(data, " ", "-"))
        data = Trim(Replace(data, ".", ""))
        If TXBcodice.Text = "" Then
            numero = generator.Next(10000, 100000)
            cam = TXBcf.Text
            ' Final form: the TXBcf text, a dash, the compact timestamp, a dash, then the
            ' five-digit random number.
            TXBcodice.Text = cam & "-" & data & "-" & numero
        End If

    End Sub
    '*******************************************************
End Class
