Public Class FLang

    Private Sub PbFrance_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbFrance.Click
        Choisir(0)
    End Sub

    Private Sub PbAnglais_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbAnglais.Click
        Choisir(1)
    End Sub

    Private Sub PbEspagnol_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbEspagnol.Click
        Choisir(2)
    End Sub

    ''' <summary>
    ''' Langue is the column of Langues.TabLang: 0 French, 1 English, 2 Spanish. Every window's
    ''' captions, and the trial button's text, are written again in that language.
    ''' </summary>
    Private Sub Choisir(ByVal Langue As Byte)
        My.Settings.Langue = Langue
        Langues.Choix()
        Langues.MajLang()
        FClé.Essai()
        Me.Close()
    End Sub

End Class
