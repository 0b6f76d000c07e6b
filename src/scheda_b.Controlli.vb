' Runs a multi-tab data-entry form. Each "avanti" button checks the fields of the current tab and,
' if they pass, advances TBCdatigenerali and moves the Pm1 marker; the "indietro" buttons step
' back without any checks. Keypress and focus handlers keep the volume, surface, index and
' co-financing boxes numeric with a decimal comma, and the text "0" in volume or surface means
' that quantity was not given. Entering the contribution tab recomputes contribution, co-financing
' and total from those boxes, using the class fields alfa, costo and intervento. annulla puts
' every field back to its starting value.
Partial Public Class scheda_b
    Inherits System.Windows.Forms.Form

    Private Sub BTTannulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTTannulla.Click
        annulla()
    End Sub

    ''' <summary>
    ''' Text fields become empty except the numeric ones, which go back to "0" so the volume/surface
    ''' "not given" test still works; the "False" strings reach Checked through implicit conversion
    ''' to Boolean.
    ''' </summary>
    Private Sub annulla()
        CMBregione.Text = ""
        CMBprovincia.Text = ""
        CMBcomune.Text = ""
        TXBaccg.Text = ""
        TXBclass1.Text = "0"
        TXBclass2.Text = ""
        TXBnome.Text = ""
        TXBcognome.Text = ""
        TXBcf.Text = ""
        TXBqualità.Text = ""
        RBTraff.Checked = "False"
        RBTmigl.Checked = "False"
        RBTdemo.Checked = "False"
        TXBdenom.Text = ""
        TXBdestin.Text = ""
        TXBfrazione.Text = ""
        TXBviapiazza.Text = ""
        TXBcivico.Text = ""
        TXBe.Text = ""
        TXBn.Text = ""
        TXBfuso.Text = ""
        CKBdich_1.Checked = "False"
        TXBvolume.Text = "0"
        TXBsuperficie.Text = "0"
        CKBdich_2.Checked = "False"
        TXBindice.Text = ""
        CKBdich_3.Checked = "False"
        CKBdich_4.Checked = "False"
        CKBdich_5.Checked = "False"
        CKBdich_6.Checked = "False"
        CKBdich_7.Checked = "False"
        CKBdich_8.Checked = "False"
        CKBdich_9.Checked = "False"
        TXBpercofinan.Text = "0"
        TXBcontributo.Text = ""
        TXBcofinanz.Text = ""
        TXBimporto.Text = ""
        CKBallegati.Checked = "False"
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub BTTavanti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTTavanti.Click
        controllo1()
    End Sub
    Private Sub BTTavanti2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTTavanti2.Click
        controllodat2()
    End Sub
    Private Sub BTTavanti3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTTavanti3.Click
        controllodat3()
    End Sub

    Private Sub BTTindietro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTTindietro.Click
        TBCdatigenerali.SelectedIndex = 0
    End Sub
    Private Sub BTTindietro2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTTindietro2.Click
        TBCdatigenerali.SelectedIndex = 1
    End Sub
    Private Sub BTTindietro3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTTindietro3.Click
        TBCdatigenerali.SelectedIndex = 2
    End Sub

    Private Sub TXBcf_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TXBcf.TextChanged
        controlloCF()
    End Sub

    ''' <summary>
    ''' First link of a chain: controllo1 checks name and surname, then calls controllo2 (tax code),
    ''' which calls controllo3 (qualità). The first empty field shows its message and ends the
    ''' chain, and the form moves to tab 1 only when all three pass.
    ''' </summary>
    Private Sub controllo1()
        If TXBnome.Text = "" Or TXBcognome.Text = "" Then
            MessageBox.Show("Inserire nome e cognome", "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
            Exit Sub
        Else
            controllo2()
            Exit Sub
        End If
    End Sub
    Private Sub controllo2()
        If TXBcf.Text = "" Then
            MessageBox.Show("Inserire il codice fiscale", "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
            Exit Sub
        Else
            controllo3()
            Exit Sub
        End If
    End Sub
    Private Sub controllo3()
        If TXBqualità.Text = "" Then
            MessageBox.Show("Inserire i dati mancanti", "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
            Exit Sub
        Else
            TBCdatigenerali.SelectedIndex = 1
            Pm1.Location = New Point(172, 8)
        End If
    End Sub

    ''' <summary>
    ''' Only the length is tested: exactly 16 characters shows PCBok and hides PCBko, and anything
    ''' else, empty included, shows PCBko. Runs on every change of TXBcf.
    ''' </summary>
    Private Sub controlloCF()
        Dim cf As String = TXBcf.Text
        If cf = "" Then
            PCBok.Visible = False
            PCBko.Visible = True
        ElseIf Len(cf) <> 16 Then
            PCBok.Visible = False
            PCBko.Visible = True
        ElseIf Len(cf) = 16 Then
            PCBok.Visible = True
            PCBko.Visible = False
        End If
    End Sub
    Private Sub controllodat2()
        ' And binds tighter than Or, so this fails when none of the three intervention types is
        ' chosen or when any of the six text boxes is empty; civico and fuso are not among the
        ' required fields.
        If RBTraff.Checked = "False" And
            RBTmigl.Checked = "False" And
            RBTdemo.Checked = "False" Or
            TXBdenom.Text = "" Or
            TXBdestin.Text = "" Or
            TXBfrazione.Text = "" Or
            TXBviapiazza.Text = "" Or
            TXBe.Text = "" Or
            TXBn.Text = "" Then
            MessageBox.Show("Inserire i dati mancanti", "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        Else
            TBCdatigenerali.SelectedIndex = 2
            Pm1.Location = New Point(240, 8)
        End If
    End Sub
    Private Sub controllodat3()
        ' Each of the first eight declarations must be checked, while dich_9 only unlocks
        ' co-financing. By And/Or precedence, volume and surface fail only when both are "0", and
        ' an empty index also fails.
        If CKBdich_1.Checked = "False" Or
            CKBdich_2.Checked = "False" Or
            CKBdich_3.Checked = "False" Or
            CKBdich_4.Checked = "False" Or
            CKBdich_5.Checked = "False" Or
            CKBdich_6.Checked = "False" Or
            CKBdich_7.Checked = "False" Or
            CKBdich_8.Checked = "False" Or
            TXBvolume.Text = "0" And TXBsuperficie.Text = "0" Or
            TXBindice.Text = "" Then
            MessageBox.Show("Inserire i dati mancanti", "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        Else
            ' Passing the first test leaves at least one of volume and surface non-zero; both
            ' non-zero is rejected as well, so exactly one must be given before the form moves to
            ' tab 3.
            If TXBvolume.Text <> "0" And
                TXBsuperficie.Text <> "0" Then
                MessageBox.Show("Verificare i dati inseriti: inserire il volume o la superficie", "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
            Else
                TBCdatigenerali.SelectedIndex = 3
                Pm1.Location = New Point(331, 8)
            End If
        End If
    End Sub

    Private Sub controllodat4()
        ' The attachments box must be checked before salva is called.
        If CKBallegati.Checked = "False" Then
            MessageBox.Show("Inserire i dati mancanti", "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
            Exit Sub
        End If
        salva()
    End Sub

    Private Sub TBRcontrib_Enter(sender As Object, e As EventArgs) Handles TBRcontrib.Enter
        ' Order matters: calcolaimporto reads the text that the two previous calls have just
        ' written.
        calcolacontributo()
        calcolacofinanziamento()
        calcolaimporto()
    End Sub
    Private Sub calcolacontributo()
        Dim contributo1 As Single
        Dim n1 As Integer
        Dim indice_dec As Double
        Dim sup_vol As String
        Dim tipo_int As String
        sup_vol = ""
        ' Surface "0" means the volume was given, so the volume is used as the quantity instead.
        If TXBsuperficie.Text = "0" Then
            sup_vol = TXBvolume.Text
        Else
            sup_vol = TXBsuperficie.Text
        End If
        ' The text is converted to Double by the current culture, which is why the keypress
        ' filters turn "." into ",".
        indice_dec = TXBindice.Text
        ' alfa is 1 up to index 0.2 and 0 above 0.8. In between, the formula falls linearly from 1
        ' at 0.2 to 0.2 at 0.8; for example, index 0.5 gives (380 - 200) / 3 / 100 = 0.6.
        If indice_dec <= 0.2 Then
            alfa = 1
            GoTo 10
        End If
        If indice_dec > 0.8 Then
            alfa = 0
            GoTo 10
        End If
        alfa = ((380 - 400 * indice_dec) / 3) / 100
10:
        tipo_int = intervento
        ' For each intervention code, costo(1) is the rate used with a volume and costo(2) the
        ' rate used with a surface; any other code leaves costo as it was.
        Select Case tipo_int
            Case "R"
                costo(1) = 100
                costo(2) = 300
            Case "M"
                costo(1) = 150
                costo(2) = 450
            Case "D"
                costo(1) = 200
                costo(2) = 600
        End Select
        If TXBsuperficie.Text = "0" Then
            n1 = 1
        Else
            n1 = 2
        End If
        ' Each pass computes the same product of rate, quantity and alfa; for example, type "M",
        ' surface 10 and index 0.5 give 450 × 10 × 0.6 = 2700.
        For h = 1 To 2
            contributo1 = costo(n1) * sup_vol * alfa
        Next
        TXBcontributo.Text = contributo1
    End Sub
    Private Sub calcolacofinanziamento()
        ' The percentage text is copied as it stands, with no calculation on it; an empty box
        ' becomes "0" so calcolaimporto can convert it.
        If TXBpercofinan.Text = "" Then
            TXBcofinanz.Text = "0"
        Else
            TXBcofinanz.Text = TXBpercofinan.Text
        End If
    End Sub
    Private Sub calcolaimporto()
        Dim contrib1 As Double
        Dim contrib2 As Double
        Dim contrib_tot As Double
        ' Both texts are converted to Double implicitly, so text that is not a number raises a
        ' conversion exception here.
        contrib1 = TXBcontributo.Text
        contrib2 = TXBcofinanz.Text
        contrib_tot = contrib1 + contrib2
        TXBimporto.Text = contrib_tot
    End Sub

    Private Sub IPB_1_Click(sender As Object, e As EventArgs) Handles IPB_1.Click
        MessageBox.Show("Il volume va inteso come superficie in pianta dell’edificio per l’altezza media in gronda")
    End Sub
    Private Sub IPB_2_Click(sender As Object, e As EventArgs) Handles IPB_2.Click
        nota_5.Show()
    End Sub
    Private Sub IPB_4_Click(sender As Object, e As EventArgs) Handles IPB_4.Click
        nota_1.Show()
    End Sub
    Private Sub IPB_5_Click(sender As Object, e As EventArgs) Handles IPB_5.Click
        nota_2.Show()
    End Sub
    Private Sub IPB_6_Click(sender As Object, e As EventArgs) Handles IPB_6.Click
        nota_3.Show()
    End Sub

    Private Sub GRBinterv_Enter(sender As Object, e As EventArgs) Handles GRBinterv.Enter
        ' Entering each group box enables the next one, so GRBinterv, GRBdenom, GRBubicaz and
        ' GRBcoordin unlock in that order.
        GRBdenom.Enabled = True
    End Sub
    Private Sub GRBdenom_Enter(sender As Object, e As EventArgs) Handles GRBdenom.Enter
        GRBubicaz.Enabled = True
    End Sub
    Private Sub GRBubicaz_Enter(sender As Object, e As EventArgs) Handles GRBubicaz.Enter
        GRBcoordin.Enabled = True
    End Sub

    Private Sub CKBdich_9_CheckedChanged(sender As Object, e As EventArgs) Handles CKBdich_9.CheckedChanged
        ' The co-financing percentage can be typed only while the ninth declaration is checked.
        If CKBdich_9.Checked = True Then
            TXBpercofinan.Enabled = True
        Else
            TXBpercofinan.Enabled = False
        End If
    End Sub

    Private Sub TXBindice_Keypress(sender As Object, e As KeyPressEventArgs) Handles TXBindice.KeyPress
        ' c is the character code; Keys.D0 and Keys.D9 equal the codes of '0' and '9', and
        ' Keys.Back equals backspace.
        Dim c As Short = Asc(e.KeyChar)
        ' Below '0', only code 24, backspace, '.' and ',' are kept; any other character becomes
        ' code 0, which inserts nothing.
        If c < Keys.D0 And c <> 24 And c <> Keys.Back And e.KeyChar <> "." And e.KeyChar <> "," Then c = 0
        If c > Keys.D9 Then c = 0
        ' A point is stored as a comma, the decimal separator that the conversion in
        ' calcolacontributo expects; typing "0.5" shows "0,5".
        If e.KeyChar = "." Then c = 44
        If TXBindice.TextLength = 0 And c = 46 Then c = 0
        ' A second comma is dropped, so the box holds at most one separator.
        If c = 44 And TXBindice.Text.IndexOf(",") >= 0 Then c = 0
        e.KeyChar = Chr(c)
    End Sub
    ''' <summary>
    ''' Same filter as TXBindice_Keypress, applied to the volume box.
    ''' </summary>
    Private Sub TXBvolume_Keypress(sender As Object, e As KeyPressEventArgs) Handles TXBvolume.KeyPress
        Dim c As Short = Asc(e.KeyChar)
        If c < Keys.D0 And c <> 24 And c <> Keys.Back And e.KeyChar <> "." And e.KeyChar <> "," Then c = 0
        If c > Keys.D9 Then c = 0
        If e.KeyChar = "." Then c = 44
        If TXBvolume.TextLength = 0 And c = 46 Then c = 0
        If c = 44 And TXBvolume.Text.IndexOf(",") >= 0 Then c = 0
        e.KeyChar = Chr(c)
    End Sub
    ''' <summary>
    ''' Same filter as TXBindice_Keypress, applied to the surface box.
    ''' </summary>
    Private Sub TXBsuperficie_Keypress(sender As Object, e As KeyPressEventArgs) Handles TXBsuperficie.KeyPress
        Dim c As Short = Asc(e.KeyChar)
        If c < Keys.D0 And c <> 24 And c <> Keys.Back And e.KeyChar <> "." And e.KeyChar <> "," Then c = 0
        If c > Keys.D9 Then c = 0
        If e.KeyChar = "." Then c = 44
        If TXBsuperficie.TextLength = 0 And c = 46 Then c = 0
        If c = 44 And TXBsuperficie.Text.IndexOf(",") >= 0 Then c = 0
        e.KeyChar = Chr(c)
    End Sub
    ''' <summary>
    ''' Same filter again, without the test on an empty box.
    ''' </summary>
    Private Sub TXBpercofinan_Keypress(sender As Object, e As KeyPressEventArgs) Handles TXBpercofinan.KeyPress
        Dim c As Short = Asc(e.KeyChar)
        If c < Keys.D0 And c <> 24 And c <> Keys.Back And e.KeyChar <> "." And e.KeyChar <> "," Then c = 0
        If c > Keys.D9 Then c = 0
        If e.KeyChar = "." Then c = 44
        If c = 44 And TXBpercofinan.Text.IndexOf(",") >= 0 Then c = 0
        e.KeyChar = Chr(c)
    End Sub

    ''' <summary>
    ''' Clicking empties the box so a new value can be typed, even over an existing one. Losing
    ''' focus with nothing typed restores "0", the marker that the checks and the calculation rely
    ''' on.
    ''' </summary>
    Private Sub TXBvolume_Click(sender As Object, e As EventArgs) Handles TXBvolume.Click
        TXBvolume.Text = ""
    End Sub
    Private Sub TXBvolume_LostFocus(sender As Object, e As EventArgs) Handles TXBvolume.LostFocus
        If TXBvolume.Text = "" Then TXBvolume.Text = "0"
    End Sub
    ''' <summary>
    ''' Same clear-on-click and restore-"0" behaviour as the volume box, so exactly one of the two
    ''' can be told apart as given.
    ''' </summary>
    Private Sub TXBsuperficie_Click(sender As Object, e As EventArgs) Handles TXBsuperficie.Click
        TXBsuperficie.Text = ""
    End Sub
    Private Sub TXBsuperficie_LostFocus(sender As Object, e As EventArgs) Handles TXBsuperficie.LostFocus
        If TXBsuperficie.Text = "" Then TXBsuperficie.Text = "0"
    End Sub
    ''' <summary>
    ''' An empty percentage becomes "0" so calcolaimporto always gets a number to convert.
    ''' </summary>
    Private Sub TXBpercofinan_LostFocus(sender As Object, e As EventArgs) Handles TXBpercofinan.LostFocus
        If TXBpercofinan.Text = "" Then TXBpercofinan.Text = "0"
    End Sub

End Class
