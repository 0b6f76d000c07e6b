' Event handlers and helpers for a multi-tab data-entry form. Region, province and municipality
' combo boxes are filled from COMUNI.MDB in the program folder through the Jet OLE DB provider,
' each list filtered by the text of the combo above it. Radio buttons and check boxes store
' one-letter or numeric codes in class-level fields (qualita, intervento, censito, tipologia, uso,
' epoca) and enable or clear the controls that depend on them. The "avanti" buttons run chains of
' checks that call the next check only when the current one passes, and the last check moves
' TBCdatigenerali to the next tab. A year typed in TXBannoreal selects the matching
' construction-period radio button, whose own handler then sets epoca.
Imports System.Data.OleDb 'importo la libreria necessaria per i database

Partial Public Class scheda_c
    Inherits Form

    ''' <summary>
    ''' Rebuilds the province list for the residence region in CMBregione3; the municipality list
    ''' and its text are also cleared, because they belonged to the previous province.
    ''' </summary>
    Private Sub preprovincia3()
        CMBprovincia3.Items.Clear()
        CMBcomune3.Items.Clear()
        CMBcomune3.Text = ""

        Dim myConnectionString As String 'definisco la variabile di stringa
        Dim connectionString As String 'definisco l'altra variabile di stringa

        ' Jet 4.0 reads the .MDB file from the folder of the running executable, and that provider
        ' is available only to 32-bit processes.
        connectionString = "data source=" & Application.StartupPath & "\COMUNI.MDB;" 'definisco la base di dati
        myConnectionString =
            "Provider=Microsoft.Jet.OLEDB.4.0;" & connectionString & "Persist Security Info=False"
        ' OLE DB binds "?" placeholders by position, not by name, so "@Regione" only labels the
        ' one value; extra placeholders would need parameters added in the same order.
        Dim mySelectQuery As String =
                " SELECT Provincia,Regione FROM nome_province WHERE Regione = ? ORDER by Provincia" 'definisco il comando di SQL
        Dim Connessione As New OleDbConnection(myConnectionString)
        Dim myCommand As New OleDbCommand(mySelectQuery, Connessione)
        ' Trim drops spaces around the chosen region; a region that matches no row gives an empty
        ' province list with no message.
        myCommand.Parameters.AddWithValue("@Regione", Trim(CMBregione3.Text))
        Dim reader As OleDbDataReader 'definisco la variabile necessaria per l'utilizzo del database
        ' When Open fails the error is shown and execution goes on; the state check below then
        ' skips the query.
        Try
            Connessione.Open() 'connessione alla base di dati
        Catch ex As Exception
            MessageBox.Show(ex.Message) 'messaggio in caso di errore
        End Try

        If (Connessione.State = ConnectionState.Open) Then

            Try
                reader = myCommand.ExecuteReader 'leggo e carico il risultato

                Do While reader.Read()
                    ' Column 0 is Provincia, the first field in the SELECT list.
                    CMBprovincia3.Items.Add(reader.GetString(0)) 'aggiungo il risultato ottenuto dal comando SQL
                Loop

            Catch ex As Exception
                MessageBox.Show(ex.Message) 'messaggio in caso di errore
            End Try

        End If
        ' Close is reached on every path, including when Open failed, where it does not throw.
        Connessione.Close() 'chiusura della connessione
    End Sub

    ''' <summary>
    ''' The municipality list is reloaded on every click, so it always follows the province text at
    ''' that moment.
    ''' </summary>
    Private Sub CMBcomune3_mouseclick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMBcomune3.Click
        precomune3()
    End Sub

    ''' <summary>
    ''' Fills CMBcomune3 from nome_comune using the CMBprovincia3 text, with the same open, check
    ''' and read steps as preprovincia3; unlike that method, it leaves the combo's current text as
    ''' it is.
    ''' </summary>
    Private Sub precomune3()
        CMBcomune3.Items.Clear()

        Dim myConnectionString As String 'definisco la variabile di stringa
        Dim connectionString As String 'definisco l'altra variabile di stringa

        connectionString = "data source=" & Application.StartupPath & "\COMUNI.MDB;" 'definisco la base di dati
        myConnectionString =
            "Provider=Microsoft.Jet.OLEDB.4.0;" & connectionString & "Persist Security Info=False"
        Dim mySelectQuery As String =
                " SELECT Provincia,Comune FROM nome_comune WHERE Provincia = ? ORDER by Comune" 'definisco il comando di SQL
        Dim Connessione As New OleDbConnection(myConnectionString)
        Dim myCommand As New OleDbCommand(mySelectQuery, Connessione)
        ' The single "?" in the query takes this value by position.
        myCommand.Parameters.AddWithValue("@Provincia", Trim(CMBprovincia3.Text))
        Dim reader As OleDbDataReader 'definisco la variabile necessaria per l'utilizzo del database

        Try
            Connessione.Open() 'connessione alla base di dati
        Catch ex As Exception
            MessageBox.Show(ex.Message) 'messaggio in caso di errore
        End Try

        If (Connessione.State = ConnectionState.Open) Then

            Try
                reader = myCommand.ExecuteReader 'leggo e carico il risultato

                Do While reader.Read()
                    ' Index 1 is Comune, because the SELECT lists Provincia first.
                    CMBcomune3.Items.Add(reader.GetString(1)) 'aggiungo il risultato ottenuto dal comando SQL
                Loop

            Catch ex As Exception
                MessageBox.Show(ex.Message) 'messaggio in caso di errore
            End Try

        End If
        Connessione.Close() 'chiusura della connessione

    End Sub

    ''' <summary>
    ''' Place of birth in Italy: checking enables the three birth combos, and unchecking empties and
    ''' disables them so that no old values stay behind.
    ''' </summary>
    Private Sub RBTitalia_checkedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles RBTitalia.CheckedChanged
        If RBTitalia.Checked = "True" Then
            CMBregione2.Enabled = True
            CMBprovincia2.Enabled = True
            CMBcomune2.Enabled = True
        Else
            RBTitalia.Checked = False
            CMBregione2.Items.Clear()
            CMBregione2.Text = ""
            CMBregione2.Enabled = False
            CMBprovincia2.Items.Clear()
            CMBprovincia2.Text = ""
            CMBprovincia2.Enabled = False
            CMBcomune2.Items.Clear()
            CMBcomune2.Text = ""
            CMBcomune2.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Residence in Italy: the same pattern as the birth handler, extended to the street and
    ''' house-number boxes, which are also emptied when the button is cleared.
    ''' </summary>
    Private Sub RBTitalia2_checkedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles RBTitalia2.CheckedChanged
        If RBTitalia2.Checked = "True" Then
            CMBregione3.Enabled = True
            CMBprovincia3.Enabled = True
            CMBcomune3.Enabled = True
            TXBvia.Enabled = True
            TXBcivico.Enabled = True
        Else
            RBTitalia2.Checked = False
            CMBregione3.Enabled = False
            CMBregione3.Items.Clear()
            CMBregione3.Text = ""
            CMBprovincia3.Enabled = False
            CMBprovincia3.Items.Clear()
            CMBprovincia3.Text = ""
            CMBcomune3.Enabled = False
            CMBcomune3.Items.Clear()
            CMBcomune3.Text = ""
            TXBvia.Enabled = False
            TXBvia.Text = ""
            TXBcivico.Enabled = False
            TXBcivico.Text = ""
        End If

    End Sub

    ''' <summary>
    ''' Foreign birth: checking empties and disables the Italian birth combos; unchecking re-enables
    ''' them, still empty.
    ''' </summary>
    Private Sub RBTestero_checkedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles RBTestero.CheckedChanged
        If RBTestero.Checked = "True" Then
            CMBregione2.Items.Clear()
            CMBregione2.Text = ""
            CMBregione2.Enabled = False
            CMBprovincia2.Items.Clear()
            CMBprovincia2.Text = ""
            CMBprovincia2.Enabled = False
            CMBcomune2.Items.Clear()
            CMBcomune2.Text = ""
            CMBcomune2.Enabled = False
        Else
            RBTestero.Checked = False
            CMBregione2.Enabled = True
            CMBregione2.Items.Clear()
            CMBregione2.Text = ""
            CMBprovincia2.Enabled = True
            CMBprovincia2.Items.Clear()
            CMBprovincia2.Text = ""
            CMBcomune2.Enabled = True
            CMBcomune2.Items.Clear()
            CMBcomune2.Text = ""
        End If

    End Sub

    ''' <summary>
    ''' Foreign residence: checking only disables the residence controls and keeps their text, while
    ''' unchecking re-enables and empties them.
    ''' </summary>
    Private Sub RBTestero2_checkedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles RBTestero2.CheckedChanged
        If RBTestero2.Checked = "True" Then
            CMBregione3.Enabled = False
            CMBprovincia3.Enabled = False
            CMBcomune3.Enabled = False
            TXBvia.Enabled = False
            TXBcivico.Enabled = False
        Else
            RBTestero2.Checked = False
            CMBregione3.Enabled = True
            CMBregione3.Items.Clear()
            CMBregione3.Text = ""
            CMBprovincia3.Enabled = True
            CMBprovincia3.Items.Clear()
            CMBprovincia3.Text = ""
            CMBcomune3.Enabled = True
            CMBcomune3.Items.Clear()
            CMBcomune3.Text = ""
            TXBvia.Enabled = True
            TXBvia.Text = ""
            TXBcivico.Enabled = True
            TXBcivico.Text = ""

        End If

    End Sub

    ''' <summary>
    ''' CheckedChanged fires both when the button is checked and when it is cleared, so every change
    ''' empties the proxy, notary and company fields before qualita is set to "P".
    ''' </summary>
    Private Sub RBTpropr_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles RBTpropr.CheckedChanged
        TXBprod.Text = ""
        TXBprocura.Text = ""
        ' "01/01/1900" reads as 1 January 1900 in both day-first and month-first cultures, so the
        ' reset date is the same in either.
        DTPprocura.Text = "01/01/1900"
        TXBnotaio.Text = ""
        TXBrepertorio.Text = ""
        DTPrepertorio.Text = "01/01/1900"
        TXBpropri.Text = ""
        TXBsede.Text = ""
        TXBsedevia.Text = ""
        TXBcf2.Text = ""
        qualita = "P"
    End Sub

    ''' <summary>
    ''' Same reset as the owner case, with qualita set to "A".
    ''' </summary>
    Private Sub RBTammin_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles RBTammin.CheckedChanged
        TXBprod.Text = ""
        TXBprocura.Text = ""
        DTPprocura.Text = "01/01/1900"
        TXBnotaio.Text = ""
        TXBrepertorio.Text = ""
        DTPrepertorio.Text = "01/01/1900"
        TXBpropri.Text = ""
        TXBsede.Text = ""
        TXBsedevia.Text = ""
        TXBcf2.Text = ""
        qualita = "A"
    End Sub

    ''' <summary>
    ''' Same reset as the owner case, with qualita set to "R".
    ''' </summary>
    Private Sub RBTrappr_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles RBTrappr.CheckedChanged
        TXBprod.Text = ""
        TXBprocura.Text = ""
        DTPprocura.Text = "01/01/1900"
        TXBnotaio.Text = ""
        TXBrepertorio.Text = ""
        DTPrepertorio.Text = "01/01/1900"
        TXBpropri.Text = ""
        TXBsede.Text = ""
        TXBsedevia.Text = ""
        TXBcf2.Text = ""
        qualita = "R"
    End Sub

    Private Sub TXBprod_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        RBTpropr.Checked = False
        RBTammin.Checked = False
        RBTrappr.Checked = False
    End Sub

    ''' <summary>
    ''' Every keystroke re-checks the tax code's length.
    ''' </summary>
    Private Sub TXBcf_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TXBcf.TextChanged
        controlloCF()
    End Sub

    ''' <summary>
    ''' Only the length is tested: 16 characters of any kind show the OK icon, and any other length
    ''' shows KO; for example, 15 characters give KO. Once the two groups are enabled by a
    ''' 16-character value, a later wrong length does not disable them again.
    ''' </summary>
    Private Sub controlloCF()
        Dim codiceFiscale As String = TXBcf.Text
        ' An empty string has length 0, so this branch gives the same result as the length branch
        ' below.
        If codiceFiscale = "" Then 'levo il riferimento del codice fiscale
            PCBok.Visible = False
            PCBko.Visible = True

        ElseIf Len(codiceFiscale) <> 16 Then
            PCBok.Visible = False
            PCBko.Visible = True

        ElseIf Len(codiceFiscale) = 16 Then 'metto il riferimento del codice fiscale
            PCBok.Visible = True
            PCBko.Visible = False
            ' Both groups stay disabled until a 16-character code has been typed at least once.
            GRBinqual.Enabled = True 'abilito i dati di tassazione ed imposta
            GRBprodut.Enabled = True

        End If
    End Sub

    Private Sub BTTavanti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTTavanti.Click
        controllo1()
    End Sub

    ''' <summary>
    ''' First step of the chain started by BTTavanti: each step shows a message and stops, or calls
    ''' the next step, in the order names, birth, residence, tax code, role.
    ''' </summary>
    Private Sub controllo1()
        If TXBnome.Text = "" Or TXBcognome.Text = "" Then
            MessageBox.Show("Inserire nome e cognome", "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        Else : controllonascita()
        End If

    End Sub

    ''' <summary>
    ''' Italian birth requires all three combos. If neither button is checked, the user is asked for
    ''' the place. Any other case, in practice foreign birth, passes without further checks.
    ''' </summary>
    Private Sub controllonascita()

        If RBTitalia.Checked = True And RBTestero.Checked = False Then
            If CMBregione2.Text = "" Or CMBprovincia2.Text = "" Or CMBcomune2.Text = "" Then
                MessageBox.Show("Inserire i dati riguardanti la nascita", "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
            Else : controlloresidenza()
            End If
        ElseIf RBTitalia.Checked = False And RBTestero.Checked = False Then
            MessageBox.Show("Inserire il luogo di nascita", "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)

        Else : controlloresidenza()

        End If

    End Sub

    ''' <summary>
    ''' Same three-way check as for birth; Italian residence also requires the street and the house
    ''' number.
    ''' </summary>
    Private Sub controlloresidenza()

        If RBTitalia2.Checked = True And RBTestero2.Checked = False Then
            If CMBregione3.Text = "" Or CMBprovincia3.Text = "" Or CMBcomune3.Text = "" Or TXBvia.Text = "" _
                Or TXBcivico.Text = "" Then
                MessageBox.Show("Inserire i dati riguardanti la residenza", "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
            Else : controllo2()
            End If
        ElseIf RBTitalia2.Checked = False And RBTestero2.Checked = False Then
            MessageBox.Show("Inserire il luogo di residenza", "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)

        Else : controllo2()

        End If

    End Sub

    ''' <summary>
    ''' Only tests that the tax code is not empty; its length is not checked here.
    ''' </summary>
    Private Sub controllo2()

        If TXBcf.Text = "" Then
            MessageBox.Show("Inserire il codice fiscale", "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        Else : controllo3()
        End If

    End Sub

    ''' <summary>
    ''' Fails only when no role button is chosen and TXBprod is also empty; either one alone lets
    ''' the user go to tab index 1.
    ''' </summary>
    Private Sub controllo3()

        If RBTpropr.Checked = False And RBTammin.Checked = False And RBTrappr.Checked = False And TXBprod.Text = "" Then
            MessageBox.Show("Inserire i dati mancanti", "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        Else
            TBCdatigenerali.SelectedIndex = 1
            ' The point (172, 10) is where Pm1 goes when the second tab is shown; controllodat2
            ' uses (240, 10) for the third tab.
            Pm1.Location = New System.Drawing.Point(172, 10)

        End If

    End Sub

    ''' <summary>
    ''' Entering a group enables the next one, so the groups open in order: intervention, then
    ''' location, then land-register type.
    ''' </summary>
    Private Sub GRBinterv_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GRBinterv.Enter
        GRBubicaz.Enabled = True
    End Sub

    Private Sub GRBubicaz_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GRBubicaz.Enter
        GRBcensito.Enabled = True
    End Sub

    ''' <summary>
    ''' Each of these handlers also runs when its button is cleared, so the intervention code is
    ''' written by whichever handler in the group runs last.
    ''' </summary>
    Private Sub RBTraff_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles RBTraff.CheckedChanged
        intervento = "R"
    End Sub

    Private Sub RBTmig_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles RBTmig.CheckedChanged
        intervento = "M"

    End Sub

    Private Sub RBTdem1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles RBTdem.CheckedChanged

        intervento = "D"

    End Sub

    ''' <summary>
    ''' Land-register type: "F" or "T", written the same way as the intervention code.
    ''' </summary>
    Private Sub RBTcatfab_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles RBTcatfab.CheckedChanged
        censito = "F"
    End Sub

    Private Sub RBTcatter_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles RBTcatter.CheckedChanged
        censito = "T"
    End Sub

    ''' <summary>
    ''' Checks the data on the second tab and, if it is complete, moves to the third tab.
    ''' </summary>
    Private Sub BTTavanti2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTTavanti2.Click
        controllodat2()
    End Sub

    Private Sub controllodat2()
        ' And binds tighter than Or, so this fails when no intervention is chosen, or when no
        ' land-register type is chosen, or when any of frazione, street, number, sheet or parcel
        ' is empty. For example, with RBTmig checked, RBTcatfab checked and every text box filled,
        ' the test is False and the third tab opens.
        If RBTraff.Checked = False And RBTmig.Checked = False And RBTdem.Checked = False _
            Or TXBfrazione.Text = "" Or TXBviapiazza.Text = "" Or TXBcivico2.Text = "" Or
            RBTcatfab.Checked = False And RBTcatter.Checked = False Or
            TXBfog1.Text = "" Or TXBpar1a.Text = "" Then
            MessageBox.Show("Inserire i dati mancanti", "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        Else
            TBCdatigenerali.SelectedIndex = 2
            Pm1.Location = New System.Drawing.Point(240, 10)
        End If

    End Sub

    ''' <summary>
    ''' Goes back to the first tab without moving Pm1.
    ''' </summary>
    Private Sub BTTindietro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTTindietro.Click
        TBCdatigenerali.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Entering the use group enables the type group, which in turn enables the year group on
    ''' entry.
    ''' </summary>
    Private Sub GRBuso_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GRBuso.Enter
        GRBtip.Enabled = True
    End Sub

    ''' <summary>
    ''' Building type code: "C", "M" or "A", set on each change of the matching button.
    ''' </summary>
    Private Sub RBTcls_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles RBTcls.CheckedChanged
        tipologia = "C"
    End Sub

    Private Sub RBTmurat_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles RBTmurat.CheckedChanged
        tipologia = "M"
    End Sub

    Private Sub RBTacc_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles RBTacc.CheckedChanged
        tipologia = "A"
    End Sub

    ''' <summary>
    ''' uso receives "A" whether the box is checked or cleared, so it holds the letter of the last
    ''' use box toggled, not the full set of checked uses.
    ''' </summary>
    Private Sub CKBabit_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles CKBabit.CheckedChanged
        uso = "A"
        If CKBabit.Checked = "True" Then
            TXBunitaAbit.Enabled = True
            TXBoccupAbit.Enabled = True
            TXBmq_abit.Enabled = True

        Else
            TXBunitaAbit.Enabled = False
            TXBoccupAbit.Enabled = False
            TXBmq_abit.Enabled = False
            ' Disabled fields are reset to "0" rather than left empty, so any later numeric
            ' reading of them gets zero.
            TXBunitaAbit.Text = "0"
            TXBoccupAbit.Text = "0"
            TXBmq_abit.Text = "0"
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as the dwelling box, for use "E".
    ''' </summary>
    Private Sub CKBarte_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles CKBarte.CheckedChanged
        uso = "E"
        If CKBarte.Checked = "True" Then
            TXBunitaArte.Enabled = True
            TXBoccupArte.Enabled = True
            TXBmq_arte.Enabled = True

        Else
            TXBunitaArte.Enabled = False
            TXBoccupArte.Enabled = False
            TXBmq_arte.Enabled = False
            TXBunitaArte.Text = "0"
            TXBoccupArte.Text = "0"
            TXBmq_arte.Text = "0"
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as the dwelling box, for use "P".
    ''' </summary>
    Private Sub CKBprod_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles CKBprod.CheckedChanged
        uso = "P"
        If CKBprod.Checked = "True" Then
            TXBunitaProd.Enabled = True
            TXBoccupProd.Enabled = True
            TXBmq_prod.Enabled = True

        Else
            TXBunitaProd.Enabled = False
            TXBoccupProd.Enabled = False
            TXBmq_prod.Enabled = False
            TXBunitaProd.Text = "0"
            TXBoccupProd.Text = "0"
            TXBmq_prod.Text = "0"
        End If
    End Sub

    Private Sub GRBtip_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GRBtip.Enter
        GRBanno.Enabled = True
    End Sub

    ''' <summary>
    ''' Handles Enter for both GRBsup and GRBanno, and in either case makes sure the year group is
    ''' enabled.
    ''' </summary>
    Private Sub GRBsup_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles GRBsup.Enter, GRBanno.Enter
        GRBanno.Enabled = True
    End Sub

    ''' <summary>
    ''' Period buttons map to epoca values 1 to 6 in order; pareta turns these into percentages.
    ''' </summary>
    Private Sub RBT1919_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles RBT1919.CheckedChanged
        epoca = 1
    End Sub

    Private Sub RBT1920_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles RBT1920.CheckedChanged
        epoca = 2
    End Sub

    Private Sub RBT1946_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles RBT1946.CheckedChanged
        epoca = 3
    End Sub

    Private Sub RBT1962_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles RBT1962.CheckedChanged
        epoca = 4
    End Sub

    Private Sub RBT1972_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles RBT1972.CheckedChanged
        epoca = 5
    End Sub

    Private Sub RBT1982_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles RBT1982.CheckedChanged
        epoca = 6
    End Sub

    ''' <summary>
    ''' The most recent period (epoca 7) is the only one that turns on the variation check box and
    ''' group. Clearing it turns them off and clears both variation answers. epoca is not changed on
    ''' clearing, because the newly selected period's handler sets its own value.
    ''' </summary>
    Private Sub RBT1984_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles RBT1984.CheckedChanged
        If RBT1984.Checked = True Then
            CKBvariaz.Enabled = True
            CKBvariaz.Checked = True
            GRBvaria.Enabled = True
            epoca = 7
        Else
            CKBvariaz.Enabled = False
            CKBvariaz.Checked = False
            GRBvaria.Enabled = False
            RBTvariasi.Checked = False
            RBTvariano.Checked = False
        End If

    End Sub

    ''' <summary>
    ''' Fills eta(1) to eta(3) from epoca. For example, epoca 3 gives 60, 70 and 60, and epoca 7
    ''' gives zeros. A value not listed in the cases leaves eta unchanged.
    ''' </summary>
    Private Sub pareta()
        Select Case epoca
            Case 1
                eta(1) = 100
                eta(2) = 100
                eta(3) = 90
            Case 2
                eta(1) = 80
                eta(2) = 90
                eta(3) = 80
            Case 3
                eta(1) = 60
                eta(2) = 70
                eta(3) = 60
            Case 4
                eta(1) = 50
                eta(2) = 60
                eta(3) = 40
            Case 5
                eta(1) = 30
                eta(2) = 40
                eta(3) = 20
            Case 6
                eta(1) = 20
                eta(2) = 30
                eta(3) = 10
            Case 7
                eta(1) = 0
                eta(2) = 0
                eta(3) = 0
            Case 8
                eta(1) = 10
                eta(2) = 15
                eta(3) = 5
        End Select
    End Sub

    ''' <summary>
    ''' Empty text returns at once, so deleting the year leaves the period buttons as they were.
    ''' </summary>
    Private Sub TXBannoreal_TextChanged(sender As Object, e As EventArgs) Handles TXBannoreal.TextChanged
        If TXBannoreal.Text = "" Then Exit Sub
        anno()
    End Sub

    ''' <summary>
    ''' Maps the typed year to one period button. Exactly "0" is handled on its own in the Else
    ''' branch.
    ''' </summary>
    Private Sub anno()

        If TXBannoreal.Text <> "0" Then
            ' Any year other than "0" disables the GRBsism group; only the "0" path can enable it
            ' again.
            GRBsism.Enabled = False
            ' Text that is not a whole number leaves the method here.
            ' Text such as "00" gets past the "0" test above and converts to 0, which matches no
            ' range below: no period is selected, yet CKBclassificazione is still checked.
            Dim annoNum As Integer
            If Not Integer.TryParse(TXBannoreal.Text, annoNum) Then Exit Sub
            cercaclass()
            ' Setting Checked from code raises each button's CheckedChanged, so the chosen
            ' button's handler sets epoca; for example, "1955" falls in 1946–1961 and gives epoca
            ' 3. Any nonzero value up to 1919, negatives included, selects the first period.
            If annoNum <= 1919 And annoNum <> 0 Then
                RBT1919.Checked = "true"
                RBT1920.Checked = "false"
                RBT1946.Checked = "false"
                RBT1962.Checked = "false"
                RBT1972.Checked = "false"
                RBT1982.Checked = "false"
                RBT1984.Checked = "false"
                CKBvariaz.Enabled = False
                CKBvariaz.Checked = False
                GRBvaria.Enabled = False
                RBTvariasi.Checked = False
                RBTvariano.Checked = False
            ElseIf annoNum >= 1920 And annoNum <= 1945 Then
                RBT1919.Checked = "false"
                RBT1920.Checked = "true"
                RBT1946.Checked = "false"
                RBT1962.Checked = "false"
                RBT1972.Checked = "false"
                RBT1982.Checked = "false"
                RBT1984.Checked = "false"
                CKBvariaz.Enabled = False
                CKBvariaz.Checked = False
                GRBvaria.Enabled = False
                RBTvariasi.Checked = False
                RBTvariano.Checked = False
            ElseIf annoNum >= 1946 And annoNum <= 1961 Then
                RBT1919.Checked = "false"
                RBT1920.Checked = "false"
                RBT1946.Checked = "true"
                RBT1962.Checked = "false"
                RBT1972.Checked = "false"
                RBT1982.Checked = "false"
                RBT1984.Checked = "false"
                CKBvariaz.Enabled = False
                CKBvariaz.Checked = False
                GRBvaria.Enabled = False
                RBTvariasi.Checked = False
                RBTvariano.Checked = False
            ElseIf annoNum >= 1962 And annoNum <= 1971 Then
                RBT1919.Checked = "false"
                RBT1920.Checked = "false"
                RBT1946.Checked = "false"
                RBT1962.Checked = "true"
                RBT1972.Checked = "false"
                RBT1982.Checked = "false"
                RBT1984.Checked = "false"
                CKBvariaz.Enabled = False
                CKBvariaz.Checked = False
                GRBvaria.Enabled = False
                RBTvariasi.Checked = False
                RBTvariano.Checked = False
            ElseIf annoNum >= 1972 And annoNum <= 1981 Then
                RBT1919.Checked = "false"
                RBT1920.Checked = "false"
                RBT1946.Checked = "false"
                RBT1962.Checked = "false"
                RBT1972.Checked = "true"
                RBT1982.Checked = "false"
                RBT1984.Checked = "false"
                CKBvariaz.Enabled = False
                CKBvariaz.Checked = False
                GRBvaria.Enabled = False
                RBTvariasi.Checked = False
                RBTvariano.Checked = False
            ElseIf annoNum >= 1982 And annoNum <= 1984 Then
                RBT1919.Checked = "false"
                RBT1920.Checked = "false"
                RBT1946.Checked = "false"
                RBT1962.Checked = "false"
                RBT1972.Checked = "false"
                RBT1982.Checked = "true"
                RBT1984.Checked = "false"
                CKBvariaz.Enabled = False
                CKBvariaz.Checked = False
                GRBvaria.Enabled = False
                RBTvariasi.Checked = False
                RBTvariano.Checked = False
            ElseIf annoNum > 1984 Then
                ' For a year after 1984 (for example 1990), the RBT1984 handler sets epoca 7 and
                ' enables the variation controls, and both variation answers are then cleared so
                ' the user must choose one.
                RBT1919.Checked = "false"
                RBT1920.Checked = "false"
                RBT1946.Checked = "false"
                RBT1962.Checked = "false"
                RBT1972.Checked = "false"
                RBT1982.Checked = "false"
                RBT1984.Checked = "true"
                CKBvariaz.Enabled = True
                CKBvariaz.Checked = True
                GRBvaria.Enabled = True
                RBTvariasi.Checked = False
                RBTvariano.Checked = False
            End If
            ' Reached for every whole number other than "0", whichever period branch ran.
            CKBclassificazione.Checked = "true"
        Else
            ' Inside this branch the text is always "0", so only RBT1984 decides: with the latest
            ' period already chosen the variation controls stay active, otherwise GRBsism is
            ' enabled and the variation controls are turned off.
            If TXBannoreal.Text = "0" And RBT1984.Checked = True Then
                CKBvariaz.Enabled = True
                CKBvariaz.Checked = True
                GRBvaria.Enabled = True
                RBTvariasi.Checked = False
                RBTvariano.Checked = False
            Else
                GRBsism.Enabled = True
                CKBvariaz.Enabled = False
                CKBvariaz.Checked = False
                GRBvaria.Enabled = False
                RBTvariasi.Checked = False
                RBTvariano.Checked = False
            End If
        End If


    End Sub


End Class
