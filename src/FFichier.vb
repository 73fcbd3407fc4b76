Public Class FFichier
    Private LeChemin As String
    '****************************************
    '* Evénement de la fermeture de la fenêtre
    '****************************************
    Private Sub FFichier_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Focus goes back to the calculator display however the dialog is closed.
        FCal.TbAff.Focus()
    End Sub
    '******************************
    '* Evénement au chargement du programme
    '*******************************
    Private Sub FFichier_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LeChemin = My.Settings.FicLog
        TbChem.Text = LeChemin
    End Sub

    '********************************************************************************
    '* Evénement du bouton Annuler et du close pour ne pas utiliser le fichier Log
    '********************************************************************************
    Private Sub BtNul_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtNul.Click
        ' Both the check box and the setting are cleared, so logging stays off after the dialog
        ' closes.
        FCal.CbLog.Checked = False
        My.Settings.Log = False
        FCal.TbAff.Focus()
        Me.Close()
    End Sub
    '*****************************************************************
    '* Evénement de choix du répertoire pour le fichier de Log du programme
    '*****************************************************************
    Private Sub PbFic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbFic.Click
        With OFD
            .Title = "Ouvrir fichier Log"
            .InitialDirectory = "c:\"
            .Filter = "Fichiers txt|*.txt"
            .Multiselect = False
            .CheckFileExists = True
            .ValidateNames = True
            .AddExtension = True
        End With
        OFD.ShowDialog()
        If OFD.FileName <> "" Then TbChem.Text = OFD.FileName
    End Sub

    '*******************************************************************************************************************************
    '* Evénement lié au bouton OK validant la création du fichier de Log ou sa présence avant de le remplir si besoin des résultats
    '*******************************************************************************************************************************
    Private Sub BtOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtOk.Click
        Dim Rep As Byte
        Dim I As Integer
        Dim Repertoire() As String

        If Not FichierExiste(TbChem.Text) Then
            Select Case My.Settings.Langue
                Case 0 'Français
                    Rep = CMessageBoxFR.Show("Le fichier sous " & TbChem.Text & " n'existe pas! Voulez-vous le créer?", "Fichier Log", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                Case 1 'Anglais
                    Rep = CMessageBoxEN.Show("The file under " & TbChem.Text & " not exist! Do you want to create it?", "Log File", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                Case 2 'Espagnol
                    Rep = CMessageBoxES.Show("¡El fichero bajo " & TbChem.Text & " no existe! ¿Desea crearlo?", "Fichero Log", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            End Select
            ' If Langue is not 0, 1 or 2, Rep stays 0 and the answer counts as No.
            If Rep = DialogResult.Yes Then
                ' Vérification du chemin d'accès
                Repertoire = Split(TbChem.Text, "\")
                ' The loop stops before the last part, so only the folder is rebuilt, e.g.
                ' "C:\Logs\res.txt" gives "C:\Logs". With no backslash the loop does not run and
                ' LeChemin stays the current folder, where the file is written.
                LeChemin = CurDir()
                For I = 0 To UBound(Repertoire) - 1
                    If I = 0 Then LeChemin = Repertoire(I) Else LeChemin = LeChemin & "\" & Repertoire(I)
                Next
                ' The folder must exist before the StreamWriter opens the file. CreateDirectory
                ' does nothing when it already exists.
                My.Computer.FileSystem.CreateDirectory(LeChemin)
                ' Append mode creates the file and starts it with a date line.
                Dim leflux As New IO.StreamWriter(TbChem.Text, True)
                leflux.WriteLine(Now)
                leflux.Close()
                My.Settings.FicLog = TbChem.Text
                My.Settings.Log = True
            Else
                FCal.CbLog.Checked = False
                My.Settings.Log = False
            End If
        Else
            My.Settings.FicLog = TbChem.Text
            My.Settings.Log = True
        End If
        FCal.TbAff.Focus()
        Me.Close()
    End Sub
    Private Function FichierExiste(ByVal Fichier As String) As Boolean
        Dim fso
        ' FileSystemObject is late bound through COM. FileExists is False for a folder or a
        ' missing file.
        fso = CreateObject("Scripting.FileSystemObject")
        FichierExiste = fso.FileExists(Fichier)
    End Function

End Class
