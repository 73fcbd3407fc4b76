''' <summary>The start window, the trial, the activation key, the links, the key generator.</summary>
Public Class StartTests

    <Fact>
    Public Sub Start_window_shows_the_serial_number_and_counts_the_launch()
        ' Lancement's argument is the number of launches already counted. With 0, this launch is
        ' the first, shown as N°1 and stored as 1.
        Dim Cle = Lancement(0)
        ' The serial is read through SecurityManager on the UI thread and must be positive and
        ' match TbSN.
        Dim Serial As Long = Run(Function() New Global.Fenlanor.SecurityManager().GetSerial())
        Assert.True(Serial > 0)
        Assert.Equal(CStr(Serial), Run(Function() Cle.TbSN.Text))
        Assert.Equal("Essai N°1 / 10", Run(Function() Cle.BtEssai.Text))
        Assert.Equal("1", GetSetting("KLXL", "N°ESSAI", "Compteur"))
    End Sub

    <Fact>
    Public Sub Trial_opens_the_calculator_up_to_launch_10_and_refuses_from_11()
        ' With 9 launches counted, launch 10 is still allowed, and the trial hides the start
        ' window and shows the calculator.
        Dim Cle = Lancement(9)
        Run(Sub() Cle.BtEssai.PerformClick())
        Assert.True(Run(Function() Forms.FCal.Visible AndAlso Not Cle.Visible))

        ' With 10 counted, launch 11 changes the button's text, and a click only gives a message
        ' while the calculator stays hidden.
        Cle = Lancement(10)
        Assert.Equal("Essais terminés!", Run(Function() Cle.BtEssai.Text))
        Post(Sub() Cle.BtEssai.PerformClick())
        Assert.Equal("Période d'essai terminée!", Boite())
        Assert.False(Run(Function() Forms.FCal.Visible))
        Assert.True(Run(Function() Cle.Visible))
    End Sub

    <Fact>
    Public Sub Activation_warns_on_a_missing_key_and_closes_after_the_third_failure()
        Dim Cle = Lancement(0)
        ' Empty and non-numeric keys only warn and are not counted as failed activations.
        For Each Saisie In {"", "12a"}
            Run(Sub() Cle.TbClé.Text = Saisie)
            Post(Sub() Cle.BtActiv.PerformClick())
            Assert.Equal("Saisir une clé d'activation!", Boite())
        Next
        ' Three wrong numeric keys each fail. The third closes the start window, and no key is
        ' recorded.
        For Essai = 1 To 3
            Assert.True(Run(Function() Cle.Visible))
            Run(Sub() Cle.TbClé.Text = "1")
            Post(Sub() Cle.BtActiv.PerformClick())
            Assert.Equal("Echec de l'activation!", Boite())
        Next
        Attendre(Function() Cle.IsDisposed, "start window closed")
        Assert.False(Settings.Clé)
    End Sub

    <Fact>
    Public Sub Key_request_and_site_link_hand_their_address_to_xdg_open()
        ' A recording xdg-open, first on PATH, appends each address it is given to a file.
        Dim Dossier = IO.Path.Combine(IO.Path.GetTempPath(), "fenlanor-" & Guid.NewGuid().ToString("N"))
        Dim Liste = IO.Path.Combine(Dossier, "adresses")
        Dim Script = IO.Path.Combine(Dossier, "xdg-open")
        IO.Directory.CreateDirectory(Dossier)
        ' The script appends its first argument to the list file, one address per line. It is made
        ' executable and its folder put first on PATH, so it is found before the system's
        ' xdg-open.
        IO.File.WriteAllText(Script, "#!/bin/sh" & vbLf & "printf '%s\n' ""$1"" >> '" & Liste & "'" & vbLf)
        Diagnostics.Process.Start("chmod", "+x """ & Script & """").WaitForExit()
        Dim Chemins = Environment.GetEnvironmentVariable("PATH")
        Environment.SetEnvironmentVariable("PATH", Dossier & ":" & Chemins)
        Try
            Dim Cle = Lancement(0)
            ' BtClé hands over a mailto address carrying the serial, then LabSite hands over the
            ' site's address. The waits allow for the processes being started.
            Run(Sub() Cle.BtClé.PerformClick())
            Attendre(Function() IO.File.Exists(Liste), "key request handed over")
            Run(Sub() Clic(Cle.LabSite))
            Attendre(Function() IO.File.ReadAllLines(Liste).Length = 2, "site handed over")
            Assert.Equal({"mailto:contact@vendor.example?subject=Clé d'activation Calculatrice FENLANOR V1.1&body=Demande clé d'activation pour N° de série : " & Run(Function() Cle.TbSN.Text),
                          "http://www.vendor.example"}, IO.File.ReadAllLines(Liste))
        Finally
            ' PATH belongs to the whole process, so it is restored even on failure.
            Environment.SetEnvironmentVariable("PATH", Chemins)
        End Try
    End Sub

    <Fact>
    Public Sub GenerateKey_gives_142_for_serial_4()
        ' One known pair of serial and key.
        Assert.Equal(142L, New Global.Fenlanor.KeyGenerator().GenerateKey(4))
    End Sub

    <Fact>
    Public Sub Program_starts_on_the_start_window()
        ' The built program, found next to the assembly holding FClé, is run under mono as a
        ' separate process.
        Dim Exe As String = IO.Path.Combine(IO.Path.GetDirectoryName(GetType(Global.Fenlanor.FClé).Assembly.Location), "Fenlanor.exe")
        Using Programme = Diagnostics.Process.Start("mono", """" & Exe & """")
            Try
                ' Searched again until found: a search fails whenever a window closes while it runs.
                Dim Fenetres As String = ""
                Dim Fin As Date = Now.AddSeconds(60)
                ' xdotool is asked every 200 ms, for up to a minute, for a window whose title
                ' holds part of the start window's caption. An empty answer means no such window
                ' yet.
                Do While Fenetres = "" AndAlso Now < Fin
                    Threading.Thread.Sleep(200)
                    Using Recherche = Diagnostics.Process.Start(New ProcessStartInfo("xdotool", "search --name ""d'activation FENLANOR""") With {.UseShellExecute = False, .RedirectStandardOutput = True})
                        Fenetres = Recherche.StandardOutput.ReadToEnd().Trim()
                    End Using
                Loop
                Assert.NotEqual("", Fenetres)
                ' The program must still be running, and it is killed whatever the outcome.
                Assert.False(Programme.HasExited)
            Finally
                Programme.Kill()
            End Try
        End Using
    End Sub

End Class
