''' <summary>
''' Message box of the program's windows in English: CSysMsgBoxHookEN gives its buttons English
''' labels.
''' </summary>
Public Class CMessageBoxEN

    ''' <summary>Shows the box between HookDialog and UnHookDialog and returns the button the user chose.</summary>
    Public Shared Function Show(ByVal Texte As String, ByVal Titre As String, ByVal Boutons As MessageBoxButtons, ByVal Icone As MessageBoxIcon) As DialogResult
        Dim Hook As New CSysMsgBoxHookEN
        Hook.HookDialog()
        Show = MessageBox.Show(Texte, Titre, Boutons, Icone)
        Hook.UnHookDialog()
    End Function

End Class
