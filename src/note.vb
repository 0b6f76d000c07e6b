' Finestre delle note e degli aiuti che le icone informative di scheda_b, scheda_c e inceptor_c
' aprono dall'istanza predefinita. Il loro testo non è nei sorgenti: ognuna è una finestra vuota
' con il titolo di ciò che l'icona affianca.

Public Class info_1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The constructor sets only the caption and adds no controls, so the window opens empty at the
    ''' default form size. Every class in this file follows the same pattern.
    ''' </summary>
    Public Sub New()
        Me.Text = "Numero medio di occupanti"
    End Sub
End Class

Public Class info_2
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "Superficie lorda complessiva"
    End Sub
End Class

''' <summary>
''' In scheda_b, IPB_4 shows this form, IPB_5 shows nota_2, IPB_6 shows nota_3 and IPB_2 shows
''' nota_5, each through Show on the default instance.
''' </summary>
Public Class nota_1
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "Altri interventi con contributi pubblici"
    End Sub
End Class

Public Class nota_2
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "Area classificata R4 (PAI)"
    End Sub
End Class

Public Class nota_3
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The caption is fixed at construction, and nothing in this form changes it later.
    ''' </summary>
    Public Sub New()
        Me.Text = "Art. 51 del D.P.R. n. 380/2001"
    End Sub
End Class

Public Class nota_4
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "Residenza stabile e continuativa"
    End Sub
End Class

Public Class nota_5
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "Indice di rischio"
    End Sub
End Class

Public Class nota_6
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "Variazione della classificazione sismica"
    End Sub
End Class

Public Class nota_7
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "Ordinanza di sgombero"
    End Sub
End Class

Public Class nota_8
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "Richieste uguali"
    End Sub
End Class

Public Class nota_9
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "Richieste modificate"
    End Sub
End Class

Public Class nota_10
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "Richieste non importate"
    End Sub
End Class

Public Class Piano
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "Piano di emergenza o CLE"
    End Sub
End Class

Public Class Classificazione
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The title is set in the constructor, so each instance shows the same caption. This includes
    ''' a default instance created again after the previous one is closed.
    ''' </summary>
    Public Sub New()
        Me.Text = "Classificazione sismica del Comune"
    End Sub
End Class
