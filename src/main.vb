''' <summary>
''' Form that controls a toolbar and menu through two kinds of session, regional and comune, and
''' opens the data-entry, database, import, export and ranking forms for interventions of letters b
''' and c. Each login handler shows LoginForm2 modally and, only on an OK result, enables the
''' working items and disables the entries of the other session kind; each logout handler reverses
''' this and resets the location text boxes. Later handlers read the session kind back from
''' TXBcomune: an empty string selects the regional branch, anything else the comune branch. Child
''' forms are shown first, then have their region, province and comune combo boxes locked and filled
''' from TXBregione, TXBprovincia and TXBcomune, and many handlers then call disabilita to switch
''' the toolbar off. Export copies a database file from the executable's folder to a path chosen in
''' the shared SFDsalva dialog.
''' </summary>
Public Class main

    Private Sub main_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Asc returns the code of the first character of the current culture's decimal separator,
        ' and 46 is the ASCII full stop. With a culture whose separator is ".", the user is warned
        ' and the form closes. A comma separator (44) matches no case, and loading goes on.
        Select Case Asc(Globalization.NumberFormatInfo.CurrentInfo.NumberDecimalSeparator)
            Case 46
                MessageBox.Show("Il computer utilizza come separatore decimale il punto: per coerenza con l'algoritmo di calcolo, impostare come separatore decimale la virgola")
                ' Closing from Load stops the form before it is ever shown.
                Me.Close()
        End Select
    End Sub

    ''' <summary>
    ''' Regional login from the menu. TSBRegioneLI repeats the same steps from the toolbar, so a
    ''' change to what a regional session unlocks must be made in both.
    ''' </summary>
    Private Sub TSMLoginR_Click(sender As Object, e As EventArgs) Handles TSMLoginR.Click
        ' A new LoginForm2 is created on each click, and its caption is the only value this
        ' handler gives it.
        Dim login As LoginForm2 = New LoginForm2
        login.Text = "Utente Regione"

        ' ShowDialog blocks until LoginForm2 closes. Any result other than OK, such as Cancel or
        ' closing the window, leaves every menu item and button as it was.
        If login.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Enabled is Boolean, so Visual Basic converts the string "True" at run time. A string
            ' other than "True" or "False" would throw InvalidCastException.
            TSMLetterab.Enabled = "True"
            TSMLetterac.Enabled = "True"
            TSMDb.Enabled = "True"
            TSMImporta.Enabled = "True"
            TSMEsporta.Enabled = "True"
            TSMGraduatoria.Enabled = "True"
            TSBLetterab.Enabled = "True"
            TSBLetterac.Enabled = "True"
            TSBapri.Enabled = "True"
            TSBmodifica.Enabled = "True"
            TSBDb.Enabled = "True"
            TSBImporta.Enabled = "True"
            TSBEsporta.Enabled = "True"
            TSBGraduatoria.Enabled = "True"
            TSBLogout.Enabled = "True"

            ' Besides its own login and new-user entries, the regional session also disables
            ' TSMComune and TSBComuneLO. This means a comune session cannot be started or ended
            ' while the regional one is open.
            TSMLoginR.Enabled = "False"
            TSMNuovaUtenzaR.Enabled = "False"
            TSMComune.Enabled = "False"
            TSBNew.Enabled = "False"
            TSBLogin.Enabled = "False"
            TSBComuneLO.Enabled = "False"
            TSMLogoutR.Enabled = "True"
        End If
    End Sub
    ''' <summary>
    ''' Logout also goes through a modal LoginForm2, so the user must confirm with OK before the
    ''' session items are switched off.
    ''' </summary>
    Private Sub TSMLogoutR_Click(sender As Object, e As EventArgs) Handles TSMLogoutR.Click
        Dim log As LoginForm2 = New LoginForm2
        log.Text = "Utente Regione"

        If log.ShowDialog() = Windows.Forms.DialogResult.OK Then
            TSMLetterab.Enabled = "False"
            TSMLetterac.Enabled = "False"
            TSMDb.Enabled = "False"
            TSMImporta.Enabled = "False"
            TSMEsporta.Enabled = "False"
            TSMGraduatoria.Enabled = "False"
            TSBLetterab.Enabled = "False"
            TSBLetterac.Enabled = "False"
            TSBapri.Enabled = "False"
            TSBmodifica.Enabled = "False"
            TSBDb.Enabled = "False"
            TSBImporta.Enabled = "False"
            TSBEsporta.Enabled = "False"
            TSBGraduatoria.Enabled = "False"

            TSMLoginR.Enabled = "True"
            TSMNuovaUtenzaR.Enabled = "True"
            TSMComune.Enabled = "True"
            TSBNew.Enabled = "True"
            TSBLogin.Enabled = "True"
            TSBComuneLO.Enabled = "True"


            ' Only the region box is reset here. TXBprovincia and TXBcomune keep their text,
            ' unlike in the comune logout.
            TXBregione.Text = " "
            TSBLogout.Enabled = "False"
            TSMLogoutR.Enabled = "False"
            ' This runs only when the logout dialog returned OK.
            TLSnomeutente.Text = "non attivo"
        End If
    End Sub
    ''' <summary>
    ''' LoginForm1 is opened modeless, so this form stays usable while the user is created, and no
    ''' result is read back.
    ''' </summary>
    Private Sub TSMNuovaUtenzaR_Click(sender As Object, e As EventArgs) Handles TSMNuovaUtenzaR.Click
        Dim crea As LoginForm1 = New LoginForm1
        crea.Show()
        ' Text is set after Show, so LoginForm1's Load handler runs while the form still has its
        ' designer caption.
        crea.Text = "Crea Utente Regione"
    End Sub


    ''' <summary>
    ''' Comune login. It unlocks the same working items as the regional login, but disables the
    ''' regional entries TSMRegione and TSBRegioneLO instead. TSBComuneLI repeats it from the
    ''' toolbar.
    ''' </summary>
    Private Sub TSMLoginC_Click(sender As Object, e As EventArgs) Handles TSMLoginC.Click
        Dim login As LoginForm2 = New LoginForm2
        login.Text = "Utente Comune"

        If login.ShowDialog() = Windows.Forms.DialogResult.OK Then
            TSMLetterab.Enabled = "True"
            TSMLetterac.Enabled = "True"
            TSMDb.Enabled = "True"
            TSMImporta.Enabled = "True"
            TSMEsporta.Enabled = "True"
            TSMGraduatoria.Enabled = "True"
            TSBLetterab.Enabled = "True"
            TSBLetterac.Enabled = "True"
            TSBapri.Enabled = "True"
            TSBmodifica.Enabled = "True"
            TSBDb.Enabled = "True"
            TSBImporta.Enabled = "True"
            TSBEsporta.Enabled = "True"
            TSBGraduatoria.Enabled = "True"

            TSMLoginC.Enabled = "False"
            TSMNuovaUtenzaC.Enabled = "False"
            TSMRegione.Enabled = "False"
            TSBNew.Enabled = "False"
            TSBLogin.Enabled = "False"
            TSBRegioneLO.Enabled = "False"
            TSMLogoutC.Enabled = "True"
            TSBLogout.Enabled = "True"
        End If
    End Sub
    ''' <summary>
    ''' Comune logout, confirmed through LoginForm2. Unlike the regional logout, it resets all three
    ''' location boxes.
    ''' </summary>
    Private Sub TSMLogoutC_Click(sender As Object, e As EventArgs) Handles TSMLogoutC.Click
        Dim log As LoginForm2 = New LoginForm2
        log.Text = "Utente Comune"

        If log.ShowDialog() = Windows.Forms.DialogResult.OK Then
            TSMLetterab.Enabled = "False"
            TSMLetterac.Enabled = "False"
            TSMDb.Enabled = "False"
            TSMImporta.Enabled = "False"
            TSMEsporta.Enabled = "False"
            TSMGraduatoria.Enabled = "False"
            TSBLetterab.Enabled = "False"
            TSBLetterac.Enabled = "False"
            TSBapri.Enabled = "False"
            TSBmodifica.Enabled = "False"
            TSBDb.Enabled = "False"
            TSBImporta.Enabled = "False"
            TSBEsporta.Enabled = "False"
            TSBGraduatoria.Enabled = "False"

            TSMLoginC.Enabled = "True"
            TSMNuovaUtenzaC.Enabled = "True"
            TSMRegione.Enabled = "True"
            TSBNew.Enabled = "True"
            TSBLogin.Enabled = "True"
            TSBRegioneLO.Enabled = "True"

            ' Region and province are reset to a single space. The comune is emptied, because
            ' every regional test in this class is TXBcomune.Text = "".
            TXBregione.Text = " "
            TXBprovincia.Text = " "
            TXBcomune.Text = ""
            TSMLogoutC.Enabled = "False"
            TSBLogout.Enabled = "False"
        End If
        ' This line is outside the If, so the status label shows "non attivo" even when the dialog
        ' was cancelled and the session items stay enabled.
        TLSnomeutente.Text = "non attivo"


    End Sub
    ''' <summary>
    ''' Same as TSMNuovaUtenzaR_Click but with the comune caption. The caption is again set only
    ''' after Show.
    ''' </summary>
    Private Sub TSMNuovaUtenzaC_Click(sender As Object, e As EventArgs) Handles TSMNuovaUtenzaC.Click
        Dim crea As LoginForm1 = New LoginForm1
        crea.Show()
        crea.Text = "Crea Utente Comune"
    End Sub
    ''' <summary>
    ''' Toolbar copy of TSMNuovaUtenzaR_Click.
    ''' </summary>
    Private Sub TSBRegione_Click(sender As Object, e As EventArgs) Handles TSBRegione.Click
        Dim crea As LoginForm1 = New LoginForm1
        crea.Show()
        crea.Text = "Crea Utente Regione"
    End Sub
    ''' <summary>
    ''' Toolbar copy of TSMNuovaUtenzaC_Click.
    ''' </summary>
    Private Sub TSBComune_Click(sender As Object, e As EventArgs) Handles TSBComune.Click
        Dim crea As LoginForm1 = New LoginForm1
        crea.Show()
        crea.Text = "Crea Utente Comune"
    End Sub


    ''' <summary>
    ''' Toolbar copy of TSMLoginR_Click; the two must be kept in step.
    ''' </summary>
    Private Sub TSBRegioneLI_Click(sender As Object, e As EventArgs) Handles TSBRegioneLI.Click
        Dim login As LoginForm2 = New LoginForm2
        login.Text = "Utente Regione"
        If login.ShowDialog() = Windows.Forms.DialogResult.OK Then
            TSMLetterab.Enabled = "True"
            TSMLetterac.Enabled = "True"
            TSMDb.Enabled = "True"
            TSMImporta.Enabled = "True"
            TSMEsporta.Enabled = "True"
            TSMGraduatoria.Enabled = "True"
            TSBLetterab.Enabled = "True"
            TSBLetterac.Enabled = "True"
            TSBapri.Enabled = "True"
            TSBmodifica.Enabled = "True"
            TSBDb.Enabled = "True"
            TSBImporta.Enabled = "True"
            TSBEsporta.Enabled = "True"
            TSBGraduatoria.Enabled = "True"
            TSBLogout.Enabled = "True"

            TSMLoginR.Enabled = "False"
            TSMNuovaUtenzaR.Enabled = "False"
            TSMComune.Enabled = "False"
            TSBNew.Enabled = "False"
            TSBLogin.Enabled = "False"
            TSBComuneLO.Enabled = "False"
            TSMLogoutR.Enabled = "True"
        End If
    End Sub
    ''' <summary>
    ''' Toolbar copy of TSMLoginC_Click, switching the same items.
    ''' </summary>
    Private Sub TSBComuneLI_Click(sender As Object, e As EventArgs) Handles TSBComuneLI.Click
        Dim login As LoginForm2 = New LoginForm2
        login.Text = "Utente Comune"

        If login.ShowDialog() = Windows.Forms.DialogResult.OK Then
            TSMLetterab.Enabled = "True"
            TSMLetterac.Enabled = "True"
            TSMDb.Enabled = "True"
            TSMImporta.Enabled = "True"
            TSMEsporta.Enabled = "True"
            TSMGraduatoria.Enabled = "True"
            TSBLetterab.Enabled = "True"
            TSBLetterac.Enabled = "True"
            TSBapri.Enabled = "True"
            TSBmodifica.Enabled = "True"
            TSBDb.Enabled = "True"
            TSBImporta.Enabled = "True"
            TSBEsporta.Enabled = "True"
            TSBGraduatoria.Enabled = "True"
            TSBLogout.Enabled = "True"

            TSMLoginC.Enabled = "False"
            TSMNuovaUtenzaC.Enabled = "False"
            TSMRegione.Enabled = "False"
            TSBNew.Enabled = "False"
            TSBLogin.Enabled = "False"
            TSBRegioneLO.Enabled = "False"
            TSMLogoutC.Enabled = "True"
        End If
    End Sub
    ''' <summary>
    ''' Toolbar regional logout. Besides what TSMLogoutR_Click does, it also sets its own button
    ''' TSBRegioneLO back to enabled.
    ''' </summary>
    Private Sub TSBRegioneLO_Click(sender As Object, e As EventArgs) Handles TSBRegioneLO.Click

        Dim log As LoginForm2 = New LoginForm2
        log.Text = "Utente Regione"

        If log.ShowDialog() = Windows.Forms.DialogResult.OK Then
            TSMLetterab.Enabled = "False"
            TSMLetterac.Enabled = "False"
            TSMDb.Enabled = "False"
            TSMImporta.Enabled = "False"
            TSMEsporta.Enabled = "False"
            TSMGraduatoria.Enabled = "False"
            TSBLetterab.Enabled = "False"
            TSBLetterac.Enabled = "False"
            TSBapri.Enabled = "False"
            TSBmodifica.Enabled = "False"
            TSBDb.Enabled = "False"
            TSBImporta.Enabled = "False"
            TSBEsporta.Enabled = "False"
            TSBGraduatoria.Enabled = "False"

            TSMLoginR.Enabled = "True"
            TSMNuovaUtenzaR.Enabled = "True"
            TSMComune.Enabled = "True"
            TSBNew.Enabled = "True"
            TSBLogin.Enabled = "True"
            TSBComuneLO.Enabled = "True"

            TSBRegioneLO.Enabled = "True"
            TXBregione.Text = " "

            TSBLogout.Enabled = "False"
            TSMLogoutR.Enabled = "False"
        End If
        ' Outside the If, so this also runs when the dialog is cancelled.
        TLSnomeutente.Text = "non attivo"
    End Sub
    ''' <summary>
    ''' Toolbar copy of TSMLogoutC_Click; the two differ only in where TLSnomeutente is reset.
    ''' </summary>
    Private Sub TSBComuneLO_Click(sender As Object, e As EventArgs) Handles TSBComuneLO.Click
        Dim log As LoginForm2 = New LoginForm2
        log.Text = "Utente Comune"

        If log.ShowDialog() = Windows.Forms.DialogResult.OK Then
            TSMLetterab.Enabled = "False"
            TSMLetterac.Enabled = "False"
            TSMDb.Enabled = "False"
            TSMImporta.Enabled = "False"
            TSMEsporta.Enabled = "False"
            TSMGraduatoria.Enabled = "False"
            TSBLetterab.Enabled = "False"
            TSBLetterac.Enabled = "False"
            TSBapri.Enabled = "False"
            TSBmodifica.Enabled = "False"
            TSBDb.Enabled = "False"
            TSBImporta.Enabled = "False"
            TSBEsporta.Enabled = "False"
            TSBGraduatoria.Enabled = "False"

            TSMLoginC.Enabled = "True"
            TSMNuovaUtenzaC.Enabled = "True"
            TSMRegione.Enabled = "True"
            TSBNew.Enabled = "True"
            TSBLogin.Enabled = "True"
            TSBRegioneLO.Enabled = "True"

            TXBregione.Text = " "
            TXBprovincia.Text = " "
            TXBcomune.Text = ""
            TSBLogout.Enabled = "False"
            TSMLogoutC.Enabled = "False"
            ' This runs only when the dialog returned OK.
            TLSnomeutente.Text = "non attivo"
        End If

    End Sub



        '----------------db"
        '-----Utente regionale comune---------------------'

        '----------Db lettera b---------------"

    Private Sub TSMApri_b_Click(sender As Object, e As EventArgs) Handles TSMApri_b.Click

        ' The regional test is an exact match on "". Only a comune login fills TXBcomune; the
        ' comune logout empties it again.
        If TXBcomune.Text = "" Then 'utentre regionale
            ' A regional user gets a scheda_b form with only the region fixed. Its province and
            ' comune combos are left untouched.
            apri_nuova_b_regione()
            ' disabilita runs after the child form is opened and turns the toolbar off until a
            ' login enables the buttons again.
            disabilita()
        Else
            apri_nuova_b_comune()
            disabilita()
        End If

    End Sub

    ''' <summary>
    ''' Same choice as TSMApri_b_Click, but the toolbar is not disabled afterwards.
    ''' </summary>
    Private Sub TSBApri_b_Click(sender As Object, e As EventArgs) Handles TSBApri_b.Click
        If TXBcomune.Text = "" Then 'utentre regionale
            apri_nuova_b_regione()
        Else
            apri_nuova_b_comune()
        End If
    End Sub
    ''' <summary>
    ''' Second toolbar entry for a new letter b record. It matches TSMApri_b_Click, including the
    ''' call to disabilita.
    ''' </summary>
    Private Sub TSBApri_b2_Click(sender As Object, e As EventArgs) Handles TSBApri_b2.Click
        If TXBcomune.Text = "" Then 'utentre regionale
            apri_nuova_b_regione()
            disabilita()
        Else
            apri_nuova_b_comune()
            disabilita()
        End If
    End Sub
    ''' <summary>
    ''' Opens the DB form with the letter b caption. For a regional user, only the region combo is
    ''' locked to TXBregione. For a comune user, region, province and comune are all locked to this
    ''' form's text boxes.
    ''' </summary>
    Private Sub TSMModifica_b_Click(sender As Object, e As EventArgs) Handles TSMModifica_b.Click
        Dim frmDb As DB = New DB
        frmDb.Text = "Interventi lettera b)"
        ' Show comes before the combos are set, so the DB form's Load handler runs before these
        ' values and locks are applied.
        frmDb.Show()
        If TXBcomune.Text = "" Then 'utentre regionale
            frmDb.CMBregione.Enabled = False
            frmDb.CMBregione.Text = TXBregione.Text
            disabilita()
        Else
            frmDb.CMBregione.Enabled = False
            frmDb.CMBregione.Text = TXBregione.Text
            frmDb.CMBprovincia.Enabled = False
            frmDb.CMBprovincia.Text = TXBprovincia.Text
            frmDb.CMBcomune.Enabled = False
            frmDb.CMBcomune.Text = TXBcomune.Text
            disabilita()
        End If
    End Sub
    ''' <summary>
    ''' Toolbar copy of TSMModifica_b_Click without the disabilita calls; TSBModifica_b2 below is
    ''' the same.
    ''' </summary>
    Private Sub TSBModifica_b_Click(sender As Object, e As EventArgs) Handles TSBModifica_b.Click
        Dim frmDb As DB = New DB
        frmDb.Text = "Interventi lettera b)"
        frmDb.Show()
        If TXBcomune.Text = "" Then 'utentre regionale
            frmDb.CMBregione.Enabled = False
            frmDb.CMBregione.Text = TXBregione.Text
        Else
            frmDb.CMBregione.Enabled = False
            frmDb.CMBregione.Text = TXBregione.Text
            frmDb.CMBprovincia.Enabled = False
            frmDb.CMBprovincia.Text = TXBprovincia.Text
            frmDb.CMBcomune.Enabled = False
            frmDb.CMBcomune.Text = TXBcomune.Text
        End If
    End Sub
    Private Sub TSBModifica_b2_Click(sender As Object, e As EventArgs) Handles TSBModifica_b2.Click
        Dim frmDb As DB = New DB
        frmDb.Text = "Interventi lettera b)"
        frmDb.Show()
        If TXBcomune.Text = "" Then 'utentre regionale
            frmDb.CMBregione.Enabled = False
            frmDb.CMBregione.Text = TXBregione.Text
        Else
            frmDb.CMBregione.Enabled = False
            frmDb.CMBregione.Text = TXBregione.Text
            frmDb.CMBprovincia.Enabled = False
            frmDb.CMBprovincia.Text = TXBprovincia.Text
            frmDb.CMBcomune.Enabled = False
            frmDb.CMBcomune.Text = TXBcomune.Text
        End If
    End Sub
    ''' <summary>
    ''' Same setup as TSMModifica_b_Click: the Db and Modifica entries open the same form configured
    ''' the same way.
    ''' </summary>
    Private Sub TSMDb_b_Click(sender As Object, e As EventArgs) Handles TSMDb_b.Click
        Dim frmDb As DB = New DB
        frmDb.Text = "Interventi lettera b)"
        frmDb.Show()
        If TXBcomune.Text = "" Then 'utentre regionale
            frmDb.CMBregione.Enabled = False
            frmDb.CMBregione.Text = TXBregione.Text
            disabilita()
        Else
            frmDb.CMBregione.Enabled = False
            frmDb.CMBregione.Text = TXBregione.Text
            frmDb.CMBprovincia.Enabled = False
            frmDb.CMBprovincia.Text = TXBprovincia.Text
            frmDb.CMBcomune.Enabled = False
            frmDb.CMBcomune.Text = TXBcomune.Text
            disabilita()
        End If
    End Sub
    ''' <summary>
    ''' Toolbar copy of TSMDb_b_Click, including disabilita.
    ''' </summary>
    Private Sub TSBDb_b_Click(sender As Object, e As EventArgs) Handles TSBDb_b.Click
        Dim frmDb As DB = New DB
        frmDb.Text = "Interventi lettera b)"
        frmDb.Show()
        If TXBcomune.Text = "" Then 'utentre regionale
            frmDb.CMBregione.Enabled = False
            frmDb.CMBregione.Text = TXBregione.Text
            disabilita()
        Else
            frmDb.CMBregione.Enabled = False
            frmDb.CMBregione.Text = TXBregione.Text
            frmDb.CMBprovincia.Enabled = False
            frmDb.CMBprovincia.Text = TXBprovincia.Text
            frmDb.CMBcomune.Enabled = False
            frmDb.CMBcomune.Text = TXBcomune.Text
            disabilita()
        End If

    End Sub
    '----------importa db lettera B-------'
    Private Sub TSMImporta_b_Click(sender As Object, e As EventArgs) Handles TSMImporta_b.Click
        ' Opens inceptor_b modeless. No session values are passed, so regional and comune users
        ' get the same import form.
        Dim importa As inceptor_b = New inceptor_b
        importa.Text = "Importa database lettera b)"
        importa.Show()
    End Sub
    Private Sub TSBImporta_b_Click(sender As Object, e As EventArgs) Handles TSBImporta_b.Click
        Dim importa As inceptor_b = New inceptor_b
        importa.Text = "Importa database lettera b)"
        importa.Show()
    End Sub
    '----esporta lettera b--------'
    Private Sub TSMEsporta_b_Click(sender As Object, e As EventArgs) Handles TSMEsporta_b.Click
        ' Menu and toolbar share esporta_b, so both use one naming and copy path.
        esporta_b()
    End Sub

    Private Sub TSBEsporta_b_Click(sender As Object, e As EventArgs) Handles TSBEsporta_b.Click
        esporta_b()
    End Sub

    ''' <summary>
    ''' Builds a default file name from the current time and asks for a destination with SFDsalva.
    ''' On OK it copies the letter b database there. The method is Public, so code holding this form
    ''' instance can start the export.
    ''' </summary>
    Public Sub esporta_b()

        '------ punto in cui inserire la scritta "archivio" + data')
        Dim d As Date = Date.Now
        ' Passing the Date to Replace converts it to text using the current culture's short date
        ' and long time. With a dd/MM/yyyy HH:mm:ss culture, the three replacements give
        ' ddMMyyyy_HHmmss. Separators other than slash, colon and space stay in the name.
        Dim data As String = Trim(Replace(d, "/", ""))
        data = Trim(Replace(data, ":", ""))
        data = Trim(Replace(data, " ", "_"))
        '---------percorso predefinito quello del pc-----------'
        SFDsalva.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
        ' This is only a suggested name. The user can change it, and copia_file_b reads whatever
        ' SFDsalva.FileName holds once the dialog closes.
        SFDsalva.FileName = "archivio_b_" & data & ".mdb"
        ' SFDsalva is shared with esporta_c, which is why InitialDirectory and FileName are set
        ' again on each call before the dialog is shown.
        If SFDsalva.ShowDialog() = Windows.Forms.DialogResult.OK Then
            copia_file_b()
        End If

    End Sub

    ''' <summary>
    ''' Copies the letter b database file from the executable's folder to the chosen path. It must
    ''' run only after SFDsalva.ShowDialog returned OK, because it reads the dialog's FileName.
    ''' </summary>
    Private Sub copia_file_b()
        '---------percorso sorgente------'
        Dim percorsoSorgente As String = Application.StartupPath & "\R8FG70.mdb" '--percorso file database

        '-----------percorso destinazione--------
        Dim percorsoDestinazione As String = SFDsalva.FileName

        ' The third argument lets File.Copy overwrite an existing destination file. Errors such as
        ' a missing source or a locked target propagate to the click handler, since nothing here
        ' catches them.
        System.IO.File.Copy(percorsoSorgente, percorsoDestinazione, True)

    End Sub
    '-----------crea graduatoria------------
    Private Sub TSMGraduatoria_b_Click(sender As Object, e As EventArgs) Handles TSMGraduatoria_b.Click
        ' Opens the letter b ranking form, locks its location combos the same way the DB handlers
        ' do, then turns the toolbar off.
        Dim graduatoria As graduatoria_b = New graduatoria_b
        graduatoria.Text = "Graduatoria interventi lettera b)"
        graduatoria.Show()
        If TXBcomune.Text = "" Then 'utentre regionale
            graduatoria.CMBregione.Enabled = False
            graduatoria.CMBregione.Text = TXBregione.Text
            disabilita()
        Else
            graduatoria.CMBregione.Enabled = False
            graduatoria.CMBregione.Text = TXBregione.Text
            graduatoria.CMBprovincia.Enabled = False
            graduatoria.CMBprovincia.Text = TXBprovincia.Text
            graduatoria.CMBcomune.Enabled = False
            graduatoria.CMBcomune.Text = TXBcomune.Text
            disabilita()
        End If
    End Sub
    ''' <summary>
    ''' Toolbar copy of TSMGraduatoria_b_Click.
    ''' </summary>
    Private Sub TSBGraduatoria_b_Click(sender As Object, e As EventArgs) Handles TSBGraduatoria_b.Click
        Dim graduatoria As graduatoria_b = New graduatoria_b
        graduatoria.Text = "Graduatoria interventi lettera b)"
        graduatoria.Show()
        If TXBcomune.Text = "" Then 'utentre regionale
            graduatoria.CMBregione.Enabled = False
            graduatoria.CMBregione.Text = TXBregione.Text
            disabilita()
        Else
            graduatoria.CMBregione.Enabled = False
            graduatoria.CMBregione.Text = TXBregione.Text
            graduatoria.CMBprovincia.Enabled = False
            graduatoria.CMBprovincia.Text = TXBprovincia.Text
            graduatoria.CMBcomune.Enabled = False
            graduatoria.CMBcomune.Text = TXBcomune.Text
            disabilita()
        End If
    End Sub
    '-------------------funzioni ----------'

    Private Sub apri_nuova_b_comune()
        ' A comune user gets every location field fixed. Each combo is switched to DropDown, which
        ' lets Text hold a value that is not in its item list, then disabled and filled from this
        ' form.
        Dim inserisci As scheda_b = New scheda_b
        inserisci.Show()
        inserisci.CMBregione.DropDownStyle = ComboBoxStyle.DropDown
        inserisci.CMBregione.Enabled = False
        inserisci.CMBregione.Text = TXBregione.Text
        inserisci.CMBprovincia.DropDownStyle = ComboBoxStyle.DropDown
        inserisci.CMBprovincia.Enabled = False
        inserisci.CMBprovincia.Text = TXBprovincia.Text
        inserisci.CMBcomune.DropDownStyle = ComboBoxStyle.DropDown
        inserisci.CMBcomune.Enabled = False
        inserisci.CMBcomune.Text = TXBcomune.Text
    End Sub
    ''' <summary>
    ''' Regional version: only the region combo is set to DropDown, locked and filled. There is no
    ''' disabilita here, so each caller decides whether to call it.
    ''' </summary>
    Private Sub apri_nuova_b_regione()
        Dim inserisci As scheda_b = New scheda_b
        inserisci.Show()
        inserisci.CMBregione.DropDownStyle = ComboBoxStyle.DropDown
        inserisci.CMBregione.Enabled = False
        inserisci.CMBregione.Text = TXBregione.Text
    End Sub

    '-----------------db lettera "c"----------'

    Private Sub TSMApri_c_Click(sender As Object, e As EventArgs) Handles TSMApri_c.Click
        ' Unlike letter b, the c helpers call disabilita themselves, so every letter c open entry
        ' turns the toolbar off.
        If TXBcomune.Text = "" Then 'utentre regionale
            apri_nuova_c_regione()
        Else
            apri_nuova_c_comune()
        End If

    End Sub
    Private Sub TSBApri_c_Click(sender As Object, e As EventArgs) Handles TSBApri_c.Click
        If TXBcomune.Text = "" Then 'utentre regionale
            apri_nuova_c_regione()
        Else
            apri_nuova_c_comune()
        End If
    End Sub
    Private Sub TSBApri_c2_Click(sender As Object, e As EventArgs) Handles TSBApri_c2.Click
        If TXBcomune.Text = "" Then 'utentre regionale
            apri_nuova_c_regione()
        Else
            apri_nuova_c_comune()
        End If
    End Sub
    ''' <summary>
    ''' Opens the same DB form as the letter b handlers, told apart only by its caption. Every
    ''' letter c Modifica and Db handler also calls disabilita.
    ''' </summary>
    Private Sub TSMModifica_c_Click(sender As Object, e As EventArgs) Handles TSMModifica_c.Click


        Dim inserisci As DB = New DB
        inserisci.Text = "Interventi lettera c)"
        inserisci.Show()
        If TXBcomune.Text = "" Then 'utentre regionale
            inserisci.CMBregione.Enabled = False
            inserisci.CMBregione.Text = TXBregione.Text
            disabilita()
        Else
            inserisci.CMBregione.Enabled = False
            inserisci.CMBregione.Text = TXBregione.Text
            inserisci.CMBprovincia.Enabled = False
            inserisci.CMBprovincia.Text = TXBprovincia.Text
            inserisci.CMBcomune.Enabled = False
            inserisci.CMBcomune.Text = TXBcomune.Text
            disabilita()
        End If
    End Sub
    ''' <summary>
    ''' Toolbar copy of TSMModifica_c_Click.
    ''' </summary>
    Private Sub TSBModifica_c_Click(sender As Object, e As EventArgs) Handles TSBModifica_c.Click
        Dim inserisci As DB = New DB
        inserisci.Text = "Interventi lettera c)"
        inserisci.Show()
        If TXBcomune.Text = "" Then 'utentre regionale
            inserisci.CMBregione.Enabled = False
            inserisci.CMBregione.Text = TXBregione.Text
            disabilita()
        Else
            inserisci.CMBregione.Enabled = False
            inserisci.CMBregione.Text = TXBregione.Text
            inserisci.CMBprovincia.Enabled = False
            inserisci.CMBprovincia.Text = TXBprovincia.Text
            inserisci.CMBcomune.Enabled = False
            inserisci.CMBcomune.Text = TXBcomune.Text
            disabilita()
        End If
    End Sub
    ''' <summary>
    ''' Second toolbar copy of TSMModifica_c_Click.
    ''' </summary>
    Private Sub TSBModifica_c2_Click(sender As Object, e As EventArgs) Handles TSBModifica_c2.Click
        Dim inserisci As DB = New DB
        inserisci.Text = "Interventi lettera c)"
        inserisci.Show()
        If TXBcomune.Text = "" Then 'utentre regionale
            inserisci.CMBregione.Enabled = False
            inserisci.CMBregione.Text = TXBregione.Text
            disabilita()
        Else
            inserisci.CMBregione.Enabled = False
            inserisci.CMBregione.Text = TXBregione.Text
            inserisci.CMBprovincia.Enabled = False
            inserisci.CMBprovincia.Text = TXBprovincia.Text
            inserisci.CMBcomune.Enabled = False
            inserisci.CMBcomune.Text = TXBcomune.Text
            disabilita()
        End If
    End Sub

    ''' <summary>
    ''' Same setup as TSMModifica_c_Click.
    ''' </summary>
    Private Sub TSMDb_c_Click(sender As Object, e As EventArgs) Handles TSMDb_c.Click

        Dim inserisci As DB = New DB
        inserisci.Text = "Interventi lettera c)"
        inserisci.Show()
        If TXBcomune.Text = "" Then 'utentre regionale
            inserisci.CMBregione.Enabled = False
            inserisci.CMBregione.Text = TXBregione.Text
            disabilita()
        Else
            inserisci.CMBregione.Enabled = False
            inserisci.CMBregione.Text = TXBregione.Text
            inserisci.CMBprovincia.Enabled = False
            inserisci.CMBprovincia.Text = TXBprovincia.Text
            inserisci.CMBcomune.Enabled = False
            inserisci.CMBcomune.Text = TXBcomune.Text
            disabilita()
        End If
    End Sub
    ''' <summary>
    ''' Toolbar copy of TSMDb_c_Click.
    ''' </summary>
    Private Sub TSBDb_c_Click(sender As Object, e As EventArgs) Handles TSBDb_c.Click
        Dim inserisci As DB = New DB
        inserisci.Text = "Interventi lettera c)"
        inserisci.Show()
        If TXBcomune.Text = "" Then 'utentre regionale
            inserisci.CMBregione.Enabled = False
            inserisci.CMBregione.Text = TXBregione.Text
            disabilita()
        Else
            inserisci.CMBregione.Enabled = False
            inserisci.CMBregione.Text = TXBregione.Text
            inserisci.CMBprovincia.Enabled = False
            inserisci.CMBprovincia.Text = TXBprovincia.Text
            inserisci.CMBcomune.Enabled = False
            inserisci.CMBcomune.Text = TXBcomune.Text
            disabilita()
        End If

    End Sub
    '-----'importa db---"
    Private Sub TSMImporta_c_Click(sender As Object, e As EventArgs) Handles TSMImporta_c.Click
        ' Import form for letter c, opened modeless with no session values.
        Dim importa As inceptor_c = New inceptor_c
        importa.Text = "Importa database lettera c)"
        importa.Show()
    End Sub
    Private Sub TSBImporta_c_Click(sender As Object, e As EventArgs) Handles TSBImporta_c.Click
        Dim importa As inceptor_c = New inceptor_c
        importa.Text = "Importa database lettera c)"
        importa.Show()
    End Sub
    ''' <summary>
    ''' Menu and toolbar share esporta_c.
    ''' </summary>
    Private Sub TSMEsporta_c_Click(sender As Object, e As EventArgs) Handles TSMEsporta_c.Click
        esporta_c()
    End Sub
    Private Sub TSBEsporta_c_Click(sender As Object, e As EventArgs) Handles TSBEsporta_c.Click
        esporta_c()
    End Sub

    ''' <summary>
    ''' Letter c counterpart of esporta_b. Only the file name prefix and the source file in
    ''' copia_file_c differ.
    ''' </summary>
    Public Sub esporta_c()

        '------ punto in cui inserire la scritta "archivio" + data')
        Dim d As Date = Date.Now
        Dim data As String = Trim(Replace(d, "/", ""))
        data = Trim(Replace(data, ":", ""))
        data = Trim(Replace(data, " ", "_"))
        '---------percorso predefinito quello del pc-----------'
        SFDsalva.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
        ' The archivio_c_ prefix keeps this export apart from the letter b one, which otherwise
        ' builds the same time-based name.
        SFDsalva.FileName = "archivio_c_" & data & ".mdb"
        If SFDsalva.ShowDialog() = Windows.Forms.DialogResult.OK Then
            copia_file_c()
        End If

    End Sub
    ''' <summary>
    ''' Same rule as copia_file_b: call it only after SFDsalva returned OK.
    ''' </summary>
    Private Sub copia_file_c()
        '---------percorso sorgente------'
        Dim percorsoSorgente As String = Application.StartupPath & "\R8FG79.mdb" '--percorso file database

        '-----------percorso destinazione--------
        Dim percorsoDestinazione As String = SFDsalva.FileName

        ' Overwrites any existing destination file; exceptions are not handled here.
        System.IO.File.Copy(percorsoSorgente, percorsoDestinazione, True)
    End Sub
    ''' <summary>
    ''' Letter c ranking form with the same combo locking as the DB handlers, followed by
    ''' disabilita.
    ''' </summary>
    Private Sub TSMGraduatoria_c_Click(sender As Object, e As EventArgs) Handles TSMGraduatoria_c.Click
        Dim graduatoria As graduatoria_c = New graduatoria_c
        graduatoria.Text = "Graduatoria interventi lettera c)"
        graduatoria.Show()
        If TXBcomune.Text = "" Then 'utentre regionale
            graduatoria.CMBregione.Enabled = False
            graduatoria.CMBregione.Text = TXBregione.Text
            disabilita()
        Else
            graduatoria.CMBregione.Enabled = False
            graduatoria.CMBregione.Text = TXBregione.Text
            graduatoria.CMBprovincia.Enabled = False
            graduatoria.CMBprovincia.Text = TXBprovincia.Text
            graduatoria.CMBcomune.Enabled = False
            graduatoria.CMBcomune.Text = TXBcomune.Text
            disabilita()
        End If
    End Sub
    ''' <summary>
    ''' Toolbar copy of TSMGraduatoria_c_Click.
    ''' </summary>
    Private Sub TSBGraduatoria_c_Click(sender As Object, e As EventArgs) Handles TSBGraduatoria_c.Click
        Dim graduatoria As graduatoria_c = New graduatoria_c
        graduatoria.Text = "Graduatoria interventi lettera c)"
        graduatoria.Show()
        If TXBcomune.Text = "" Then 'utentre regionale
            graduatoria.CMBregione.Enabled = False
            graduatoria.CMBregione.Text = TXBregione.Text
            disabilita()
        Else
            graduatoria.CMBregione.Enabled = False
            graduatoria.CMBregione.Text = TXBregione.Text
            graduatoria.CMBprovincia.Enabled = False
            graduatoria.CMBprovincia.Text = TXBprovincia.Text
            graduatoria.CMBcomune.Enabled = False
            graduatoria.CMBcomune.Text = TXBcomune.Text
            disabilita()
        End If
    End Sub
    '-------------------funzioni ----------'

    Private Sub apri_nuova_c_comune()
        ' Same locking as apri_nuova_b_comune, but applied to scheda_c.
        Dim inserisci As scheda_c = New scheda_c
        inserisci.Show()
        inserisci.CMBregione.DropDownStyle = ComboBoxStyle.DropDown
        inserisci.CMBregione.Enabled = False
        inserisci.CMBregione.Text = TXBregione.Text
        inserisci.CMBprovincia.DropDownStyle = ComboBoxStyle.DropDown
        inserisci.CMBprovincia.Enabled = False
        inserisci.CMBprovincia.Text = TXBprovincia.Text
        inserisci.CMBcomune.DropDownStyle = ComboBoxStyle.DropDown
        inserisci.CMBcomune.Enabled = False
        inserisci.CMBcomune.Text = TXBcomune.Text

        ' The toolbar is switched off inside this helper, which is why the letter c open handlers
        ' do not call disabilita.
        disabilita()
    End Sub
    ''' <summary>
    ''' Regional letter c form: only the region is locked, and the toolbar is then switched off.
    ''' </summary>
    Private Sub apri_nuova_c_regione()
        Dim inserisci As scheda_c = New scheda_c
        inserisci.Show()
        inserisci.CMBregione.DropDownStyle = ComboBoxStyle.DropDown
        inserisci.CMBregione.Enabled = False
        inserisci.CMBregione.Text = TXBregione.Text
        disabilita()
    End Sub
    ''' <summary>
    ''' Both manual entries share aprimanuale.
    ''' </summary>
    Private Sub TSBManuale_Click(sender As Object, e As EventArgs) Handles TSBManuale.Click
        aprimanuale()

    End Sub

    ''' <summary>
    ''' Opens a new startup form, modeless, as the information window.
    ''' </summary>
    Private Sub TSBInfo_Click(sender As Object, e As EventArgs) Handles TSBInfo.Click
        Dim help As startup = New startup
        help.Show()

    End Sub
    Private Sub TSMManuale_Click(sender As Object, e As EventArgs) Handles TSMManuale.Click
        aprimanuale()
    End Sub

    Private Sub TSMInfo_Click(sender As Object, e As EventArgs) Handles TSMInfo.Click
        Dim help As startup = New startup
        help.Show()
    End Sub
    ''' <summary>
    ''' Launches AcroRd32.exe on manuale.pdf from the executable's folder, then releases the Process
    ''' object.
    ''' </summary>
    Private Sub aprimanuale()
        Dim xpdf As New Process
        With xpdf.StartInfo
            ' The path is wrapped in quotes so that a startup folder containing spaces reaches the
            ' reader as one argument.
            .Arguments = """" & Application.StartupPath & "\manuale.pdf"""
            ' With shell execute, the shell locates AcroRd32.exe by name. If it cannot be found,
            ' Start throws Win32Exception.
            .UseShellExecute = True
            .WindowStyle = ProcessWindowStyle.Normal
            .FileName = "AcroRd32.exe"
        End With
        xpdf.Start()
        ' Close and Dispose free only this Process object's resources; the reader keeps running.
        xpdf.Close()
        xpdf.Dispose()
    End Sub
    ''' <summary>
    ''' Switches off the toolbar buttons and the TSMInterventi and TSMGestioneDB menus after a child
    ''' form opens. The login handlers set these toolbar buttons back to enabled, but TSMInterventi
    ''' and TSMGestioneDB are not among the items they set.
    ''' </summary>
    Private Sub disabilita()
        TSBapri.Enabled = False
        TSBmodifica.Enabled = False
        TSMInterventi.Enabled = False
        TSBLetterab.Enabled = False
        TSBLetterac.Enabled = False
        TSBDb.Enabled = False
        TSBImporta.Enabled = False
        TSBEsporta.Enabled = False
        TSBGraduatoria.Enabled = False
        TSMGestioneDB.Enabled = False
    End Sub

    ''' <summary>
    ''' Both exit entries close this form.
    ''' </summary>
    Private Sub TSBesci_Click(sender As Object, e As EventArgs) Handles TSBesci.Click
        Me.Close()
    End Sub

    Private Sub TSMEsci_Click(sender As Object, e As EventArgs) Handles TSMEsci.Click
        Me.Close()
    End Sub
End Class
