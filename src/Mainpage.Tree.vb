Partial Public Class Mainpage
    Inherits System.Windows.Forms.Form

    ' for tree information 
    Private Sub TreeBox5_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TreeBox5.MouseClick
        ' In edit mode a click clears the box so a new name can be typed. Because chtree is
        ' already "yes", the TextChanged handler then also sets tree(5) to "". In view mode a
        ' click opens that relative's own pedigree.
        If chtree = "yes" Then
            TreeBox5.Text = ""
        Else
            ' Blank and "#" entries open nothing. Trim is called on the entry, so it must hold a
            ' string, not Nothing.
            If tree(5).Trim <> "" And tree(5).Trim <> "#" Then
                ' Cowname and treeclick are both set before gettreecow is called. The name is
                ' trimmed and upper-cased, like the names stored by TextChanged.
                Cowname = tree(5).Trim.ToUpper
                treeclick = 5
                gettreecow()
            End If
        End If
    End Sub

    Private Sub TreeBox5_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TreeBox5.MouseEnter
        ' Len of Nothing is 0, so an empty slot never widens. A name over 6 characters gets double
        ' width, e.g. treebwdth 60 gives 120. BringToFront draws the widened box over its
        ' neighbours. The length counts the untrimmed entry, so trailing spaces can trigger
        ' widening.
        If Len(tree(5)) > 6 Then TreeBox5.Width = treebwdth * 2 : TreeBox5.BringToFront()
    End Sub
    Private Sub TreeBox5_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TreeBox5.MouseLeave

        ' The width is reset every time, even for boxes that were never widened.
        TreeBox5.Width = treebwdth

    End Sub

    Private Sub TreeBox5_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TreeBox5.TextChanged
        ' Only edit mode copies the text into tree. In view mode, text changes leave tree as it
        ' is, so clicks and hover keep using the stored names. The entry is stored upper-case
        ' while the box shows the case as typed.
        If chtree = "yes" Then
            tree(5) = TreeBox5.Text.ToUpper
        End If
    End Sub

    ''' <summary>
    ''' Boxes 6 to 24 repeat the TreeBox5 handlers. Each box's number must match both the tree index
    ''' and the treeclick value it sets, or a click opens or edits the wrong relative.
    ''' </summary>
    Private Sub TreeBox6_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TreeBox6.MouseClick
        ' Any chtree value other than exactly "yes" takes the view branch. That includes "no" and
        ' an unset Nothing, which VB compares as an empty string.
        If chtree = "yes" Then
            ' The edit branch reads no tree entry, so an empty slot can still be clicked, cleared
            ' and then filled in by typing.
            TreeBox6.Text = ""
        Else
            ' VB's And evaluates both sides, so Trim runs twice on the entry. An entry of only
            ' spaces, e.g. "   ", trims to "" and is skipped, and so is " # ".
            If tree(6).Trim <> "" And tree(6).Trim <> "#" Then
                ' ToUpper uses the current culture. Cowname therefore takes the same upper-case
                ' form that TextChanged stores for the same typed text.
                Cowname = tree(6).Trim.ToUpper
                ' treeclick is overwritten on every opening click, so after several clicks it
                ' holds only the last box number, here 6.
                treeclick = 6
                ' Nothing in this handler reads Cowname or treeclick after the call. Whatever
                ' gettreecow leaves in them stays until the next opening click.
                gettreecow()
            End If
        End If

    End Sub
    Private Sub TreeBox6_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TreeBox6.MouseEnter

        ' The test is strictly greater than 6. A 6-character entry such as "ABCDEF" keeps the
        ' normal width, while a 7-character one such as "ABCDEFG" doubles it.
        If Len(tree(6)) > 6 Then TreeBox6.Width = treebwdth * 2 : TreeBox6.BringToFront()

    End Sub
    Private Sub TreeBox6_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TreeBox6.MouseLeave

        ' Only the width is restored. The z-order change from BringToFront stays, so this box
        ' remains above its neighbours until another control is brought forward.
        TreeBox6.Width = treebwdth

    End Sub

    Private Sub TreeBox6_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TreeBox6.TextChanged
        If chtree = "yes" Then
            ' In edit mode each change rewrites tree(6) with the whole box text. Typing "abc" ends
            ' with "ABC" stored, and a cleared box stores "".
            tree(6) = TreeBox6.Text.ToUpper
        End If
    End Sub

    Private Sub TreeBox7_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TreeBox7.MouseClick
        ' The same MouseClick event serves both modes. The mode must therefore already be set
        ' before the click, and in this file only ShowTreebtn and TreeEditbtn set chtree.
        If chtree = "yes" Then
            TreeBox7.Text = ""
        Else
            ' The "#" test compares the whole trimmed entry, so values such as "#1" or "##" pass
            ' and are sent on as names.
            If tree(7).Trim <> "" And tree(7).Trim <> "#" Then
                Cowname = tree(7).Trim.ToUpper
                treeclick = 7
                ' The call runs on the UI thread inside the click handler, so the form does not
                ' respond until gettreecow returns.
                gettreecow()
            End If
        End If

    End Sub

    Private Sub TreeBox7_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TreeBox7.MouseEnter
        ' treebwdth is read at each hover. If treebwdth changes, the next enter and leave use the
        ' new value without any change to these handlers.
        If Len(tree(7)) > 6 Then TreeBox7.Width = treebwdth * 2 : TreeBox7.BringToFront()
    End Sub
    Private Sub TreeBox7_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TreeBox7.MouseLeave

        TreeBox7.Width = treebwdth

    End Sub

    Private Sub TreeBox7_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TreeBox7.TextChanged
        If chtree = "yes" Then
            ' The whole text is copied untrimmed, so spaces typed around a name are kept in
            ' tree(7). They count toward the hover width test, although click lookups trim them
            ' away.
            tree(7) = TreeBox7.Text.ToUpper
        End If
    End Sub

    Private Sub TreeBox8_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TreeBox8.MouseClick
        If chtree = "yes" Then
            TreeBox8.Text = ""
        Else
            ' The check reads the stored entry, not the box text. In view mode a box whose text
            ' differs from tree(8) still opens the stored name.
            If tree(8).Trim <> "" And tree(8).Trim <> "#" Then
                Cowname = tree(8).Trim.ToUpper
                treeclick = 8
                gettreecow()
            End If
        End If

    End Sub
    Private Sub TreeBox8_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TreeBox8.MouseEnter

        ' This block If has the same effect as the one-line If used for box 5: the width change
        ' and BringToFront both run only when the test passes.
        If Len(tree(8)) > 6 Then
            TreeBox8.Width = treebwdth * 2 : TreeBox8.BringToFront()

        End If
    End Sub
    Private Sub TreeBox8_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TreeBox8.MouseLeave

        TreeBox8.Width = treebwdth
    End Sub

    Private Sub TreeBox8_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TreeBox8.TextChanged
        If chtree = "yes" Then
            ' Because only edit mode writes here, any text placed in the box while chtree is "no"
            ' never reaches tree(8).
            tree(8) = TreeBox8.Text.ToUpper
        End If
    End Sub

    Private Sub TreeBox9_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TreeBox9.MouseClick
        If chtree = "yes" Then
            TreeBox9.Text = ""
        Else
            ' Spaces around the entry are ignored here and in Cowname below, so " ABC " opens with
            ' the same Cowname, "ABC", as "ABC".
            If tree(9).Trim <> "" And tree(9).Trim <> "#" Then
                Cowname = tree(9).Trim.ToUpper
                ' The value matches the index read above, so the slot passed on is the one Cowname
                ' came from.
                treeclick = 9
                gettreecow()
            End If
        End If

    End Sub
    Private Sub TreeBox9_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TreeBox9.MouseEnter

        If Len(tree(9)) > 6 Then
            ' Only Width changes, and a control's Left edge stays fixed, so the widened box grows
            ' to the right.
            TreeBox9.Width = treebwdth * 2 : TreeBox9.BringToFront()

        End If
    End Sub
    Private Sub TreeBox9_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TreeBox9.MouseLeave

        ' The leave handler ignores the entry and restores the width from treebwdth alone.
        TreeBox9.Width = treebwdth
    End Sub

    Private Sub TreeBox9_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TreeBox9.TextChanged
        ' The flag is checked on every change, so text set before TreeEditbtn switches to editing
        ' is never copied into tree(9).
        If chtree = "yes" Then
            tree(9) = TreeBox9.Text.ToUpper
        End If
    End Sub

    Private Sub TreeBox10_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TreeBox10.MouseClick
        If chtree = "yes" Then
            TreeBox10.Text = ""
        Else
            ' Trace: tree(10) = " ab " trims to "ab", which is neither "" nor "#". Cowname becomes
            ' "AB" and treeclick becomes 10 before gettreecow runs.
            If tree(10).Trim <> "" And tree(10).Trim <> "#" Then
                Cowname = tree(10).Trim.ToUpper
                treeclick = 10
                gettreecow()
            End If
        End If

    End Sub
    Private Sub TreeBox10_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TreeBox10.MouseEnter

        ' Len counts characters in the raw entry, so an entry of "ABC    " with four trailing
        ' spaces has length 7 and widens.
        If Len(tree(10)) > 6 Then
            TreeBox10.Width = treebwdth * 2 : TreeBox10.BringToFront()

        End If
    End Sub
    Private Sub TreeBox10_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TreeBox10.MouseLeave

        TreeBox10.Width = treebwdth
    End Sub


    Private Sub TreeBox10_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TreeBox10.TextChanged
        If chtree = "yes" Then
            ' Each keystroke fires this handler, so tree(10) follows the box after every
            ' character, not only when editing ends.
            tree(10) = TreeBox10.Text.ToUpper
        End If
    End Sub

    Private Sub TreeBox11_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TreeBox11.MouseClick
        If chtree = "yes" Then
            TreeBox11.Text = ""
        Else
            ' When either condition fails, the click does nothing at all. Cowname and treeclick
            ' keep the values from the previous opening click.
            If tree(11).Trim <> "" And tree(11).Trim <> "#" Then
                Cowname = tree(11).Trim.ToUpper
                treeclick = 11
                ' gettreecow is reached only from view mode, since the edit branch above never
                ' calls it.
                gettreecow()
            End If
        End If


    End Sub
    Private Sub TreeBox11_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TreeBox11.MouseEnter
        ' An entry of exactly 7 characters, e.g. "ABCDEFG", passes the test. With treebwdth 80 the
        ' box becomes 160 wide while the pointer is over it.
        If Len(tree(11)) > 6 Then
            TreeBox11.Width = treebwdth * 2 : TreeBox11.BringToFront()
        End If
    End Sub
    Private Sub TreeBox11_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TreeBox11.MouseLeave

        ' Leaving always sets the width back to treebwdth, so a box shows the double width only
        ' while the pointer is over it.
        TreeBox11.Width = treebwdth
    End Sub


    Private Sub TreeBox11_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TreeBox11.TextChanged
        If chtree = "yes" Then
            ' tree(11) keeps the case-folded copy, while TreeBox11 keeps what was typed; only the
            ' stored copy is used for hover and click.
            tree(11) = TreeBox11.Text.ToUpper
        End If
    End Sub

    Private Sub TreeBox12_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TreeBox12.MouseClick
        If chtree = "yes" Then
            ' MouseClick is raised for any mouse button, so a right click in edit mode also clears
            ' the box.
            TreeBox12.Text = ""
        Else
            ' The entry is read without a bounds check, so tree must have at least 25 elements for
            ' index 24, the highest box used here.
            If tree(12).Trim <> "" And tree(12).Trim <> "#" Then
                Cowname = tree(12).Trim.ToUpper
                treeclick = 12
                gettreecow()
            End If
        End If


    End Sub

    Private Sub TreeBox12_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TreeBox12.MouseEnter
        ' Hovering in edit mode also widens, because this test looks only at the stored entry and
        ' not at chtree.
        If Len(tree(12)) > 6 Then
            TreeBox12.Width = treebwdth * 2 : TreeBox12.BringToFront()
        End If
    End Sub
    Private Sub TreeBox12_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TreeBox12.MouseLeave
        TreeBox12.Width = treebwdth
    End Sub


    Private Sub TreeBox12_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TreeBox12.TextChanged
        If chtree = "yes" Then
            ' A cleared box stores "", which the click test treats as empty, so that slot opens
            ' nothing until a name is typed.
            tree(12) = TreeBox12.Text.ToUpper
        End If
    End Sub

    Private Sub TreeBox13_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TreeBox13.MouseClick
        If chtree = "yes" Then
            TreeBox13.Text = ""

        Else
            ' As with every box, the stored entry decides. A name typed in view mode is not in
            ' tree(13) and cannot be opened by clicking.
            If tree(13).Trim <> "" And tree(13).Trim <> "#" Then
                Cowname = tree(13).Trim.ToUpper
                ' treeclick is set after Cowname and before the call, so both are current when
                ' gettreecow reads them.
                treeclick = 13

                gettreecow()

            End If
        End If

    End Sub

    Private Sub TreeBox13_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TreeBox13.MouseEnter
        ' The widened width is always exactly twice treebwdth, whatever the name's length beyond 6
        ' characters.
        If Len(tree(13)) > 6 Then
            TreeBox13.Width = treebwdth * 2 : TreeBox13.BringToFront()
        End If
    End Sub
    Private Sub TreeBox13_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TreeBox13.MouseLeave
        TreeBox13.Width = treebwdth
    End Sub
    Private Sub TreeBox13_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TreeBox13.TextChanged
        If chtree = "yes" Then
            ' The stored value is recomputed from the full text on each change, so deleting
            ' characters shrinks tree(13) as well.
            tree(13) = TreeBox13.Text.ToUpper
        End If
    End Sub

    Private Sub TreeBox14_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TreeBox14.MouseClick
        If chtree = "yes" Then
            TreeBox14.Text = ""

        Else
            ' An entry holding only "#" after trimming is treated like an empty slot: no lookup
            ' and no change to Cowname or treeclick.
            If tree(14).Trim <> "" And tree(14).Trim <> "#" Then
                Cowname = tree(14).Trim.ToUpper
                treeclick = 14
                gettreecow()
            End If
        End If

    End Sub
    Private Sub TreeBox14_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TreeBox14.MouseEnter
        If Len(tree(14)) > 6 Then
            ' The one-line and block forms of this test differ only in layout; boxes 5 and 20 to
            ' 24 use the one-line form.
            TreeBox14.Width = treebwdth * 2 : TreeBox14.BringToFront()
        End If
    End Sub
    Private Sub TreeBox14_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TreeBox14.MouseLeave
        TreeBox14.Width = treebwdth
    End Sub

    Private Sub TreeBox14_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TreeBox14.TextChanged
        If chtree = "yes" Then
            ' Edits stay in tree only; in this file they reach puttree only through TreeEditbtn's
            ' save branch.
            tree(14) = TreeBox14.Text.ToUpper
        End If
    End Sub

    Private Sub TreeBox15_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TreeBox15.MouseClick
        If chtree = "yes" Then
            TreeBox15.Text = ""
        Else
            ' Once this passes, Cowname is rebuilt from the same trimmed entry, so the name
            ' checked and the name sent differ only in case.
            If tree(15).Trim <> "" And tree(15).Trim <> "#" Then
                Cowname = tree(15).Trim.ToUpper
                treeclick = 15
                gettreecow()
            End If
        End If

    End Sub

    Private Sub TreeBox15_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TreeBox15.MouseEnter
        If Len(tree(15)) > 6 Then
            ' BringToFront changes the order inside the parent's control list, so the box stays on
            ' top after the width resets.
            TreeBox15.Width = treebwdth * 2 : TreeBox15.BringToFront()
        End If
    End Sub
    Private Sub TreeBox15_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TreeBox15.MouseLeave
        TreeBox15.Width = treebwdth
    End Sub


    Private Sub TreeBox15_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TreeBox15.TextChanged
        If chtree = "yes" Then
            ' Upper-casing here means a later click finds the same text already upper-case;
            ' Cowname's own ToUpper then changes nothing.
            tree(15) = TreeBox15.Text.ToUpper
        End If
    End Sub

    Private Sub TreeBox16_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TreeBox16.MouseClick
        If chtree = "yes" Then
            TreeBox16.Text = ""

        Else
            ' The test and the Cowname below read tree(16) at click time, so names saved earlier
            ' or typed in edit mode are what it sees.
            If tree(16).Trim <> "" And tree(16).Trim <> "#" Then
                Cowname = tree(16).Trim.ToUpper
                treeclick = 16
                gettreecow()
            End If
        End If

    End Sub
    Private Sub TreeBox16_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TreeBox16.MouseEnter
        If Len(tree(16)) > 6 Then
            ' An entry of Nothing has Len 0, and so does "", so neither widens.
            TreeBox16.Width = treebwdth * 2 : TreeBox16.BringToFront()
        End If


    End Sub
    Private Sub TreeBox16_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TreeBox16.MouseLeave
        TreeBox16.Width = treebwdth
    End Sub


    Private Sub TreeBox16_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TreeBox16.TextChanged
        If chtree = "yes" Then
            ' Setting TreeBox16.Text to "" in the click handler fires this handler too, which is
            ' how a click in edit mode empties tree(16).
            tree(16) = TreeBox16.Text.ToUpper
        End If
    End Sub

    Private Sub TreeBox17_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TreeBox17.MouseClick
        If chtree = "yes" Then
            TreeBox17.Text = ""
        Else
            ' Entries such as "  #  " trim to "#" and are skipped like empty slots.
            If tree(17).Trim <> "" And tree(17).Trim <> "#" Then
                Cowname = tree(17).Trim.ToUpper
                treeclick = 17
                gettreecow()
            End If
        End If
    End Sub
    Private Sub TreeBox17_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TreeBox17.MouseEnter
        If Len(tree(17)) > 6 Then
            ' The box's height and Left stay as they are, so only the right edge moves on hover.
            TreeBox17.Width = treebwdth * 2 : TreeBox17.BringToFront()
        End If
    End Sub
    Private Sub TreeBox17_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TreeBox17.MouseLeave
        TreeBox17.Width = treebwdth
    End Sub

    Private Sub TreeBox17_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TreeBox17.TextChanged
        If chtree = "yes" Then
            ' The copy happens even when the new text is the same name in another case, since the
            ' stored value is upper-cased anyway.
            tree(17) = TreeBox17.Text.ToUpper
        End If
    End Sub

    Private Sub TreeBox18_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TreeBox18.MouseClick
        If chtree = "yes" Then
            TreeBox18.Text = ""

        Else
            ' Both Trim calls read the same tree(18) entry, so the entry must be a string; any
            ' string, even only spaces, passes safely through Trim.
            If tree(18).Trim <> "" And tree(18).Trim <> "#" Then
                Cowname = tree(18).Trim.ToUpper
                ' The number here is the slot index, so gettreecow gets 18 when the name came from
                ' tree(18).
                treeclick = 18
                gettreecow()
            End If
        End If

    End Sub
    Private Sub TreeBox18_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TreeBox18.MouseEnter
        If Len(tree(18)) > 6 Then
            ' Example: treebwdth 70 and tree(18) = "LONGNAME" (8 characters) give a width of 140
            ' while hovered.
            TreeBox18.Width = treebwdth * 2 : TreeBox18.BringToFront()
        End If
    End Sub
    Private Sub TreeBox18_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TreeBox18.MouseLeave
        TreeBox18.Width = treebwdth
    End Sub


    Private Sub TreeBox18_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TreeBox18.TextChanged
        If chtree = "yes" Then
            ' After Save switches chtree to "no", further typing in this box leaves tree(18)
            ' unchanged.
            tree(18) = TreeBox18.Text.ToUpper
        End If
    End Sub

    Private Sub TreeBox19_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TreeBox19.MouseClick
        If chtree = "yes" Then
            TreeBox19.Text = ""

        Else
            ' The view branch is the only path in these handlers that sets Cowname.
            If tree(19).Trim <> "" And tree(19).Trim <> "#" Then
                Cowname = tree(19).Trim.ToUpper
                treeclick = 19
                gettreecow()
            End If
        End If

    End Sub
    Private Sub TreeBox19_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TreeBox19.MouseEnter
        If Len(tree(19)) > 6 Then
            ' A trimmed name of 6 characters with one trailing space has length 7 here and widens,
            ' even though it shows as 6 letters.
            TreeBox19.Width = treebwdth * 2 : TreeBox19.BringToFront()
        End If
    End Sub
    Private Sub TreeBox19_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TreeBox19.MouseLeave
        TreeBox19.Width = treebwdth
    End Sub


    Private Sub TreeBox19_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TreeBox19.TextChanged
        If chtree = "yes" Then
            ' The box text may hold lower case, but every write to tree(19) in this file goes
            ' through ToUpper.
            tree(19) = TreeBox19.Text.ToUpper
        End If
    End Sub

    Private Sub TreeBox20_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TreeBox20.MouseClick
        If chtree = "yes" Then
            TreeBox20.Text = ""

        Else
            ' When the entry is blank, the click is ignored quietly, with no message and no change
            ' to the panel.
            If tree(20).Trim <> "" And tree(20).Trim <> "#" Then
                Cowname = tree(20).Trim.ToUpper
                treeclick = 20

                gettreecow()
            End If
        End If

    End Sub
    Private Sub TreeBox20_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TreeBox20.MouseEnter
        ' The width is set before BringToFront, so the box is already wide when it is raised.
        If Len(tree(20)) > 6 Then TreeBox20.Width = treebwdth * 2 : TreeBox20.BringToFront()
    End Sub
    Private Sub TreeBox20_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TreeBox20.MouseLeave
        TreeBox20.Width = treebwdth
    End Sub


    Private Sub TreeBox20_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TreeBox20.TextChanged
        If chtree = "yes" Then
            ' When typing in edit mode, the stored value is the latest full box text, not a
            ' running append.
            tree(20) = TreeBox20.Text.ToUpper
        End If
    End Sub

    Private Sub TreeBox21_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TreeBox21.MouseClick
        If chtree = "yes" Then
            TreeBox21.Text = ""
        Else
            ' "#" is compared after Trim, so surrounding spaces do not stop an entry from being
            ' treated as a placeholder.
            If tree(21).Trim <> "" And tree(21).Trim <> "#" Then
                Cowname = tree(21).Trim.ToUpper
                treeclick = 21
                gettreecow()
            End If

        End If
    End Sub
    Private Sub TreeBox21_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TreeBox21.MouseEnter
        ' Entering and leaving are paired per box, so moving straight from one box to the next
        ' resets the first before widening the second.
        If Len(tree(21)) > 6 Then TreeBox21.Width = treebwdth * 2 : TreeBox21.BringToFront()
    End Sub

    Private Sub TreeBox21_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TreeBox21.MouseLeave
        TreeBox21.Width = treebwdth
    End Sub


    Private Sub TreeBox21_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TreeBox21.TextChanged
        If chtree = "yes" Then
            ' The entry becomes "" rather than Nothing when the box is emptied, so later Trim
            ' calls on it keep working.
            tree(21) = TreeBox21.Text.ToUpper
        End If
    End Sub

    Private Sub TreeBox22_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TreeBox22.MouseClick
        If chtree = "yes" Then
            TreeBox22.Text = ""

        Else
            ' A click on box 22 in view mode with a real name replaces Cowname and treeclick
            ' together, so the two never refer to different boxes.
            If tree(22).Trim <> "" And tree(22).Trim <> "#" Then
                Cowname = tree(22).Trim.ToUpper
                treeclick = 22
                gettreecow()
            End If
        End If

    End Sub
    Private Sub TreeBox22_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TreeBox22.MouseEnter
        ' Hover widening also works while the panel is in edit mode, since chtree is not
        ' consulted.
        If Len(tree(22)) > 6 Then TreeBox22.Width = treebwdth * 2 : TreeBox22.BringToFront()
    End Sub

    Private Sub TreeBox22_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TreeBox22.MouseLeave
        TreeBox22.Width = treebwdth
    End Sub


    Private Sub TreeBox22_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TreeBox22.TextChanged
        If chtree = "yes" Then
            ' The write depends on chtree alone; which box has focus plays no part.
            tree(22) = TreeBox22.Text.ToUpper
        End If
    End Sub

    Private Sub TreeBox23_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TreeBox23.MouseClick
        If chtree = "yes" Then
            TreeBox23.Text = ""

        Else
            ' Two entries that differ only in case or surrounding spaces yield the same Cowname.
            If tree(23).Trim <> "" And tree(23).Trim <> "#" Then
                Cowname = tree(23).Trim.ToUpper
                treeclick = 23
                gettreecow()
            End If
        End If

    End Sub
    Private Sub TreeBox23_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TreeBox23.MouseEnter
        ' Only entries over 6 characters are raised with BringToFront; shorter ones keep their
        ' place in the z-order.
        If Len(tree(23)) > 6 Then TreeBox23.Width = treebwdth * 2 : TreeBox23.BringToFront()
    End Sub

    Private Sub TreeBox23_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TreeBox23.MouseLeave
        TreeBox23.Width = treebwdth
    End Sub
    Private Sub TreeBox23_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TreeBox23.TextChanged
        If chtree = "yes" Then
            ' tree(23) is updated even when the change comes from code rather than typing, as long
            ' as chtree is "yes".
            tree(23) = TreeBox23.Text.ToUpper
        End If
    End Sub

    Private Sub TreeBox24_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TreeBox24.MouseClick
        If chtree = "yes" Then
            TreeBox24.Text = ""

        Else
            ' Box 24 uses the highest tree index in this file, 24.
            If tree(24).Trim <> "" And tree(24).Trim <> "#" Then
                Cowname = tree(24).Trim.ToUpper
                ' The number set here must agree with tree(24) above, so gettreecow can tell which
                ' slot the click came from.
                treeclick = 24
                gettreecow()
            End If
        End If

    End Sub
    Private Sub TreeBox24_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TreeBox24.MouseEnter
        ' Double width is a fixed factor, so very long names widen by the same amount as
        ' 7-character ones.
        If Len(tree(24)) > 6 Then TreeBox24.Width = treebwdth * 2 : TreeBox24.BringToFront()
    End Sub

    Private Sub TreeBox24_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TreeBox24.MouseLeave
        TreeBox24.Width = treebwdth
    End Sub


    Private Sub TreeBox24_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TreeBox24.TextChanged
        If chtree = "yes" Then
            ' This is the last of the per-box writers; together with boxes 5 to 23 it covers
            ' tree(5) through tree(24).
            tree(24) = TreeBox24.Text.ToUpper
        End If
    End Sub

    ''' <summary>
    ''' All four controls are hidden on one line, so closing from either mode leaves the help labels
    ''' and the info grid off screen along with the panel.
    ''' </summary>
    Private Sub Treeexitbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Treeexitbtn.Click
        ' This hides the panel and resets the caption without calling puttree, so this button does
        ' not write names typed since the last Save. chtree goes back to "no" only when
        ' ShowTreebtn opens the panel again.
        TreePanel.Visible = False : Treeeditlbl.Visible = False : treehlplbl2.Visible = False : Treeinfogrd.Visible = False : TreeEditbtn.Text = "Edit"
    End Sub

    Private Sub TreeEditbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TreeEditbtn.Click
        ' The button caption holds the edit state. "Edit" means view mode, and a click enters
        ' editing; any other caption saves. Changing the caption anywhere else changes which
        ' branch runs here.
        If TreeEditbtn.Text.Trim = "Edit" Then
            ' The caption changes first, so the next click on this button takes the save branch.
            TreeEditbtn.Text = "Save"
            ' Once this is set, clicking a box clears it instead of opening that relative's
            ' pedigree.
            chtree = "yes"  'change treeedit changer
            ' The edit label and the second help label appear only in edit mode; the save branch
            ' and the exit button hide them again.
            Treeeditlbl.Visible = True : treehlplbl2.Visible = True
            ' The info grid stays hidden while editing.
            Treeinfogrd.Visible = False
        Else
            ' puttree runs while chtree is still "yes". The flag switches back to "no" only after
            ' the save call returns.
            puttree()
            ' If puttree throws, this line and the next do not run. The caption then stays Save
            ' and chtree stays "yes", so the panel remains in edit mode.
            TreeEditbtn.Text = "Edit"
            chtree = "no" 'change treeedit changer

            ' Treeinfogrd is not shown again here, so after a save it stays hidden, as it was set
            ' on entering edit mode.
            Treeeditlbl.Visible = False : treehlplbl2.Visible = False : Treeeditlbl.Visible = False
            ' playclick runs last, after puttree has returned and the view state is restored.
            playclick()

        End If

    End Sub
    Private Sub ShowTreebtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowTreebtn.Click
        ' Opening the panel always starts in view mode with the Edit caption, whatever state it
        ' was in when closed.
        TreePanel.Visible = True : TreeEditbtn.Text = "Edit" : chtree = "no"
        ' A new style object is built on each opening, and assigning it replaces the grid's header
        ' styles rather than adding to them.
        Dim dttreestyle As New DataGridViewCellStyle()
        ' Bold 9-point header text that wraps, used for both the column and row headers of
        ' Treeinfogrd.
        dttreestyle.Font = New Font("Microsoft Sans Serif", 9, FontStyle.Bold)
        ' WrapMode True lets header text wider than its column break onto more lines.
        dttreestyle.WrapMode = DataGridViewTriState.True
        ' The same style instance goes to both header properties, so column and row headers share
        ' one font and wrap setting.
        Treeinfogrd.ColumnHeadersDefaultCellStyle() = dttreestyle
        Treeinfogrd.RowHeadersDefaultCellStyle() = dttreestyle
    End Sub

End Class
