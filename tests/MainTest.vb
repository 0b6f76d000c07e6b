Imports System.Globalization
Imports System.Threading

Public Class MainTest
    <Fact>
    Public Sub MainSiChiudeColPuntoDecimaleERestaApertaConLaVirgola()
        Finestre.Azzera()
        ' Saved so the Finally block can restore it whatever the asserts do.
        Dim cultura = Thread.CurrentThread.CurrentCulture
        Try
            ' Under en-US the decimal separator is a point, so main is expected to dispose itself
            ' as soon as it is shown and report a message about the separator.
            Thread.CurrentThread.CurrentCulture = New CultureInfo("en-US")
            Dim col_punto As New main
            col_punto.Show()
            Attendi()
            Assert.True(col_punto.IsDisposed)
            Assert.Contains(Messaggi, Function(m) m.Contains("separatore decimale"))

            Messaggi.Clear()
            ' Under it-IT the separator is a comma, so main stays visible and reports nothing.
            Thread.CurrentThread.CurrentCulture = New CultureInfo("it-IT")
            Dim con_virgola As New main
            con_virgola.Show()
            Attendi()
            Assert.True(con_virgola.Visible)
            Assert.Empty(Messaggi)
            con_virgola.Close()
        Finally
            Thread.CurrentThread.CurrentCulture = cultura
        End Try
    End Sub
End Class
