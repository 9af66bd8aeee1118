' Keeps 28 layout radio buttons mutually exclusive by hand and records the border thickness and
' colour chosen for the layout. Each layout handler acts only when its own button becomes checked,
' then sets every other layout button to unchecked, so at most one layout stays selected across
' the whole set regardless of which container each button sits in. The border handlers move and
' resize pnlWhite so the area around it shows as a preview border, and store the chosen thickness
' in xLayoutBorderThick. The colour button lets the user pick a border colour, paints it into
' pnlBorderColor and keeps an HTML text form of it in xLayoutBGColor.
Imports System.Windows.Forms

Partial Public Class AddContent
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Selecting 2AV clears the other 27 layout buttons. Setting a button's Checked to False raises
    ''' that button's own CheckedChanged event. Each layout handler in this file tests Checked
    ''' first, so it does nothing on an uncheck, and the clearing never cascades back into this
    ''' handler.
    ''' </summary>
    Private Sub rbLayout2AV_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbLayout2AV.CheckedChanged
        ' Only the change to checked does any work; when another handler clears 2AV, this event
        ' still fires but falls through.
        If rbLayout2AV.Checked = True Then
            rbLayout1AH.Checked = False
            rbLayout1AV.Checked = False
            rbLayout2AH.Checked = False
            rbLayout2BH.Checked = False
            rbLayout2CH.Checked = False
            rbLayout2DH.Checked = False

            ' Every layout button must appear in this list. One left out could stay checked
            ' alongside 2AV, so a new layout button has to be added here and to every other
            ' handler in this file.
            rbLayout2EH.Checked = False
            rbLayout2FH.Checked = False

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

            ' The V-suffixed buttons are cleared exactly like the H-suffixed ones; the exclusive
            ' set does not distinguish between them.
            rbLayout3AV.Checked = False
            rbLayout3BV.Checked = False
            rbLayout3CV.Checked = False

            ' After this last group, 2AV is the only layout button left checked, because 2AV
            ' itself is the one name missing from the list.
            rbLayout4AH.Checked = False
            rbLayout4BH.Checked = False
            rbLayout4AV.Checked = False
            rbLayout4BV.Checked = False

        End If
    End Sub

    ''' <summary>
    ''' Same pattern for 3AH. Each handler's list is the full set of 28 minus its own button;
    ''' clearing its own button here would undo the selection the user just made.
    ''' </summary>
    Private Sub rbLayout3AH_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbLayout3AH.CheckedChanged
        If rbLayout3AH.Checked = True Then
            rbLayout1AH.Checked = False
            rbLayout1AV.Checked = False
            rbLayout2AH.Checked = False
            rbLayout2BH.Checked = False
            rbLayout2CH.Checked = False
            rbLayout2DH.Checked = False

            rbLayout2EH.Checked = False
            rbLayout2FH.Checked = False

            ' 2AV sits in this list where 3AH sat in the 2AV handler. That swap is the only
            ' difference between the two lists.
            rbLayout2AV.Checked = False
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
    ''' When 3BH becomes checked, this handler clears all the others, including 3AH. For example, if
    ''' 3AH was checked, it is set to False here, its handler runs, sees Checked is False and
    ''' returns at once.
    ''' </summary>
    Private Sub rbLayout3BH_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbLayout3BH.CheckedChanged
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
            ' 3AH takes the slot that 3BH fills in the other handlers, keeping the list at 27
            ' names.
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
    ''' Makes 3CH the single selected layout. If another button's handler later checks a different
    ''' layout, it clears 3CH, and this handler then runs with Checked False and does nothing.
    ''' </summary>
    Private Sub rbLayout3CH_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbLayout3CH.CheckedChanged
        If rbLayout3CH.Checked = True Then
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
    ''' Makes 3DH the single selected layout by clearing the other 27 buttons. Which button was
    ''' checked before does not matter, since every other button is set to False unconditionally,
    ''' even if it was already False.
    ''' </summary>
    Private Sub rbLayout3DH_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbLayout3DH.CheckedChanged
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
    ''' Makes 3EH the single selected layout. Setting an already unchecked button to False changes
    ''' nothing, so the event is not raised again for it.
    ''' </summary>
    Private Sub rbLayout3EH_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbLayout3EH.CheckedChanged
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
    ''' Makes 3FH the single selected layout. The order of the assignments does not affect the
    ''' result, because each one only sets False and none of the triggered handlers does any work on
    ''' an uncheck.
    ''' </summary>
    Private Sub rbLayout3FH_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbLayout3FH.CheckedChanged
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
    ''' Makes 3GH the single selected layout. 3GH is the one name missing from the 3AH–3LH run in
    ''' the list below.
    ''' </summary>
    Private Sub rbLayout3GH_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbLayout3GH.CheckedChanged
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
    ''' Makes 3HH the single selected layout by clearing the other 27 buttons, with 3GH now in the
    ''' list and 3HH left out.
    ''' </summary>
    Private Sub rbLayout3HH_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbLayout3HH.CheckedChanged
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
    ''' Makes 3IH the single selected layout. Like the others, it relies on the cleared buttons'
    ''' handlers returning early on an uncheck.
    ''' </summary>
    Private Sub rbLayout3IH_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbLayout3IH.CheckedChanged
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
    ''' Makes 3JH the single selected layout. Together the handlers keep the rule that at most one
    ''' of the 28 layout buttons is checked at a time.
    ''' </summary>
    Private Sub rbLayout3JH_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbLayout3JH.CheckedChanged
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
    ''' Makes 3KH the single selected layout by clearing the other 27 buttons.
    ''' </summary>
    Private Sub rbLayout3KH_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbLayout3KH.CheckedChanged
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
    ''' Makes 3LH the single selected layout. The 3AH–3KH run in this list has no gap because 3LH is
    ''' the last of that run.
    ''' </summary>
    Private Sub rbLayout3LH_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbLayout3LH.CheckedChanged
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
    ''' Makes 3AV the single selected layout. Here all twelve 3xH buttons are cleared, and only 3BV
    ''' and 3CV remain from the vertical three-way group.
    ''' </summary>
    Private Sub rbLayout3AV_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbLayout3AV.CheckedChanged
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

            ' The 4-series buttons follow directly with no separating line, but they are part of
            ' the same exclusive set as in the other handlers.
            rbLayout3BV.Checked = False
            rbLayout3CV.Checked = False
            rbLayout4AH.Checked = False
            rbLayout4BH.Checked = False
            rbLayout4AV.Checked = False
            rbLayout4BV.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Makes 3BV the single selected layout. 3AV and 3CV are cleared below, so only one vertical
    ''' three-way option can be on.
    ''' </summary>
    Private Sub rbLayout3BV_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbLayout3BV.CheckedChanged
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
    ''' Makes 3CV the single selected layout by clearing the other 27 buttons, including 3AV and
    ''' 3BV.
    ''' </summary>
    Private Sub rbLayout3CV_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbLayout3CV.CheckedChanged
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

    ''' <summary>
    ''' Makes 4AH the single selected layout. 4AH is dropped from the final group, which lists only
    ''' 4BH, 4AV and 4BV.
    ''' </summary>
    Private Sub rbLayout4AH_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbLayout4AH.CheckedChanged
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

            rbLayout4BH.Checked = False
            rbLayout4AV.Checked = False
            rbLayout4BV.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Makes 4BH the single selected layout. 4AH is cleared in its place in the final group.
    ''' </summary>
    Private Sub rbLayout4BH_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbLayout4BH.CheckedChanged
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

            rbLayout4AH.Checked = False
            rbLayout4AV.Checked = False
            rbLayout4BV.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Makes 4AV the single selected layout by clearing the other 27 buttons, leaving 4AV out of
    ''' the 4-series group.
    ''' </summary>
    Private Sub rbLayout4AV_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbLayout4AV.CheckedChanged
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
    ''' Makes 4BV the single selected layout. It is the last of the 28 handlers, and like the rest
    ''' it clears every layout button except its own.
    ''' </summary>
    Private Sub rbLayout4BV_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbLayout4BV.CheckedChanged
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


    ''' <summary>
    ''' Opens the colour dialog, shows the chosen colour as a swatch and stores its HTML form for
    ''' later use by the form.
    ''' </summary>
    Private Sub btnBorderColor_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBorderColor.Click
        ' Seeding the dialog with the swatch's current colour makes it open on the existing
        ' choice, so pressing OK without changes keeps the same colour.
        dlgColor.Color = pnlBorderColor.BackColor

        ' On Cancel or any result other than OK, neither the swatch nor xLayoutBGColor changes.
        If dlgColor.ShowDialog = Windows.Forms.DialogResult.OK Then
            pnlBorderColor.BackColor = dlgColor.Color
            ' ColorTranslator.ToHtml gives "#RRGGBB" for an unnamed colour, so red 255, green 0,
            ' blue 128 becomes "#FF0080". A known named colour comes back as its name instead. The
            ' alpha channel is not kept.
            xLayoutBGColor = ColorTranslator.ToHtml(dlgColor.Color)
            ' Writes the stored text to standard output, which shows in the debugger's output
            ' window but not in the form itself.
            Console.WriteLine(xLayoutBGColor)
        End If

    End Sub

    ''' <summary>
    ''' Removes the border preview by filling the whole area with pnlWhite and records a thickness
    ''' of 0. The handler does not read Checked, so it writes these values whenever the button's
    ''' state changes in either direction.
    ''' </summary>
    Private Sub rbBorder0_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbBorder0.CheckedChanged
        pnlWhite.Location = New Point(0, 0)
        ' 550 by 315 is the full preview size that the other border handlers shrink from, by twice
        ' their inset.
        pnlWhite.Size = New Size(550, 315)

        xLayoutBorderThick = 0
    End Sub

    ''' <summary>
    ''' Chooses a thickness of 5. The preview inset is 2 pixels, which is 5 times 2/5, and the panel
    ''' shrinks by 4 in each direction: 550−4=546 and 315−4=311. The panel stays centred, so the
    ''' same coloured margin shows on all four sides.
    ''' </summary>
    Private Sub rbBorder5_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbBorder5.CheckedChanged
        pnlWhite.Location = New Point(2, 2)
        pnlWhite.Size = New Size(546, 311)

        xLayoutBorderThick = 5
    End Sub

    ''' <summary>
    ''' Chooses a thickness of 10, drawn as a 4-pixel preview inset at the same 2/5 scale. The panel
    ''' becomes 550−8=542 by 315−8=307.
    ''' </summary>
    Private Sub rbBorder10_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbBorder10.CheckedChanged
        pnlWhite.Location = New Point(4, 4)
        pnlWhite.Size = New Size(542, 307)

        xLayoutBorderThick = 10
    End Sub

    ''' <summary>
    ''' Chooses a thickness of 20, shown as an 8-pixel inset, with the panel at 550−16=534 by
    ''' 315−16=299. The stored thickness is the real value, not the smaller preview inset.
    ''' </summary>
    Private Sub rbBorder20_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbBorder20.CheckedChanged
        pnlWhite.Location = New Point(8, 8)
        pnlWhite.Size = New Size(534, 299)

        xLayoutBorderThick = 20
    End Sub

    ''' <summary>
    ''' Chooses a thickness of 40, shown as a 16-pixel inset, with the panel at 550−32=518 by
    ''' 315−32=283. A new thickness option must keep inset = thickness×2/5 and size = 550 or 315
    ''' minus twice the inset, or the preview will be off-centre.
    ''' </summary>
    Private Sub rbBorder40_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbBorder40.CheckedChanged
        pnlWhite.Location = New Point(16, 16)
        pnlWhite.Size = New Size(518, 283)

        xLayoutBorderThick = 40
    End Sub

End Class
