Imports System.Data.OleDb
Imports System.Data.OleDb.OleDbDataReader
Imports System.Data.OleDb.OleDbConnection
Imports System.Data.OleDb.OleDbCommand


Public Class LoginForm1

    Private Sub OK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BTok.Click
        Dim nomeutente As String = TXBlogin.Text
        Dim passwd As String = TXBpassword.Text
        Dim nickutente As String
        Dim passwdnick As String
        Dim dbp As String
        Dim str_R As String
        ' The caption must match one of these strings exactly. No other case assigns the file
        ' name.
        Select Case Me.Text
            Case "Crea Utente Regione"
                dbp = "R12set.MDB"
            Case "Crea Utente Comune"
                dbp = "R13set.MDB"
        End Select
        Dim strDB As String = "data source=" & Application.StartupPath & "\" & dbp & ";"

        Dim strProvider As String
        Dim strCmd As String
        strProvider = "Provider=Microsoft.Jet.OLEDB.4.0;" & strDB & "Persist" & _
                    " Security Info=False"
        strCmd = "SELECT login, pass FROM account WHERE" & _
            " login = ?"
        Dim cnR As New OleDbConnection(strProvider)
        Dim cmdR As New OleDbCommand(strCmd, cnR)
        ' OleDb binds `?` placeholders by position, so the parameter name is ignored. The username
        ' is trimmed so that surrounding spaces still match.
        cmdR.Parameters.AddWithValue("?", Trim(nomeutente))
        Try
            cnR.Open()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

        If cnR.State = ConnectionState.Open Then
            Dim drR As OleDbDataReader
            Try
                drR = cmdR.ExecuteReader()
                ' If several rows share the login, the last one wins. With no rows, both variables
                ' stay Nothing.
                Do While drR.Read()
                    nickutente = drR.GetString(0)
                    passwdnick = drR.GetString(1)
                Loop
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End If
        cnR.Close()

        ' This check runs only after the query. Both fields empty exits silently, but only one
        ' empty still goes on to the comparison.
        If nomeutente = "" And passwd = "" Then
            Exit Sub
        End If

        ' The username is compared trimmed, but the password is compared exactly as typed. VB
        ' string comparison treats Nothing as "", so a missing row compared with a typed password
        ' such as "abc" fails.
        If nickutente = Trim(nomeutente) And passwdnick = passwd Then
            Dim form As gestoute_re = New gestoute_re
            ' Both forms are created, but only the one matching the caption is shown.
            Dim formcom As gestoute_co = New gestoute_co
            Dim strdbcom As String
            Dim strpro As String
            Dim strcom As String
            Select Case Me.Text
                Case "Crea Utente Regione"
                    form.Text = "Crea Utente Regione"
                    form.Show()
                    form.TLSnomeutente.Text = nomeutente
                    form.TXBregione.Text = TXBlogin.Text


                Case "Crea Utente Comune"
                    formcom.Text = "Crea Utente Comune"
                    formcom.Show()
                    formcom.TLSnomeutente.Text = nomeutente
                    formcom.TXBcomune.Text = TXBlogin.Text
                    ' This repeats the commune database path built above, so the lookup reads the
                    ' same file the credentials came from.
                    strdbcom = "data source=" & Application.StartupPath & "\" & "R13set.MDB" & ";"
                    strpro = "Provider=Microsoft.Jet.OLEDB.4.0;" & strdbcom & "Persist" & _
                                " Security Info=False"
                    strcom = "SELECT regione, provincia FROM account WHERE" & _
                        " login = ?"
                    Dim cndd As New OleDbConnection(strpro)
                    Dim cmddd As New OleDbCommand(strcom, cndd)
                    cmddd.Parameters.AddWithValue("?", Trim(nomeutente))
                    Try
                        cndd.Open()
                    Catch ex As Exception
                        MessageBox.Show(ex.Message)
                    End Try
                    If cndd.State = ConnectionState.Open Then
                        Dim drdd As OleDbDataReader
                        Try
                            drdd = cmddd.ExecuteReader()
                            ' As with the login query, the last matching row sets region and
                            ' province.
                            Do While drdd.Read()
                                formcom.TXBregio.Text = drdd.GetString(0)
                                formcom.TXBprovi.Text = drdd.GetString(1)
                            Loop
                        Catch ex As Exception
                            MessageBox.Show(ex.Message)
                        End Try
                    End If
                    cndd.Close()
            End Select

            ' The login dialog closes only after a successful match, leaving the opened form as
            ' the active window.
            Me.Close()
        Else
            MessageBox.Show("Inserire correttamente i dati")

        End If
    End Sub

    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTTcalcel.Click
        Me.Close()
    End Sub
    Private Sub chiamaregio()

    End Sub
End Class
