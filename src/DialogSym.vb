''' <summary>
''' Lets the user pick a marker code for each of three lines. The codes in OK_Button_Click and
''' DialogSym_VisibleChanged must match pair for pair, or a saved choice reopens on a different
''' button.
''' </summary>
Public Class DialogSym

    ''' <summary>
    ''' Reads the three groups of radio buttons into the shared line codes, persists them, and
    ''' closes with OK. Codes: circle 3, cross 4, diamond 1, square 0, triangle 2, tridown 7, plus
    ''' 5, none 12. If no button in a group is checked, that line's code keeps its earlier value. If
    ''' several are checked, the last matching test wins, so the order of these blocks matters.
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click

        If (rbcircle1.Checked = True) Then
            gLine1Symbol = 3
        End If
        If (rbcross1.Checked = True) Then
            gLine1Symbol = 4
        End If
        If (rbdiamond1.Checked = True) Then
            gLine1Symbol = 1
        End If
        If (rbsquare1.Checked = True) Then
            gLine1Symbol = 0
        End If
        If (rbtriangle1.Checked = True) Then
            gLine1Symbol = 2
        End If
        If (rbtridown1.Checked = True) Then
            gLine1Symbol = 7
        End If
        If (rbplus1.Checked = True) Then
            gLine1Symbol = 5
        End If
        If (rbnone1.Checked = True) Then
            gLine1Symbol = 12
        End If

        If (rbcircle2.Checked = True) Then
            gLine2Symbol = 3
        End If
        If (rbcross2.Checked = True) Then
            gLine2Symbol = 4
        End If
        If (rbdiamond2.Checked = True) Then
            gLine2Symbol = 1
        End If
        If (rbsquare2.Checked = True) Then
            gLine2Symbol = 0
        End If
        If (rbtriangle2.Checked = True) Then
            gLine2Symbol = 2
        End If
        If (rbtridown2.Checked = True) Then
            gLine2Symbol = 7
        End If
        If (rbplus2.Checked = True) Then
            gLine2Symbol = 5
        End If
        If (rbnone2.Checked = True) Then
            gLine2Symbol = 12
        End If

        If (rbcircle3.Checked = True) Then
            gLine3Symbol = 3
        End If
        If (rbcross3.Checked = True) Then
            gLine3Symbol = 4
        End If
        If (rbdiamond3.Checked = True) Then
            gLine3Symbol = 1
        End If
        If (rbsquare3.Checked = True) Then
            gLine3Symbol = 0
        End If
        If (rbtriangle3.Checked = True) Then
            gLine3Symbol = 2
        End If
        If (rbtridown3.Checked = True) Then
            gLine3Symbol = 7
        End If
        If (rbplus3.Checked = True) Then
            gLine3Symbol = 5
        End If
        If (rbnone3.Checked = True) Then
            gLine3Symbol = 12
        End If

        ' The settings get the codes only after all three groups are read, so each saved value
        ' matches what was just chosen.
        My.Settings.line1symbol = gLine1Symbol
        My.Settings.line2symbol = gLine2Symbol
        My.Settings.line3symbol = gLine3Symbol
        ' Save writes the user settings to storage so the choices survive a restart; without it
        ' they would last only for this run.
        My.Settings.Save()

        ' Setting DialogResult lets a caller using ShowDialog tell OK from Cancel.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Leaves gLine1Symbol to gLine3Symbol and the settings untouched, so the next showing checks
    ''' the buttons for the last codes confirmed with OK.
    ''' </summary>
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs whenever the form is shown, so it opens on the stored codes, and switching away and
    ''' back keeps unsaved clicks. A code not listed here changes no button and leaves the previous
    ''' check.
    ''' </summary>
    Private Sub DialogSym_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        ' Maps each line's code back to its button using the inverse of the table in
        ' OK_Button_Click. With the default radio behaviour, checking one button clears the others
        ' in its group. This handler also runs when the form is hidden, and then it simply
        ' re-applies the same codes.
        If (gLine1Symbol = 3) Then
            rbcircle1.Checked = True
        End If
        If (gLine1Symbol = 4) Then
            rbcross1.Checked = True
        End If
        If (gLine1Symbol = 1) Then
            rbdiamond1.Checked = True
        End If
        If (gLine1Symbol = 0) Then
            rbsquare1.Checked = True
        End If
        If (gLine1Symbol = 2) Then
            rbtriangle1.Checked = True
        End If
        If (gLine1Symbol = 7) Then
            rbtridown1.Checked = True
        End If
        If (gLine1Symbol = 5) Then
            rbplus1.Checked = True
        End If
        If (gLine1Symbol = 12) Then
            rbnone1.Checked = True
        End If

        If (gLine2Symbol = 3) Then
            rbcircle2.Checked = True
        End If
        If (gLine2Symbol = 4) Then
            rbcross2.Checked = True
        End If
        If (gLine2Symbol = 1) Then
            rbdiamond2.Checked = True
        End If
        If (gLine2Symbol = 0) Then
            rbsquare2.Checked = True
        End If
        If (gLine2Symbol = 2) Then
            rbtriangle2.Checked = True
        End If
        If (gLine2Symbol = 7) Then
            rbtridown2.Checked = True
        End If
        If (gLine2Symbol = 5) Then
            rbplus2.Checked = True
        End If
        If (gLine2Symbol = 12) Then
            rbnone2.Checked = True
        End If

        If (gLine3Symbol = 3) Then
            rbcircle3.Checked = True
        End If
        If (gLine3Symbol = 4) Then
            rbcross3.Checked = True
        End If
        If (gLine3Symbol = 1) Then
            rbdiamond3.Checked = True
        End If
        If (gLine3Symbol = 0) Then
            rbsquare3.Checked = True
        End If
        If (gLine3Symbol = 2) Then
            rbtriangle3.Checked = True
        End If
        If (gLine3Symbol = 7) Then
            rbtridown3.Checked = True
        End If
        If (gLine3Symbol = 5) Then
            rbplus3.Checked = True
        End If
        If (gLine3Symbol = 12) Then
            rbnone3.Checked = True
        End If

    End Sub

End Class
