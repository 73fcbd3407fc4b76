''' <summary>Printing the list through FImp on the stand-in printer (CUPS, cups-pdf).</summary>
Public Class PrintTests

    Private Function Impression(ByVal Cal As Global.Fenlanor.FCal) As Global.Fenlanor.FImp
        Post(Sub() Cal.BtImp.PerformClick())
        Attendre(Function() Fenetre("FImp") IsNot Nothing, "print window")
        Return Forms.FImp
    End Function

    <Fact>
    Public Sub Print_puts_every_line_of_the_list_on_paper_in_order()
        Dim Dossier As String = Environment.GetEnvironmentVariable("PDF_DIR")
        ' PDF files already in PDF_DIR are noted so that only the one this print makes is read.
        ' With no folder yet, none are noted.
        Dim Avant = If(IO.Directory.Exists(Dossier), IO.Directory.GetFiles(Dossier, "*.pdf"), {})
        Dim Cal = Calculatrice()
        Touches(Cal.Bt1, Cal.BtPlus, Cal.Bt2, Cal.BtEgale, Cal.Bt4, Cal.BtMulti, Cal.Bt3, Cal.BtEgale, Cal.Bt9, Cal.BtMoins, Cal.Bt5, Cal.BtEgale)
        Dim Liste = Lignes(Cal)
        Assert.Equal(3, Liste.Length)
        Dim Imp = Impression(Cal)
        ' Printing closes the window, whether or not it succeeds.
        Post(Sub() Imp.BtImp.PerformClick())
        Attendre(Function() Fenetre("FImp") Is Nothing, "print window closed")

        ' Printing is queued, so the folder is checked every half second, for up to a minute, for
        ' a new PDF.
        Dim Fin As Date = Now.AddSeconds(60)
        Dim Nouveaux As String() = {}
        Do While Nouveaux.Length = 0 AndAlso Now < Fin
            Threading.Thread.Sleep(500)
            If IO.Directory.Exists(Dossier) Then Nouveaux = IO.Directory.GetFiles(Dossier, "*.pdf").Except(Avant).ToArray()
        Loop
        Assert.Single(Nouveaux)
        Threading.Thread.Sleep(1000)
        ' pdftotext with -layout writes the page's text to standard output, selected by the -
        ' argument.
        Dim Lecture = Diagnostics.Process.Start(New ProcessStartInfo("pdftotext", "-layout """ & Nouveaux(0) & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Dim Texte As String = Lecture.StandardOutput.ReadToEnd()
        Lecture.WaitForExit()
        ' Each line must be found after the previous one, which checks both that all three lines
        ' were printed and their order. Position starts at -1, so the first search starts at 0.
        Dim Position As Integer = -1
        For Each Ligne In Liste
            Dim Ici As Integer = Texte.IndexOf(Ligne, Position + 1)
            Assert.True(Ici > Position, Ligne & " in " & Texte)
            Position = Ici
        Next
    End Sub

    <Fact>
    Public Sub Printer_and_font_dialogs_cancel_without_change_and_Annuler_closes()
        Dim Cal = Calculatrice()
        Dim Imp = Impression(Cal)
        ' The printer name is read before either dialog opens.
        Dim Imprimante As String = Run(Function() Imp.PrintDoc.PrinterSettings.PrinterName)
        For Each Bouton In {Imp.BtChoixImp, Imp.BtPolice}
            ' Each dialog is posted and then cancelled. Cancelling the printer dialog must leave
            ' the printer setting as it was.
            Post(Sub() Bouton.PerformClick())
            Repondre("DialogForm", DialogResult.Cancel)
        Next
        Assert.Equal(Imprimante, Run(Function() Imp.PrintDoc.PrinterSettings.PrinterName))
        Run(Sub() Imp.BtNul.PerformClick())
        Attendre(Function() Fenetre("FImp") Is Nothing, "print window closed")
    End Sub

End Class
