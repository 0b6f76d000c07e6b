' Computes, for three intervention levels, a grant from the gross floor area and the unit counts,
' and then a score from that grant and the occupant counts. It also keeps the form's numeric
' inputs in a form those computations can read. Entering the TBRcontrib tab runs calcoloIncent,
' which writes the three grants into TXBcontraff, TXBcontmigl and TXBcontdem. It then runs
' calcolaPunt, which reads those same boxes back as its divisors, so the two calls must stay in
' that order. The public arrays keep the last results. Focus handlers swap a lone "0" with an
' empty box and back, KeyPress handlers drop unwanted characters, the three area boxes are summed
' into TXBmq as they change, and annulla resets the form's fields.
Partial Public Class scheda_c
    Inherits System.Windows.Forms.Form

    Friend WithEvents TXBcodice As System.Windows.Forms.TextBox
    Friend WithEvents RBTincent1 As System.Windows.Forms.RadioButton
    Friend WithEvents RBTincent2 As System.Windows.Forms.RadioButton
    Friend WithEvents RBTincen3 As System.Windows.Forms.RadioButton
    Friend WithEvents TXBcontraff As System.Windows.Forms.TextBox
    Friend WithEvents TXBcontmigl As System.Windows.Forms.TextBox
    Friend WithEvents TXBpuntdem As System.Windows.Forms.TextBox
    Friend WithEvents TXBcontdem As System.Windows.Forms.TextBox
    Friend WithEvents TXBpuntraff As System.Windows.Forms.TextBox
    Friend WithEvents TXBpuntmigl As System.Windows.Forms.TextBox
    Friend WithEvents TXBprivacy As System.Windows.Forms.TextBox
    Friend WithEvents RBTnondo As System.Windows.Forms.RadioButton
    Friend WithEvents RBTdo As System.Windows.Forms.RadioButton
    Friend WithEvents TXBunitaArte As System.Windows.Forms.TextBox
    Friend WithEvents TXBmq_abit As System.Windows.Forms.TextBox
    Friend WithEvents TXBoccupAbit As System.Windows.Forms.TextBox
    Friend WithEvents TXBunitaAbit As System.Windows.Forms.TextBox
    Friend WithEvents RBTvariasi As System.Windows.Forms.RadioButton
    Friend WithEvents RBTvariano As System.Windows.Forms.RadioButton
    Friend WithEvents RBTdem As System.Windows.Forms.RadioButton


    ''' <summary>
    ''' Goes back to the tab at index 2, the third page of TBCdatigenerali.
    ''' </summary>
    Private Sub BTTindietro3_Click(sender As System.Object, e As System.EventArgs) Handles BTTindietro3.Click
        TBCdatigenerali.SelectedIndex = 2
    End Sub


    Private Sub BTTannulla_Click(sender As System.Object, e As System.EventArgs) Handles BTTannulla.Click
        annulla()
    End Sub

    ''' <summary>
    ''' Boxes that calcoloIncent and calcolaPunt read through implicit conversion are set to "0"
    ''' rather than emptied. The grant and score boxes are emptied, since they are rewritten each
    ''' time the TBRcontrib tab is entered. Each Checked property gets the string "False" converted
    ''' to Boolean False, and unchecking a radio button checks no other button in its group, so
    ''' those groups start with no option selected.
    ''' </summary>
    Private Sub annulla()


        CMBregione.Text = ""
        CMBregione2.Text = ""
        CMBregione3.Text = ""
        CMBprovincia.Text = ""
        CMBprovincia2.Text = ""
        CMBprovincia3.Text = ""
        CMBcomune.Text = ""
        CMBcomune2.Text = ""
        CMBcomune3.Text = ""
        TXBaccg.Text = ""
        TXBclass1.Text = "0"
        TXBclass2.Text = ""
        TXBnome.Text = ""
        TXBcognome.Text = ""
        DTPna.Text = "01/01/1900"
        TXBvia.Text = ""
        TXBcivico.Text = ""

        TXBcf.Text = ""
        RBTpropr.Checked = "False"
        RBTammin.Checked = "False"
        RBTrappr.Checked = "False"
        RBTraff.Checked = "False"
        RBTmig.Checked = "False"
        RBTdem.Checked = "False"

        TXBfrazione.Text = ""
        TXBviapiazza.Text = ""
        TXBcivico2.Text = ""
        RBTcatfab.Checked = "False"
        RBTcatter.Checked = "False"

        TXBfog1.Text = ""
        TXBfog2.Text = ""
        TXBfog3.Text = ""
        TXBfog4.Text = ""
        TXBpar1a.Text = ""
        TXBpar2a.Text = ""
        TXBpar3a.Text = ""
        TXBpar4a.Text = ""
        TXBpar1b.Text = ""
        TXBpar2b.Text = ""
        TXBpar3b.Text = ""
        TXBpar4b.Text = ""
        TXBpar1c.Text = ""
        TXBpar2c.Text = ""
        TXBpar3c.Text = ""
        TXBpar4c.Text = ""
        TXBpar1d.Text = ""
        TXBpar2d.Text = ""
        TXBpar3d.Text = ""
        TXBpar4d.Text = ""
        TXBpar1e.Text = ""
        TXBpar2e.Text = ""
        TXBpar3e.Text = ""
        TXBpar4e.Text = ""
        TXBpar1f.Text = ""
        TXBpar2f.Text = ""
        TXBpar3f.Text = ""
        TXBpar4f.Text = ""
        TXBpar1g.Text = ""
        TXBpar2g.Text = ""
        TXBpar3g.Text = ""
        TXBpar4g.Text = ""


        CKBabit.Checked = "False"
        CKBarte.Checked = "False"
        CKBprod.Checked = "False"

        TXBunitaAbit.Text = "0"
        TXBunitaArte.Text = "0"
        TXBunitaProd.Text = "0"

        TXBoccupAbit.Text = "0"
        TXBoccupArte.Text = "0"
        TXBoccupProd.Text = "0"

        RBTcls.Checked = "False"
        RBTmurat.Checked = "False"
        RBTacc.Checked = "False"
        TXBmq.Text = "0"
        TXBannoreal.Text = "0"
        RBT1919.Checked = "False"
        RBT1920.Checked = "False"
        RBT1946.Checked = "False"
        RBT1962.Checked = "False"
        RBT1972.Checked = "False"
        RBT1982.Checked = "False"
        RBT1984.Checked = "False"

        CKBdich1.Checked = "False"
        CKBdich2.Checked = "False"
        CKBdich3.Checked = "False"
        CKBdich4.Checked = "False"
        CKBclassificazione.Checked = "False"
        RBTsiclass.Checked = "False"
        RBTnoclass.Checked = "False"
        CKBfuga.Checked = "False"
        RBTsipiano.Checked = "False"
        RBTnopiano.Checked = "False"
        RBTsiconcl.Checked = "False"
        RBTnoconcl.Checked = "False"
        RBTsilav.Checked = "False"
        RBTnolav.Checked = "False"
        CKBdich8.Checked = "False"
        CKBdich9.Checked = "False"

        DTPdatapiano.Text = "01/01/1900"
        DTPconcl.Text = "01/01/1900"

        TXBcontraff.Text = ""
        TXBcontmigl.Text = ""
        TXBcontdem.Text = ""

        TXBpuntraff.Text = ""
        TXBpuntmigl.Text = ""
        TXBpuntdem.Text = ""

        TXBprivacy.Text = ""
        RBTdo.Checked = "False"
        RBTnondo.Checked = "False"

        TXBcodice.Text = ""
        RBTincent1.Checked = "False"
        RBTincent2.Checked = "False"
        RBTincen3.Checked = "False"


    End Sub

    ''' <summary>
    ''' Runs on each entry to the tab, so edits made on other tabs are picked up every time; nothing
    ''' is recomputed while the user stays on this tab.
    ''' </summary>
    Private Sub TBRcontrib_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TBRcontrib.Enter
        calcoloIncent()
        calcolaPunt()
    End Sub
    ''' <summary>
    ''' These arrays are used with indexes 1 to 3 only, and index 0 is ignored.
    ''' </summary>
    Public conttot(3) As Single
    ''' <summary>
    ''' Grant ceiling per level (first index) and unit kind (second index): the unit count times the
    ''' per-unit ceiling taken from superficie.
    ''' </summary>
    Public hconttot_2(3, 3) As Single
    ''' <summary>
    ''' Sum of hconttot_2 over the three unit kinds for each level; the area-based grant is cut down
    ''' to this amount.
    ''' </summary>
    Public conttot_2(3) As Double
    Public punteggio(3) As Integer
    ''' <summary>
    ''' Unit counts for the three kinds, read from TXBunitaAbit, TXBunitaArte and TXBunitaProd in
    ''' that order.
    ''' </summary>
    Public unita(3) As Integer
    ''' <summary>
    ''' Occupant counts in the same order; only their sum enters the score.
    ''' </summary>
    Public noccup(3) As Integer
    ''' <summary>
    ''' Read by calcolaPunt, where "C", "M" and "A" choose index 1, 2 or 3 of eta.
    ''' </summary>
    Public tipologia As String
    ''' <summary>
    ''' Set to 8 or 7 by controllavariazione, and left as it was when neither radio button is
    ''' checked.
    ''' </summary>
    Public epoca As Integer
    Public eta(3) As Integer
    ''' <summary>
    ''' Added to 1 to form a further multiplier of each score.
    ''' </summary>
    Public alfv, alfs, alfo As Single
    ''' <summary>
    ''' Ratio per level before scaling, capped at 100, with NaN taken as 0.
    ''' </summary>
    Public Fact(3) As Double

    ''' <summary>
    ''' Each level's grant is an area-based amount of 100, 150 or 200 per square metre of TXBmq,
    ''' capped at the sum of per-unit ceilings. Example: 250 m² with one unit in TXBunitaAbit and
    ''' none elsewhere gives 25000, 37500 and 50000 against ceilings of 20000, 30000 and 40000, so
    ''' the boxes show 20000, 30000 and 40000.
    ''' </summary>
    Private Sub calcoloIncent()
        Dim mq As Single
        Dim accg As Double
        Dim sicur(3) As Single
        Dim superficie(3, 3) As Single
        Dim j, i As Integer

        ' These implicit conversions use the current culture and throw InvalidCastException on
        ' empty or non-numeric text. The focus handlers put "0" back into boxes left empty, so the
        ' numeric boxes normally hold a number here. TXBaccg stays empty until a comune is chosen,
        ' and is read as 0 then.
        mq = TXBmq.Text
        accg = If(TXBaccg.Text = "", "0", TXBaccg.Text)
        unita(1) = TXBunitaAbit.Text
        unita(2) = TXBunitaArte.Text
        unita(3) = TXBunitaProd.Text


        ' The message does not stop the method: with 0 m² each area-based amount is 0, so all
        ' three grants come out 0.
        If mq = 0 Then
            MessageBox.Show("Inserire i metri quadrati di superficie lorda")
        End If

        'CONTRIBUTO SULLA BASE DELLE CARATTERISTICHE

        sicur(1) = 100
        sicur(2) = 150
        sicur(3) = 200

        For j = 1 To 3
            conttot(j) = sicur(j) * mq
        Next

        ' Rows are levels and columns are unit kinds. The first kind gets 20000, 30000 or 40000
        ' per unit, and the other two get 10000, 15000 or 20000.
        superficie(1, 1) = 20000
        superficie(2, 1) = 30000
        superficie(3, 1) = 40000
        superficie(1, 2) = 10000
        superficie(2, 2) = 15000
        superficie(3, 2) = 20000
        superficie(1, 3) = 10000
        superficie(2, 3) = 15000
        superficie(3, 3) = 20000

        For i = 1 To 3

            For j = 1 To 3
                hconttot_2(j, i) = unita(i) * superficie(j, i)
            Next

        Next

        ' Keeps the lower of the two amounts, so a level with no units at all gets 0 whatever the
        ' area.
        For j = 1 To 3
            conttot_2(j) = hconttot_2(j, 1) + hconttot_2(j, 2) + hconttot_2(j, 3)
            If conttot(j) > conttot_2(j) Then
                conttot(j) = conttot_2(j)
            End If
        Next

        ' Halves round away from zero, so 12345.5 shows as 12346. The text is produced in the
        ' current culture and is read back in the same culture by calcolaPunt.
        TXBcontraff.Text = Math.Round(conttot(1), 0, MidpointRounding.AwayFromZero)
        TXBcontmigl.Text = Math.Round(conttot(2), 0, MidpointRounding.AwayFromZero)
        TXBcontdem.Text = Math.Round(conttot(3), 0, MidpointRounding.AwayFromZero)


    End Sub

    ''' <summary>
    ''' The score for level j is eta(z) times Fact(j) times (1 + alfv + alfs + alfo), where Fact(j)
    ''' is the TXBaccg value times 200000 times the total occupants, divided by that level's grant.
    ''' Example: TXBaccg 0.25, two occupants and a grant of 20000 give Fact = 0.25 × 200000 × 2 /
    ''' 20000 = 5. With eta(z) at 10 and the alf values summing to 0.25, the product is 62.5, which
    ''' CInt rounds to the even 62.
    ''' </summary>
    Private Sub calcolaPunt()

        Dim accg As Single
        Dim occup(3) As Single
        Dim z As Integer
        Dim j As Integer


        Dim par(3) As Single

        ' Updates epoca from the radio buttons before pareta is called.
        controllavariazione()
        ' An empty TXBaccg is read as 0, which makes each Fact either 0 or NaN (then set to 0),
        ' and so each score 0.
        accg = If(TXBaccg.Text = "", "0", TXBaccg.Text)
        noccup(1) = TXBoccupAbit.Text
        noccup(2) = TXBoccupArte.Text
        noccup(3) = TXBoccupProd.Text
        ' The divisors come from the boxes calcoloIncent has just filled, so they are the rounded
        ' grants rather than the conttot values.
        par(1) = TXBcontraff.Text
        par(2) = TXBcontmigl.Text
        par(3) = TXBcontdem.Text

        ' Called before the Select Case, which reads tipologia, and before the loop, which reads
        ' eta.
        pareta()

        ' Any other value, including Nothing, leaves z at 0, so eta(0) is used.
        Select Case tipologia
            Case Is = "C"
                z = 1
            Case Is = "M"
                z = 2
            Case Is = "A"
                z = 3
        End Select

        For j = 1 To 3
            'PUNTEGGIO
            Fact(j) = (accg * 200000 * (noccup(1) + noccup(2) + noccup(3))) / par(j)
            ' Fact is capped at 100, so a higher ratio of occupants to grant stops raising the
            ' score. A zero grant with a nonzero numerator gives infinity under floating-point
            ' division, and the cap also turns that into 100. A zero grant with a zero numerator
            ' gives NaN, which is taken as 0, as a zero numerator gives with any grant.
            If Double.IsNaN(Fact(j)) Then
                Fact(j) = 0
            End If
            If Fact(j) > 100 Then
                Fact(j) = 100
            End If

            ' CInt rounds halves to the nearest even integer, as 62.5 becomes 62 in the example
            ' above.
            punteggio(j) = CInt(eta(z) * Fact(j) * (1 + alfv + alfs + alfo))


        Next

        TXBpuntraff.Text = punteggio(1)
        TXBpuntmigl.Text = punteggio(2)
        TXBpuntdem.Text = punteggio(3)


    End Sub

    ''' <summary>
    ''' When neither RBTvariasi nor RBTvariano is checked, epoca keeps whatever value an earlier
    ''' call gave it.
    ''' </summary>
    Private Sub controllavariazione()

        If RBTvariasi.Checked = True Then
            epoca = 8
        ElseIf RBTvariano.Checked = True Then
            epoca = 7
        End If

    End Sub

    ''' <summary>
    ''' Handles all three area boxes. Val reads only a period as decimal separator, so the commas
    ''' allowed by the KeyPress handlers are turned into periods first. Val stops at the first
    ''' character it cannot parse and returns 0 for empty text. Example: "12,5", "30" and "" give
    ''' 12.5 + 30 + 0 = 42.5, and TXBmq gets that Single as text in the current culture, which
    ''' calcoloIncent converts back in the same culture.
    ''' </summary>
    Private Sub TXBmq_abit_TextChanged(sender As Object, e As System.EventArgs) Handles TXBmq_abit.TextChanged, TXBmq_prod.TextChanged, TXBmq_arte.TextChanged
        Dim sup1, sup2, sup3 As Single
        sup1 = Val(Replace(TXBmq_abit.Text, ",", "."))
        sup2 = Val(Replace(TXBmq_arte.Text, ",", "."))
        sup3 = Val(Replace(TXBmq_prod.Text, ",", "."))
        TXBmq.Text = sup1 + sup2 + sup3
    End Sub

    ''' <summary>
    ''' Clears a lone "0" on focus so typing does not append to it; the LostFocus partner puts "0"
    ''' back into a box left empty. The same pair is repeated below for each numeric box.
    ''' </summary>
    Private Sub TXBannoreal_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TXBannoreal.GotFocus
        If TXBannoreal.Text = "0" Then
            TXBannoreal.Text = ""
        End If
    End Sub
    Private Sub TXBannoreal_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TXBannoreal.LostFocus
        If TXBannoreal.Text = "" Then
            TXBannoreal.Text = "0"
        End If
    End Sub

    ''' <summary>
    ''' Same pair for the unit count of the first kind, which sets that kind's ceiling in
    ''' calcoloIncent.
    ''' </summary>
    Private Sub TXBunitaAbit_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TXBunitaAbit.GotFocus

        If TXBunitaAbit.Text = "0" Then
            TXBunitaAbit.Text = ""
        End If


    End Sub

    Private Sub TXBunitaAbit_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TXBunitaAbit.LostFocus

        If TXBunitaAbit.Text = "" Then
            TXBunitaAbit.Text = "0"
        End If

    End Sub

    Private Sub TXBunitaArte_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TXBunitaArte.GotFocus

        If TXBunitaArte.Text = "0" Then
            TXBunitaArte.Text = ""
        End If


    End Sub

    Private Sub TXBunitaArte_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TXBunitaArte.LostFocus

        If TXBunitaArte.Text = "" Then
            TXBunitaArte.Text = "0"
        End If

    End Sub

    Private Sub TXBunitaProd_GotFocus(sender As Object, e As System.EventArgs) Handles TXBunitaProd.GotFocus

        If TXBunitaProd.Text = "0" Then
            TXBunitaProd.Text = ""
        End If

    End Sub

    Private Sub TXBunitaProd_LostFocus(sender As Object, e As System.EventArgs) Handles TXBunitaProd.LostFocus

        If TXBunitaProd.Text = "" Then
            TXBunitaProd.Text = "0"
        End If

    End Sub

    ''' <summary>
    ''' Same pair for the occupant boxes, whose sum feeds each Fact.
    ''' </summary>
    Private Sub TXBoccupAbit_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TXBoccupAbit.GotFocus

        If TXBoccupAbit.Text = "0" Then
            TXBoccupAbit.Text = ""
        End If


    End Sub

    Private Sub TXBoccupAbit_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TXBoccupAbit.LostFocus

        If TXBoccupAbit.Text = "" Then
            TXBoccupAbit.Text = "0"
        End If


    End Sub

    Private Sub TXBoccupArte_GotFocus(sender As Object, e As System.EventArgs) Handles TXBoccupArte.GotFocus

        If TXBoccupArte.Text = "0" Then
            TXBoccupArte.Text = ""
        End If

    End Sub

    Private Sub TXBoccupArte_LostFocus(sender As Object, e As System.EventArgs) Handles TXBoccupArte.LostFocus

        If TXBoccupArte.Text = "" Then
            TXBoccupArte.Text = "0"
        End If

    End Sub

    Private Sub TXBoccupProd_GotFocus(sender As Object, e As System.EventArgs) Handles TXBoccupProd.GotFocus

        If TXBoccupProd.Text = "0" Then
            TXBoccupProd.Text = ""
        End If

    End Sub

    Private Sub TXBoccupProd_LostFocus(sender As Object, e As System.EventArgs) Handles TXBoccupProd.LostFocus

        If TXBoccupProd.Text = "" Then
            TXBoccupProd.Text = "0"
        End If

    End Sub


    ''' <summary>
    ''' Clearing the box to "" raises TextChanged, and Val("") is 0, so the TXBmq total does not
    ''' move.
    ''' </summary>
    Private Sub TXBmq_abit_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TXBmq_abit.GotFocus

        If TXBmq_abit.Text = "0" Then
            TXBmq_abit.Text = ""
        End If


    End Sub

    Private Sub TXBmq_abit_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TXBmq_abit.LostFocus

        If TXBmq_abit.Text = "" Then
            TXBmq_abit.Text = "0"
        End If


    End Sub

    Private Sub TXBmq_arte_GotFocus(sender As Object, e As System.EventArgs) Handles TXBmq_arte.GotFocus

        If TXBmq_arte.Text = "0" Then
            TXBmq_arte.Text = ""
        End If

    End Sub

    Private Sub TXBmq_arte_LostFocus(sender As Object, e As System.EventArgs) Handles TXBmq_arte.LostFocus

        If TXBmq_arte.Text = "" Then
            TXBmq_arte.Text = "0"
        End If

    End Sub

    Private Sub TXBmq_prod_GotFocus(sender As Object, e As System.EventArgs) Handles TXBmq_prod.GotFocus

        If TXBmq_prod.Text = "0" Then
            TXBmq_prod.Text = ""
        End If

    End Sub

    Private Sub TXBmq_prod_LostFocus(sender As Object, e As System.EventArgs) Handles TXBmq_prod.LostFocus

        If TXBmq_prod.Text = "" Then
            TXBmq_prod.Text = "0"
        End If

    End Sub


    ''' <summary>
    ''' Shared by seven integer boxes, including TXBannoreal. Keys.D0 and Keys.D9 equal the codes of
    ''' '0' (48) and '9' (57), Keys.Back is 8, and 24 is the Ctrl+X control code. Any other code
    ''' below 48 and any code above 57, such as '.', '-' or a letter, is replaced by a null
    ''' character, so nothing is inserted.
    ''' </summary>
    Private Sub TXBunitaAbit_Keypress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TXBannoreal.KeyPress, TXBoccupProd.KeyPress, TXBunitaProd.KeyPress, TXBoccupArte.KeyPress, TXBunitaAbit.KeyPress, TXBunitaArte.KeyPress, TXBoccupAbit.KeyPress

        Dim ik_ascii As Short

        ' Assign KeyAscii the numeric value of e.KeyChar
        ik_ascii = Asc(e.KeyChar)

        ' Only allow the digits 0 through 9, Ctrl+X and backspace
        If ik_ascii < Keys.D0 And ik_ascii <> 24 And ik_ascii <> System.Windows.Forms.Keys.Back Then
            ik_ascii = 0
        ElseIf ik_ascii > Keys.D9 Then
            ik_ascii = 0
        End If
        ' This sends ik_ascii back to the sender
        e.KeyChar = Chr(ik_ascii)

    End Sub

    ''' <summary>
    ''' Works like the integer filter but lets the comma (44) through as the decimal separator. The
    ''' period (46) is below 48 and is refused, so the comma is the only separator
    ''' TXBmq_abit_TextChanged has to convert.
    ''' </summary>
    Private Sub TXBmq_abit_Keypress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TXBmq_abit.KeyPress

        Dim ik_ascii As Short

        ' Assign KeyAscii the numeric value of e.KeyChar
        ik_ascii = Asc(e.KeyChar)

        ' Only allow the digits 0 through 9, the comma, Ctrl+X and backspace
        If ik_ascii < Keys.D0 And ik_ascii <> 24 And ik_ascii <> System.Windows.Forms.Keys.Back And e.KeyChar <> "," Then
            ik_ascii = 0
        ElseIf ik_ascii > Keys.D9 Then
            ik_ascii = 0
        End If
        ' A comma cannot be the first character typed into an empty box.
        If TXBmq_abit.TextLength = 0 And ik_ascii = 44 Then
            ik_ascii = 0
        End If
        ' A further comma is refused once the text holds one after its first character; for
        ' example, "12,5" gives an IndexOf of 2.
        If ik_ascii = 44 And TXBmq_abit.Text.IndexOf(",") > 0 Then
            ik_ascii = 0
        End If
        ' This sends ik_ascii back to the sender
        e.KeyChar = Chr(ik_ascii)


    End Sub

    ''' <summary>
    ''' Same filter as TXBmq_abit_Keypress, applied to TXBmq_arte.
    ''' </summary>
    Private Sub TXBmq_arte_Keypress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TXBmq_arte.KeyPress

        Dim ik_ascii As Short

        ' Assign KeyAscii the numeric value of e.KeyChar
        ik_ascii = Asc(e.KeyChar)

        ' Only allow the digits 0 through 9, the comma, Ctrl+X and backspace
        If ik_ascii < Keys.D0 And ik_ascii <> 24 And ik_ascii <> System.Windows.Forms.Keys.Back And e.KeyChar <> "," Then
            ik_ascii = 0
        ElseIf ik_ascii > Keys.D9 Then
            ik_ascii = 0
        End If
        If TXBmq_arte.TextLength = 0 And ik_ascii = 44 Then
            ik_ascii = 0
        End If
        If ik_ascii = 44 And TXBmq_arte.Text.IndexOf(",") > 0 Then
            ik_ascii = 0
        End If
        ' This sends ik_ascii back to the sender
        e.KeyChar = Chr(ik_ascii)


    End Sub

    ''' <summary>
    ''' Same filter as TXBmq_abit_Keypress, applied to TXBmq_prod.
    ''' </summary>
    Private Sub TXBmq_prod_Keypress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TXBmq_prod.KeyPress

        Dim ik_ascii As Short

        ' Assign KeyAscii the numeric value of e.KeyChar
        ik_ascii = Asc(e.KeyChar)

        ' Only allow the digits 0 through 9, the comma, Ctrl+X and backspace
        If ik_ascii < Keys.D0 And ik_ascii <> 24 And ik_ascii <> System.Windows.Forms.Keys.Back And e.KeyChar <> "," Then
            ik_ascii = 0
        ElseIf ik_ascii > Keys.D9 Then
            ik_ascii = 0
        End If
        If TXBmq_prod.TextLength = 0 And ik_ascii = 44 Then
            ik_ascii = 0
        End If
        If ik_ascii = 44 And TXBmq_prod.Text.IndexOf(",") > 0 Then
            ik_ascii = 0
        End If
        ' This sends ik_ascii back to the sender
        e.KeyChar = Chr(ik_ascii)


    End Sub

End Class
