''' <summary>
''' Message box of the program's windows for this language: shown as it is.
''' </summary>
Public Class CMessageBoxES

    ''' <summary>Shows the box and returns the button the user chose.</summary>
    Public Shared Function Show(ByVal Texte As String, ByVal Titre As String, ByVal Boutons As MessageBoxButtons, ByVal Icone As MessageBoxIcon) As DialogResult
        Return MessageBox.Show(Texte, Titre, Boutons, Icone)
    End Function

End Class
