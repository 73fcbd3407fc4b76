''' <summary>The calculator's keys, its two modes and its editing keys.</summary>
Public Class CalcTests

    <Fact>
    Public Sub Time_keys_list_the_operation_with_hundredths_and_minutes()
        Dim Cal = Calculatrice()
        With Cal
            ' 1.30 reads as 01h30 and 2.45 as 02h45. Their sum, 04h15, is also shown as 4.25 hours
            ' (15 minutes is 0.25 of an hour) and as 255 minutes (4 × 60 + 15).
            Touches(.Bt1, .BtSep, .Bt3, .Bt0, .BtPlus, .Bt2, .BtSep, .Bt4, .Bt5, .BtEgale)
            Assert.Equal({"01h30 + 02h45 = 04h15"}, Lignes(Cal))
            Assert.Equal("04h15", Run(Function() .TbAff.Text))
            Assert.Equal("4.25", Run(Function() .TbHCent.Text))
            Assert.Equal("255", Run(Function() .TbMin.Text))
        End With
    End Sub

    <Fact>
    Public Sub Chained_operators_pad_one_minute_digit_and_x_takes_a_plain_factor()
        Dim Cal = Calculatrice()
        With Cal
            ' A single minute digit stands for tens, so 1.3 is 01h30 and 0.4 is 00h40. Each
            ' operator key closes the pending line with its result, and that result becomes the
            ' next left operand. x and / take a plain number, so 10h00 / 4 is 600 minutes / 4 =
            ' 150 = 02h30.
            Touches(.Bt1, .BtSep, .Bt3, .BtPlus, .Bt2, .BtSep, .Bt3, .BtMoins, .Bt0, .BtSep, .Bt4, .BtMulti, .Bt3, .BtDiv, .Bt4, .BtEgale)
            Assert.Equal({"01h30 + 02h30 = 04h00", "04h00 - 00h40 = 03h20", "03h20 x 3 = 10h00", "10h00 / 4 = 02h30"}, Lignes(Cal))
        End With
    End Sub

    <Fact>
    Public Sub Decimal_mode_does_plain_arithmetic_and_HHMM_comes_back()
        Dim Cal = Calculatrice()
        With Cal
            ' In decimal mode the same keys do plain arithmetic. A digit typed after = starts a
            ' new operation rather than extending the 7.5.
            Run(Sub() .OpDec.PerformClick())
            Touches(.Bt2, .BtSep, .Bt5, .BtMulti, .Bt3, .BtEgale, .Bt1, .BtPlus, .Bt0, .BtSep, .Bt2, .Bt5, .BtEgale)
            ' A second separator adds nothing, and a trailing one reads as ".0".
            Touches(.Bt1, .BtSep, .Bt5, .BtSep, .Bt2, .BtPlus, .Bt1, .BtEgale, .Bt2, .BtSep, .BtPlus, .Bt1, .BtEgale)
            Assert.Equal({"2.5 x 3 = 7.5", "1 + 0.25 = 1.25", "1.52 + 1 = 2.52", "2.0 + 1 = 3"}, Lignes(Cal))
            ' Going back to HH:MM resets the display and brings back the duration button and the
            ' minutes box.
            Run(Sub() .OpHHMM.PerformClick())
            Assert.Equal("0h00", Run(Function() .TbAff.Text))
            Assert.True(Run(Function() .BtDurée.Enabled AndAlso .TbMin.Visible))
        End With
    End Sub

    <Fact>
    Public Sub Keyboard_entry_and_the_backspace_key()
        Dim Cal = Calculatrice()
        With Cal
            ' Keys are sent by their X keysym names and reach the display only once the events are
            ' processed, hence the waits rather than immediate asserts.
            Clavier("1 2")
            Attendre(Function() .TbAff.Text = "12h", "12h typed")
            ' Removing the last digit of 12h leaves 1h00, so the display is awaited after the
            ' posted click.
            Post(Sub() .BtEff.PerformClick())
            Attendre(Function() .TbAff.Text = "1h00", "last digit removed")
            ' Return acts as =, and KP_Add as the plus key.
            Clavier("period 3 KP_Add 2 Return")
            Attendre(Function() Lignes(Cal).Length = 1, "line listed")
            Assert.Equal({"01h30 + 02h00 = 03h30"}, Lignes(Cal))
        End With
    End Sub

    <Fact>
    Public Sub Ech_cancels_the_operation_and_its_line()
        Dim Cal = Calculatrice()
        With Cal
            ' 5 followed by - lists the pending operation as an open line.
            Touches(.Bt1, .BtPlus, .Bt2, .BtEgale, .Bt5, .BtMoins)
            Assert.Equal({"01h00 + 02h00 = 03h00", "05h00 -"}, Lignes(Cal))
            ' Esc drops that open line, and 1 then = lists nothing, leaving 1h on the display.
            Touches(.BtEsc, .Bt1, .BtEgale)
            Assert.Equal({"01h00 + 02h00 = 03h00"}, Lignes(Cal))
            Assert.Equal("1h", Run(Function() .TbAff.Text))
        End With
    End Sub

    <Fact>
    Public Sub Eff_clears_the_list_only_after_Yes()
        Dim Cal = Calculatrice()
        With Cal
            Touches(.Bt1, .BtPlus, .Bt2, .BtEgale)
            ' Posted because the confirmation box stays open until Boite answers it. No keeps the
            ' single line.
            Post(Sub() .BtClear.PerformClick())
            Assert.Equal("Voulez-vous effacer la liste?", Boite(DialogResult.No))
            Assert.Single(Lignes(Cal))
            Post(Sub() .BtClear.PerformClick())
            Boite(DialogResult.Yes)
            Attendre(Function() .LbList.Items.Count = 0, "list cleared")
        End With
    End Sub

    <Fact>
    Public Sub Sign_key_makes_a_negative_time_and_division_by_zero_is_refused()
        Dim Cal = Calculatrice()
        With Cal
            Touches(.Bt1, .BtSep, .Bt3, .Bt0, .BtPM)
            Assert.Equal("-1h30", Run(Function() .TbAff.Text))
            ' 5 / 0 adds an error line instead of a result, and the next operation starts afresh.
            Touches(.BtPlus, .Bt2, .BtEgale, .Bt5, .BtDiv, .Bt0, .BtEgale)
            ' A single minute digit is padded without losing the sign.
            Touches(.Bt1, .BtSep, .Bt3, .BtPM, .BtPlus, .Bt1, .BtEgale)
            Assert.Equal({"-01h30 + 02h00 = 00h30", "Div. par zéro impossible!", "-01h30 + 01h00 = -00h30"}, Lignes(Cal))
        End With
    End Sub

End Class
