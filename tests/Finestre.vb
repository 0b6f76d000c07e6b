' Aiuto dei test: i MessageBox e le finestre modali del programma bloccano finché qualcuno non li
' chiude. Un timer della coda dei messaggi li trova tra le finestre aperte, annota il testo dei
' MessageBox e li chiude con la risposta scelta, e passa le altre finestre attese alla loro azione.
Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Module Finestre
    Public ReadOnly Messaggi As New List(Of String)
    Public Risposta As DialogResult = DialogResult.Yes
    Private ReadOnly attese As New List(Of KeyValuePair(Of Type, Action(Of Form)))
    Private WithEvents orologio As Timer

    ''' <summary>Svuota le note e le attese e avvia il timer, se non è già avviato.</summary>
    Public Sub Azzera()
        Messaggi.Clear()
        attese.Clear()
        Risposta = DialogResult.Yes
        If orologio Is Nothing Then
            orologio = New Timer With {.Interval = 30}
            orologio.Start()
        End If
    End Sub

    ''' <summary>Alla prossima finestra di tipo T che si apre, esegue azione (una volta).</summary>
    Public Sub Quando(Of T As Form)(azione As Action(Of T))
        attese.Add(New KeyValuePair(Of Type, Action(Of Form))(GetType(T), Sub(f) azione(DirectCast(f, T))))
    End Sub

    ''' <summary>Lascia lavorare la coda dei messaggi per il tempo dato.</summary>
    Public Sub Attendi(Optional millisecondi As Integer = 200)
        Dim fine = DateTime.Now.AddMilliseconds(millisecondi)
        While DateTime.Now < fine
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
    End Sub

    ''' <summary>Alza l'evento del controllo come lo alzano il suo clic o il suo tasto, chiamando il
    ''' metodo protetto On... (Mono sotto Xvfb non riceve né mouse né SendKeys).</summary>
    Public Sub Solleva(controllo As Control, metodo As String, e As EventArgs)
        controllo.GetType().GetMethod(metodo, BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, {e.GetType()}, Nothing).Invoke(controllo, {e})
    End Sub

    Private Sub orologio_Tick(sender As Object, e As EventArgs) Handles orologio.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If Not f.Visible Then Continue For
            If f.GetType().Name = "MessageBoxForm" Then
                Messaggi.Add(TestoDi(f))
                f.DialogResult = Risposta
                f.Close()
            Else
                Dim i = attese.FindIndex(Function(a) a.Key Is f.GetType())
                If i >= 0 Then
                    Dim azione = attese(i).Value
                    attese.RemoveAt(i)
                    azione(f)
                End If
            End If
        Next
    End Sub

    Private Function TestoDi(box As Form) As String
        For Each campo In box.GetType().GetFields(BindingFlags.Instance Or BindingFlags.NonPublic)
            If campo.FieldType Is GetType(String) AndAlso campo.Name.Contains("text") Then
                Return CStr(campo.GetValue(box))
            End If
        Next
        Return box.Text
    End Function
End Module
