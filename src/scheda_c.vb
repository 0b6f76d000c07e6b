' Drives a data-entry form where a place is chosen through three cascading region, province and
' comune combo boxes, each filled from an Access database on the Jet 4.0 OLE DB provider in the
' application folder. The first cascade reads CLASS.MDB and, once a comune is known, loads its
' classification data into TXBclass1, TXBaccg and TXBclass2. The second and third cascades read
' COMUNI.MDB and only fill their own lists. Each loader opens its own connection, shows any error
' in a message box and carries on, and clears the lists and fields below it so a stale lower
' choice never survives a change higher up. The main form's comune text, when present, takes
' priority over the combo selection for classification lookups.
Imports System.Data.OleDb
Partial Public Class scheda_c
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Controls declared WithEvents so that Handles clauses can bind their events.
    ''' </summary>
    Friend WithEvents DateTimePicker9 As DateTimePicker
    Friend WithEvents TextBox26 As TextBox
    Friend WithEvents TextBox27 As TextBox
    Friend WithEvents Label97 As Label
    Friend WithEvents Label98 As Label
    Friend WithEvents Label99 As Label
    Friend WithEvents Label100 As Label
    Friend WithEvents Label101 As Label
    Friend WithEvents GroupBox27 As GroupBox
    Friend WithEvents RadioButton11 As RadioButton
    Friend WithEvents RadioButton12 As RadioButton
    Friend WithEvents GroupBox28 As GroupBox
    Friend WithEvents RadioButton13 As RadioButton
    Friend WithEvents RadioButton14 As RadioButton
    Friend WithEvents CKBdich8 As CheckBox
    Friend WithEvents GRBlav As GroupBox
    Friend WithEvents DTPconcl As DateTimePicker
    Friend WithEvents RBTnolav As RadioButton
    Friend WithEvents RBTsilav As RadioButton
    Friend WithEvents CKBdich9 As CheckBox
    Friend WithEvents RBTsiconcl As RadioButton
    Friend WithEvents RBTnoconcl As RadioButton
    Friend WithEvents GRBlav2 As GroupBox
    Friend WithEvents TextBox1 As TextBox

    ''' <summary>
    ''' Sets the entry date to today with the time part dropped, copies the user name from the main
    ''' form and pins Pm1's position. If the main form already holds a comune, its classification
    ''' data is loaded straight away, without any combo selection.
    ''' </summary>
    Private Sub scheda_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim datain As Date = Date.Now.Date
        DTPin.Text = datain
        TLSnomeutente.Text = main.TLSnomeutente.Text
        Pm1.Location = New Point(117, 10)

        If main.TXBcomune.Text <> "" Then
            preclass1()
            preclass2()
        End If

    End Sub

    ''' <summary>
    ''' Sets every listed toolbar and menu item on the main form to enabled, whatever state each was
    ''' in, so the main form is fully usable once this form is gone.
    ''' </summary>
    Private Sub scheda_FormClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.FormClosed
        main.TSBapri.Enabled = True
        main.TSBmodifica.Enabled = True
        main.TSMInterventi.Enabled = True
        main.TSBLetterab.Enabled = True
        main.TSBLetterac.Enabled = True
        main.TSBDb.Enabled = True
        main.TSBImporta.Enabled = True
        main.TSBEsporta.Enabled = True
        main.TSBGraduatoria.Enabled = True
        main.TSMGestioneDB.Enabled = True
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' esci da inserimento
        Me.Close()
    End Sub

    ''' <summary>
    ''' Hooked to Click, not DropDown, so the region list is reloaded and everything below it is
    ''' reset on every click of the box.
    ''' </summary>
    Private Sub CMBregione_MouseClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMBregione.Click
        ' mostra le regioni
        preregione()
    End Sub

    ''' <summary>
    ''' Fills CMBregione from the nomeregione table and resets the province, comune and
    ''' classification fields first, because they depend on the region.
    ''' </summary>
    Private Sub preregione()
        CMBregione.Items.Clear()
        CMBprovincia.Items.Clear()
        CMBcomune.Items.Clear()
        CMBprovincia.Text = ""
        CMBcomune.Text = ""
        TXBclass1.Text = ""
        TXBclass2.Text = ""
        TXBaccg.Text = ""
        ' The database path is built from the executable's folder, so CLASS.MDB must sit next to
        ' the program.
        Dim cercadb As String = "data source=" & Application.StartupPath & "\CLASS.MDB;"
        Dim connect As String = "Provider=Microsoft.Jet.OLEDB.4.0;" & cercadb & "Persist Security Info=False"
        Dim query As String = " SELECT Regione FROM nomeregione ORDER by Regione"
        Dim cn As New OleDbConnection(connect)
        Dim cm As New OleDbCommand(query, cn)
        Dim dr As OleDbDataReader

        Try

            ' If opening fails, the error is shown and the state check below skips the query,
            ' leaving the lists empty.
            cn.Open()

        Catch en As Exception
            MessageBox.Show(en.Message)
        End Try

        If cn.State = ConnectionState.Open Then
            Try
                dr = cm.ExecuteReader
                Do While dr.Read
                    CMBregione.Items.Add(dr.GetString(0))
                Loop
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try

        End If

        ' Close runs whether or not the open or the read succeeded.
        cn.Close()

    End Sub

    ''' <summary>
    ''' Loads the provinces of the region typed or selected in CMBregione, and clears the comune
    ''' list and classification fields that hung on the old province.
    ''' </summary>
    Private Sub preprovincia()
        CMBprovincia.Items.Clear()
        CMBcomune.Items.Clear()
        CMBcomune.Text = ""
        TXBclass1.Text = ""
        TXBclass2.Text = ""
        TXBaccg.Text = ""

        Dim cercadb As String = "data source=" & Application.StartupPath & "\CLASS.MDB;"
        Dim connect As String = "Provider=Microsoft.Jet.OLEDB.4.0;" & cercadb & "Persist Security Info=False"
        Dim query As String = " SELECT Provincia,Regione FROM nomeprovince WHERE Regione =? ORDER by Provincia"
        Dim cn As New OleDbConnection(connect)
        Dim cm As New OleDbCommand(query, cn)
        ' OLE DB binds parameters by position to each ? mark, so the name given here does not
        ' matter, only the order. The region text is passed without Trim.
        cm.Parameters.AddWithValue("@Regione", CMBregione.Text)
        Dim dr As OleDbDataReader

        Try

            cn.Open()

        Catch en As Exception
            MessageBox.Show(en.Message)
        End Try

        If cn.State = ConnectionState.Open Then
            Try
                dr = cm.ExecuteReader
                Do While dr.Read
                    CMBprovincia.Items.Add(dr.GetString(0))
                Loop
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try

        End If

        cn.Close()

    End Sub

    ''' <summary>
    ''' Loads the comuni of the chosen province from the CLASS table and clears the classification
    ''' fields shown for the previous comune.
    ''' </summary>
    Private Sub precomune()

        CMBcomune.Items.Clear()
        TXBclass1.Text = ""
        TXBclass2.Text = ""
        TXBaccg.Text = ""
        Dim cercadb As String = "data source=" & Application.StartupPath & "\CLASS.MDB;"
        Dim connect As String = "Provider=Microsoft.Jet.OLEDB.4.0;" & cercadb & "Persist Security Info=False"
        Dim query As String = " SELECT Provincia,Comune FROM CLASS WHERE Provincia =? ORDER by Comune"
        Dim cn As New OleDbConnection(connect)
        Dim cm As New OleDbCommand(query, cn)
        cm.Parameters.AddWithValue("@Provincia", Trim(CMBprovincia.Text))
        Dim dr As OleDbDataReader

        Try

            cn.Open()

        Catch en As Exception
            MessageBox.Show(en.Message)
        End Try

        If cn.State = ConnectionState.Open Then
            Try
                dr = cm.ExecuteReader
                Do While dr.Read
                    ' The query selects Provincia first, so index 1 is the Comune column.
                    CMBcomune.Items.Add(dr.GetString(1))
                Loop
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try

        End If

        cn.Close()

    End Sub

    ''' <summary>
    ''' Loads the first classification date and the ag value for a comune. The main form's comune is
    ''' used when it is non-empty; otherwise the combo's text is used.
    ''' </summary>
    Private Sub preclass1()

        Dim ac As Double
        Dim comunea As String

        If main.TXBcomune.Text = "" Then
            comunea = CMBcomune.Text
        Else
            comunea = main.TXBcomune.Text
        End If
        Dim cercadb As String = "data source=" & Application.StartupPath & "\CLASS.MDB;"
        Dim connect As String = "Provider=Microsoft.Jet.OLEDB.4.0;" & cercadb & "Persist Security Info=False"
        ' Column names with spaces need square brackets in Jet SQL.
        Dim query As String = " SELECT [Data di prima classificazione],ag FROM CLASS WHERE Comune=?"
        Dim cn As New OleDbConnection(connect)
        Dim cm As New OleDbCommand(query, cn)
        cm.Parameters.AddWithValue("@Comune", Trim(comunea))
        Dim dr As OleDbDataReader

        Try

            cn.Open()

        Catch en As Exception
            MessageBox.Show(en.Message)
        End Try

        If cn.State = ConnectionState.Open Then
            Try
                dr = cm.ExecuteReader
                ' Each matching row overwrites the fields, so with duplicate comune rows the last
                ' one read is what remains; with no rows the fields keep their previous contents.
                Do While dr.Read

                    TXBclass1.Text = dr.GetValue(0)
                    ' GetValue returns Object, converted to Double here by late binding. A null
                    ' database value would fail this conversion and end up in the Catch below.
                    ac = dr.GetValue(1)
                    TXBaccg.Text = ac

                Loop
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try

        End If


        cn.Close()

    End Sub

    ''' <summary>
    ''' Reads the declassification period for the same comune choice as preclass1 and then enables
    ''' the personal data group.
    ''' </summary>
    Private Sub preclass2()

        Dim comunea As String

        If main.TXBcomune.Text = "" Then
            comunea = CMBcomune.Text
        Else
            comunea = main.TXBcomune.Text
        End If
        Dim cercadb As String = "data source=" & Application.StartupPath & "\CLASS.MDB;"
        Dim connect As String = "Provider=Microsoft.Jet.OLEDB.4.0;" & cercadb & "Persist Security Info=False"
        Dim query As String = " SELECT [Periodo di declassificazione] FROM CLASS WHERE Comune=?"
        Dim cn As New OleDbConnection(connect)
        Dim cm As New OleDbCommand(query, cn)
        cm.Parameters.AddWithValue("@Comune", Trim(comunea))
        Dim dr As OleDbDataReader

        Try

            cn.Open()

        Catch en As Exception
            MessageBox.Show(en.Message)
        End Try

        If cn.State = ConnectionState.Open Then
            Try
                dr = cm.ExecuteReader
                Do While dr.Read
                    ' GetString requires a text column and throws on a null value, which the Catch
                    ' reports.
                    TXBclass2.Text = dr.GetString(0)

                Loop
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try

        End If

        cn.Close()
        ' Runs after the connection is closed and regardless of whether a row was found or an
        ' error was shown.
        GRBdatiper.Enabled = True

    End Sub

    Private Sub CMBprovincia_Mouseclick(ByVal sender As Object, ByVal e As System.EventArgs) Handles CMBprovincia.Click
        'mostra le provincie
        preprovincia()

    End Sub

    Private Sub CMBcomune_mouseclick(ByVal sender As Object, ByVal e As System.EventArgs) Handles CMBcomune.Click
        ' mostra i comuni
        precomune()


    End Sub

    ''' <summary>
    ''' Both classification loaders run on each selection change. When the main form holds a comune,
    ''' they still look up that comune instead of the one just selected.
    ''' </summary>
    Private Sub CMBcomune_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMBcomune.SelectedIndexChanged
        'mostra i dati della classificazione
        preclass1()
        preclass2()

    End Sub

    Private Sub CMBregione2_MouseClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles CMBregione2.Click
        ' mostra le regioni
        preregione2()
    End Sub

    ''' <summary>
    ''' Same reset-and-fill pattern as preregione but against COMUNI.MDB and its nome_regione table,
    ''' and with no classification fields to clear.
    ''' </summary>
    Private Sub preregione2()
        CMBregione2.Items.Clear()
        CMBprovincia2.Items.Clear()
        CMBcomune2.Items.Clear()
        CMBprovincia2.Text = ""
        CMBcomune2.Text = ""

        Dim cercadb As String = "data source=" & Application.StartupPath & "\COMUNI.MDB;"
        Dim connect As String = "Provider=Microsoft.Jet.OLEDB.4.0;" & cercadb & "Persist Security Info=False"
        Dim query As String = " SELECT Regione FROM nome_regione ORDER by Regione"
        Dim cn As New OleDbConnection(connect)
        Dim cm As New OleDbCommand(query, cn)
        Dim dr As OleDbDataReader

        Try
            cn.Open()

        Catch en As Exception
            MessageBox.Show(en.Message)
        End Try

        If cn.State = ConnectionState.Open Then
            Try
                dr = cm.ExecuteReader
                Do While dr.Read
                    CMBregione2.Items.Add(dr.GetString(0))
                Loop
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try

        End If

        cn.Close()

    End Sub

    Private Sub CMBprovincia2_MouseClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles CMBprovincia2.Click
        'mostra le provincie
        preprovincia2()
    End Sub

    ''' <summary>
    ''' Loads provinces for the second cascade's region, trimmed before binding, and empties the
    ''' second comune list.
    ''' </summary>
    Private Sub preprovincia2()
        CMBprovincia2.Items.Clear()
        CMBcomune2.Items.Clear()
        CMBcomune2.Text = ""

        Dim cercadb As String = "data source=" & Application.StartupPath & "\COMUNI.MDB;"
        Dim connect As String = "Provider=Microsoft.Jet.OLEDB.4.0;" & cercadb & "Persist Security Info=False"
        Dim query As String = " SELECT Provincia,Regione FROM nome_province WHERE Regione =? ORDER by Provincia"
        Dim cn As New OleDbConnection(connect)
        Dim cm As New OleDbCommand(query, cn)
        cm.Parameters.AddWithValue("@Regione", Trim(CMBregione2.Text))
        Dim dr As OleDbDataReader

        Try

            cn.Open()

        Catch en As Exception
            MessageBox.Show(en.Message)
        End Try

        If cn.State = ConnectionState.Open Then
            Try
                dr = cm.ExecuteReader
                Do While dr.Read
                    CMBprovincia2.Items.Add(dr.GetString(0))
                Loop
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try

        End If

        cn.Close()

    End Sub

    Private Sub CMBcomune2_mouseclick(ByVal sender As Object, ByVal e As System.EventArgs) Handles CMBcomune2.Click
        ' mostra i comuni
        precomune2()

    End Sub

    ''' <summary>
    ''' Loads comuni for the second cascade's province; column 1 is Comune because Provincia is
    ''' selected first.
    ''' </summary>
    Private Sub precomune2()

        CMBcomune2.Items.Clear()
        Dim cercadb As String = "data source=" & Application.StartupPath & "\COMUNI.MDB;"
        Dim connect As String = "Provider=Microsoft.Jet.OLEDB.4.0;" & cercadb & "Persist Security Info=False"
        Dim query As String = " SELECT Provincia,Comune FROM nome_comune WHERE Provincia =? ORDER by Comune"
        Dim cn As New OleDbConnection(connect)
        Dim cm As New OleDbCommand(query, cn)
        cm.Parameters.AddWithValue("@Provincia", Trim(CMBprovincia2.Text))
        Dim dr As OleDbDataReader

        Try

            cn.Open()

        Catch en As Exception
            MessageBox.Show(en.Message)
        End Try

        If cn.State = ConnectionState.Open Then
            Try
                dr = cm.ExecuteReader
                Do While dr.Read
                    CMBcomune2.Items.Add(dr.GetString(1))
                Loop
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try

        End If

        cn.Close()

    End Sub

    Private Sub CMBregione3_MouseClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles CMBregione3.Click
        ' mostra le regioni
        preregione3()
    End Sub

    ''' <summary>
    ''' Matches preregione2 but fills and resets the third set of combo boxes.
    ''' </summary>
    Private Sub preregione3()
        CMBregione3.Items.Clear()
        CMBprovincia3.Items.Clear()
        CMBcomune3.Items.Clear()
        CMBprovincia3.Text = ""
        CMBcomune3.Text = ""

        Dim cercadb As String = "data source=" & Application.StartupPath & "\COMUNI.MDB;"
        Dim connect As String = "Provider=Microsoft.Jet.OLEDB.4.0;" & cercadb & "Persist Security Info=False"
        Dim query As String = " SELECT Regione FROM nome_regione ORDER by Regione"
        Dim cn As New OleDbConnection(connect)
        Dim cm As New OleDbCommand(query, cn)
        Dim dr As OleDbDataReader

        Try
            cn.Open()

        Catch en As Exception
            MessageBox.Show(en.Message)
        End Try

        If cn.State = ConnectionState.Open Then
            Try
                dr = cm.ExecuteReader
                Do While dr.Read
                    CMBregione3.Items.Add(dr.GetString(0))
                Loop
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try

        End If

        cn.Close()

    End Sub

    ''' <summary>
    ''' Hooked to Click, so the province loader runs each time the box is clicked, not only when the
    ''' region changes.
    ''' </summary>
    Private Sub CMBprovincia3_MouseClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles CMBprovincia3.Click
        'mostra le provincie
        preprovincia3()
    End Sub

End Class
