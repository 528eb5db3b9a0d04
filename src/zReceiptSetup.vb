''' <summary>
''' Loads the shared receipt settings (the sys slots, wpinvoice, pubRcptWords, pubOrderWords and
''' pubAlternateFontSize) into the tabbed controls on Load, and writes them back when OK/Save runs.
''' Drawer codes and the alternate font size do not go straight into the globals: each LostFocus
''' handler validates its value into holdsys or holdalternatefontsize, and Button1_Click copies
''' those into the globals. The receipt-wording tab changes between fixed English defaults and
''' custom text through two radio buttons, whose handlers move text between the sixteen boxes and
''' pubRcptWords. Enter and Escape run Save and Cancel because KeyPreview lets the form see keys
''' before the focused control does.
''' </summary>
Public Class zReceiptSetup
    ''' <summary>
    ''' Working copy of the alternate font size. TextBox7_LostFocus keeps it between 5 and 14, and
    ''' only Button1_Click copies it to pubAlternateFontSize.
    ''' </summary>
    Dim holdalternatefontsize As Decimal
    ''' <summary>
    ''' holdsys(0) to holdsys(4) hold the five drawer codes for sys(121) to sys(125), each checked
    ''' to fit 0..255. holdsys(5) keeps sys(111) while the first custom-wording switch borrows that
    ''' slot.
    ''' </summary>
    Dim holdsys(5) As Byte
    ''' <summary>
    ''' Bound 15 gives sixteen entries. Load fills them in pubRcptWords index order so
    ''' DisableCustomText can loop over them.
    ''' </summary>
    Dim textboxlist(15) As TextBox
    ''' <summary>
    ''' Counts selections of the custom-wording radio: 0 reloads the alpha variables once, 1 shows
    ''' the currency tip once, and 2 skips both.
    ''' </summary>
    Dim secondTime As Byte = 0

    ''' <summary>
    ''' Only closes the form. Staged drawer codes and font size are dropped, but pubRcptWords text
    ''' already copied by RadioButton11_CheckedChanged stays.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub zReceiptSetup_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim a As Integer
        ' Puts the staged drawer codes back into sys(121)..sys(125). Codes never edited still hold
        ' the values Load read, so they save unchanged.
        For a = 0 To 4
            sys(121 + a) = holdsys(a)
        Next a
        ' sys(127) marks whether a printer is in use and sys(116) holds the model index 0..3. "No
        ' Receipt Printer" clears only sys(127), so the last model index is kept. If no radio is
        ' checked, neither slot changes.
        If RadioButton6.Checked = True Then
            sys(127) = 0
        ElseIf RadioButton5.Checked = True Then
            sys(116) = 0
            sys(127) = 1
        ElseIf RadioButton4.Checked = True Then
            sys(116) = 1
            sys(127) = 1
        ElseIf RadioButton7.Checked = True Then
            sys(116) = 2
            sys(127) = 1
        ElseIf RadioButton13.Checked = True Then
            sys(116) = 3
            sys(127) = 1
        End If

        ' Copy count: 0 = none, 1 = one copy, 2 = two copies. This matches the order Load uses to
        ' choose the radio.
        If RadioButton8.Checked = True Then
            sys(126) = 0
        ElseIf RadioButton9.Checked = True Then
            sys(126) = 1
        ElseIf RadioButton10.Checked = True Then
            sys(126) = 2
        End If

        ' Index 0..5 follows the Format A..F item order, and Load restores it through
        ' SelectedIndex, so reordering the items changes saved meanings. The value is saved even
        ' when TabPage3_Enter has disabled the box for 58mm printers.
        sys(104) = ComboBox1.SelectedIndex
        sys(105) = NumericUpDown1.Value
        pubAlternateFontSize = holdalternatefontsize
        wpinvoice(0) = TextBox1.Text
        wpinvoice(1) = TextBox2.Text
        wpinvoice(2) = TextBox3.Text
        wpinvoice(3) = TextBox4.Text
        wpinvoice(4) = TextBox5.Text
        wpinvoice(5) = TextBox6.Text
        ' Checklist items do not map to consecutive slots. For example, item 5 goes to sys(120)
        ' and item 9 to sys(107). Each slot gets 1 or 0, and this table must match the one in
        ' Load.
        If CheckedListBox1.GetItemChecked(0) = True Then
            sys(101) = 1
        Else : sys(101) = 0
        End If
        If CheckedListBox1.GetItemChecked(1) = True Then
            sys(108) = 1
        Else : sys(108) = 0
        End If
        If CheckedListBox1.GetItemChecked(2) = True Then
            sys(109) = 1
        Else : sys(109) = 0
        End If
        If CheckedListBox1.GetItemChecked(3) = True Then
            sys(113) = 1
        Else : sys(113) = 0
        End If
        If CheckedListBox1.GetItemChecked(4) = True Then
            sys(102) = 1
        Else : sys(102) = 0
        End If
        If CheckedListBox1.GetItemChecked(5) = True Then
            sys(120) = 1
        Else : sys(120) = 0
        End If
        If CheckedListBox1.GetItemChecked(6) = True Then
            sys(110) = 1
        Else : sys(110) = 0
        End If
        If CheckedListBox1.GetItemChecked(7) = True Then
            sys(114) = 1
        Else : sys(114) = 0
        End If
        If CheckedListBox1.GetItemChecked(8) = True Then
            sys(115) = 1
        Else : sys(115) = 0
        End If
        If CheckedListBox1.GetItemChecked(9) = True Then
            sys(107) = 1
        Else : sys(107) = 0
        End If
        If CheckedListBox1.GetItemChecked(10) = True Then
            sys(103) = 1
        Else : sys(103) = 0
        End If
        If CheckedListBox1.GetItemChecked(11) = True Then
            sys(117) = 1
        Else : sys(117) = 0
        End If
        ' Items 12 and 13 and the logo checkbox share sys(128) as bit masks 2, 8 and 1. Each bitOn
        ' or bitOff result replaces sys(128) in turn, so each later call starts from the byte the
        ' earlier one left.
        If CheckedListBox1.GetItemChecked(12) = True Then
            sys(128) = bitOn(128, 2)
        Else : sys(128) = bitOff(128, 2)
        End If
        If CheckedListBox1.GetItemChecked(13) = True Then
            sys(128) = bitOn(128, 8)
        Else : sys(128) = bitOff(128, 8)
        End If
        If CheckBox1.Checked = True Then
            sys(128) = bitOn(128, 1)
        Else : sys(128) = bitOff(128, 1)
        End If
        ' Logo offsets are held to 0..254 by the NumericUpDown maxima.
        sys(129) = NumericUpDown2.Value
        sys(130) = NumericUpDown3.Value
        ' Must follow the CheckBox1 step, which may have just set mask 1. If poslogo.bmp is
        ' missing under LocalPath, the bit is cleared again and the user is told, so a checked box
        ' does not survive saving.
        If bitCheck(128, 1) = True And Not System.IO.File.Exists(LocalPath & "\poslogo.bmp") Then
            sys(128) = bitOff(128, 1)
            System.Windows.Forms.MessageBox.Show("POSLOGO.BMP file does not exist.  Logo = OFF", RegitTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
        ' sys(111) is the wording mode: 0 = English defaults, 1 = custom.
        If RadioButton11.Checked = True Then
            sys(111) = 0
        ElseIf RadioButton12.Checked = True Then
            sys(111) = 1
        End If
        ' Only custom mode copies the sixteen boxes into pubRcptWords and calls
        ' PutCRVariables(10). In default mode the boxes show the fixed English words, and those
        ' are not saved here.
        If sys(111) = 1 Then
            AssignCustomWords()
            PutCRVariables(10)
        End If
        ' Quote lines are always saved. Their LostFocus handlers have already cut them to 36
        ' characters.
        pubOrderWords(0) = TextBox29.Text
        pubOrderWords(1) = TextBox30.Text
        pubOrderWords(2) = TextBox31.Text
        pubOrderWords(3) = TextBox32.Text
        ' These calls run only after every global above is assigned, so they see the final values.
        PutCRVariables(14)
        PutCRVariables(2)
        PutCRVariables(5)
        Me.Close()
    End Sub

    ''' <summary>
    ''' With KeyPreview set, Enter and Escape reach this handler from any control. Marking them
    ''' Handled stops the focused control from also acting on them.
    ''' </summary>
    Private Sub zReceiptSetup_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        Select Case e.KeyChar
            Case Chr(13)
                e.Handled = True
                ' Taking the focus runs the focused box's LostFocus, which stages its value.
                Button1.Focus()
                Button1_Click(sender, New System.EventArgs)
            Case Chr(27)
                e.Handled = True
                Button2_Click(sender, New System.EventArgs)
        End Select
    End Sub
    ''' <summary>
    ''' Setting control values here fires their change handlers, so the order of steps below
    ''' matters.
    ''' </summary>
    Private Sub zReceiptSetup_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim a As Integer
        ' Seeds the staged drawer codes so OK saves them unchanged when their boxes are never
        ' edited.
        For a = 0 To 4
            holdsys(a) = sys(121 + a)
        Next a
        ' A zero printer flag overrides the model. A model index outside 0..3 leaves every model
        ' radio unchecked, and Save then leaves sys(116) and sys(127) as they were.
        If sys(127) = 0 Then
            RadioButton6.Checked = True
        ElseIf sys(116) = 0 Then
            RadioButton5.Checked = True
        ElseIf sys(116) = 1 Then
            RadioButton4.Checked = True
        ElseIf sys(116) = 2 Then
            RadioButton7.Checked = True
        ElseIf sys(116) = 3 Then
            RadioButton13.Checked = True
        End If
        If sys(126) = 0 Then
            RadioButton8.Checked = True
        ElseIf sys(126) = 1 Then
            RadioButton9.Checked = True
        ElseIf sys(126) = 2 Then
            RadioButton10.Checked = True
        End If
        ' A zero font size counts as unset and becomes 7. This writes the global right away,
        ' before any save.
        If pubAlternateFontSize = 0 Then pubAlternateFontSize = 7
        holdalternatefontsize = pubAlternateFontSize
        TextBox7.Text = holdalternatefontsize.ToString
        TextBox8.Text = sys(121).ToString
        TextBox9.Text = sys(122).ToString
        TextBox10.Text = sys(123).ToString
        TextBox11.Text = sys(124).ToString
        TextBox12.Text = sys(125).ToString
        TextBox1.Text = wpinvoice(0)
        TextBox2.Text = wpinvoice(1)
        TextBox3.Text = wpinvoice(2)
        TextBox4.Text = wpinvoice(3)
        TextBox5.Text = wpinvoice(4)
        TextBox6.Text = wpinvoice(5)
        ' SelectedIndex throws ArgumentOutOfRangeException for a stored value outside -1..5.
        ComboBox1.SelectedIndex = sys(104)
        ' Value throws ArgumentOutOfRangeException if the stored count is above the control's
        ' default Maximum of 100.
        NumericUpDown1.Value = sys(105)
        ' All items start unchecked, so only 1-valued slots need a call. The slot-to-item table
        ' must match Button1_Click.
        If sys(101) = 1 Then CheckedListBox1.SetItemChecked(0, True)
        If sys(108) = 1 Then CheckedListBox1.SetItemChecked(1, True)
        If sys(109) = 1 Then CheckedListBox1.SetItemChecked(2, True)
        If sys(113) = 1 Then CheckedListBox1.SetItemChecked(3, True)
        If sys(102) = 1 Then CheckedListBox1.SetItemChecked(4, True)
        If sys(120) = 1 Then CheckedListBox1.SetItemChecked(5, True)
        If sys(110) = 1 Then CheckedListBox1.SetItemChecked(6, True)
        If sys(114) = 1 Then CheckedListBox1.SetItemChecked(7, True)
        If sys(115) = 1 Then CheckedListBox1.SetItemChecked(8, True)
        If sys(107) = 1 Then CheckedListBox1.SetItemChecked(9, True)
        If sys(103) = 1 Then CheckedListBox1.SetItemChecked(10, True)
        If sys(117) = 1 Then CheckedListBox1.SetItemChecked(11, True)
        ' The same sys(128) masks that Button1_Click writes: 2 for item 12, 8 for item 13, 1 for
        ' the logo.
        If bitCheck(128, 2) = True Then CheckedListBox1.SetItemChecked(12, True)
        If bitCheck(128, 8) = True Then CheckedListBox1.SetItemChecked(13, True)
        If bitCheck(128, 1) = True Then
            CheckBox1.Checked = True
        Else
            CheckBox1.Checked = False
        End If
        ' Must run before the wording radios are set. Setting Checked raises their CheckedChanged
        ' handlers, which call DisableCustomText, and that indexes all sixteen entries.
        textboxlist(0) = TextBox13
        textboxlist(1) = TextBox14
        textboxlist(2) = TextBox15
        textboxlist(3) = TextBox16
        textboxlist(4) = TextBox17
        textboxlist(5) = TextBox18
        textboxlist(6) = TextBox19
        textboxlist(7) = TextBox20
        textboxlist(8) = TextBox21
        textboxlist(9) = TextBox22
        textboxlist(10) = TextBox23
        textboxlist(11) = TextBox24
        textboxlist(12) = TextBox25
        textboxlist(13) = TextBox26
        textboxlist(14) = TextBox27
        textboxlist(15) = TextBox28
        ' Setting Checked also runs the matching CheckedChanged handler. In custom mode this makes
        ' the handler's first-selection reload happen during Load, so secondTime is already 1 when
        ' the user next picks custom.
        If sys(111) = 0 Then
            RadioButton11.Checked = True
            PlaceDefaultWords()
        ElseIf sys(111) = 1 Then
            RadioButton12.Checked = True
            CustomText()
        End If
        ' Only a mode of 0 disables the boxes; any other value enables them.
        DisableCustomText(sys(111))
        ' Both controls have Maximum 254, so a larger stored value throws here.
        NumericUpDown2.Value = sys(129)
        NumericUpDown3.Value = sys(130)
        TextBox29.Text = pubOrderWords(0)
        TextBox30.Text = pubOrderWords(1)
        TextBox31.Text = pubOrderWords(2)
        TextBox32.Text = pubOrderWords(3)
    End Sub

    ''' <summary>
    ''' Text that is not numeric is ignored: the box keeps it and the last valid size stays staged.
    ''' A numeric entry such as 4.5 or 15 beeps and resets to 7.
    ''' </summary>
    Private Sub TextBox7_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox7.LostFocus
        If IsNumeric(TextBox7.Text) Then
            holdalternatefontsize = CDec(TextBox7.Text)
            If holdalternatefontsize < 5 Or holdalternatefontsize > 14 Then
                Beep()
                TextBox7.Text = "7"
                holdalternatefontsize = 7
            End If
        End If
    End Sub

    ''' <summary>
    ''' Anything outside 0..255 beeps and becomes 0. Storing the Decimal in a Byte rounds to nearest
    ''' even, so 12.5 becomes 12 and 255.4 becomes 255. Writing the text back shows the stored byte.
    ''' </summary>
    Private Sub TextBox8_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox8.LostFocus
        Dim temp As Decimal
        temp = NumberCheck(0, TextBox8.Text)
        If temp < 0 Or temp > 255 Then
            Beep()
            temp = 0
        End If
        holdsys(0) = temp
        TextBox8.Text = holdsys(0).ToString
    End Sub
    ''' <summary>
    ''' Same check as TextBox8, staging the second code in holdsys(1).
    ''' </summary>
    Private Sub TextBox9_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox9.LostFocus
        Dim temp As Decimal
        temp = NumberCheck(0, TextBox9.Text)
        If temp < 0 Or temp > 255 Then
            Beep()
            temp = 0
        End If
        holdsys(1) = temp
        TextBox9.Text = holdsys(1).ToString
    End Sub
    ''' <summary>
    ''' Same check, staging the third code in holdsys(2).
    ''' </summary>
    Private Sub TextBox10_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox10.LostFocus
        Dim temp As Decimal
        temp = NumberCheck(0, TextBox10.Text)
        If temp < 0 Or temp > 255 Then
            Beep()
            temp = 0
        End If
        holdsys(2) = temp
        TextBox10.Text = holdsys(2).ToString
    End Sub
    ''' <summary>
    ''' Same check, staging the fourth code in holdsys(3).
    ''' </summary>
    Private Sub TextBox11_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox11.LostFocus
        Dim temp As Decimal
        temp = NumberCheck(0, TextBox11.Text)
        If temp < 0 Or temp > 255 Then
            Beep()
            temp = 0
        End If
        holdsys(3) = temp
        TextBox11.Text = holdsys(3).ToString
    End Sub
    ''' <summary>
    ''' Same check, staging the fifth code in holdsys(4).
    ''' </summary>
    Private Sub TextBox12_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox12.LostFocus
        Dim temp As Decimal
        temp = NumberCheck(0, TextBox12.Text)
        If temp < 0 Or temp > 255 Then
            Beep()
            temp = 0
        End If
        holdsys(4) = temp
        TextBox12.Text = holdsys(4).ToString
    End Sub
    ''' <summary>
    ''' Box-to-index order matches textboxlist and AssignCustomWords, so text makes the round trip
    ''' unchanged apart from trimming.
    ''' </summary>
    Private Sub CustomText()
        TextBox13.Text = pubRcptWords(0)
        TextBox14.Text = pubRcptWords(1)
        TextBox15.Text = pubRcptWords(2)
        TextBox16.Text = pubRcptWords(3)
        TextBox17.Text = pubRcptWords(4)
        TextBox18.Text = pubRcptWords(5)
        TextBox19.Text = pubRcptWords(6)
        TextBox20.Text = pubRcptWords(7)
        TextBox21.Text = pubRcptWords(8)
        TextBox22.Text = pubRcptWords(9)
        TextBox23.Text = pubRcptWords(10)
        TextBox24.Text = pubRcptWords(11)
        TextBox25.Text = pubRcptWords(12)
        TextBox26.Text = pubRcptWords(13)
        TextBox27.Text = pubRcptWords(14)
        TextBox28.Text = pubRcptWords(15)
    End Sub
    ''' <summary>
    ''' 0 disables all sixteen wording boxes; any other value enables them.
    ''' </summary>
    Private Sub DisableCustomText(ByVal which As Byte)
        Dim a As Integer
        For a = 0 To 15
            If which = 0 Then
                textboxlist(a).Enabled = False
            Else : textboxlist(a).Enabled = True
            End If
        Next a
    End Sub

    ''' <summary>
    ''' AssignCustomWords runs before PlaceDefaultWords overwrites the boxes. That saves the custom
    ''' text typed so far into pubRcptWords, and CustomText brings it back when custom is chosen
    ''' again.
    ''' </summary>
    Private Sub RadioButton11_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton11.CheckedChanged
        If RadioButton11.Checked = True Then
            AssignCustomWords()
            PlaceDefaultWords()
            DisableCustomText(0)
            Label27.Text = "Default (English) Receipt Wording"
        End If
    End Sub

    ''' <summary>
    ''' On the first selection, sys(111) is set to 1 only while GetAllAlphaVariables(1) runs, then
    ''' restored from holdsys(5). This leaves the saved mode unchanged until Button1_Click. The
    ''' boxes are then filled from pubRcptWords.
    ''' </summary>
    Private Sub RadioButton12_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton12.CheckedChanged
        If RadioButton12.Checked = True Then
            If secondTime = 0 Then
                holdsys(5) = sys(111)
                sys(111) = 1
                GetAllAlphaVariables(1)
                sys(111) = holdsys(5)
                secondTime += 1
            ElseIf secondTime = 1 Then
                System.Windows.Forms.MessageBox.Show("You can turn off the Currency Symbol at SETUP, SYSTEM OPTIONS, PRICING tab.", "TIP", MessageBoxButtons.OK, MessageBoxIcon.Information)
                secondTime = 2
            End If
            CustomText()
            DisableCustomText(1)
            Label27.Text = "Custom Receipt Wording"
        End If
    End Sub
    ''' <summary>
    ''' Fixed English wording, in the same box order as pubRcptWords. The boxes are disabled while
    ''' it shows.
    ''' </summary>
    Private Sub PlaceDefaultWords()
        TextBox13.Text = "DATE:"
        TextBox14.Text = "TIME:"
        TextBox15.Text = "SUBTOTAL"
        TextBox16.Text = "TOTAL"
        TextBox17.Text = "TOTAL RETURNED"
        TextBox18.Text = "TOTAL TENDERED"
        TextBox19.Text = "CHANGE"
        TextBox20.Text = "Tax No.: "
        TextBox21.Text = "******** SALES RETURN ********"
        TextBox22.Text = "Item Count:"
        TextBox23.Text = "Reduced From List Price of:"
        TextBox24.Text = "CASH"
        TextBox25.Text = "CHECK"
        TextBox26.Text = "CREDIT CARD"
        TextBox27.Text = "ON ACCOUNT"
        TextBox28.Text = "DEBIT"
    End Sub

    ''' <summary>
    ''' Trimming to a length limit happens only in custom mode. A 25-character entry keeps its first
    ''' 20. Most boxes use 20; the Change, Tax No. and Discount boxes use other limits.
    ''' </summary>
    Private Sub TextBox13_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox13.LostFocus
        If Len(TextBox13.Text) > 20 And RadioButton12.Checked = True Then
            TextBox13.Text = Microsoft.VisualBasic.Left(TextBox13.Text, 20)
        End If
    End Sub

    Private Sub TextBox14_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox14.LostFocus
        If Len(TextBox14.Text) > 20 And RadioButton12.Checked = True Then
            TextBox14.Text = Microsoft.VisualBasic.Left(TextBox14.Text, 20)
        End If
    End Sub
    Private Sub TextBox15_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox15.LostFocus
        If Len(TextBox15.Text) > 20 And RadioButton12.Checked = True Then
            TextBox15.Text = Microsoft.VisualBasic.Left(TextBox15.Text, 20)
        End If
    End Sub
    Private Sub TextBox16_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox16.LostFocus
        If Len(TextBox16.Text) > 20 And RadioButton12.Checked = True Then
            TextBox16.Text = Microsoft.VisualBasic.Left(TextBox16.Text, 20)
        End If
    End Sub
    Private Sub TextBox17_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox17.LostFocus
        If Len(TextBox17.Text) > 20 And RadioButton12.Checked = True Then
            TextBox17.Text = Microsoft.VisualBasic.Left(TextBox17.Text, 20)
        End If
    End Sub
    Private Sub TextBox18_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox18.LostFocus
        If Len(TextBox18.Text) > 20 And RadioButton12.Checked = True Then
            TextBox18.Text = Microsoft.VisualBasic.Left(TextBox18.Text, 20)
        End If
    End Sub
    ''' <summary>
    ''' The Change box allows 29 characters.
    ''' </summary>
    Private Sub TextBox19_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox19.LostFocus
        If Len(TextBox19.Text) > 29 And RadioButton12.Checked = True Then
            TextBox19.Text = Microsoft.VisualBasic.Left(TextBox19.Text, 29)
        End If
    End Sub
    ''' <summary>
    ''' The Tax No. box allows 8 characters. AssignCustomWords adds a trailing space after trimming,
    ''' so an 8-character entry is stored as 9.
    ''' </summary>
    Private Sub TextBox20_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox20.LostFocus
        If Len(TextBox20.Text) > 8 And RadioButton12.Checked = True Then
            TextBox20.Text = Microsoft.VisualBasic.Left(TextBox20.Text, 8)
        End If
    End Sub
    Private Sub TextBox21_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox21.LostFocus
        If Len(TextBox21.Text) > 20 And RadioButton12.Checked = True Then
            TextBox21.Text = Microsoft.VisualBasic.Left(TextBox21.Text, 20)
        End If
    End Sub
    Private Sub TextBox22_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox22.LostFocus
        If Len(TextBox22.Text) > 20 And RadioButton12.Checked = True Then
            TextBox22.Text = Microsoft.VisualBasic.Left(TextBox22.Text, 20)
        End If
    End Sub
    ''' <summary>
    ''' The Discount box allows 24 characters, and AssignCustomWords also adds a trailing space to
    ''' it.
    ''' </summary>
    Private Sub TextBox23_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox23.LostFocus
        If Len(TextBox23.Text) > 24 And RadioButton12.Checked = True Then
            TextBox23.Text = Microsoft.VisualBasic.Left(TextBox23.Text, 24)
        End If
    End Sub
    Private Sub TextBox24_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox24.LostFocus
        If Len(TextBox24.Text) > 20 And RadioButton12.Checked = True Then
            TextBox24.Text = Microsoft.VisualBasic.Left(TextBox24.Text, 20)
        End If
    End Sub
    Private Sub TextBox25_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox25.LostFocus
        If Len(TextBox25.Text) > 20 And RadioButton12.Checked = True Then
            TextBox25.Text = Microsoft.VisualBasic.Left(TextBox25.Text, 20)
        End If
    End Sub
    Private Sub TextBox26_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox26.LostFocus
        If Len(TextBox26.Text) > 20 And RadioButton12.Checked = True Then
            TextBox26.Text = Microsoft.VisualBasic.Left(TextBox26.Text, 20)
        End If
    End Sub
    Private Sub TextBox27_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox27.LostFocus
        If Len(TextBox27.Text) > 20 And RadioButton12.Checked = True Then
            TextBox27.Text = Microsoft.VisualBasic.Left(TextBox27.Text, 20)
        End If
    End Sub
    Private Sub TextBox28_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox28.LostFocus
        If Len(TextBox28.Text) > 20 And RadioButton12.Checked = True Then
            TextBox28.Text = Microsoft.VisualBasic.Left(TextBox28.Text, 20)
        End If
    End Sub
    ''' <summary>
    ''' Every entry is trimmed. Indexes 7 and 10 then get one space appended, so "Tax No.:" is
    ''' stored as "Tax No.: ".
    ''' </summary>
    Private Sub AssignCustomWords()
        pubRcptWords(0) = Trim(TextBox13.Text)
        pubRcptWords(1) = Trim(TextBox14.Text)
        pubRcptWords(2) = Trim(TextBox15.Text)
        pubRcptWords(3) = Trim(TextBox16.Text)
        pubRcptWords(4) = Trim(TextBox17.Text)
        pubRcptWords(5) = Trim(TextBox18.Text)
        pubRcptWords(6) = Trim(TextBox19.Text)
        pubRcptWords(7) = Trim(TextBox20.Text)
        pubRcptWords(8) = Trim(TextBox21.Text)
        pubRcptWords(9) = Trim(TextBox22.Text)
        pubRcptWords(10) = Trim(TextBox23.Text)
        pubRcptWords(11) = Trim(TextBox24.Text)
        pubRcptWords(12) = Trim(TextBox25.Text)
        pubRcptWords(13) = Trim(TextBox26.Text)
        pubRcptWords(14) = Trim(TextBox27.Text)
        pubRcptWords(15) = Trim(TextBox28.Text)
        pubRcptWords(7) = pubRcptWords(7) & " "
        pubRcptWords(10) = pubRcptWords(10) & " "
    End Sub

    ''' <summary>
    ''' Quote lines are capped at 36 characters whatever printer model is selected.
    ''' </summary>
    Private Sub TextBox29_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox29.LostFocus
        If Len(TextBox29.Text) > 36 Then TextBox29.Text = Microsoft.VisualBasic.Left(TextBox29.Text, 36)
    End Sub
    Private Sub TextBox30_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox30.LostFocus
        If Len(TextBox30.Text) > 36 Then TextBox30.Text = Microsoft.VisualBasic.Left(TextBox30.Text, 36)
    End Sub
    Private Sub TextBox31_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox31.LostFocus
        If Len(TextBox31.Text) > 36 Then TextBox31.Text = Microsoft.VisualBasic.Left(TextBox31.Text, 36)
    End Sub
    Private Sub TextBox32_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox32.LostFocus
        If Len(TextBox32.Text) > 36 Then TextBox32.Text = Microsoft.VisualBasic.Left(TextBox32.Text, 36)
    End Sub

    ''' <summary>
    ''' Runs each time the Options tab is entered, so a model change on the Printer tab shows up
    ''' here. For the 58mm model the format box is only disabled; its SelectedIndex is still saved.
    ''' </summary>
    Private Sub TabPage3_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabPage3.Enter
        If RadioButton13.Checked = True Then
            ComboBox1.Enabled = False
            Label10.Text = "Receipt Format = 58mm"
        Else
            ComboBox1.Enabled = True
            Label10.Text = "Receipt Format"
        End If
    End Sub
End Class
