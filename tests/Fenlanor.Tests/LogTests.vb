''' <summary>The log file chosen in FFichier and what the calculator appends to it.</summary>
Public Class LogTests

    Private Function Fichier(ByVal Cal As Global.Fenlanor.FCal) As Global.Fenlanor.FFichier
        Fini()
        ' Clicking CbLog while logging is off opens FFichier. The click is posted and the window
        ' awaited.
        Post(Sub() Clic(Cal.CbLog))
        Attendre(Function() Fenetre("FFichier") IsNot Nothing, "log file window")
        Return Forms.FFichier
    End Function

    ''' <summary>A file path in a new folder; a test that wants FFichier to create the folder writes it with backslashes.</summary>
    Private Function Chemin() As String
        ' A new GUID folder per call keeps tests apart. Neither the folder nor the file is created
        ' here.
        Return IO.Path.Combine(IO.Path.GetTempPath(), "fenlanor-" & Guid.NewGuid().ToString("N"), "logs", "res.txt")
    End Function

    <Fact>
    Public Sub Log_file_and_folder_are_created_after_Yes_and_receive_results_and_titles()
        Dim Journal = Chemin()
        Dim Cal = Calculatrice()
        With Fichier(Cal)
            Run(Sub() .TbChem.Text = Journal.Replace("/", "\"))
            ' The file is missing, so OK asks first. Yes creates the folders and the file, closes
            ' the window and turns Settings.Log on.
            Post(Sub() .BtOk.PerformClick())
            Assert.StartsWith("Le fichier sous ", Boite(DialogResult.Yes))
        End With
        Attendre(Function() Fenetre("FFichier") Is Nothing, "log file window closed")
        Assert.True(Settings.Log)
        Touches(Cal.Bt1, Cal.BtPlus, Cal.Bt2, Cal.BtEgale)
        Post(Sub() Cal.BtIns.PerformClick())
        Attendre(Function() Fenetre("FTitre") IsNot Nothing, "title window")
        Run(Sub()
                Forms.FTitre.TbTitre.Text = "Fin"
                Forms.FTitre.BtOk.PerformClick()
            End Sub)
        ' The file's first line, written when the file was created, is skipped. Each result line
        ' and each title is then appended in order.
        Assert.Equal({"01h00 + 02h00 = 03h00", "Fin"}, IO.File.ReadAllLines(Journal).Skip(1))
    End Sub

    <Fact>
    Public Sub Existing_file_is_used_at_once_while_No_and_Annuler_leave_logging_off()
        Dim Journal = Chemin()
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(Journal))
        ' An existing empty log file is made, plus a second file set as the current log, to show
        ' that the typed path replaces the setting.
        IO.File.WriteAllText(Journal, "")
        Dim Autre = Journal & ".autre"
        IO.File.WriteAllText(Autre, "")
        Dim Cal = Calculatrice()
        Settings.FicLog = Autre
        With Fichier(Cal)
            Run(Sub()
                    .TbChem.Text = Journal
                    ' An existing file needs no question: OK goes straight through, logging turns
                    ' on, and results go only to the typed file.
                    .BtOk.PerformClick()
                End Sub)
        End With
        Assert.True(Settings.Log)
        Touches(Cal.Bt1, Cal.BtPlus, Cal.Bt1, Cal.BtEgale)
        Assert.Equal({"01h00 + 01h00 = 02h00"}, IO.File.ReadAllLines(Journal))
        Assert.Equal("", IO.File.ReadAllText(Autre))
        ' Clicking the box again turns logging off without opening the window.
        Run(Sub() Clic(Cal.CbLog))
        Assert.False(Settings.Log)

        With Fichier(Cal)
            Run(Sub() .TbChem.Text = Journal & ".absent")
            Post(Sub() .BtOk.PerformClick())
            ' No to creating a missing file: no file is made, logging stays off and the box stays
            ' unchecked.
            Boite(DialogResult.No)
        End With
        Attendre(Function() Fenetre("FFichier") Is Nothing, "log file window closed")
        Assert.False(Settings.Log Or Run(Function() Cal.CbLog.Checked))
        Assert.False(IO.File.Exists(Journal & ".absent"))

        With Fichier(Cal)
            ' PbFic opens a file dialog, which is cancelled here. Annuler then closes the window
            ' with logging still off.
            Post(Sub() Clic(.PbFic))
            Repondre("DialogForm", DialogResult.Cancel)
            Run(Sub() .BtNul.PerformClick())
        End With
        Assert.False(Settings.Log Or Run(Function() Cal.CbLog.Checked))

        ' A bare file name is created in the current folder.
        Dim Ici = IO.Directory.GetCurrentDirectory()
        ' The current folder belongs to the whole process, so it is restored in Finally.
        ' nouveau.txt is then created inside the test's folder.
        IO.Directory.SetCurrentDirectory(IO.Path.GetDirectoryName(Journal))
        Try
            With Fichier(Cal)
                Run(Sub() .TbChem.Text = "nouveau.txt")
                Post(Sub() .BtOk.PerformClick())
                Boite(DialogResult.Yes)
            End With
        Finally
            IO.Directory.SetCurrentDirectory(Ici)
        End Try
        Assert.True(Settings.Log)
        Assert.True(IO.File.Exists(IO.Path.Combine(IO.Path.GetDirectoryName(Journal), "nouveau.txt")))
    End Sub

End Class
