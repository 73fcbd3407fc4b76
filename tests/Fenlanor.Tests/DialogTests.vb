''' <summary>The duration and title windows, information, quitting.</summary>
Public Class DialogTests

    ''' <summary>
    ''' The click is posted rather than run, and the window is awaited by name before its default
    ''' instance is used.
    ''' </summary>
    Private Function Durée(ByVal Cal As Global.Fenlanor.FCal) As Global.Fenlanor.FTemps
        Post(Sub() Cal.BtDurée.PerformClick())
        Attendre(Function() Fenetre("FTemps") IsNot Nothing, "duration window")
        Return Forms.FTemps
    End Function

    ''' <summary>Types the time and moves the focus on, which validates it.</summary>
    Private Sub Heure(ByVal Boite As MaskedTextBox, ByVal Texte As String, ByVal Suivant As Control)
        ' The box gets the focus before its text changes, so moving the focus away afterwards
        ' raises its validation, which reads the typed time. The move is posted because a refused
        ' time opens a message box.
        Run(Sub()
                Boite.Focus()
                Boite.Text = Texte
            End Sub)
        Post(Sub() Suivant.Focus())
    End Sub

    <Fact>
    Public Sub Hours_tab_counts_an_earlier_end_as_next_day_and_hands_the_line_to_the_list()
        Dim Cal = Calculatrice()
        With Durée(Cal)
            ' 22:00 to 02:00: an end earlier than the start counts as the next day, so 24 + 2 − 22
            ' = 4 hours, and Lab24h marks it.
            Heure(.HeureDebutMask, "22:00", .HeureFinMask)
            Heure(.HeureFinMask, "02:00", .BtEgale)
            Run(Sub() .BtEgale.PerformClick())
            Assert.Equal("04h00", Run(Function() .LabDurée.Text))
            Assert.True(Run(Function() .Lab24h.Visible))
            ' A start typed after =, with no click, disables Ok, and = compares it with the end as typed.
            Heure(.HeureDebutMask, "01:00", .BtEgale)
            Assert.False(Run(Function() .BtOk.Enabled))
            Run(Sub() .BtEgale.PerformClick())
            Assert.Equal("01h00", Run(Function() .LabDurée.Text))
            Heure(.HeureDebutMask, "22:00", .BtEgale)
            Run(Sub() .BtEgale.PerformClick())
            ' Back to 22:00 and = again, which enables Ok once more before it is clicked.
            Run(Sub() .BtOk.PerformClick())
        End With
        Assert.Equal("04h00", Run(Function() Cal.TbAff.Text))
        Touches(Cal.BtPlus, Cal.Bt1, Cal.BtEgale)
        ' Ok hands 04h00 to the calculator's display along with the line [22h00=>26h00=04h00],
        ' whose end is 2 + 24 = 26h00. That line is listed ahead of the next operation, which
        ' takes 04h00 as its first operand.
        Assert.Equal({"[22h00=>26h00=04h00]", "04h00 + 01h00 = 05h00"}, Lignes(Cal))
    End Sub

    <Fact>
    Public Sub Hours_tab_refuses_an_invalid_time()
        Dim Cal = Calculatrice()
        With Durée(Cal)
            ' 25 hours is refused on validation: a message box appears, and the box is reset to
            ' 00:00.
            Heure(.HeureDebutMask, "25:00", .HeureFinMask)
            Assert.Equal("Erreur de saisie sur heure de début!", Boite())
            Assert.Equal("00:00", Run(Function() .HeureDebutMask.Text))
        End With
    End Sub

    <Fact>
    Public Sub Dates_tab_counts_the_minutes_between_two_dates()
        Dim Cal = Calculatrice()
        With Durée(Cal)
            Run(Sub()
                    ' Index 1 is the Dates tab, and the two dates are one day apart.
                    .TabDate.SelectedIndex = 1
                    .DTP1.Value = #3/14/2026#
                    .DTP2.Value = #3/15/2026#
                End Sub)
            Heure(.HeureDebutMaskDH, "08:00", .HeureFinMaskDH)
            Heure(.HeureFinMaskDH, "10:30", .BtEgaleDH)
            ' One day plus 08:00 to 10:30 gives 24 + 2.5 = 26h30.
            Run(Sub() .BtEgaleDH.PerformClick())
            Assert.Equal("26h30", Run(Function() .LabDuréeDH.Text))
            Run(Sub() .BtOkDH.PerformClick())
        End With
        Assert.Equal("26h30", Run(Function() Cal.TbAff.Text))
        ' Cal.Durée keeps the bracketed record with dates written in the test thread's culture,
        ' which is day first here.
        Assert.Equal("[14/03/2026 08h00=>15/03/2026 10h30=26h30]", Run(Function() Cal.Durée))
    End Sub

    <Fact>
    Public Sub Dates_tab_takes_its_own_times_under_a_month_first_culture()
        Dim Cal = Calculatrice()
        ' The UI thread runs each action with the culture of the test thread that sends it.
        Dim Avant = Threading.Thread.CurrentThread.CurrentCulture
        ' en-US writes dates month first.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-US")
        Try
            With Durée(Cal)
                ' The start is typed on the Hours tab only, and the Dates tab's own start box is
                ' left at 00:00. So the duration is 24 + 10.5 = 34h30, which shows that the Hours
                ' tab's time is not used.
                Heure(.HeureDebutMask, "22:00", .HeureFinMask)
                Run(Sub()
                        .TabDate.SelectedIndex = 1
                        .DTP1.Value = #3/14/2026#
                        .DTP2.Value = #3/15/2026#
                    End Sub)
                Heure(.HeureFinMaskDH, "10:30", .BtEgaleDH)
                Run(Sub() .BtEgaleDH.PerformClick())
                Assert.Equal("34h30", Run(Function() .LabDuréeDH.Text))
                Run(Sub() .BtOkDH.PerformClick())
            End With
            Assert.Equal("[3/14/2026 00h00=>3/15/2026 10h30=34h30]", Run(Function() Cal.Durée))
        Finally
            ' The culture belongs to the thread, so it is restored even when an assertion fails.
            Threading.Thread.CurrentThread.CurrentCulture = Avant
        End Try
    End Sub

    <Fact>
    Public Sub Title_is_added_to_the_list_and_empty_text_adds_nothing()
        Dim Cal = Calculatrice()
        Post(Sub() Cal.BtIns.PerformClick())
        Attendre(Function() Fenetre("FTitre") IsNot Nothing, "title window")
        Dim Titre = Forms.FTitre
        ' With an empty title, Ok does nothing and the window stays open.
        Run(Sub() Titre.BtOk.PerformClick())
        Assert.True(Run(Function() Titre.Visible))
        Run(Sub()
                Titre.TbTitre.Text = "Chantier Nord"
                Titre.BtOk.PerformClick()
            End Sub)
        ' With text, the window closes and the title is listed exactly as typed.
        Attendre(Function() Fenetre("FTitre") Is Nothing, "title window closed")
        Assert.Equal({"Chantier Nord"}, Lignes(Cal))
    End Sub

    <Fact>
    Public Sub Information_shows_the_conditions_in_the_chosen_language()
        Dim Cal = Calculatrice()
        ' Posted because the information opens in a message box, in the chosen language, which is
        ' French here.
        Post(Sub() Clic(Cal.PbInfo))
        Assert.Contains("Cette version V1.1 est uniquement une version d'évaluation gratuite.", Boite())
    End Sub

    <Fact>
    Public Sub Closing_asks_first_and_No_keeps_the_calculator()
        Dim Cal = Calculatrice()
        ' Captured first: once the start window is disposed, Forms.FClé would hand out a new
        ' instance.
        Dim Cle = Forms.FClé
        Post(Sub() Cal.Close())
        ' No cancels the closing.
        Assert.Equal("Fermer l'application?", Boite(DialogResult.No))
        Assert.True(Run(Function() Cal.Visible))
        Post(Sub() Cal.Close())
        Boite(DialogResult.Yes)
        ' Yes closes the calculator and the start window with it.
        Attendre(Function() Cal.IsDisposed AndAlso Cle.IsDisposed, "calculator and start window closed")
    End Sub

End Class
