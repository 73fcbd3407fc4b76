''' <summary>
''' Runs a calculator form that adds, subtracts, multiplies and divides either durations written as
''' hours, "h" and minutes, or plain decimals, and keeps a running tape of each operation in LbList.
''' Digits from buttons or keys go through Affichage into TbHH and TbMM in time mode, or into Saisie
''' for decimals, and are mirrored in TbAff, whose TextChanged handler shows the value in minutes
''' and in hundredths of an hour. The first operator press stores the operand in Entrée1 through Mef
''' and Prim, as total minutes in time mode, and sets Flag. Each later operator or equals press
''' calls Egale with the pending Opt, which computes, rewrites the last tape line with the result
''' and keeps the raw result in Entrée1 for chaining. RAZ clears a whole calculation, while MAZ only
''' resets the display between operands, so the pending state survives MAZ.
''' </summary>
Public Class FCal

#Region "Déclaration des variables"
    ''' <summary>
    ''' True in decimal mode (OpDec); Prim, Egale, RAZ and MAZ then skip the hours/minutes
    ''' conversion.
    ''' </summary>
    Dim Deci As Boolean
    ''' <summary>
    ''' True once the separator is entered, so Affichage sends further digits to the minutes instead
    ''' of the hours.
    ''' </summary>
    Dim Sep As Boolean
    ''' <summary>
    ''' Set by × and ÷: the next operand is typed as a plain number into Saisie, even in time mode,
    ''' and is not converted to minutes.
    ''' </summary>
    Dim MulDiv As Boolean
    ''' <summary>
    ''' True while an operation waits for its second operand; operator presses then chain through
    ''' Egale instead of starting a new line.
    ''' </summary>
    Dim Flag As Boolean
    Dim Egl As Boolean
    ''' <summary>
    ''' First operand, then the running result; in time mode it holds total minutes, e.g. "1h30"
    ''' becomes 90.
    ''' </summary>
    Dim Entrée1 As String
    Dim Entrée2 As String
    Dim AffEgal As String
    ''' <summary>
    ''' Text buffer for decimal entries; commas are turned into dots before digits are appended so
    ''' Val and CDec can read it.
    ''' </summary>
    Dim Saisie As String
    Dim MM1 As Integer
    Dim MM2 As Integer
    ''' <summary>
    ''' Split buffer for the hours and minutes parts in Prim and Egale; erased after each use.
    ''' </summary>
    Dim TabMM() As Object
    ''' <summary>
    ''' Operator waiting for its second operand; "=" after BtEgale, which blocks a repeated equals.
    ''' </summary>
    Dim Opt As Char
    ''' <summary>
    ''' Operator just pressed; Egale writes it after the result on a new tape line when the chain
    ''' goes on.
    ''' </summary>
    Dim Temp As Char
    Dim Signe As Char
    Dim Résultat As String
    ''' <summary>
    ''' Text of the tape line being built, e.g. "01h30 + 00h45" before " = 02h15" is added.
    ''' </summary>
    Dim LeTexte As String
    Dim MaTab() As Object
    ''' <summary>
    ''' Extra text that, when not empty, goes on the tape before the operand line and is appended to
    ''' LeTexte; operator and equals presses clear it.
    ''' </summary>
    Public Durée As String
    ''' <summary>
    ''' HideCaret from user32, used so TbAff shows no blinking caret when it gets focus.
    ''' </summary>
    Private Declare Function HideCaret Lib "user32" (ByVal hWnd As IntPtr) As Boolean
#End Region

#Region "Procedures"

    Private Sub FCal_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyData = (Keys.Control Or Keys.D) Then BtDurée_Click(Nothing, Nothing)
        If e.KeyData = (Keys.Control Or Keys.T) Then BtIns_Click(Nothing, Nothing)
        If e.KeyData = (Keys.Control Or Keys.I) Then BtImp_Click(Nothing, Nothing)
        If e.KeyData = (Keys.Control Or Keys.H) Then BtAide_Click(Nothing, Nothing)
    End Sub

    Private Sub FCal_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' KeyPreview lets FCal_KeyDown see the Ctrl shortcuts whichever control has focus; the
        ' rest sets the same time-mode start state as RAZ.
        Me.KeyPreview = True
        TbAff.Text = "0h00"
        TbAff.Select(0, 1)
        TbHH.Text = ""
        TbSep.Text = "h"
        TbMM.Text = ""
        TbMM.MaxLength = 2
        Deci = False
        Sep = False
        Flag = False
        Egl = False
        MulDiv = False
        Signe = "+"

        ' The checkbox only mirrors the saved logging setting; Egale reads My.Settings.Log itself.
        If My.Settings.Log = True Then CbLog.Checked = True
    End Sub

    Private Sub FCal_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim QuitCal As Integer
        ' Langue 0, 1 and 2 pick the French, English or Spanish message box; any other value shows
        ' no box, QuitCal stays 0 and the form closes.
        Select Case My.Settings.Langue
            Case 0
                QuitCal = CMessageBoxFR.Show(Langues.TabLang(28, My.Settings.Langue), Langues.TabLang(47, My.Settings.Langue), MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            Case 1
                QuitCal = CMessageBoxEN.Show(Langues.TabLang(28, My.Settings.Langue), Langues.TabLang(47, My.Settings.Langue), MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            Case 2
                QuitCal = CMessageBoxES.Show(Langues.TabLang(28, My.Settings.Langue), Langues.TabLang(47, My.Settings.Langue), MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        End Select

        If QuitCal = DialogResult.No Then
            e.Cancel = True
            Exit Sub
        End If
        ' Reached only after the user confirms; a No answer cancels the close and leaves FClé open
        ' too.
        FClé.Close()
    End Sub

    Private Sub FCal_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        ' Moving the mouse over the form hands focus back to TbAff so typed keys reach its
        ' KeyPress and KeyUp handlers.
        TbAff.Focus()
    End Sub

    Private Sub Bt0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt0.Click
        Affichage(0)
    End Sub

    Private Sub Bt1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt1.Click
        Affichage(1)
    End Sub

    Private Sub Bt2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt2.Click
        Affichage(2)
    End Sub

    Private Sub Bt3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt3.Click
        Affichage(3)
    End Sub

    Private Sub Bt4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt4.Click
        Affichage(4)
    End Sub

    Private Sub Bt5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt5.Click
        Affichage(5)
    End Sub

    Private Sub Bt6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt6.Click
        Affichage(6)
    End Sub

    Private Sub Bt7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt7.Click
        Affichage(7)
    End Sub

    Private Sub Bt8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt8.Click
        Affichage(8)
    End Sub

    Private Sub Bt9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt9.Click
        Affichage(9)
    End Sub

    ''' <summary>
    ''' Appends one digit to the current entry. In decimal or × ÷ mode it extends Saisie; before the
    ''' separator it extends the hours; after it, it fills at most two minute digits, e.g. 1,
    ''' separator, 4, 5 gives "1h45".
    ''' </summary>
    Public Sub Affichage(ByVal Num As Byte)
        ' si format décimal
        If MulDiv Or Deci Then
            ' Commas left by BtSep become dots so the entry reads as a number in Prim and Egale.
            Saisie = Replace(Saisie, ",", ".")
            Saisie = Saisie & Num
            TbAff.Text = Saisie
            TbAff.Select(Len(TbAff.Text), 0)
            Exit Sub
        End If

        If Not Sep Then
            TbHH.Text = Trim(TbHH.Text & Num)
            TbAff.Text = TbHH.Text & TbSep.Text
            ' The selection sits just before the "h", so the hours appear as the part being
            ' edited.
            TbAff.Select(Len(TbAff.Text) - 1, 0)
            TbAff.Focus()
            Exit Sub
        End If

        ' format temps
        TbAff.Select(Len(TbAff.Text), 0)
        TbAff.Focus()

        'control des exceptions
        Select Case Len(TbMM.Text)
            Case 0
                ' A first minute digit of 6 or more is dropped, so the minutes stay within 00 to
                ' 59.
                If Num < 6 Then
                    TbMM.Text = Num
                    TbAff.Text = TbHH.Text & TbSep.Text & TbMM.Text
                    TbAff.Select(Len(TbAff.Text), 0)
                    TbAff.Focus()
                End If
            Case 1
                TbMM.Text = TbMM.Text & Num
                TbAff.Text = TbHH.Text & TbSep.Text & TbMM.Text
                TbAff.Select(TbAff.TextLength - 1, 1)
                TbAff.Focus()
            Case 2
                ' With two minute digits already, a new digit replaces the last one instead of
                ' growing the field: "1h45" then 2 gives "1h42".
                TbMM.Text = Mid(TbMM.Text, 1, Len(TbMM.Text) - 1) & Num
                TbAff.Text = TbHH.Text & TbSep.Text & TbMM.Text
                TbAff.Select(TbAff.TextLength - 1, 1)
                TbAff.Focus()
        End Select

    End Sub

    Private Sub BtSep_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtSep.Click
        If MulDiv Or Deci Then
            ' Only one decimal mark is allowed, a comma or the dot it became. An empty entry starts
            ' with "0", so ",5" becomes "0,5".
            If InStr(Saisie, ",") = 0 And InStr(Saisie, ".") = 0 Then
                If Saisie = "" Then Saisie = "0"
                Saisie = Saisie & ","
                TbAff.Text = Saisie
                TbAff.Select(Len(TbAff.Text), 0)
            End If
            TbAff.Focus()
            Exit Sub
        End If

        ' In time mode the separator only switches digit entry to the minutes; an empty hour part
        ' becomes "0" so the display never starts with "h".
        If Not Sep Then
            Sep = True
            If TbHH.Text = "" Then
                TbAff.Text = "0h"
                TbHH.Text = "0"
            End If
            TbAff.Select(TbAff.TextLength, 1)
        End If
        TbAff.Focus()
    End Sub

    Private Sub BtEsc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtEsc.Click
        RAZ()
        ' Clears the current entry and drops the selected tape line, which after an operator is
        ' the last line added.
        LbList.Items.Remove(LbList.SelectedItem)
        TbAff.Focus()
    End Sub

    Private Sub BtClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtClear.Click
        Dim Quest As Byte
        RAZ()
        ' The tape is wiped only after a Yes in the user's language; the entry itself is cleared
        ' either way.
        If LbList.Items.Count >= 1 Then
            ' effacement de la liste
            Select Case My.Settings.Langue
                Case 0
                    Quest = CMessageBoxFR.Show(Langues.TabLang(54, My.Settings.Langue), "FENLANOR", MessageBoxButtons.YesNo, MessageBoxIcon.Information)
                Case 1
                    Quest = CMessageBoxEN.Show(Langues.TabLang(54, My.Settings.Langue), "FENLANOR", MessageBoxButtons.YesNo, MessageBoxIcon.Information)
                Case 2
                    Quest = CMessageBoxES.Show(Langues.TabLang(54, My.Settings.Langue), "FENLANOR", MessageBoxButtons.YesNo, MessageBoxIcon.Information)
            End Select

            If Quest = DialogResult.Yes Then
                LbList.Items.Clear()
                LeTexte = ""
            End If
        End If
        TbAff.Focus()
    End Sub

    ''' <summary>
    ''' Full reset: drops the pending operation (Entrée1, Entrée2, Flag, MulDiv), Durée and the
    ''' entry, and shows "0h00" or, in decimal mode, "0" with the duration button disabled.
    ''' </summary>
    Public Sub RAZ()
        BtDurée.Enabled = True
        TbAff.Text = "0h00"
        Saisie = ""
        If Deci Then
            BtDurée.Enabled = False
            TbAff.Text = "0"
        Else
            TbMM.MaxLength = 2
        End If
        TbAff.Select(0, 1)
        TbHH.Text = ""
        TbSep.Text = "h"
        TbMM.Text = ""
        Durée = ""
        Sep = False
        MulDiv = False
        Flag = False
        Entrée1 = ""
        Entrée2 = ""
        BtIns.Enabled = True
    End Sub

    ''' <summary>
    ''' Partial reset between operands: clears the display and the time fields but keeps Entrée1,
    ''' Opt and Flag, so Egale can still finish the pending operation. The display shows "0" when
    ''' the next operand is a plain number.
    ''' </summary>
    Public Sub MAZ()
        Sep = False
        TbAff.Text = "0h00"
        If Deci Or MulDiv Then
            TbAff.Text = "0"
        End If
        TbAff.Select(0, 1)
        TbHH.Text = ""
        TbSep.Text = "h"
        ' Saisie is kept in × ÷ mode; Egale clears it itself after calling MAZ.
        If Deci Then
            Saisie = ""
        End If
        TbMM.Text = ""
        If Not Deci Then TbMM.MaxLength = 2
    End Sub

    ''' <summary>
    ''' Deletes one character by selecting it and sending a real Backspace keystroke to TbAff, so
    ''' TbAff_KeyPress and TbAff_KeyUp rebuild the fields from what is left.
    ''' </summary>
    Private Sub BtEff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtEff.Click
        On Error Resume Next
        If InStr(TbAff.Text, "h") > 0 Then
            If TbMM.Text = "" Then
                ' With no minutes yet, the last hour digit is selected so Backspace removes it.
                TbAff.Select(Len(TbHH.Text) - 1, 1)
            Else
                TbAff.Select(Len(TbAff.Text) - 1, 1)
            End If
        End If
        TbAff.Focus()
        My.Computer.Keyboard.SendKeys(vbBack)
    End Sub

    Private Sub TbAff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TbAff.Click
        TbAff.Select(Len(TbAff.Text) - 1, 1)
    End Sub

    Private Sub TbAff_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TbAff.GotFocus
        HideCaret(TbAff.Handle)
    End Sub

    ''' <summary>
    ''' Mirrors TbAff in the two side boxes. In time mode the text is read with "h" as a decimal
    ''' point: "1h30" is 1.30, giving about 90 in TbMin and "1.50" in TbHCent through ConvCent.
    ''' Because the conversion works on the absolute value, a minus anywhere in the display is put
    ''' back in front of both results.
    ''' </summary>
    Private Sub TbAff_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TbAff.TextChanged
        Dim C As String
        Dim Centième As String = TbAff.Text.Replace("h", ".")

        If Deci Or MulDiv Then
            ' In decimal or × ÷ mode the entry has no minutes, so it is shown as it stands.
            TbHCent.Text = Centième
            Exit Sub
        End If

        Dim Tempo As Double = Math.Abs(Val(Centième))
        C = (Tempo - Int(Tempo)) * 100
        TbMin.Text = Int(Tempo) * 60 + Val(C)
        Tempo = Int(Tempo) + ConvCent(Tempo)
        TbHCent.Text = Format(Val(Tempo), "0.00")
        If InStr(TbAff.Text, "-") > 0 Then
            TbHCent.Text = "-" & TbHCent.Text
            TbMin.Text = "-" & TbMin.Text
        End If
    End Sub

    ''' <summary>
    ''' Backspace makes TbAff editable for one key and sets Sep by whether the caret is past the
    ''' "h"; TbAff_KeyUp sets it back to read-only when the text has an "h". Right after the
    ''' separator, 6 to 9 are refused as the first minute digit; other digits pass and non-digits
    ''' are dropped.
    ''' </summary>
    Private Sub TbAff_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TbAff.KeyPress
        If e.KeyChar = Chr(8) Then
            TbAff.ReadOnly = False
            Dim ptrH As Byte = InStr(TbAff.Text, "h")
            Dim Curseur As Byte = TbAff.SelectionStart
            If ptrH < Curseur Then
                Sep = True
            Else
                Sep = False
            End If
        ElseIf Sep And Strings.Right(TbAff.Text, 1) = "h" Then
            If e.KeyChar = "6" Then e.Handled = True
            If e.KeyChar = "7" Then e.Handled = True
            If e.KeyChar = "8" Then e.Handled = True
            If e.KeyChar = "9" Then e.Handled = True
        ElseIf IsNumeric(e.KeyChar) Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub TbAff_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TbAff.KeyUp
        On Error Resume Next
        Dim NumTouche As Byte = e.KeyCode
        Dim MaTab() As String

        If NumTouche = Keys.Left Then e.Handled = True

        ' After a Backspace the fields are rebuilt from what is left in TbAff, e.g. "1h4" splits
        ' into "1" and "4".
        If NumTouche = Keys.Back Then
            If InStr(TbAff.Text, "h") > 0 Then
                MaTab = Split(TbAff.Text, "h")
                TbHH.Text = MaTab(0)
                TbMM.Text = MaTab(1)
                TbAff.Text = TbHH.Text & "h" & TbMM.Text
                ' Minutes that read as 0 or above 59 are cleared and shown as "00", with the caret
                ' put back before the "h".
                If Val(MaTab(1)) = 0 Or Val(MaTab(1)) > 59 Then
                    TbMM.Text = ""
                    TbAff.Text = TbHH.Text & "h00"
                    TbAff.SelectionStart = InStr(TbAff.Text, "h") - 1
                End If
                ' Deleting the last hour digit of a negative value would leave "-h00"; it becomes
                ' "0h00" instead.
                If TbAff.Text = "-h00" Then
                    TbAff.Text = "0h00"
                End If
                Erase MaTab
                ' A display starting with "h", with no hours left, gets a leading 0.
                If Strings.Left(TbAff.Text, 1) = "h" Then
                    TbAff.Text = "0" & TbAff.Text
                    TbAff.Select(0, 1)
                    TbAff.Focus()
                End If
                TbAff.ReadOnly = True
            Else
                ' In decimal mode an emptied display shows "0", and Saisie follows the edited text
                ' so the next digit continues it.
                If TbAff.Text = "" Then
                    TbAff.Text = "0"
                    TbAff.SelectAll()
                End If
                Saisie = TbAff.Text
            End If
        End If

        If e.KeyCode = Keys.Delete Then Exit Sub

        ' Each digit, operator and Enter key is replayed through the matching button handler, so
        ' keyboard and mouse input share one path.
        Select Case e.KeyCode
            Case Keys.NumPad0, Keys.D0 : Bt0_Click(Nothing, Nothing)
            Case Keys.NumPad1, Keys.D1 : Bt1_Click(Nothing, Nothing)
            Case Keys.NumPad2, Keys.D2 : Bt2_Click(Nothing, Nothing)
            Case Keys.NumPad3, Keys.D3 : Bt3_Click(Nothing, Nothing)
            Case Keys.NumPad4, Keys.D4 : Bt4_Click(Nothing, Nothing)
            Case Keys.NumPad5, Keys.D5 : Bt5_Click(Nothing, Nothing)
            Case Keys.NumPad6, Keys.D6 : Bt6_Click(Nothing, Nothing)
            Case Keys.NumPad7, Keys.D7 : Bt7_Click(Nothing, Nothing)
            Case Keys.NumPad8, Keys.D8 : Bt8_Click(Nothing, Nothing)
            Case Keys.NumPad9, Keys.D9 : Bt9_Click(Nothing, Nothing)
            Case Keys.Decimal, Keys.OemPeriod : BtSep_Click(Nothing, Nothing)
            Case Keys.Add : BtPlus_Click(Nothing, Nothing)
            Case Keys.Subtract : BtMoins_Click(Nothing, Nothing)
            Case Keys.Multiply : BtMulti_Click(Nothing, Nothing)
            Case Keys.Divide : BtDiv_Click(Nothing, Nothing)
            Case Keys.Enter : BtEgale_Click(Nothing, Nothing)
        End Select
    End Sub

    ''' <summary>
    ''' Reads the display into Entrée1 as the first operand. In time mode it becomes total minutes
    ''' with the sign kept: "-1h30" splits into -1 and 30, gives 1×60+30 = 90, and the minus turns
    ''' it into -90. Decimal entries stay as typed.
    ''' </summary>
    Public Sub Prim()
        On Error Resume Next
        Entrée1 = TbAff.Text

        If Deci = False Then
            TabMM = Split(Entrée1, "h")
            MM1 = (Math.Abs(Val(TabMM(0))) * 60) + Val(TabMM(1))
            Erase TabMM
            If InStr(Entrée1, "-") > 0 Then MM1 = "-" & MM1
            Entrée1 = MM1
        End If
    End Sub

    Public Sub Mef()
        ' This pads a single minute digit ("1h3" becomes "1h30", and "-1h3" keeps its sign) and
        ' completes a trailing comma ("2," becomes "2.0", read with a dot like every entry) before
        ' the value is read.
        If Len(TbMM.Text) = 1 Then
            TbMM.Text = TbMM.Text & "0"
            TbAff.Text = TbAff.Text & "0"
        End If

        If Strings.Right(TbAff.Text, 1) = "," Then
            TbAff.Text = Replace(TbAff.Text, ",", ".") & "0"
        End If
    End Sub

    ''' <summary>
    ''' Adds: with an operation already pending, Egale finishes it with the old Opt and starts a
    ''' chained line ending in "+"; otherwise the display becomes the first operand, a line such as
    ''' "01h30 +" goes on the tape and the display is reset for the second operand. BtMoins follows
    ''' the same steps.
    ''' </summary>
    Private Sub BtPlus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtPlus.Click
        BtDurée.Enabled = True
        MulDiv = False
        Temp = "+"
        BtIns.Enabled = False
        Mef()

        If Flag Then
            ' Durée is appended here because Egale adds the second operand to LeTexte only when
            ' Durée is empty.
            If Durée <> "" Then LeTexte = LeTexte & Durée
            Egale(Opt)
            Durée = ""
            Opt = "+"
            Exit Sub
        End If

        Mef()
        Prim()
        ' FormatHHMM pads each field to two digits for the tape, e.g. "1h30" is written "01h30".
        LeTexte = FormatHHMM(TbAff.Text) & " +"

        ' temps
        '*************************************
        If Durée <> "" Then
            LbList.Items.Add(Durée)
            LbList.Items.Add(LeTexte)
            Durée = ""
        Else
            LbList.Items.Add(LeTexte)
        End If
        ' The last line is selected, which also marks it as the line BtEsc would remove.
        LbList.SetSelected(LbList.Items.Count - 1, True)
        '***************************************
        MAZ()
        ' After MAZ, which keeps Entrée1, Opt and Flag mark the pending addition for the next
        ' operator or equals press.
        Opt = "+"
        Flag = True
    End Sub

    Private Sub BtMoins_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtMoins.Click
        BtDurée.Enabled = True
        MulDiv = False
        Temp = "-"
        BtIns.Enabled = False
        Mef()

        If Flag Then
            If Durée <> "" Then LeTexte = LeTexte & Durée
            Egale(Opt)
            Durée = ""
            Opt = "-"
            Exit Sub
        End If

        Mef()
        Prim()
        LeTexte = FormatHHMM(TbAff.Text) & " -"

        ' temps
        '*************************************
        If Durée <> "" Then
            LbList.Items.Add(Durée)
            LbList.Items.Add(LeTexte)
            Durée = ""
        Else
            LbList.Items.Add(LeTexte)
        End If
        LbList.SetSelected(LbList.Items.Count - 1, True)
        '***************************************
        MAZ()
        Opt = "-"
        Flag = True
    End Sub

    ''' <summary>
    ''' Multiplies by a plain number: MulDiv is set before Egale or the reset, so the next entry
    ''' goes to Saisie and the display shows "0". In time mode the first operand is in minutes, so
    ''' "1h30" × 2 gives 180 minutes, shown as "03h00".
    ''' </summary>
    Private Sub BtMulti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtMulti.Click
        MulDiv = True
        Temp = "x"
        BtIns.Enabled = False
        BtDurée.Enabled = False
        Mef()

        If Flag Then
            Egale(Opt)
            Opt = "x"
            Exit Sub
        End If

        Mef()
        Prim()
        LeTexte = FormatHHMM(TbAff.Text) & " x"
        ' temps
        '*************************************
        If Durée <> "" Then
            LbList.Items.Add(Durée)
            LbList.Items.Add(LeTexte)
            Durée = ""
        Else
            LbList.Items.Add(LeTexte)
        End If
        LbList.SetSelected(LbList.Items.Count - 1, True)
        '**************************************
        Saisie = ""
        Opt = "x"
        TbAff.Text = "0"
        Flag = True
    End Sub

    ''' <summary>
    ''' Same steps as BtMulti for division; a zero divisor is caught in Egale. For example "1h30" /
    ''' 4 gives 22.5 minutes, shown as "00h22".
    ''' </summary>
    Private Sub BtDiv_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtDiv.Click
        MulDiv = True
        Temp = "/"
        BtIns.Enabled = False
        BtDurée.Enabled = False
        Mef()

        If Flag Then
            Egale(Opt)
            Opt = "/"
            Exit Sub
        End If

        Mef()
        Prim()
        LeTexte = FormatHHMM(TbAff.Text) & " /"

        ' temps
        '*************************************
        If Durée <> "" Then
            LbList.Items.Add(Durée)
            LbList.Items.Add(LeTexte)
            Durée = ""
        Else
            LbList.Items.Add(LeTexte)
        End If
        LbList.SetSelected(LbList.Items.Count - 1, True)
        '**************************************
        Saisie = ""
        Opt = "/"
        TbAff.Text = "0"
        Flag = True
    End Sub

    ''' <summary>
    ''' Toggles a leading minus; Prim, Egale and TbAff_TextChanged look for a "-" anywhere in the
    ''' text. The selection then lands on the last digit, skipping a trailing "h".
    ''' </summary>
    Private Sub BtPM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtPM.Click
        If InStr(TbAff.Text, "-") = 0 Then
            TbAff.Text = "-" & TbAff.Text
        Else
            TbAff.Text = Replace(TbAff.Text, "-", "")
        End If
        If Strings.Right(TbAff.Text, 1) = "h" Then
            TbAff.Select(Len(TbAff.Text) - 2, 1)
        Else
            TbAff.Select(Len(TbAff.Text) - 1, 1)
        End If
        TbAff.Focus()
    End Sub

    ''' <summary>
    ''' Finishes the pending operation. Opt equal to "=" stops a second press, and Flag is cleared
    ''' before Egale so no chained line follows the result. RAZ then clears all state and the result
    ''' goes back in the display, so a following operator takes it as a new first operand through
    ''' Prim.
    ''' </summary>
    Private Sub BtEgale_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtEgale.Click
        On Error Resume Next
        If Opt = "=" Then Exit Sub
        Temp = "="
        If Flag = False Then Exit Sub

        Mef()

        Flag = False

        If Durée <> "" Then
            LeTexte = LeTexte & Durée
        End If

        Egale(Opt)

        Durée = ""
        Opt = "="
        RAZ()
        TbAff.Text = Résultat
        TbAff.Select(Len(TbAff.Text) - 1, 1)
        TbAff.Focus()
    End Sub

    ''' <summary>
    ''' Applies Opérateur to Entrée1 and the display. A display with "h" is turned into signed
    ''' minutes as in Prim; a plain number is used as it stands, which is how × and ÷ take their
    ''' factor. The result replaces Entrée1, so chained operations keep working in minutes, e.g. 90
    ''' + 45 = 135.
    ''' </summary>
    Public Sub Egale(ByVal Opérateur As Char)
        On Error Resume Next
        Résultat = ""

        Entrée2 = TbAff.Text

        If InStr(Entrée2, "h") > 0 Then
            TabMM = Split(Entrée2, "h")
            MM2 = (Math.Abs(Val(TabMM(0))) * 60) + Val(TabMM(1))
            Erase TabMM
            If InStr(Entrée2, "-") > 0 Then MM2 = "-" & MM2
            Entrée2 = MM2
        End If

        ' The second operand joins the tape text only when Durée is empty; otherwise the caller
        ' has appended Durée instead.
        If Durée = "" Then LeTexte = LeTexte & " " & FormatHHMM(TbAff.Text)

        Select Case Opérateur
            Case "+"
                Résultat = CDec(Entrée1) + CDec(Entrée2)
                Entrée1 = Résultat

            Case "-"
                Résultat = CDec(Entrée1) - CDec(Entrée2)
                Entrée1 = Résultat

            Case "x"
                Résultat = CDec(Entrée1) * CDec(Entrée2)
                Entrée1 = Résultat

            Case "/"
                ' Dividing by zero replaces the pending tape line with entry 60 of the language
                ' table, beeps and resets everything, so no result is kept.
                If Val(Entrée2) = 0 Then
                    LbList.Items.RemoveAt(LbList.Items.Count - 1)
                    LbList.Items.Add(Langues.TabLang(60, My.Settings.Langue))
                    Beep()
                    RAZ()
                    Exit Sub
                End If
                Résultat = CDec(Entrée1) / CDec(Entrée2)
                Entrée1 = Résultat
        End Select

        ' Si TIME
        If Not Deci Then
            ' Minutes back to hours: 135 gives H1 = 2 and M1 = 135 − 120 = 15, so "02h15". The
            ' work is done on the absolute value, and the minus comes back from Entrée1, which
            ' holds the unformatted result. Fractions of a minute are cut off.
            Résultat = Math.Abs(Val(Résultat))
            Dim H1 As Double = (Int(Résultat / 60))
            Dim M1 As Double = Int(Résultat - (H1 * 60))

            Résultat = Format(H1, "00") & "h" & Format(M1, "00")
            If InStr(Entrée1, "-") > 0 Then Résultat = "-" & Résultat
        Else
            ' Decimal results keep up to ten decimals and drop trailing zeros, so 2.50 is shown as
            ' 2.5 with the current culture's decimal mark.
            Résultat = Format(CDec(Résultat), "#0.##########")
        End If

        ' The last tape line, the pending "operand operator" one, is replaced by the whole
        ' expression with its result, e.g. "01h30 + 00h45 = 02h15".
        LbList.Items.RemoveAt(LbList.Items.Count - 1)
        LeTexte = Trim(LeTexte) & " = " & Résultat
        If My.Settings.Log = True Then
            ' When logging is on, each finished line is appended to the file named by
            ' My.Settings.FicLog.
            System.IO.File.AppendAllText(My.Settings.FicLog, LeTexte & vbCrLf)
        End If
        LbList.Items.Add(LeTexte)
        LbList.SetSelected(LbList.Items.Count - 1, True)

        ' While chaining, a new pending line starts from the result and the new operator, e.g.
        ' "02h15 -".
        If Flag = True Then
            LeTexte = Résultat & " " & Temp
            LbList.Items.Add(LeTexte)
            LbList.SetSelected(LbList.Items.Count - 1, True)
        End If
        ' MAZ runs before Saisie is cleared because MAZ keeps Saisie in × ÷ mode.
        MAZ()
        Saisie = ""
    End Sub

    ''' <summary>
    ''' Turns the fraction of a value read as hours.minutes into hundredths of an hour by
    ''' multiplying by about 100/60: 1.30 gives 0.30 × 1.66666666 ≈ 0.5. The whole part is dropped
    ''' and callers add it back.
    ''' </summary>
    Public Function ConvCent(ByVal Valeur As Double) As Object
        Valeur = (Valeur - Int(Valeur)) * 1.66666666
        Return Valeur
    End Function

    ''' <summary>
    ''' Writes a time entry with two-digit hours and minutes for the tape; text without "h", such as
    ''' a decimal entry, comes back unchanged. A single digit after the "h" counts as tens of
    ''' minutes: "1h3" gives "01h30", while "12h05" stays "12h05".
    ''' </summary>
    Public Function FormatHHMM(ByVal Valeur As String) As Object
        On Error Resume Next
        If InStr(Valeur, "h") = 0 Then Return Valeur
        MaTab = Split(Valeur, "h")
        Dim Heure As Long = Val(MaTab(0))
        Dim Minutes As Long = Val(MaTab(1))
        If InStr(Valeur, "h") = Len(Valeur) - 1 Then Minutes = Minutes * 10
        FormatHHMM = Format(Heure, "00") & "h" & Format(Minutes, "00")
        Erase MaTab
    End Function

    ''' <summary>
    ''' Switches to time mode. RAZ runs first, while Deci still holds the old mode; then the
    ''' display, the side boxes and the fields are set for hours and minutes.
    ''' </summary>
    Private Sub OpHHMM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpHHMM.Click
        RAZ()
        TbMin.Visible = True
        LabMin.Visible = True
        TbHCent.Visible = True
        LabHCent.Visible = True
        BtDurée.Enabled = True
        Deci = False
        TbAff.Text = "0h00"
        TbAff.Select(0, 1)
        TbHH.Text = ""
        TbSep.Text = "h"
        TbMM.Text = ""
        TbMM.MaxLength = 2
        TbAff.Select(0, 1)
        TbAff.Focus()
    End Sub

    ''' <summary>
    ''' Switches to decimal mode after a full reset; the minutes and hundredths boxes are hidden
    ''' because TbAff_TextChanged then only copies the entry.
    ''' </summary>
    Private Sub OpDec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpDec.Click
        RAZ()
        TbMin.Visible = False
        LabMin.Visible = False
        TbHCent.Visible = False
        LabHCent.Visible = False
        BtDurée.Enabled = False
        Deci = True
        TbAff.Text = "0"
        TbAff.Select(0, 1)
        TbHH.Text = ""
        TbMM.Text = ""
        TbAff.Select(0, 1)
        TbAff.Focus()
    End Sub

    ''' <summary>
    ''' Hands a mailto target to the shell, which opens the default mail program; focus then returns
    ''' to the display.
    ''' </summary>
    Private Sub PbMail_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMail.DoubleClick
        Dim Emailer As New Process()
        Emailer.StartInfo.FileName = "mailto:contact@tableur-expert.example?subject=Calculatrice FENLANOR"
        Emailer.StartInfo.Verb = "open"
        Emailer.StartInfo.CreateNoWindow = True
        Emailer.Start()
        TbAff.Select(0, 1)
        TbAff.Focus()
    End Sub

    ''' <summary>
    ''' Opens the web page in the default browser through the shell "Open" verb, then refocuses the
    ''' display.
    ''' </summary>
    Private Sub LabCE_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LabCE.Click
        Dim PageWeb As New Process()

        PageWeb.StartInfo.FileName = "http://www.tableur-expert.example"
        PageWeb.StartInfo.Verb = "Open"
        PageWeb.StartInfo.CreateNoWindow = True
        PageWeb.Start()
        TbAff.Select(0, 1)
        TbAff.Focus()
    End Sub

    Private Sub BtImp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtImp.Click
        ' Choix and MajLang run before the dialog opens; it is modal with this form as owner.
        ' BtIns and BtDurée do the same with FTitre and FTemps.
        Choix()
        MajLang()
        FImp.ShowDialog(Me)
    End Sub

    Private Sub BtIns_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtIns.Click
        Choix()
        MajLang()
        FTitre.ShowDialog(Me)
    End Sub

    Private Sub BtDurée_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtDurée.Click
        Choix()
        MajLang()
        FTemps.ShowDialog(Me)
    End Sub

    Private Sub BtAide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtAide.Click
        Dim PageWeb As New Process()
        PageWeb.StartInfo.FileName = "http://www.tableur-expert.example/fenlanor-excel-vba.html"
        PageWeb.StartInfo.Verb = "Open"
        PageWeb.StartInfo.CreateNoWindow = True
        PageWeb.Start()
    End Sub

    Private Sub CbLog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CbLog.Click
        ' Unchecking turns logging off at once; checking leaves My.Settings.Log unchanged here and
        ' opens FFichier instead.
        If CbLog.Checked = False Then
            My.Settings.Log = False
            Exit Sub
        End If
        Choix()
        MajLang()
        FFichier.ShowDialog(Me)
    End Sub

    Private Sub PbInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbInfo.Click
        ' Shows a fixed information text in the chosen language; Langue values other than 0, 1 and
        ' 2 show nothing.
        Select Case My.Settings.Langue
            Case 0
                CMessageBoxFR.Show("Conditions GalviTor" & vbCrLf & "¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯" & vbCrLf & "Cette version V1.1 est uniquement une version d'évaluation gratuite." & vbCrLf & vbCrLf & "GalviTor décline toute responsabilité dans l'utilisation de cette application FENLANOR." & vbCrLf & vbCrLf & "Il s'agit d'une version de démonstration." & vbCrLf & vbCrLf & "Vous ne devez utiliser cette application FENLANOR qu'à des fins d'appréciation.", "infos FENLANOR", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Case 1
                CMessageBoxEN.Show("GalviTor conditions" & vbCrLf & "¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯" & vbCrLf & "This version V1.1 is only a free trial version." & vbCrLf & vbCrLf & "GalviTor disclaims all liability in the use of this FENLANOR application." & vbCrLf & vbCrLf & "It concerns a version of demonstration." & vbCrLf & vbCrLf & "You have to use this FENLANOR application only for purposes of evaluation.", "FENLANOR infos", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Case 2
                CMessageBoxES.Show("Condiciones GalviTor" & vbCrLf & "¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯¯" & vbCrLf & "Ésta versión V1.1 es únicamente de prueba gratuita." & vbCrLf & vbCrLf & "GalviTor no se hará responsable de la utilización de esta aplicación FENLANOR." & vbCrLf & vbCrLf & "Se trata de una versión de demostración." & vbCrLf & vbCrLf & "Sólo se debe de utilizar esta aplicación FENLANOR para fines de evaluación.", "Infos FENLANOR", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Select
    End Sub

    Private Sub ImgLang_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ImgLang.Click
        ' Opens FLang as a modal dialog owned by this form.
        FLang.ShowDialog(Me)
    End Sub

    Private Sub LbList_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles LbList.DoubleClick

    End Sub

#End Region

End Class
