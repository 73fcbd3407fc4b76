''' <summary>
''' A form that computes a duration in two ways and hands it back to FCal. The Times tab measures
''' between two times of day, counting an end at or before the start as the next day. The Dates tab
''' measures between two full date-and-time moments. Masked time fields are parsed when validated
''' into decimal hours, which the Times tab's = button uses. Any click or edit hides the shown
''' result and disables Ok until = is pressed again. Ok puts the duration into FCal.TbAff, a
''' bracketed summary into FCal.Durée, and optionally appends that summary to a log file.
''' </summary>
Public Class FTemps

    ''' <summary>
    ''' Both tabs share these two values, and whichever time field was validated last sets them.
    ''' They change only when a field is validated, as focus leaves it. The Dates tab's line takes
    ''' its times from DateDeb and DateFin instead.
    ''' </summary>
    Dim HeureDebut, Heurefin As Double
    ''' <summary>
    ''' The full start and end moments that BtEgaleDH_Click builds from the picker dates and typed
    ''' times; BtOkDH_Click reads them back for its summary.
    ''' </summary>
    Dim DateDeb, DateFin As Date

    ''' <summary>
    ''' Duration text "HHhMM" from whichever = button ran last; each Ok button first copies it to
    ''' FCal.TbAff and then overwrites it with the bracketed summary.
    ''' </summary>
    Dim Résultat As String

    ''' <summary>
    ''' Runs however the form closes, so focus also returns to FCal.TbAff after BtNulDH or the
    ''' window's close box.
    ''' </summary>
    Private Sub FTemps_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        FCal.TbAff.Focus()
    End Sub

    Private Sub FTemps_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        HeureDebutMask.Mask = "00:00" 'Force l'utilisateur à n'entrer que des chiffres
        HeureDebutMaskDH.Mask = "00:00" 'Force l'utilisateur à n'entrer que des chiffres
        HeureDebutMask.ValidatingType = GetType(Date)
        HeureDebutMaskDH.ValidatingType = GetType(Date)
        HeureFinMask.Mask = "00:00" 'Force l'utilisateur à n'entrer que des chiffres
        HeureFinMaskDH.Mask = "00:00" 'Force l'utilisateur à n'entrer que des chiffres
        HeureFinMask.ValidatingType = GetType(Date)
        HeureFinMaskDH.ValidatingType = GetType(Date)
        HeureDebutMask.Text = "00:00"
        HeureDebutMaskDH.Text = "00:00"
        HeureFinMask.Text = "00:00"
        HeureFinMaskDH.Text = "00:00"
        ' Both pickers start on today's date, so with both times at 00:00 the Dates tab first
        ' shows 00h00.
        DTP1.Value = Now
        DTP2.Value = Now
        ' 0 and 24 match the two 00:00 fields read as one full day: the = call below gets 24 − 0
        ' and shows 24h00 with Ok enabled before anything is typed.
        HeureDebut = 0.0
        Heurefin = 24.0
        ' Called directly to fill both result labels at start; neither handler uses sender or e.
        BtEgale_Click(Nothing, Nothing)
        BtEgaleDH_Click(Nothing, Nothing)
        HeureDebutMask.Select()
    End Sub

    Private Sub BtNul_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtNul.Click
        FCal.TbAff.Focus()
        Me.Close()
    End Sub
    Private Sub BtNulDH_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtNulDH.Click
        Me.Close()
    End Sub

    Private Sub HeureDebutMask_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles HeureDebutMask.Click, HeureDebutMask.TextChanged
        ' Hiding the result and disabling Ok on a click or on any change of the time, also one
        ' typed after Tab, forces = to be pressed again, so a duration for earlier entries cannot be
        ' confirmed.
        Lab24h.Visible = False
        LabDurée.Visible = False
        BtOk.Enabled = False
    End Sub
    Private Sub HeureFinMask_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles HeureFinMask.Click, HeureFinMask.TextChanged
        Lab24h.Visible = False
        LabDurée.Visible = False
        BtOk.Enabled = False
    End Sub
    ''' <summary>
    ''' Dates-tab counterpart; this tab has no next-day label, so only the duration and Ok are
    ''' reset.
    ''' </summary>
    Private Sub HeureDebutMaskDH_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HeureDebutMaskDH.Click, HeureDebutMaskDH.TextChanged
        LabDuréeDH.Visible = False
        BtOkDH.Enabled = False
    End Sub
    Private Sub HeureFinMaskDH_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HeureFinMaskDH.Click, HeureFinMaskDH.TextChanged
        LabDuréeDH.Visible = False
        BtOkDH.Enabled = False
    End Sub

    ''' <summary>
    ''' Selecting everything on focus lets typed digits replace the whole "HH:MM" rather than insert
    ''' into it.
    ''' </summary>
    Private Sub HeureFinMask_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles HeureFinMask.GotFocus
        HeureFinMask.SelectAll()
    End Sub

    Private Sub HeureDebutMask_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles HeureDebutMask.GotFocus
        HeureDebutMask.SelectAll()
    End Sub

    Private Sub HeureDebutMaskDH_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HeureDebutMaskDH.GotFocus
        HeureDebutMaskDH.SelectAll()
    End Sub
    Private Sub HeureFinMaskDH_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HeureFinMaskDH.GotFocus
        HeureFinMaskDH.SelectAll()
    End Sub

    Private Sub HeureDebutMask_TypeValidationCompleted(ByVal sender As Object, ByVal e As System.Windows.Forms.TypeValidationEventArgs) Handles HeureDebutMask.TypeValidationCompleted
        ' Input is invalid when the masked text does not parse as a Date, such as "25:00" or
        ' "12:75". The message language follows My.Settings.Langue 0, 1 or 2, and any other value
        ' shows none. HeureDebut keeps its previous value.
        If Not e.IsValidInput Then
            Select Case My.Settings.Langue
                Case 0
                    CMessageBoxFR.Show("Erreur de saisie sur heure de début!", "Défaut de saisie", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Case 1
                    CMessageBoxEN.Show("Typing error hour of the beginning!", "Seizure defect", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Case 2
                    CMessageBoxES.Show("¡Fallo de entrada de la hora del comienzo!", "Defecto de embargo", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Select
            ' Setting the text also raises TextChanged, which hides the result and disables Ok.
            HeureDebutMask.Text = "00:00"
            HeureDebutMask.SelectAll()
            HeureDebutMask.Focus()
            Exit Sub
        Else
            Dim Chaîne As String = HeureDebutMask.Text
            ' Val reads only "." as a decimal point, whatever the culture, so "08:30" becomes 8.3;
            ' the next line turns the .30 minutes into a fraction, giving 8 + 0.49998.
            Chaîne = Chaîne.Replace(":", ".")
            HeureDebut = Val(Chaîne)
            HeureDebut = Int(Val(Chaîne)) + ConvCent(HeureDebut)
        End If
    End Sub
    ''' <summary>
    ''' The Dates-tab fields write the same HeureDebut and Heurefin as the Times tab, though
    ''' BtEgaleDH_Click reads only their text.
    ''' </summary>
    Private Sub HeureDebutMaskDH_TypeValidationCompleted(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TypeValidationEventArgs) Handles HeureDebutMaskDH.TypeValidationCompleted
        If Not e.IsValidInput Then
            Select Case My.Settings.Langue
                Case 0
                    CMessageBoxFR.Show("Erreur de saisie sur heure de début!", "Défaut de saisie", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Case 1
                    CMessageBoxEN.Show("Typing error hour of the beginning!", "Seizure defect", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Case 2
                    CMessageBoxES.Show("¡Fallo de entrada de la hora del comienzo!", "Defecto de embargo", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Select
            HeureDebutMaskDH.Text = "00:00"
            HeureDebutMaskDH.SelectAll()
            HeureDebutMaskDH.Focus()
            Exit Sub
        Else
            Dim Chaîne As String = HeureDebutMaskDH.Text
            Chaîne = Chaîne.Replace(":", ".")
            HeureDebut = Val(Chaîne)
            HeureDebut = Int(Val(Chaîne)) + ConvCent(HeureDebut)
        End If
    End Sub

    ''' <summary>
    ''' Parsed like the start. "00:00" gives 0, which = always moves to 24 because it is never above
    ''' the start.
    ''' </summary>
    Private Sub HeureFinMask_TypeValidationCompleted(ByVal sender As Object, ByVal e As System.Windows.Forms.TypeValidationEventArgs) Handles HeureFinMask.TypeValidationCompleted
        If Not e.IsValidInput Then
            Select Case My.Settings.Langue
                Case 0
                    CMessageBoxFR.Show("Erreur de saisie sur heure de fin!", "Défaut de saisie", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Case 1
                    CMessageBoxEN.Show("Typing error hour of the end!", "Seizure defect", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Case 2
                    CMessageBoxES.Show("¡Fallo de entrada de la hora del final!", "Defecto de embargo", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Select
            HeureFinMask.Text = "00:00"
            HeureFinMask.SelectAll()
            HeureFinMask.Focus()
            Exit Sub
        Else
            Dim Chaîne As String = HeureFinMask.Text
            Chaîne = Chaîne.Replace(":", ".")
            Heurefin = Val(Chaîne)
            Heurefin = Int(Val(Chaîne)) + ConvCent(Heurefin)
        End If
    End Sub
    Private Sub HeureFinMaskDH_TypeValidationCompleted(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TypeValidationEventArgs) Handles HeureFinMaskDH.TypeValidationCompleted
        If Not e.IsValidInput Then
            Select Case My.Settings.Langue
                Case 0
                    CMessageBoxFR.Show("Erreur de saisie sur heure de fin!", "Défaut de saisie", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Case 1
                    CMessageBoxEN.Show("Typing error hour of the end!", "Seizure defect", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Case 2
                    CMessageBoxES.Show("¡Fallo de entrada de la hora del final!", "Defecto de embargo", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Select
            HeureFinMaskDH.Text = "00:00"
            HeureFinMaskDH.SelectAll()
            HeureFinMaskDH.Focus()
            Exit Sub
        Else
            Dim Chaîne As String = HeureFinMaskDH.Text
            Chaîne = Chaîne.Replace(":", ".")
            Heurefin = Val(Chaîne)
            Heurefin = Int(Val(Chaîne)) + ConvCent(Heurefin)
        End If

    End Sub

    Private Sub BtEgale_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtEgale.Click
        Lab24h.Visible = False
        LabDurée.Visible = True
        ' An end at or before the start counts as the next day: 22:00 to 02:00 gives 26 − 22 = 4,
        ' shown as 04h00, and equal times give 24h00. An end that still carries the 24 added by an
        ' earlier = goes back to the time typed first, so a new start is compared with it.
        If Heurefin > 24 Then Heurefin = Heurefin - 24
        If Heurefin <= HeureDebut Then
            Heurefin = Heurefin + 24
            Lab24h.Visible = True
        End If
        ' Example: 08:30 to 17:15 gives 17.24999 − 8.49998 = 8.75001, shown as 08h45.
        Dim Diff As Double = Heurefin - HeureDebut
        Résultat = ConvHHMM(Diff)
        LabDurée.Text = Résultat
        BtOk.Enabled = True
    End Sub

    Private Sub BtEgaleDH_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtEgaleDH.Click
        ' The picker values carry a time of day, so only their .Date part is kept below.
        DateDeb = DTP1.Value
        DateFin = DTP2.Value
        ' FormatDateTime turns the typed "08:30" into a time-only string, which is joined to the
        ' picker's date and converted back to a Date under the current culture.
        Me.DateDeb = DateDeb.Date & " " & FormatDateTime(HeureDebutMaskDH.Text, DateFormat.GeneralDate)
        Me.DateFin = DateFin.Date & " " & FormatDateTime(HeureFinMaskDH.Text, DateFormat.GeneralDate)
        ' Whole minutes between the two moments, with the sign dropped below so the order does not
        ' matter. Example: 22:00 one day to 02:30 the next gives 270, so 4 and 30, "04h30". Hours
        ' are not capped: three days give "72h00".
        Dim Diff As Double = DateDiff("n", DateDeb, DateFin)
        LabDuréeDH.Visible = True
        Résultat = Format(Int(Math.Abs(Diff) / 60), "00") & "h" & Format(Math.Abs(Diff) - Int(Math.Abs(Diff) / 60) * 60, "00")
        LabDuréeDH.Text = Résultat
        BtOkDH.Enabled = True
    End Sub

    Private Sub BtOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtOk.Click
        ' FCal.TbAff gets the bare duration before Résultat is rebuilt as the summary.
        FCal.TbAff.Text = Résultat
        ' An overnight range keeps the 24 that = added: 22:00 to 02:00 logs
        ' "[22h00=>26h00=04h00]".
        Me.Résultat = "[" & ConvHHMM(HeureDebut) & "=>" & ConvHHMM(Heurefin) & "=" & Résultat & "]"
        ' One line is appended for each Ok while logging is on, to the file named by
        ' My.Settings.FicLog.
        If My.Settings.Log = True Then
            System.IO.File.AppendAllText(My.Settings.FicLog, Résultat & vbCrLf)
        End If
        FCal.Durée = Résultat
        FCal.TbAff.Focus()
        Me.Close()
    End Sub

    Private Sub BtOkDH_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtOkDH.Click
        FCal.TbAff.Text = Résultat
        ' Times come from TimeOfDay in decimal hours (22.5 gives 22h30), and dates in short date
        ' form.
        Me.Résultat = "[" & FormatDateTime(DateDeb, DateFormat.ShortDate) & " " & ConvHHMM(DateDeb.TimeOfDay.TotalHours) & "=>" & FormatDateTime(DateFin, DateFormat.ShortDate) & " " & ConvHHMM(DateFin.TimeOfDay.TotalHours) & "=" & Résultat & "]"
        If My.Settings.Log = True Then
            System.IO.File.AppendAllText(My.Settings.FicLog, Résultat & vbCrLf)
        End If
        FCal.Durée = Résultat
        FCal.TbAff.Focus()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs on each edit together with the Click/TextChanged handler above and also empties the
    ''' label text; the end field has the same pair.
    ''' </summary>
    Private Sub HeureDebutMask_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles HeureDebutMask.TextChanged
        LabDurée.Text = ""
    End Sub

    Private Sub HeureFinMask_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles HeureFinMask.TextChanged
        LabDurée.Text = ""
    End Sub

    ''' <summary>
    ''' Multiplying the hundredths by 1.6666 stands in for dividing minutes by 60: .30 gives
    ''' 0.49998. The result is slightly low, and ConvHHMM's rounding to whole minutes recovers it.
    ''' </summary>
    Private Function ConvCent(ByVal Valeur As Double)
        Valeur = (Valeur - Int(Valeur)) * 1.6666
        Return Valeur
    End Function
    Private Function ConvHHMM(ByVal Valeur As Double) As String
        Dim Heures As Integer
        Dim Minutes As Integer
        Dim Chaîne As String

        ' Fix keeps the whole hours. The fraction times 60 is rounded by the conversion to
        ' Integer: 8.75001 gives 45.0006, so 45. "00" pads but does not cap, so 26 shows "26h00".
        Heures = Fix(Valeur)
        Minutes = ((Math.Abs(Valeur) - Int(Math.Abs(Valeur))) * 60)
        Chaîne = Format(Heures, "00") & "h" & Format(Minutes, "00")
        Return Chaîne
    End Function

    ''' <summary>
    ''' A new date invalidates the shown duration just as an edited time does; DTP2 is handled the
    ''' same.
    ''' </summary>
    Private Sub DTP1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DTP1.ValueChanged
        LabDuréeDH.Visible = False
        BtOkDH.Enabled = False
    End Sub
    Private Sub DTP2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DTP2.ValueChanged
        LabDuréeDH.Visible = False
        BtOkDH.Enabled = False
    End Sub

    Private Sub TabDate_Selecting(ByVal sender As Object, ByVal e As System.Windows.Forms.TabControlCancelEventArgs) Handles TabDate.Selecting
        ' Puts focus on the first date picker when SelectedIndex is 1 as the selection changes.
        If TabDate.SelectedIndex = 1 Then
            DTP1.Select()
        End If
    End Sub
End Class
