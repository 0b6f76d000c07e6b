' Finestra delle informazioni sul programma (Help > Informazioni), dai dati di My.Application.Info.
Public Class startup
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Dim info As Microsoft.VisualBasic.ApplicationServices.AssemblyInfo = My.Application.Info
        Me.Text = "Informazioni su " & info.Title
        Me.ClientSize = New System.Drawing.Size(360, 120)
        Dim testo As New Label
        ' The label fills the whole 360 by 120 client area, and its padding keeps the text 10
        ' pixels from each edge.
        testo.Dock = DockStyle.Fill
        testo.Padding = New Padding(10)
        testo.Text = info.ProductName & Environment.NewLine & "Versione " & info.Version.ToString() & Environment.NewLine & info.Copyright & Environment.NewLine & info.Description
        Me.Controls.Add(testo)
    End Sub
End Class
