''' <summary>
''' Rates a player for several field roles from seven whole-number stats typed into text boxes. Load
''' puts a two-letter placeholder in each stat box and blanks the eight result labels. Each KeyPress
''' handler lets only digits and control keys through. Start checks that a position is picked and
''' that every box holds a number, then writes role sums into the labels. Reset reruns Load and puts
''' the combo prompt back. The placeholder strings, the prompt text and the checks in Start must
''' match exactly, since Start finds an unfilled box by comparing against those strings.
''' </summary>
Public Class Form1

    ''' <summary>
    ''' Setting e.Handled to True discards the key, so typing can add only digits. Control
    ''' characters such as Backspace pass through, so the box can still be edited. The other six
    ''' stat boxes use the same filter.
    ''' </summary>
    Private Sub tbAgl_KeyPress(ByVal sender As Object, _
ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbAgl.KeyPress

        If Not (Char.IsDigit(e.KeyChar) _
                Or Char.IsControl(e.KeyChar)) _
                Then e.Handled = True

    End Sub

    Private Sub tbCtr_KeyPress(ByVal sender As Object, _
ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbCtr.KeyPress

        If Not (Char.IsDigit(e.KeyChar) _
                Or Char.IsControl(e.KeyChar)) _
                Then e.Handled = True

    End Sub
    Private Sub tbSpd_KeyPress(ByVal sender As Object, _
ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbSpd.KeyPress

        If Not (Char.IsDigit(e.KeyChar) _
                Or Char.IsControl(e.KeyChar)) _
                Then e.Handled = True

    End Sub
    Private Sub tbPss_KeyPress(ByVal sender As Object, _
ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbPss.KeyPress

        If Not (Char.IsDigit(e.KeyChar) _
                Or Char.IsControl(e.KeyChar)) _
                Then e.Handled = True

    End Sub
    Private Sub tbHea_KeyPress(ByVal sender As Object, _
ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbHea.KeyPress

        If Not (Char.IsDigit(e.KeyChar) _
                Or Char.IsControl(e.KeyChar)) _
                Then e.Handled = True

    End Sub
    Private Sub tbSht_KeyPress(ByVal sender As Object, _
ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbSht.KeyPress

        If Not (Char.IsDigit(e.KeyChar) _
                Or Char.IsControl(e.KeyChar)) _
                Then e.Handled = True

    End Sub
    Private Sub tbThk_KeyPress(ByVal sender As Object, _
ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbThk.KeyPress

        If Not (Char.IsDigit(e.KeyChar) _
                Or Char.IsControl(e.KeyChar)) _
                Then e.Handled = True

    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Label1.Text = ""
        Label2.Text = ""
        Label3.Text = ""
        Label4.Text = ""
        Label5.Text = ""
        Label6.Text = ""
        Label7.Text = ""
        Label8.Text = ""

        ' The placeholders are set in code, so the digit filter does not stop them. A user who
        ' types after one gets text like "Sp5", which Start then rejects through IsNumeric.
        tbSpd.Text = "Sp"
        tbAgl.Text = "Ag"
        tbCtr.Text = "Cn"
        tbPss.Text = "Ps"
        tbHea.Text = "He"
        tbSht.Text = "Sh"
        tbThk.Text = "Th"
    End Sub

    Private Sub butStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butStart.Click
        ' The comparison is exact, so this prompt string must match the one Reset writes back.
        If cbPositions.Text = "Select Position" Then
            MsgBox("Select a position")
            Exit Sub
        End If

        ' The placeholder tests flag a box left untouched. IsNumeric also catches a box that is
        ' empty or still mixed with placeholder letters.
        If tbSpd.Text = "Sp" _
        Or tbAgl.Text = "Ag" _
        Or tbCtr.Text = "Cn" _
        Or tbPss.Text = "Ps" _
        Or tbHea.Text = "He" _
        Or tbSht.Text = "Sh" _
        Or tbThk.Text = "Th" _
        Or Not IsNumeric(tbSpd.Text) Or Not IsNumeric(tbAgl.Text) _
        Or Not IsNumeric(tbCtr.Text) Or Not IsNumeric(tbPss.Text) _
        Or Not IsNumeric(tbHea.Text) Or Not IsNumeric(tbSht.Text) _
        Or Not IsNumeric(tbThk.Text) Then
            MsgBox("You haven't filled out all the player stats...")
            Exit Sub
        End If

        ' Positions fill different label sets, so the labels are blanked first. After M/A fills
        ' all eight, choosing Defender would otherwise leave Label4 to Label8 showing old sums.
        Label1.Text = ""
        Label2.Text = ""
        Label3.Text = ""
        Label4.Text = ""
        Label5.Text = ""
        Label6.Text = ""
        Label7.Text = ""
        Label8.Text = ""

        ' Combo text that matches no Case leaves all labels blank. Each role value is the sum of
        ' three stats. + ranks above &, so the sum is computed before it is joined to the prefix.
        Select Case cbPositions.Text

            Case "Defender"
                ' Example: Sp 5, Ag 7 and Cn 3 give "FB: 15". CInt throws OverflowException if a
                ' box holds digits beyond the Integer range.
                Label1.Text = "FB: " & CInt(tbSpd.Text) + CInt(tbAgl.Text) + CInt(tbCtr.Text)
                Label2.Text = "CB: " & CInt(tbPss.Text) + CInt(tbHea.Text) + CInt(tbSht.Text)
                Label3.Text = "SW: " & CInt(tbAgl.Text) + CInt(tbPss.Text) + CInt(tbThk.Text)


            ' D/M shows the three defender roles in Label1 to Label3 and four midfield roles in
            ' Label5 to Label8, leaving Label4 empty.
            Case "D/M"
                Label1.Text = "FB: " & CInt(tbSpd.Text) + CInt(tbAgl.Text) + CInt(tbCtr.Text)
                Label2.Text = "CB: " & CInt(tbPss.Text) + CInt(tbHea.Text) + CInt(tbSht.Text)
                Label3.Text = "SW: " & CInt(tbAgl.Text) + CInt(tbPss.Text) + CInt(tbThk.Text)
                Label5.Text = "L/RM: " & CInt(tbSpd.Text) + CInt(tbAgl.Text) + CInt(tbCtr.Text)
                Label6.Text = "MG: " & CInt(tbCtr.Text) + CInt(tbPss.Text) + CInt(tbThk.Text)
                Label7.Text = "AM: " & CInt(tbAgl.Text) + CInt(tbHea.Text) + CInt(tbSht.Text)
                Label8.Text = "MD: " & CInt(tbSpd.Text) + CInt(tbPss.Text) + CInt(tbSht.Text)

            Case "Midfielder"
                Label1.Text = "L/RM: " & CInt(tbSpd.Text) + CInt(tbAgl.Text) + CInt(tbCtr.Text)
                Label2.Text = "MG: " & CInt(tbCtr.Text) + CInt(tbPss.Text) + CInt(tbThk.Text)
                Label3.Text = "AM: " & CInt(tbAgl.Text) + CInt(tbHea.Text) + CInt(tbSht.Text)
                Label4.Text = "MD: " & CInt(tbSpd.Text) + CInt(tbPss.Text) + CInt(tbSht.Text)

            ' M/A is the only case that fills all eight labels. It shows the four midfield roles,
            ' then the four attacker roles, using the same formulas as the Midfielder and Attacker
            ' cases.
            Case "M/A"
                Label1.Text = "L/RM: " & CInt(tbSpd.Text) + CInt(tbAgl.Text) + CInt(tbCtr.Text)
                Label2.Text = "MG: " & CInt(tbCtr.Text) + CInt(tbPss.Text) + CInt(tbThk.Text)
                Label3.Text = "AM: " & CInt(tbAgl.Text) + CInt(tbHea.Text) + CInt(tbSht.Text)
                Label4.Text = "MD: " & CInt(tbSpd.Text) + CInt(tbPss.Text) + CInt(tbSht.Text)
                Label5.Text = "ST: " & CInt(tbSpd.Text) + CInt(tbSht.Text) + CInt(tbThk.Text)
                Label6.Text = "CF: " & CInt(tbAgl.Text) + CInt(tbHea.Text) + CInt(tbSht.Text)
                Label7.Text = "TM: " & CInt(tbCtr.Text) + CInt(tbPss.Text) + CInt(tbThk.Text)
                Label8.Text = "WG: " & CInt(tbSpd.Text) + CInt(tbAgl.Text) + CInt(tbPss.Text)

            Case "Attacker"
                Label1.Text = "ST: " & CInt(tbSpd.Text) + CInt(tbSht.Text) + CInt(tbThk.Text)
                Label2.Text = "CF: " & CInt(tbAgl.Text) + CInt(tbHea.Text) + CInt(tbSht.Text)
                Label3.Text = "TM: " & CInt(tbCtr.Text) + CInt(tbPss.Text) + CInt(tbThk.Text)
                Label4.Text = "WG: " & CInt(tbSpd.Text) + CInt(tbAgl.Text) + CInt(tbPss.Text)

        End Select

    End Sub

    ''' <summary>
    ''' Returns the form to the state it opens in, with "Select Position" back in the combo so that
    ''' Start refuses again until a position is chosen.
    ''' </summary>
    Private Sub butReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butReset.Click
        ' Reusing the Load handler keeps the reset state identical to the opening state. The
        ' click's sender and e only fill its parameters.
        Form1_Load(sender, e)
        cbPositions.Text = "Select Position"
    End Sub
End Class
