''' <summary>
''' Dialog that takes a title: OK adds non-empty text to FCal.LbList and, when Log is set, appends
''' it with a line break to the FicLog file; closing returns focus to FCal.TbAff.
''' </summary>
Public Class FTitre

    Dim Titre As String

    Private Sub FTitre_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        FCal.TbAff.Focus()
    End Sub

    Private Sub BtOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtOk.Click
        ' Errors such as an unwritable log file are ignored, so the dialog still closes.
        On Error Resume Next
        If TbTitre.Text = "" Then Exit Sub
        Titre = TbTitre.Text
        FCal.LbList.Items.Add(Titre)
        If My.Settings.Log Then
            System.IO.File.AppendAllText(My.Settings.FicLog, (Titre & vbCrLf))
        End If
        FCal.TbAff.Focus()
        Me.Close()
    End Sub

    Private Sub BtNul_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtNul.Click
        FCal.TbAff.Focus()
        Me.Close()
    End Sub

End Class
