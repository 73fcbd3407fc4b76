''' <summary>
''' Decides whether the user may reach the calculator form FCal. On load it reads a serial from
''' SecurityManager, shows it, and adds one to a trial counter kept in persisted settings. Each time
''' the form is activated it reapplies the language and, if the saved activation flag is already
''' set, hides itself and opens FCal. The activate button passes the typed number to
''' SecurityManager.CheckKey and sets that flag on success. The trial button opens FCal only while
''' the counter is 10 or less, and Essai keeps the button's caption and image in step with the same
''' counter.
''' </summary>
Public Class FClé
    'Variables
    Dim Compteur As Integer
    Dim Serial As Long
    Dim x As Long

    'Multi lingue
    Private Sub FClé_Activated(sender As Object, e As EventArgs) Handles Me.Activated

        ' This runs on every activation, not only the first, so focus, language and the key check
        ' are repeated whenever the form regains focus.
        TbClé.Focus() 'Focus
        Langues.Choix() 'Langue par defaut
        Langues.MajLang() 'Menu langues
        ' Once a key has been accepted, this form is skipped: FCal takes over and its display box
        ' gets focus.
        If My.Settings.Clé = True Then 'Gestion de la clé
            Me.Hide()
            FCal.Show()
            FCal.TbAff.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Counts failed key checks for this form instance only. Load resets it to zero and it is never
    ''' saved.
    ''' </summary>
    Private NbEssai As Byte

    'Initialisation de la clé
    Private Sub FClé_Load(sender As Object, e As EventArgs) Handles Me.Load

        Dim Cle As New SecurityManager
        NbEssai = 0
        Serial = Cle.GetSerial()
        TbSN.Text = Serial
        x = Serial

        'Compteur essai
        Compteur = GetSetting("KLXL", "N°ESSAI", "Compteur", 0)
        Compteur = Compteur + 1
        SaveSetting("KLXL", "N°ESSAI", "Compteur", Compteur)
        ' Essai is called after the counter has been updated, so the button shows this run's
        ' number.
        Essai()

    End Sub

    'Vérifier la clé
    Private Sub BtActiv_Click(sender As System.Object, e As System.EventArgs) Handles BtActiv.Click

        Dim clepalpable As Long

        'Input
        If Not Long.TryParse(TbClé.Text, clepalpable) Then
            ' Langue 0, 1 and 2 select the French, English and Spanish messages. Any other value
            ' shows nothing but still exits.
            Select Case My.Settings.Langue
                Case 0
                    CMessageBoxFR.Show("Saisir une clé d'activation!", "Défaut de saisie", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Case 1
                    CMessageBoxEN.Show("Seize a key of activation!", "Seizure defect", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Case 2
                    CMessageBoxES.Show("¡Coger una clave de activación!", "Defecto de embargo", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End Select
            Exit Sub
        End If

        'Activation
        Dim Cle As New SecurityManager
        If Cle.CheckKey(clepalpable) Then
            Select Case My.Settings.Langue
                Case 0
                    CMessageBoxFR.Show("Calculatrice activée avec succès!", "Clé d'activation", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Case 1
                    CMessageBoxEN.Show("Calculator activated successfully!", "Activation Key", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Case 2
                    CMessageBoxES.Show("¡Calculadora activada con éxito!", "Clave de activación", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Select
            ' This flag is what lets the Activated handler skip the form next time.
            My.Settings.Clé = True
            Me.Hide()
            FCal.Show()
        Else
            Select Case My.Settings.Langue
                Case 0
                    CMessageBoxFR.Show("Echec de l'activation!", "Clé d'activation", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Case 1
                    CMessageBoxEN.Show("Activation failure!", "Activation Key", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Case 2
                    CMessageBoxES.Show("¡Fallo de activación!", "Clave de activación", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Select
            ' Example: wrong keys raise NbEssai to 1, 2, then 3. At 3 the test 3 > 2 closes the
            ' form.
            NbEssai = NbEssai + 1
            If NbEssai > 2 Then
                Me.Close()
            End If
            TbClé.Text = ""
        End If

    End Sub

    'Demande de la clé par mail
    Private Sub BtClé_Click(sender As System.Object, e As System.EventArgs) Handles BtClé.Click

        ' Any error while launching the mail handler is swallowed, so the button then does nothing
        ' visible.
        Try

            Dim pro As New Process()
            ' The serial shown in TbSN is appended to the message body, so the request carries the
            ' value the key must match.
            pro.StartInfo.FileName = "mailto:contact@vendor.example?subject=Clé d'activation Calculatrice FENLANOR V1.1" & "&body=Demande clé d'activation pour N° de série : " & Serial
            pro.StartInfo.Verb = "open"
            pro.StartInfo.CreateNoWindow = True
            pro.Start()

        Catch ex As Exception
        End Try

    End Sub

    'Si fin de V1 essais on ne peut pas essayer
    Private Sub BtEssai_Click(sender As System.Object, e As System.EventArgs) Handles BtEssai.Click

        ' The counter starts at 1, so loads 1 through 10 are allowed. The 11th load stores 11 and
        ' is refused here.
        If Compteur > 10 Then
            Select Case My.Settings.Langue
                Case 0
                    CMessageBoxFR.Show("Période d'essai terminée!", "Evaluation FENLANOR", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Case 1
                    CMessageBoxEN.Show("Ended tries!", "FENLANOR Evaluation", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Case 2
                    CMessageBoxES.Show("¡Ensayos acabadas!", "Evaluación FENLANOR", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End Select
            Exit Sub
        End If
        Me.Hide()
        FCal.Show()

    End Sub
    Private Sub LabSite_Click(sender As Object, e As EventArgs) Handles LabSite.Click

        Dim info As ProcessStartInfo = New ProcessStartInfo
        info.FileName = "http://www.vendor.example"
        info.Verb = "Open"
        info.CreateNoWindow = True
        Process.Start(info)

    End Sub

    Private Sub LabMail_Click(sender As Object, e As EventArgs) Handles LabMail.Click

        Dim pro As New Process()
        pro.StartInfo.FileName = "mailto:contact@vendor.example?subject=Calculatrice FENLANOR"
        pro.StartInfo.Verb = "open"
        pro.StartInfo.CreateNoWindow = True
        pro.Start()

    End Sub

    Private Sub BtAide_Click(sender As Object, e As EventArgs) Handles BtAide.Click

        Dim info As ProcessStartInfo = New ProcessStartInfo
        info.FileName = "http://www.vendor.example/fenlanor-excel-vba.html"
        info.Verb = "Open"
        info.CreateNoWindow = True
        Process.Start(info)

    End Sub

    Private Sub BtLang_Click(sender As Object, e As EventArgs) Handles BtLang.Click
        FLang.Show()
    End Sub

    ''' <summary>
    ''' Sets the normal caption first, then overrides both caption and image once past 10. For
    ''' example, Compteur 11 gives the ended text with the cancel image. With a Langue outside 0 to
    ''' 2, the caption is left unchanged but the image still updates.
    ''' </summary>
    Public Sub Essai()

        Select Case My.Settings.Langue
            Case 0
                BtEssai.Text = "Essai N°" & Compteur & " / 10"
            Case 1
                BtEssai.Text = "Try N°" & Compteur & " / 10"
            Case 2
                BtEssai.Text = "Ensayo N°" & Compteur & " / 10"
        End Select
        BtEssai.Image = My.Resources.ok
        If Compteur > 10 Then
            Select Case My.Settings.Langue
                Case 0
                    BtEssai.Text = "Essais terminés!"
                Case 1
                    BtEssai.Text = "Ended tries!"
                Case 2
                    BtEssai.Text = "¡Ensayos acabadas!"
            End Select
            BtEssai.Image = My.Resources.cancel
        End If

    End Sub

End Class
