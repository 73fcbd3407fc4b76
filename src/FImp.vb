Public Class FImp

    ''' <summary>
    ''' Police stays Nothing until a font is chosen, and the list's own font is used until then.
    ''' Ligne is the next line of FCal.LbList to print, kept from one page to the next.
    ''' </summary>
    Dim Police As Font
    Dim Ligne As Integer

    Private Sub FImp_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        FCal.TbAff.Focus()
    End Sub

    Private Sub BtChoixImp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtChoixImp.Click
        ' PrintDlg writes the chosen printer into PrintDoc's settings; Cancel leaves them as they were.
        PrintDlg.ShowDialog(Me)
    End Sub

    Private Sub BtPolice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtPolice.Click
        FontDlg.Font = If(Police, FCal.LbList.Font)
        Try
            If FontDlg.ShowDialog(Me) = DialogResult.OK Then Police = FontDlg.Font
        Catch ex As ArgumentException
            ' FontDialog refuses a font that is not TrueType.
            Message(11, MessageBoxIcon.Warning)
        End Try
    End Sub

    Private Sub BtImp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtImp.Click
        Ligne = 0
        Try
            PrintDoc.Print()
        Catch ex As Exception
            Message(17, MessageBoxIcon.Error)
        End Try
        Me.Close()
    End Sub

    Private Sub BtNul_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtNul.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Prints the list's lines one under the other inside the margins, and asks for another page
    ''' while lines remain.
    ''' </summary>
    Private Sub PrintDoc_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDoc.PrintPage
        Dim LaPolice As Font = If(Police, FCal.LbList.Font)
        Dim Hauteur As Single = LaPolice.GetHeight(e.Graphics)
        Dim Y As Single = e.MarginBounds.Top
        Do While Ligne < FCal.LbList.Items.Count
            If Y + Hauteur > e.MarginBounds.Bottom And Y > e.MarginBounds.Top Then
                e.HasMorePages = True
                Exit Sub
            End If
            e.Graphics.DrawString(FCal.LbList.Items(Ligne), LaPolice, Brushes.Black, e.MarginBounds.Left, Y)
            Y = Y + Hauteur
            Ligne = Ligne + 1
        Loop
    End Sub

    Private Sub Message(ByVal Rang As Integer, ByVal Icone As MessageBoxIcon)
        Select Case My.Settings.Langue
            Case 0
                CMessageBoxFR.Show(Langues.TabLang(Rang, 0), "FENLANOR", MessageBoxButtons.OK, Icone)
            Case 1
                CMessageBoxEN.Show(Langues.TabLang(Rang, 1), "FENLANOR", MessageBoxButtons.OK, Icone)
            Case 2
                CMessageBoxES.Show(Langues.TabLang(Rang, 2), "FENLANOR", MessageBoxButtons.OK, Icone)
        End Select
    End Sub

End Class
