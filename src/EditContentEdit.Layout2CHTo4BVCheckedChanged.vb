' Keeps the form's layout radio buttons mutually exclusive. Each CheckedChanged handler here acts
' only when its own button turns on, and then sets Checked = False on the other 27 layout buttons
' it names, across the families numbered 1, 2, 3 and 4. Clearing a button raises that button's own
' CheckedChanged, but its handler's Checked = True guard makes it fall straight through, so one
' click causes a single clearing pass rather than a chain. The handlers share no state beyond the
' buttons' Checked values. The order of the False assignments does not matter, because each one
' only turns a button off. A button added to this set must be cleared in every handler and given a
' handler of its own, or two layouts could show as selected together.
Partial Public Class EditContentEdit
    Inherits System.Windows.Forms.Form

#Region "Layout changed"

#Region "Layout 2"

    ''' <summary>
    ''' Runs on every change of rbLayout2CH, both when it is turned on and when another handler here
    ''' turns it off; only the first case does any work.
    ''' </summary>
    Private Sub rbLayout2CH_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbLayout2CH.CheckedChanged
        ' The guard stops the cascade. When rbLayout3DH is picked while rbLayout2CH is on, 3DH's
        ' handler sets 2CH to False, this handler runs again, sees False and returns. Without the
        ' guard, that uncheck would also clear 3DH and leave nothing selected.
        If rbLayout2CH.Checked = True Then

            ' The two buttons whose names carry 1 are cleared first; grouping the assignments into
            ' 1, 2, 3 and 4 blocks only mirrors the regions and has no effect on behaviour.
            rbLayout1AH.Checked = False
            rbLayout1AV.Checked = False

            ' Six of the seven 2-family buttons are cleared, skipping rbLayout2CH itself;
            ' including the sender would turn it straight back off.
            rbLayout2AH.Checked = False
            rbLayout2BH.Checked = False
            rbLayout2DH.Checked = False
            rbLayout2EH.Checked = False
            rbLayout2FH.Checked = False
            rbLayout2AV.Checked = False

            ' All fifteen 3-family buttons are cleared, twelve ending in H and three ending in V,
            ' since none of them is the sender here.
            rbLayout3AH.Checked = False
            rbLayout3BH.Checked = False
            rbLayout3CH.Checked = False
            rbLayout3DH.Checked = False
            rbLayout3EH.Checked = False
            rbLayout3FH.Checked = False
            rbLayout3GH.Checked = False
            rbLayout3HH.Checked = False
            rbLayout3IH.Checked = False
            rbLayout3JH.Checked = False
            rbLayout3KH.Checked = False
            rbLayout3LH.Checked = False
            rbLayout3AV.Checked = False
            rbLayout3BV.Checked = False
            rbLayout3CV.Checked = False

            ' The four 4-family buttons close the list; a button that is already False is left
            ' alone, because RadioButton raises CheckedChanged only when the value actually
            ' changes.
            rbLayout4AH.Checked = False
            rbLayout4BH.Checked = False
            rbLayout4AV.Checked = False
            rbLayout4BV.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as the rbLayout2CH handler, with rbLayout2DH as the one button left untouched;
    ''' it clears 2 + 6 + 15 + 4 = 27 buttons.
    ''' </summary>
    Private Sub rbLayout2DH_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbLayout2DH.CheckedChanged
        ' Worked case: with rbLayout2CH on, clicking rbLayout2DH makes 2DH True and this block
        ' sets 2CH False. 2CH's guard then returns, and the other 26 assignments hit buttons
        ' already off, so 2CH's is the only other handler raised.
        If rbLayout2DH.Checked = True Then

            rbLayout1AH.Checked = False
            rbLayout1AV.Checked = False

            rbLayout2AH.Checked = False
            rbLayout2BH.Checked = False
            ' rbLayout2CH takes the place rbLayout2DH holds in the other lists; the family block
            ' omits the sender and nothing else.
            rbLayout2CH.Checked = False
            rbLayout2EH.Checked = False
            rbLayout2FH.Checked = False
            rbLayout2AV.Checked = False

            rbLayout3AH.Checked = False
            rbLayout3BH.Checked = False
            rbLayout3CH.Checked = False
            rbLayout3DH.Checked = False
            rbLayout3EH.Checked = False
            rbLayout3FH.Checked = False
            rbLayout3GH.Checked = False
            rbLayout3HH.Checked = False
            rbLayout3IH.Checked = False
            rbLayout3JH.Checked = False
            rbLayout3KH.Checked = False
            rbLayout3LH.Checked = False
            rbLayout3AV.Checked = False
            rbLayout3BV.Checked = False
            rbLayout3CV.Checked = False

            rbLayout4AH.Checked = False
            rbLayout4BH.Checked = False
            rbLayout4AV.Checked = False
            rbLayout4BV.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Handler for rbLayout2EH; it differs from its neighbours only in which 2-family button is
    ''' skipped.
    ''' </summary>
    Private Sub rbLayout2EH_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbLayout2EH.CheckedChanged
        ' Also runs when code assigns rbLayout2EH.Checked = True and the value changes, since the
        ' property setter raises CheckedChanged, so a programmatic selection clears the others
        ' just as a click does.
        If rbLayout2EH.Checked = True Then

            rbLayout1AH.Checked = False
            rbLayout1AV.Checked = False

            rbLayout2AH.Checked = False
            rbLayout2BH.Checked = False
            rbLayout2CH.Checked = False
            rbLayout2DH.Checked = False
            rbLayout2FH.Checked = False
            rbLayout2AV.Checked = False

            ' This block matters whenever a 3-family layout was active before. For example, with
            ' rbLayout3LH on, clicking rbLayout2EH leaves only 2EH on.
            rbLayout3AH.Checked = False
            rbLayout3BH.Checked = False
            rbLayout3CH.Checked = False
            rbLayout3DH.Checked = False
            rbLayout3EH.Checked = False
            rbLayout3FH.Checked = False
            rbLayout3GH.Checked = False
            rbLayout3HH.Checked = False
            rbLayout3IH.Checked = False
            rbLayout3JH.Checked = False
            rbLayout3KH.Checked = False
            rbLayout3LH.Checked = False
            rbLayout3AV.Checked = False
            rbLayout3BV.Checked = False
            rbLayout3CV.Checked = False

            rbLayout4AH.Checked = False
            rbLayout4BH.Checked = False
            rbLayout4AV.Checked = False
            rbLayout4BV.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Turns off everything but rbLayout2FH; its 2-family list runs 2AH to 2EH, then 2AV.
    ''' </summary>
    Private Sub rbLayout2FH_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbLayout2FH.CheckedChanged
        ' When rbLayout2FH is the button being turned off, this block is skipped, so clearing it
        ' from another handler never recurses back into that handler.
        If rbLayout2FH.Checked = True Then

            rbLayout1AH.Checked = False
            rbLayout1AV.Checked = False

            rbLayout2AH.Checked = False
            rbLayout2BH.Checked = False
            rbLayout2CH.Checked = False
            rbLayout2DH.Checked = False
            rbLayout2EH.Checked = False
            rbLayout2AV.Checked = False

            rbLayout3AH.Checked = False
            rbLayout3BH.Checked = False
            rbLayout3CH.Checked = False
            rbLayout3DH.Checked = False
            rbLayout3EH.Checked = False
            rbLayout3FH.Checked = False
            rbLayout3GH.Checked = False
            rbLayout3HH.Checked = False
            rbLayout3IH.Checked = False
            rbLayout3JH.Checked = False
            rbLayout3KH.Checked = False
            rbLayout3LH.Checked = False
            rbLayout3AV.Checked = False
            rbLayout3BV.Checked = False
            rbLayout3CV.Checked = False

            ' If rbLayout4BV was the previous choice, this is the assignment that turns it off,
            ' and rbLayout4BV's handler then returns without changes.
            rbLayout4AH.Checked = False
            rbLayout4BH.Checked = False
            rbLayout4AV.Checked = False
            rbLayout4BV.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' The only 2-family handler whose button name ends in V; its 2-family block clears all six H
    ''' buttons, 2AH through 2FH.
    ''' </summary>
    Private Sub rbLayout2AV_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbLayout2AV.CheckedChanged
        ' After this block runs, rbLayout2AV is the only one of the 28 buttons named here that is
        ' still checked, whatever the state was before.
        If rbLayout2AV.Checked = True Then

            rbLayout1AH.Checked = False
            rbLayout1AV.Checked = False

            rbLayout2AH.Checked = False
            rbLayout2BH.Checked = False
            rbLayout2CH.Checked = False
            rbLayout2DH.Checked = False
            rbLayout2EH.Checked = False
            rbLayout2FH.Checked = False

            ' Fifteen 3-family assignments, none skipped, because the sender belongs to the 2
            ' family.
            rbLayout3AH.Checked = False
            rbLayout3BH.Checked = False
            rbLayout3CH.Checked = False
            rbLayout3DH.Checked = False
            rbLayout3EH.Checked = False
            rbLayout3FH.Checked = False
            rbLayout3GH.Checked = False
            rbLayout3HH.Checked = False
            rbLayout3IH.Checked = False
            rbLayout3JH.Checked = False
            rbLayout3KH.Checked = False
            rbLayout3LH.Checked = False
            rbLayout3AV.Checked = False
            rbLayout3BV.Checked = False
            rbLayout3CV.Checked = False

            rbLayout4AH.Checked = False
            rbLayout4BH.Checked = False
            rbLayout4AV.Checked = False
            rbLayout4BV.Checked = False
        End If
    End Sub
#End Region

#Region "Layout 3"

    ''' <summary>
    ''' First handler of the 3 family. From here on the 2-family block clears all seven buttons, and
    ''' the skipped sender moves into the 3-family block.
    ''' </summary>
    Private Sub rbLayout3AH_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbLayout3AH.CheckedChanged
        ' Example: rbLayout3AH is clicked while rbLayout1AV is on. This block sets 1AV False,
        ' which raises 1AV's CheckedChanged, and the remaining 26 assignments find buttons already
        ' off.
        If rbLayout3AH.Checked = True Then

            rbLayout1AH.Checked = False
            rbLayout1AV.Checked = False

            rbLayout2AH.Checked = False
            rbLayout2BH.Checked = False
            rbLayout2CH.Checked = False
            rbLayout2DH.Checked = False
            rbLayout2EH.Checked = False
            rbLayout2FH.Checked = False
            rbLayout2AV.Checked = False

            ' The 3-family list starts at rbLayout3BH because rbLayout3AH is the sender; it still
            ' ends with the three V buttons.
            rbLayout3BH.Checked = False
            rbLayout3CH.Checked = False
            rbLayout3DH.Checked = False
            rbLayout3EH.Checked = False
            rbLayout3FH.Checked = False
            rbLayout3GH.Checked = False
            rbLayout3HH.Checked = False
            rbLayout3IH.Checked = False
            rbLayout3JH.Checked = False
            rbLayout3KH.Checked = False
            rbLayout3LH.Checked = False
            rbLayout3AV.Checked = False
            rbLayout3BV.Checked = False
            rbLayout3CV.Checked = False

            rbLayout4AH.Checked = False
            rbLayout4BH.Checked = False
            rbLayout4AV.Checked = False
            rbLayout4BV.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Clears the other 27 layout buttons when rbLayout3BH becomes checked.
    ''' </summary>
    Private Sub rbLayout3BH_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbLayout3BH.CheckedChanged
        If rbLayout3BH.Checked = True Then

            rbLayout1AH.Checked = False
            rbLayout1AV.Checked = False

            rbLayout2AH.Checked = False
            rbLayout2BH.Checked = False
            rbLayout2CH.Checked = False
            rbLayout2DH.Checked = False
            rbLayout2EH.Checked = False
            rbLayout2FH.Checked = False
            rbLayout2AV.Checked = False

            ' Only rbLayout3BH is missing from this block; rbLayout3AH, which the previous handler
            ' skipped, is cleared here.
            rbLayout3AH.Checked = False
            rbLayout3CH.Checked = False
            rbLayout3DH.Checked = False
            rbLayout3EH.Checked = False
            rbLayout3FH.Checked = False
            rbLayout3GH.Checked = False
            rbLayout3HH.Checked = False
            rbLayout3IH.Checked = False
            rbLayout3JH.Checked = False
            rbLayout3KH.Checked = False
            rbLayout3LH.Checked = False
            rbLayout3AV.Checked = False
            rbLayout3BV.Checked = False
            rbLayout3CV.Checked = False

            rbLayout4AH.Checked = False
            rbLayout4BH.Checked = False
            rbLayout4AV.Checked = False
            rbLayout4BV.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Same clearing pass for rbLayout3CH, with 3CH omitted from the 3-family block.
    ''' </summary>
    Private Sub rbLayout3CH_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbLayout3CH.CheckedChanged
        ' Each assignment only ever sets False, so running this block twice in a row leaves the
        ' same state as running it once.
        If rbLayout3CH.Checked = True Then

            rbLayout1AH.Checked = False
            rbLayout1AV.Checked = False

            rbLayout2AH.Checked = False
            rbLayout2BH.Checked = False
            ' rbLayout2CH shares the CH ending with the sender but is a separate control, so it is
            ' cleared like any other.
            rbLayout2CH.Checked = False
            rbLayout2DH.Checked = False
            rbLayout2EH.Checked = False
            rbLayout2FH.Checked = False
            rbLayout2AV.Checked = False

            rbLayout3AH.Checked = False
            rbLayout3BH.Checked = False
            rbLayout3DH.Checked = False
            rbLayout3EH.Checked = False
            rbLayout3FH.Checked = False
            rbLayout3GH.Checked = False
            rbLayout3HH.Checked = False
            rbLayout3IH.Checked = False
            rbLayout3JH.Checked = False
            rbLayout3KH.Checked = False
            rbLayout3LH.Checked = False
            rbLayout3AV.Checked = False
            rbLayout3BV.Checked = False
            rbLayout3CV.Checked = False

            rbLayout4AH.Checked = False
            rbLayout4BH.Checked = False
            rbLayout4AV.Checked = False
            rbLayout4BV.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' rbLayout3DH handler; its 3-family list skips 3DH and keeps the other fourteen.
    ''' </summary>
    Private Sub rbLayout3DH_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbLayout3DH.CheckedChanged
        ' From the other side: with rbLayout3DH on, clicking rbLayout2CH makes 2CH's handler set
        ' 3DH False. This handler then runs with Checked False and skips its block, so no second
        ' clearing pass happens.
        If rbLayout3DH.Checked = True Then

            rbLayout1AH.Checked = False
            rbLayout1AV.Checked = False

            rbLayout2AH.Checked = False
            rbLayout2BH.Checked = False
            rbLayout2CH.Checked = False
            rbLayout2DH.Checked = False
            rbLayout2EH.Checked = False
            rbLayout2FH.Checked = False
            rbLayout2AV.Checked = False

            rbLayout3AH.Checked = False
            rbLayout3BH.Checked = False
            rbLayout3CH.Checked = False
            rbLayout3EH.Checked = False
            rbLayout3FH.Checked = False
            rbLayout3GH.Checked = False
            rbLayout3HH.Checked = False
            rbLayout3IH.Checked = False
            rbLayout3JH.Checked = False
            rbLayout3KH.Checked = False
            rbLayout3LH.Checked = False
            rbLayout3AV.Checked = False
            rbLayout3BV.Checked = False
            rbLayout3CV.Checked = False

            rbLayout4AH.Checked = False
            rbLayout4BH.Checked = False
            rbLayout4AV.Checked = False
            rbLayout4BV.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Clearing pass for rbLayout3EH; its body matches the 3DH handler's, except that 3DH is
    ''' cleared and 3EH is skipped.
    ''' </summary>
    Private Sub rbLayout3EH_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbLayout3EH.CheckedChanged
        ' CheckedChanged is raised after the new value has been stored, so this test sees the
        ' state after the click, not before it.
        If rbLayout3EH.Checked = True Then

            rbLayout1AH.Checked = False
            rbLayout1AV.Checked = False

            rbLayout2AH.Checked = False
            rbLayout2BH.Checked = False
            rbLayout2CH.Checked = False
            rbLayout2DH.Checked = False
            rbLayout2EH.Checked = False
            rbLayout2FH.Checked = False
            rbLayout2AV.Checked = False

            rbLayout3AH.Checked = False
            rbLayout3BH.Checked = False
            rbLayout3CH.Checked = False
            rbLayout3DH.Checked = False
            rbLayout3FH.Checked = False
            rbLayout3GH.Checked = False
            rbLayout3HH.Checked = False
            rbLayout3IH.Checked = False
            rbLayout3JH.Checked = False
            rbLayout3KH.Checked = False
            rbLayout3LH.Checked = False
            rbLayout3AV.Checked = False
            rbLayout3BV.Checked = False
            rbLayout3CV.Checked = False

            rbLayout4AH.Checked = False
            rbLayout4BH.Checked = False
            rbLayout4AV.Checked = False
            rbLayout4BV.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' rbLayout3FH handler, clearing 2 + 7 + 14 + 4 = 27 buttons.
    ''' </summary>
    Private Sub rbLayout3FH_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbLayout3FH.CheckedChanged
        ' Neither sender nor e is read; the control is named directly, so this handler is tied to
        ' rbLayout3FH only through its Handles clause.
        If rbLayout3FH.Checked = True Then

            rbLayout1AH.Checked = False
            rbLayout1AV.Checked = False

            rbLayout2AH.Checked = False
            rbLayout2BH.Checked = False
            rbLayout2CH.Checked = False
            rbLayout2DH.Checked = False
            rbLayout2EH.Checked = False
            rbLayout2FH.Checked = False
            rbLayout2AV.Checked = False

            rbLayout3AH.Checked = False
            rbLayout3BH.Checked = False
            rbLayout3CH.Checked = False
            rbLayout3DH.Checked = False
            rbLayout3EH.Checked = False
            rbLayout3GH.Checked = False
            rbLayout3HH.Checked = False
            rbLayout3IH.Checked = False
            rbLayout3JH.Checked = False
            rbLayout3KH.Checked = False
            rbLayout3LH.Checked = False
            rbLayout3AV.Checked = False
            rbLayout3BV.Checked = False
            rbLayout3CV.Checked = False

            rbLayout4AH.Checked = False
            rbLayout4BH.Checked = False
            rbLayout4AV.Checked = False
            rbLayout4BV.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Turns off every other layout button once rbLayout3GH is on.
    ''' </summary>
    Private Sub rbLayout3GH_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbLayout3GH.CheckedChanged
        ' If the clearing pass also ran while rbLayout3GH was being turned off, it would clear the
        ' button just chosen elsewhere; this guard prevents that.
        If rbLayout3GH.Checked = True Then

            rbLayout1AH.Checked = False
            rbLayout1AV.Checked = False

            rbLayout2AH.Checked = False
            rbLayout2BH.Checked = False
            rbLayout2CH.Checked = False
            rbLayout2DH.Checked = False
            rbLayout2EH.Checked = False
            rbLayout2FH.Checked = False
            rbLayout2AV.Checked = False

            rbLayout3AH.Checked = False
            rbLayout3BH.Checked = False
            rbLayout3CH.Checked = False
            rbLayout3DH.Checked = False
            rbLayout3EH.Checked = False
            rbLayout3FH.Checked = False
            ' The 3-family block jumps from 3FH to 3HH, leaving out rbLayout3GH, the sender.
            rbLayout3HH.Checked = False
            rbLayout3IH.Checked = False
            rbLayout3JH.Checked = False
            rbLayout3KH.Checked = False
            rbLayout3LH.Checked = False
            rbLayout3AV.Checked = False
            rbLayout3BV.Checked = False
            rbLayout3CV.Checked = False

            rbLayout4AH.Checked = False
            rbLayout4BH.Checked = False
            rbLayout4AV.Checked = False
            rbLayout4BV.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' rbLayout3HH handler: the same 27 assignments, with 3HH omitted.
    ''' </summary>
    Private Sub rbLayout3HH_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbLayout3HH.CheckedChanged
        ' Example: with rbLayout4AH on, rbLayout3HH is clicked. Near its end this block sets 4AH
        ' False, and 4AH's handler then returns because its own guard sees False.
        If rbLayout3HH.Checked = True Then

            rbLayout1AH.Checked = False
            rbLayout1AV.Checked = False

            rbLayout2AH.Checked = False
            rbLayout2BH.Checked = False
            rbLayout2CH.Checked = False
            rbLayout2DH.Checked = False
            rbLayout2EH.Checked = False
            rbLayout2FH.Checked = False
            rbLayout2AV.Checked = False

            rbLayout3AH.Checked = False
            rbLayout3BH.Checked = False
            rbLayout3CH.Checked = False
            rbLayout3DH.Checked = False
            rbLayout3EH.Checked = False
            rbLayout3FH.Checked = False
            rbLayout3GH.Checked = False
            rbLayout3IH.Checked = False
            rbLayout3JH.Checked = False
            rbLayout3KH.Checked = False
            rbLayout3LH.Checked = False
            rbLayout3AV.Checked = False
            rbLayout3BV.Checked = False
            rbLayout3CV.Checked = False

            rbLayout4AH.Checked = False
            rbLayout4BH.Checked = False
            rbLayout4AV.Checked = False
            rbLayout4BV.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Clears all other layout buttons when rbLayout3IH is checked.
    ''' </summary>
    Private Sub rbLayout3IH_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbLayout3IH.CheckedChanged
        ' Every assignment targets a fixed control, so the handler always makes the same 27
        ' property sets, however many other buttons were on.
        If rbLayout3IH.Checked = True Then

            rbLayout1AH.Checked = False
            rbLayout1AV.Checked = False

            rbLayout2AH.Checked = False
            rbLayout2BH.Checked = False
            rbLayout2CH.Checked = False
            rbLayout2DH.Checked = False
            rbLayout2EH.Checked = False
            rbLayout2FH.Checked = False
            rbLayout2AV.Checked = False

            rbLayout3AH.Checked = False
            rbLayout3BH.Checked = False
            rbLayout3CH.Checked = False
            rbLayout3DH.Checked = False
            rbLayout3EH.Checked = False
            rbLayout3FH.Checked = False
            rbLayout3GH.Checked = False
            rbLayout3HH.Checked = False
            ' The list goes from rbLayout3HH straight to rbLayout3JH; the missing 3IH is the
            ' sender.
            rbLayout3JH.Checked = False
            rbLayout3KH.Checked = False
            rbLayout3LH.Checked = False
            rbLayout3AV.Checked = False
            rbLayout3BV.Checked = False
            rbLayout3CV.Checked = False

            rbLayout4AH.Checked = False
            rbLayout4BH.Checked = False
            rbLayout4AV.Checked = False
            rbLayout4BV.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' rbLayout3JH handler in the same pattern, skipping 3JH in the 3-family block.
    ''' </summary>
    Private Sub rbLayout3JH_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbLayout3JH.CheckedChanged
        ' When no other layout button is on, every assignment here changes nothing, and no further
        ' CheckedChanged events are raised.
        If rbLayout3JH.Checked = True Then

            rbLayout1AH.Checked = False
            rbLayout1AV.Checked = False

            rbLayout2AH.Checked = False
            rbLayout2BH.Checked = False
            rbLayout2CH.Checked = False
            rbLayout2DH.Checked = False
            rbLayout2EH.Checked = False
            rbLayout2FH.Checked = False
            rbLayout2AV.Checked = False

            rbLayout3AH.Checked = False
            rbLayout3BH.Checked = False
            rbLayout3CH.Checked = False
            rbLayout3DH.Checked = False
            rbLayout3EH.Checked = False
            rbLayout3FH.Checked = False
            rbLayout3GH.Checked = False
            rbLayout3HH.Checked = False
            rbLayout3IH.Checked = False
            rbLayout3KH.Checked = False
            rbLayout3LH.Checked = False
            rbLayout3AV.Checked = False
            rbLayout3BV.Checked = False
            rbLayout3CV.Checked = False

            rbLayout4AH.Checked = False
            rbLayout4BH.Checked = False
            rbLayout4AV.Checked = False
            rbLayout4BV.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' rbLayout3KH handler; its 3-family block lists 3AH to 3JH, then 3LH and the three V buttons.
    ''' </summary>
    Private Sub rbLayout3KH_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbLayout3KH.CheckedChanged
        ' A button cleared here that is later checked again runs its own handler then, which in
        ' turn clears rbLayout3KH.
        If rbLayout3KH.Checked = True Then

            rbLayout1AH.Checked = False
            rbLayout1AV.Checked = False

            rbLayout2AH.Checked = False
            rbLayout2BH.Checked = False
            rbLayout2CH.Checked = False
            rbLayout2DH.Checked = False
            rbLayout2EH.Checked = False
            rbLayout2FH.Checked = False
            rbLayout2AV.Checked = False

            rbLayout3AH.Checked = False
            rbLayout3BH.Checked = False
            rbLayout3CH.Checked = False
            rbLayout3DH.Checked = False
            rbLayout3EH.Checked = False
            rbLayout3FH.Checked = False
            rbLayout3GH.Checked = False
            rbLayout3HH.Checked = False
            rbLayout3IH.Checked = False
            rbLayout3JH.Checked = False
            rbLayout3LH.Checked = False
            rbLayout3AV.Checked = False
            rbLayout3BV.Checked = False
            rbLayout3CV.Checked = False

            rbLayout4AH.Checked = False
            rbLayout4BH.Checked = False
            rbLayout4AV.Checked = False
            rbLayout4BV.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Last of the 3-family H handlers; its block runs 3AH to 3KH, then the V buttons.
    ''' </summary>
    Private Sub rbLayout3LH_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbLayout3LH.CheckedChanged
        ' Example: with rbLayout3KH on, rbLayout3LH is clicked. This block turns 3KH off, and
        ' 3KH's handler sees False and does nothing, leaving 3LH as the single choice.
        If rbLayout3LH.Checked = True Then

            rbLayout1AH.Checked = False
            rbLayout1AV.Checked = False

            rbLayout2AH.Checked = False
            rbLayout2BH.Checked = False
            rbLayout2CH.Checked = False
            rbLayout2DH.Checked = False
            rbLayout2EH.Checked = False
            rbLayout2FH.Checked = False
            rbLayout2AV.Checked = False

            rbLayout3AH.Checked = False
            rbLayout3BH.Checked = False
            rbLayout3CH.Checked = False
            rbLayout3DH.Checked = False
            rbLayout3EH.Checked = False
            rbLayout3FH.Checked = False
            rbLayout3GH.Checked = False
            rbLayout3HH.Checked = False
            rbLayout3IH.Checked = False
            rbLayout3JH.Checked = False
            rbLayout3KH.Checked = False
            rbLayout3AV.Checked = False
            rbLayout3BV.Checked = False
            rbLayout3CV.Checked = False

            rbLayout4AH.Checked = False
            rbLayout4BH.Checked = False
            rbLayout4AV.Checked = False
            rbLayout4BV.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' First of the three 3-family V handlers; its 3-family block covers all twelve H buttons and
    ''' then 3BV and 3CV.
    ''' </summary>
    Private Sub rbLayout3AV_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbLayout3AV.CheckedChanged
        ' Entered once with True for the click; if another handler later clears rbLayout3AV, it is
        ' entered again with False and falls straight through.
        If rbLayout3AV.Checked = True Then

            rbLayout1AH.Checked = False
            rbLayout1AV.Checked = False

            rbLayout2AH.Checked = False
            rbLayout2BH.Checked = False
            rbLayout2CH.Checked = False
            rbLayout2DH.Checked = False
            rbLayout2EH.Checked = False
            rbLayout2FH.Checked = False
            rbLayout2AV.Checked = False

            rbLayout3AH.Checked = False
            rbLayout3BH.Checked = False
            rbLayout3CH.Checked = False
            rbLayout3DH.Checked = False
            rbLayout3EH.Checked = False
            rbLayout3FH.Checked = False
            rbLayout3GH.Checked = False
            rbLayout3HH.Checked = False
            rbLayout3IH.Checked = False
            rbLayout3JH.Checked = False
            rbLayout3KH.Checked = False
            rbLayout3LH.Checked = False
            ' Only the other two 3-family V buttons follow, since rbLayout3AV is the sender.
            rbLayout3BV.Checked = False
            rbLayout3CV.Checked = False

            rbLayout4AH.Checked = False
            rbLayout4BH.Checked = False
            rbLayout4AV.Checked = False
            rbLayout4BV.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' rbLayout3BV handler: 3AV and 3CV are cleared, and 3BV is skipped.
    ''' </summary>
    Private Sub rbLayout3BV_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbLayout3BV.CheckedChanged
        ' Only the change to checked starts the clearing pass; the change to unchecked is ignored,
        ' as in every other handler here.
        If rbLayout3BV.Checked = True Then

            rbLayout1AH.Checked = False
            rbLayout1AV.Checked = False

            rbLayout2AH.Checked = False
            rbLayout2BH.Checked = False
            rbLayout2CH.Checked = False
            rbLayout2DH.Checked = False
            rbLayout2EH.Checked = False
            rbLayout2FH.Checked = False
            rbLayout2AV.Checked = False

            rbLayout3AH.Checked = False
            rbLayout3BH.Checked = False
            rbLayout3CH.Checked = False
            rbLayout3DH.Checked = False
            rbLayout3EH.Checked = False
            rbLayout3FH.Checked = False
            rbLayout3GH.Checked = False
            rbLayout3HH.Checked = False
            rbLayout3IH.Checked = False
            rbLayout3JH.Checked = False
            rbLayout3KH.Checked = False
            rbLayout3LH.Checked = False
            rbLayout3AV.Checked = False
            rbLayout3CV.Checked = False

            rbLayout4AH.Checked = False
            rbLayout4BH.Checked = False
            rbLayout4AV.Checked = False
            rbLayout4BV.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' rbLayout3CV handler; its 3-family block ends at 3BV because 3CV is the sender.
    ''' </summary>
    Private Sub rbLayout3CV_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbLayout3CV.CheckedChanged
        ' Worked count: 2 buttons from family 1, 7 from family 2, 14 from family 3 and 4 from
        ' family 4 give 27 assignments.
        If rbLayout3CV.Checked = True Then

            rbLayout1AH.Checked = False
            rbLayout1AV.Checked = False

            rbLayout2AH.Checked = False
            rbLayout2BH.Checked = False
            rbLayout2CH.Checked = False
            rbLayout2DH.Checked = False
            rbLayout2EH.Checked = False
            rbLayout2FH.Checked = False
            rbLayout2AV.Checked = False

            rbLayout3AH.Checked = False
            rbLayout3BH.Checked = False
            rbLayout3CH.Checked = False
            rbLayout3DH.Checked = False
            rbLayout3EH.Checked = False
            rbLayout3FH.Checked = False
            rbLayout3GH.Checked = False
            rbLayout3HH.Checked = False
            rbLayout3IH.Checked = False
            rbLayout3JH.Checked = False
            rbLayout3KH.Checked = False
            rbLayout3LH.Checked = False
            rbLayout3AV.Checked = False
            rbLayout3BV.Checked = False

            rbLayout4AH.Checked = False
            rbLayout4BH.Checked = False
            rbLayout4AV.Checked = False
            rbLayout4BV.Checked = False
        End If
    End Sub
#End Region

#Region "Layout 4"

    ''' <summary>
    ''' First handler of the 4 family. The 1, 2 and 3 blocks are complete, and the 4-family block
    ''' skips rbLayout4AH.
    ''' </summary>
    Private Sub rbLayout4AH_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbLayout4AH.CheckedChanged
        ' Example: with rbLayout3CV on, rbLayout4AH is clicked. The 3-family block above turns 3CV
        ' off, and the 4-family block below finds the other buttons already off.
        If rbLayout4AH.Checked = True Then

            rbLayout1AH.Checked = False
            rbLayout1AV.Checked = False

            rbLayout2AH.Checked = False
            rbLayout2BH.Checked = False
            rbLayout2CH.Checked = False
            rbLayout2DH.Checked = False
            rbLayout2EH.Checked = False
            rbLayout2FH.Checked = False
            rbLayout2AV.Checked = False

            rbLayout3AH.Checked = False
            rbLayout3BH.Checked = False
            rbLayout3CH.Checked = False
            rbLayout3DH.Checked = False
            rbLayout3EH.Checked = False
            rbLayout3FH.Checked = False
            rbLayout3GH.Checked = False
            rbLayout3HH.Checked = False
            rbLayout3IH.Checked = False
            rbLayout3JH.Checked = False
            rbLayout3KH.Checked = False
            rbLayout3LH.Checked = False
            rbLayout3AV.Checked = False
            rbLayout3BV.Checked = False
            rbLayout3CV.Checked = False

            ' Three 4-family buttons remain to clear: 4BH, 4AV and 4BV.
            rbLayout4BH.Checked = False
            rbLayout4AV.Checked = False
            rbLayout4BV.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' rbLayout4BH handler in the same pattern.
    ''' </summary>
    Private Sub rbLayout4BH_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbLayout4BH.CheckedChanged
        ' Every other button is set to False without checking it first, so even a state with
        ' several buttons on collapses to rbLayout4BH alone.
        If rbLayout4BH.Checked = True Then

            rbLayout1AH.Checked = False
            rbLayout1AV.Checked = False

            rbLayout2AH.Checked = False
            rbLayout2BH.Checked = False
            rbLayout2CH.Checked = False
            rbLayout2DH.Checked = False
            rbLayout2EH.Checked = False
            rbLayout2FH.Checked = False
            rbLayout2AV.Checked = False

            rbLayout3AH.Checked = False
            rbLayout3BH.Checked = False
            rbLayout3CH.Checked = False
            rbLayout3DH.Checked = False
            rbLayout3EH.Checked = False
            rbLayout3FH.Checked = False
            rbLayout3GH.Checked = False
            rbLayout3HH.Checked = False
            rbLayout3IH.Checked = False
            rbLayout3JH.Checked = False
            rbLayout3KH.Checked = False
            rbLayout3LH.Checked = False
            rbLayout3AV.Checked = False
            rbLayout3BV.Checked = False
            rbLayout3CV.Checked = False

            ' rbLayout4AH is cleared here and rbLayout4BH is skipped; 4AV and 4BV follow.
            rbLayout4AH.Checked = False
            rbLayout4AV.Checked = False
            rbLayout4BV.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' rbLayout4AV handler; its 4-family block clears 4AH, 4BH and 4BV.
    ''' </summary>
    Private Sub rbLayout4AV_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbLayout4AV.CheckedChanged
        ' Example: with rbLayout2AV on, clicking rbLayout4AV clears 2AV in the 2-family block
        ' above, and 2AV's guard then leaves its own clearing pass unrun.
        If rbLayout4AV.Checked = True Then

            rbLayout1AH.Checked = False
            rbLayout1AV.Checked = False

            rbLayout2AH.Checked = False
            rbLayout2BH.Checked = False
            rbLayout2CH.Checked = False
            rbLayout2DH.Checked = False
            rbLayout2EH.Checked = False
            rbLayout2FH.Checked = False
            rbLayout2AV.Checked = False

            rbLayout3AH.Checked = False
            rbLayout3BH.Checked = False
            rbLayout3CH.Checked = False
            rbLayout3DH.Checked = False
            rbLayout3EH.Checked = False
            rbLayout3FH.Checked = False
            rbLayout3GH.Checked = False
            rbLayout3HH.Checked = False
            rbLayout3IH.Checked = False
            rbLayout3JH.Checked = False
            rbLayout3KH.Checked = False
            rbLayout3LH.Checked = False
            rbLayout3AV.Checked = False
            rbLayout3BV.Checked = False
            rbLayout3CV.Checked = False

            rbLayout4AH.Checked = False
            rbLayout4BH.Checked = False
            rbLayout4BV.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Last handler; its 4-family block stops at 4AV because rbLayout4BV is the sender.
    ''' </summary>
    Private Sub rbLayout4BV_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbLayout4BV.CheckedChanged
        ' Example: with rbLayout4AV on, rbLayout4BV is clicked. The last assignment of this block
        ' turns 4AV off, and 4AV's handler returns without doing any work.
        If rbLayout4BV.Checked = True Then

            rbLayout1AH.Checked = False
            rbLayout1AV.Checked = False

            rbLayout2AH.Checked = False
            rbLayout2BH.Checked = False
            rbLayout2CH.Checked = False
            rbLayout2DH.Checked = False
            rbLayout2EH.Checked = False
            rbLayout2FH.Checked = False
            rbLayout2AV.Checked = False

            rbLayout3AH.Checked = False
            rbLayout3BH.Checked = False
            rbLayout3CH.Checked = False
            rbLayout3DH.Checked = False
            rbLayout3EH.Checked = False
            rbLayout3FH.Checked = False
            rbLayout3GH.Checked = False
            rbLayout3HH.Checked = False
            rbLayout3IH.Checked = False
            rbLayout3JH.Checked = False
            rbLayout3KH.Checked = False
            rbLayout3LH.Checked = False
            rbLayout3AV.Checked = False
            rbLayout3BV.Checked = False
            rbLayout3CV.Checked = False

            rbLayout4AH.Checked = False
            rbLayout4BH.Checked = False
            rbLayout4AV.Checked = False
        End If
    End Sub
#End Region

#End Region

End Class
