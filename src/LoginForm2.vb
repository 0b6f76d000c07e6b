Imports System.Data.OleDb

Public Class LoginForm2
    ''' <summary>
    ''' Filled from the matched user row and copied into the main form on success; ok_regione sets
    ''' only regio, while ok_comune sets all three.
    ''' </summary>
    Public regio, provi, comu As String

    Private Sub ok_regione()

        Dim usern As String
        usern = TXBlogin.Text
        Dim passw As String
        passw = TXBpassword.Text
        Dim MyDB As String, unipar, querry1 As String
        Dim SQL As String

        Dim name, surname, cm1, cm2, cm3 As String
        Dim cmd As OleDbCommand
        Dim con1 As OleDbConnection
        Dim read1 As OleDbDataReader

        ' The database file sits in the application's startup folder; ok_comune follows the same
        ' steps against a different file.
        unipar = "data source=" & Application.StartupPath & "\R8FG01.MDB;"
        Dim reg, pass As String

        MyDB = "Provider=Microsoft.Jet.OLEDB.4.0;" & unipar & "Persist Security Info=True;Jet OLEDB:Database Password=password;"
        ' OleDb binds "?" placeholders by position, so the single parameter added below fills it
        ' whatever name it is given.
        querry1 = "SELECT Login, Pass, Nome, Cognome, Regione FROM UTENTI WHERE Login = ?"

        con1 = New OleDbConnection(MyDB)
        cmd = New OleDbCommand(querry1, con1)
        ' The login is trimmed both here and in the later comparison, so stray spaces around the
        ' typed name still match; the password is never trimmed.
        cmd.Parameters.AddWithValue("@Login", Trim(usern))


        Try
            con1.Open()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try


        ' If Open failed, its message has already been shown and the query is skipped, leaving reg
        ' and pass unset for the checks below.
        If con1.State = ConnectionState.Open Then

            Try
                read1 = cmd.ExecuteReader

                ' Each matching row overwrites the previous values, so if several rows share a
                ' login the last one read is used.
                While read1.Read
                    reg = read1.GetString(0)
                    pass = read1.GetString(1)
                    name = read1.GetString(2)
                    surname = read1.GetString(3)
                    regio = read1.GetString(4)
                    
                End While

            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End If
        con1.Close()

        ' Validate Text Fields

        If usern = "" And passw = "" Then
            Exit Sub
        ElseIf reg <> Trim(usern) Or pass <> passw Then
            MessageBox.Show("Inserire correttamente i dati")
            Exit Sub
        Else
            ' Setting DialogResult to OK tells the code that showed this form that login
            ' succeeded; the text boxes are cleared so a reused form opens empty.
            Me.DialogResult = Windows.Forms.DialogResult.OK
            TXBlogin.Text = ""
            TXBpassword.Text = ""
            main.TLSnomeutente.Text = " " & name & " " & surname
            main.TXBregione.Text = Me.regio
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Same flow as ok_regione, but also reads Provincia and Comune and copies them to the main
    ''' form.
    ''' </summary>
    Private Sub ok_comune()

        Dim usern As String
        usern = TXBlogin.Text
        Dim passw As String
        passw = TXBpassword.Text
        Dim MyDB As String, unipar, querry1 As String
        Dim SQL As String

        Dim name, surname, cm1, cm2, cm3 As String
        Dim cmd As OleDbCommand
        Dim con1 As OleDbConnection
        Dim read1 As OleDbDataReader

        unipar = "data source=" & Application.StartupPath & "\R8FG02.MDB;"
        Dim reg, pass As String

        MyDB = "Provider=Microsoft.Jet.OLEDB.4.0;" & unipar & "Persist Security Info=True;Jet OLEDB:Database Password=password;"
        ' Columns are read by ordinal below, so their order here must match indexes 0 to 6.
        querry1 = "SELECT Login, Pass, Nome, Cognome, Regione, Provincia, Comune FROM UTENTI WHERE Login = ?"

        con1 = New OleDbConnection(MyDB)
        cmd = New OleDbCommand(querry1, con1)
        cmd.Parameters.AddWithValue("@Login", Trim(usern))


        Try
            con1.Open()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try


        If con1.State = ConnectionState.Open Then

            Try
                read1 = cmd.ExecuteReader

                While read1.Read
                    reg = read1.GetString(0)
                    pass = read1.GetString(1)
                    name = read1.GetString(2)
                    surname = read1.GetString(3)
                    regio = read1.GetString(4)
                    provi = read1.GetString(5)
                    comu = read1.GetString(6)
                End While

            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End If
        con1.Close()

        ' Validate Text Fields

        If usern = "" And passw = "" Then
            Exit Sub
        ElseIf reg <> Trim(usern) Or pass <> passw Then
            MessageBox.Show("Inserire correttamente i dati")
            Exit Sub
        Else
            Me.DialogResult = Windows.Forms.DialogResult.OK
            TXBlogin.Text = ""
            TXBpassword.Text = ""
            main.TLSnomeutente.Text = " " & name & " " & surname
            main.TXBregione.Text = Me.regio
            main.TXBprovincia.Text = Me.provi
            main.TXBcomune.Text = Me.comu
            Me.Close()
        End If
    End Sub

    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTok.Click
        Dim titolo As String
        titolo = Me.Text

        ' The form's title selects which user database and fields to check, so the caller must set
        ' Text to one of these exact strings; any other title makes OK do nothing.
        Select Case titolo
            Case "Utente Regione"
                ok_regione()

            Case "Utente Comune"

                ok_comune()


        End Select
    End Sub

    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTTcalcel.Click
        ' Closes without setting DialogResult to OK, so the caller does not treat this as a
        ' successful login.
        Me.Close()
       
    End Sub
End Class
