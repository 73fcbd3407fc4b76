''' <summary>The language window, from the start window and from the calculator.</summary>
Public Class LangTests

    <Fact>
    Public Sub Flags_switch_captions_messages_and_the_kept_setting()
        Dim Cle = Lancement()
        Run(Sub() Cle.BtLang.PerformClick())
        Attendre(Function() Fenetre("FLang") IsNot Nothing, "language window")
        ' The English flag closes the language window at once and stores 1 in Settings.Langue. It
        ' also rewrites the start window's caption, its trial button and its messages.
        Run(Sub() Clic(Forms.FLang.PbAnglais))
        Assert.Null(Fenetre("FLang"))
        Assert.Equal(1, CInt(Settings.Langue))
        Assert.Equal("Activation Key FENLANOR", Run(Function() Cle.Text))
        Assert.Equal("Try N°1 / 10", Run(Function() Cle.BtEssai.Text))
        Post(Sub() Cle.BtActiv.PerformClick())
        Assert.Equal("Seize a key of activation!", Boite())

        Run(Sub() Cle.BtEssai.PerformClick())
        Dim Cal = Forms.FCal
        ' From the calculator, choosing Spanish rewrites the calculator's title and tooltips, and
        ' also the hidden start window's trial button.
        Post(Sub() Clic(Cal.ImgLang))
        Attendre(Function() Fenetre("FLang") IsNot Nothing, "language window over the calculator")
        Run(Sub() Clic(Forms.FLang.PbEspagnol))
        Attendre(Function() Fenetre("FLang") Is Nothing, "language window closed")
        Assert.Equal("Calculadora FENLANOR", Run(Function() Cal.Text))
        Assert.Equal("Borrar : Reiniciar la calculadora", Run(Function() Cal.LeToolTip.GetToolTip(Cal.BtClear)))
        Assert.Equal("Ensayo N°1 / 10", Run(Function() Cle.BtEssai.Text))
    End Sub

End Class
