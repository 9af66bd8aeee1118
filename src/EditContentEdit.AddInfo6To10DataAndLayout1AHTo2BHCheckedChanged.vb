' Moves the text of one item's page on the form between its text boxes and a set of per-section
' fields, and enforces a single layout choice. Each AddInfoNData call saves item N's page title,
' product, description and price boxes into the fields for the current xPresentSection ("A" uses
' the unnumbered fields, "B", "C" and "D" use the 2_, 3_ and 4_ ones). Items 6 to 9 then fill item
' N+1's boxes from the same section's fields, so the form can move on to the next item;
' AddInfo10Data only saves. There is one page title field per section, which every item's title
' box reads and writes. The layout handlers shown clear the other layout options whenever their
' own option becomes checked.
Partial Public Class EditContentEdit
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Saves item 6 and loads item 7 for the current section. Nothing else is checked, so when
    ''' xPresentSection holds a value other than "A" to "D", no field and no box changes. Text is
    ''' copied as is, with no trimming or validation, and an empty box stores an empty string.
    ''' </summary>
    Private Sub AddInfo6Data()
        ' The title is saved before item 7's title box is filled from the same field. Swapping
        ' these two blocks would show the section's earlier title instead of the one just typed.
        If xPresentSection = "A" Then xPageTitle = Me.tbPageTitle6.Text
        If xPresentSection = "B" Then xPageTitle2 = Me.tbPageTitle6.Text
        If xPresentSection = "C" Then xPageTitle3 = Me.tbPageTitle6.Text
        If xPresentSection = "D" Then xPageTitle4 = Me.tbPageTitle6.Text

        ' After the save above, item 7's title box always matches item 6's title box for the
        ' active section.
        If xPresentSection = "A" Then Me.tbPageTitle7.Text = xPageTitle
        If xPresentSection = "B" Then Me.tbPageTitle7.Text = xPageTitle2
        If xPresentSection = "C" Then Me.tbPageTitle7.Text = xPageTitle3
        If xPresentSection = "D" Then Me.tbPageTitle7.Text = xPageTitle4


        ' Product, description and price each use their own field per item and section. For these,
        ' saving item 6 and loading item 7 touch different fields, so their order does not matter.
        If xPresentSection = "A" Then xProduct6 = Me.tbItem6Line1.Text
        If xPresentSection = "B" Then xProduct2_6 = Me.tbItem6Line1.Text
        If xPresentSection = "C" Then xProduct3_6 = Me.tbItem6Line1.Text
        If xPresentSection = "D" Then xProduct4_6 = Me.tbItem6Line1.Text

        ' Loads item 7's stored product, which may still be empty if item 7 was never saved for
        ' this section.
        If xPresentSection = "A" Then Me.tbItem7Line1.Text = xProduct7
        If xPresentSection = "B" Then Me.tbItem7Line1.Text = xProduct2_7
        If xPresentSection = "C" Then Me.tbItem7Line1.Text = xProduct3_7
        If xPresentSection = "D" Then Me.tbItem7Line1.Text = xProduct4_7


        If xPresentSection = "A" Then xDesc6 = Me.tbItem6Line2.Text
        If xPresentSection = "B" Then xDesc2_6 = Me.tbItem6Line2.Text
        If xPresentSection = "C" Then xDesc3_6 = Me.tbItem6Line2.Text
        If xPresentSection = "D" Then xDesc4_6 = Me.tbItem6Line2.Text

        If xPresentSection = "A" Then Me.tbItem7Line2.Text = xDesc7
        If xPresentSection = "B" Then Me.tbItem7Line2.Text = xDesc2_7
        If xPresentSection = "C" Then Me.tbItem7Line2.Text = xDesc3_7
        If xPresentSection = "D" Then Me.tbItem7Line2.Text = xDesc4_7


        ' Prices are kept as plain text. For example, with xPresentSection = "C" and tbItem6Line3
        ' holding "4.50", xPrice3_6 becomes "4.50" and tbItem7Line3 is then set from xPrice3_7.
        If xPresentSection = "A" Then xPrice6 = Me.tbItem6Line3.Text
        If xPresentSection = "B" Then xPrice2_6 = Me.tbItem6Line3.Text
        If xPresentSection = "C" Then xPrice3_6 = Me.tbItem6Line3.Text
        If xPresentSection = "D" Then xPrice4_6 = Me.tbItem6Line3.Text

        If xPresentSection = "A" Then Me.tbItem7Line3.Text = xPrice7
        If xPresentSection = "B" Then Me.tbItem7Line3.Text = xPrice2_7
        If xPresentSection = "C" Then Me.tbItem7Line3.Text = xPrice3_7
        If xPresentSection = "D" Then Me.tbItem7Line3.Text = xPrice4_7

    End Sub

    ''' <summary>
    ''' Same pattern one step on: saves item 7 into the current section's fields and loads item 8's
    ''' boxes from that section.
    ''' </summary>
    Private Sub AddInfo7Data()
        If xPresentSection = "A" Then xPageTitle = Me.tbPageTitle7.Text
        If xPresentSection = "B" Then xPageTitle2 = Me.tbPageTitle7.Text
        If xPresentSection = "C" Then xPageTitle3 = Me.tbPageTitle7.Text
        If xPresentSection = "D" Then xPageTitle4 = Me.tbPageTitle7.Text

        ' The title just saved from box 7 is copied forward, so item 8 starts with the same
        ' section title.
        If xPresentSection = "A" Then Me.tbPageTitle8.Text = xPageTitle
        If xPresentSection = "B" Then Me.tbPageTitle8.Text = xPageTitle2
        If xPresentSection = "C" Then Me.tbPageTitle8.Text = xPageTitle3
        If xPresentSection = "D" Then Me.tbPageTitle8.Text = xPageTitle4


        If xPresentSection = "A" Then xProduct7 = Me.tbItem7Line1.Text
        If xPresentSection = "B" Then xProduct2_7 = Me.tbItem7Line1.Text
        If xPresentSection = "C" Then xProduct3_7 = Me.tbItem7Line1.Text
        If xPresentSection = "D" Then xProduct4_7 = Me.tbItem7Line1.Text

        ' Shows any text already saved for item 8 in this section, for example from an earlier
        ' visit.
        If xPresentSection = "A" Then Me.tbItem8Line1.Text = xProduct8
        If xPresentSection = "B" Then Me.tbItem8Line1.Text = xProduct2_8
        If xPresentSection = "C" Then Me.tbItem8Line1.Text = xProduct3_8
        If xPresentSection = "D" Then Me.tbItem8Line1.Text = xProduct4_8


        If xPresentSection = "A" Then xDesc7 = Me.tbItem7Line2.Text
        If xPresentSection = "B" Then xDesc2_7 = Me.tbItem7Line2.Text
        If xPresentSection = "C" Then xDesc3_7 = Me.tbItem7Line2.Text
        If xPresentSection = "D" Then xDesc4_7 = Me.tbItem7Line2.Text

        If xPresentSection = "A" Then Me.tbItem8Line2.Text = xDesc8
        If xPresentSection = "B" Then Me.tbItem8Line2.Text = xDesc2_8
        If xPresentSection = "C" Then Me.tbItem8Line2.Text = xDesc3_8
        If xPresentSection = "D" Then Me.tbItem8Line2.Text = xDesc4_8


        If xPresentSection = "A" Then xPrice7 = Me.tbItem7Line3.Text
        If xPresentSection = "B" Then xPrice2_7 = Me.tbItem7Line3.Text
        If xPresentSection = "C" Then xPrice3_7 = Me.tbItem7Line3.Text
        If xPresentSection = "D" Then xPrice4_7 = Me.tbItem7Line3.Text

        If xPresentSection = "A" Then Me.tbItem8Line3.Text = xPrice8
        If xPresentSection = "B" Then Me.tbItem8Line3.Text = xPrice2_8
        If xPresentSection = "C" Then Me.tbItem8Line3.Text = xPrice3_8
        If xPresentSection = "D" Then Me.tbItem8Line3.Text = xPrice4_8

    End Sub

    ''' <summary>
    ''' Saves item 8 and loads item 9 for the active section, using the same save-then-load order
    ''' for the title.
    ''' </summary>
    Private Sub AddInfo8Data()
        If xPresentSection = "A" Then xPageTitle = Me.tbPageTitle8.Text
        If xPresentSection = "B" Then xPageTitle2 = Me.tbPageTitle8.Text
        If xPresentSection = "C" Then xPageTitle3 = Me.tbPageTitle8.Text
        If xPresentSection = "D" Then xPageTitle4 = Me.tbPageTitle8.Text

        If xPresentSection = "A" Then Me.tbPageTitle9.Text = xPageTitle
        If xPresentSection = "B" Then Me.tbPageTitle9.Text = xPageTitle2
        If xPresentSection = "C" Then Me.tbPageTitle9.Text = xPageTitle3
        If xPresentSection = "D" Then Me.tbPageTitle9.Text = xPageTitle4


        ' Under section "B", for example, tbItem8Line1 goes to xProduct2_8 and tbItem9Line1 is
        ' then filled from xProduct2_9.
        If xPresentSection = "A" Then xProduct8 = Me.tbItem8Line1.Text
        If xPresentSection = "B" Then xProduct2_8 = Me.tbItem8Line1.Text
        If xPresentSection = "C" Then xProduct3_8 = Me.tbItem8Line1.Text
        If xPresentSection = "D" Then xProduct4_8 = Me.tbItem8Line1.Text

        If xPresentSection = "A" Then Me.tbItem9Line1.Text = xProduct9
        If xPresentSection = "B" Then Me.tbItem9Line1.Text = xProduct2_9
        If xPresentSection = "C" Then Me.tbItem9Line1.Text = xProduct3_9
        If xPresentSection = "D" Then Me.tbItem9Line1.Text = xProduct4_9


        If xPresentSection = "A" Then xDesc8 = Me.tbItem8Line2.Text
        If xPresentSection = "B" Then xDesc2_8 = Me.tbItem8Line2.Text
        If xPresentSection = "C" Then xDesc3_8 = Me.tbItem8Line2.Text
        If xPresentSection = "D" Then xDesc4_8 = Me.tbItem8Line2.Text

        If xPresentSection = "A" Then Me.tbItem9Line2.Text = xDesc9
        If xPresentSection = "B" Then Me.tbItem9Line2.Text = xDesc2_9
        If xPresentSection = "C" Then Me.tbItem9Line2.Text = xDesc3_9
        If xPresentSection = "D" Then Me.tbItem9Line2.Text = xDesc4_9


        If xPresentSection = "A" Then xPrice8 = Me.tbItem8Line3.Text
        If xPresentSection = "B" Then xPrice2_8 = Me.tbItem8Line3.Text
        If xPresentSection = "C" Then xPrice3_8 = Me.tbItem8Line3.Text
        If xPresentSection = "D" Then xPrice4_8 = Me.tbItem8Line3.Text

        If xPresentSection = "A" Then Me.tbItem9Line3.Text = xPrice9
        If xPresentSection = "B" Then Me.tbItem9Line3.Text = xPrice2_9
        If xPresentSection = "C" Then Me.tbItem9Line3.Text = xPrice3_9
        If xPresentSection = "D" Then Me.tbItem9Line3.Text = xPrice4_9

    End Sub

    ''' <summary>
    ''' Saves item 9 and loads item 10.
    ''' </summary>
    Private Sub AddInfo9Data()
        If xPresentSection = "A" Then xPageTitle = Me.tbPageTitle9.Text
        If xPresentSection = "B" Then xPageTitle2 = Me.tbPageTitle9.Text
        If xPresentSection = "C" Then xPageTitle3 = Me.tbPageTitle9.Text
        If xPresentSection = "D" Then xPageTitle4 = Me.tbPageTitle9.Text

        ' Item 10 takes over the section title here, and AddInfo10Data later reads it back from
        ' tbPageTitle10.
        If xPresentSection = "A" Then Me.tbPageTitle10.Text = xPageTitle
        If xPresentSection = "B" Then Me.tbPageTitle10.Text = xPageTitle2
        If xPresentSection = "C" Then Me.tbPageTitle10.Text = xPageTitle3
        If xPresentSection = "D" Then Me.tbPageTitle10.Text = xPageTitle4


        If xPresentSection = "A" Then xProduct9 = Me.tbItem9Line1.Text
        If xPresentSection = "B" Then xProduct2_9 = Me.tbItem9Line1.Text
        If xPresentSection = "C" Then xProduct3_9 = Me.tbItem9Line1.Text
        If xPresentSection = "D" Then xProduct4_9 = Me.tbItem9Line1.Text

        ' These loads fill item 10's boxes from the section's item 10 fields, which AddInfo10Data
        ' writes later.
        If xPresentSection = "A" Then Me.tbItem10Line1.Text = xProduct10
        If xPresentSection = "B" Then Me.tbItem10Line1.Text = xProduct2_10
        If xPresentSection = "C" Then Me.tbItem10Line1.Text = xProduct3_10
        If xPresentSection = "D" Then Me.tbItem10Line1.Text = xProduct4_10

        If xPresentSection = "A" Then xDesc9 = Me.tbItem9Line2.Text
        If xPresentSection = "B" Then xDesc2_9 = Me.tbItem9Line2.Text
        If xPresentSection = "C" Then xDesc3_9 = Me.tbItem9Line2.Text
        If xPresentSection = "D" Then xDesc4_9 = Me.tbItem9Line2.Text

        If xPresentSection = "A" Then Me.tbItem10Line2.Text = xDesc10
        If xPresentSection = "B" Then Me.tbItem10Line2.Text = xDesc2_10
        If xPresentSection = "C" Then Me.tbItem10Line2.Text = xDesc3_10
        If xPresentSection = "D" Then Me.tbItem10Line2.Text = xDesc4_10

        If xPresentSection = "A" Then xPrice9 = Me.tbItem9Line3.Text
        If xPresentSection = "B" Then xPrice2_9 = Me.tbItem9Line3.Text
        If xPresentSection = "C" Then xPrice3_9 = Me.tbItem9Line3.Text
        If xPresentSection = "D" Then xPrice4_9 = Me.tbItem9Line3.Text

        If xPresentSection = "A" Then Me.tbItem10Line3.Text = xPrice10
        If xPresentSection = "B" Then Me.tbItem10Line3.Text = xPrice2_10
        If xPresentSection = "C" Then Me.tbItem10Line3.Text = xPrice3_10
        If xPresentSection = "D" Then Me.tbItem10Line3.Text = xPrice4_10

    End Sub

    ''' <summary>
    ''' Item 10 has no following item, so this method only saves the four boxes into the current
    ''' section's fields and loads nothing. It is the only writer of the item 10 fields shown here.
    ''' </summary>
    Private Sub AddInfo10Data()

        ' The title box for item 10 is the last to update the section's title field. Whatever is
        ' in it when this runs replaces the title saved by earlier items.
        If xPresentSection = "A" Then xPageTitle = Me.tbPageTitle10.Text
        If xPresentSection = "B" Then xPageTitle2 = Me.tbPageTitle10.Text
        If xPresentSection = "C" Then xPageTitle3 = Me.tbPageTitle10.Text
        If xPresentSection = "D" Then xPageTitle4 = Me.tbPageTitle10.Text


        If xPresentSection = "A" Then xProduct10 = Me.tbItem10Line1.Text
        If xPresentSection = "B" Then xProduct2_10 = Me.tbItem10Line1.Text
        If xPresentSection = "C" Then xProduct3_10 = Me.tbItem10Line1.Text
        If xPresentSection = "D" Then xProduct4_10 = Me.tbItem10Line1.Text


        If xPresentSection = "A" Then xDesc10 = Me.tbItem10Line2.Text
        If xPresentSection = "B" Then xDesc2_10 = Me.tbItem10Line2.Text
        If xPresentSection = "C" Then xDesc3_10 = Me.tbItem10Line2.Text
        If xPresentSection = "D" Then xDesc4_10 = Me.tbItem10Line2.Text


        ' As with the other items, no section outside "A" to "D" stores anything.
        If xPresentSection = "A" Then xPrice10 = Me.tbItem10Line3.Text
        If xPresentSection = "B" Then xPrice2_10 = Me.tbItem10Line3.Text
        If xPresentSection = "C" Then xPrice3_10 = Me.tbItem10Line3.Text
        If xPresentSection = "D" Then xPrice4_10 = Me.tbItem10Line3.Text

    End Sub


#Region " Layout Checkboxes "
    ''' <summary>
    ''' Clears every other listed layout option when 1AH becomes checked. The same list of options
    ''' appears in each handler below, so a new layout option has to be added to every handler's
    ''' list.
    ''' </summary>
    Private Sub rbLayout1AH_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbLayout1AH.CheckedChanged

        ' The guard means the handler does nothing when 1AH is being unchecked. Unchecking happens
        ' when another handler sets Checked = False, so without this test the handlers would start
        ' clearing each other's choices.
        If Me.rbLayout1AH.Checked Then

            ' Each option is cleared directly because the options are handled here as one
            ' exclusive group, not left to any automatic grouping.
            Me.rbLayout1AV.Checked = False

            ' Groups 2, 3 and 4 follow, covering both their H and V variants.
            Me.rbLayout2AH.Checked = False
            Me.rbLayout2BH.Checked = False
            Me.rbLayout2CH.Checked = False
            Me.rbLayout2DH.Checked = False
            Me.rbLayout2EH.Checked = False
            Me.rbLayout2FH.Checked = False
            Me.rbLayout2AV.Checked = False

            Me.rbLayout3AH.Checked = False
            Me.rbLayout3BH.Checked = False
            Me.rbLayout3CH.Checked = False
            Me.rbLayout3DH.Checked = False
            Me.rbLayout3EH.Checked = False
            Me.rbLayout3FH.Checked = False
            Me.rbLayout3GH.Checked = False
            Me.rbLayout3HH.Checked = False
            Me.rbLayout3IH.Checked = False
            Me.rbLayout3JH.Checked = False
            Me.rbLayout3KH.Checked = False
            Me.rbLayout3LH.Checked = False

            Me.rbLayout3AV.Checked = False
            Me.rbLayout3BV.Checked = False
            Me.rbLayout3CV.Checked = False

            Me.rbLayout4AH.Checked = False
            Me.rbLayout4BH.Checked = False
            Me.rbLayout4AV.Checked = False
            Me.rbLayout4BV.Checked = False

        End If
    End Sub


    ''' <summary>
    ''' Mirror of the 1AH handler for 1AV. Only its own option is left out of the list, and 1AH is
    ''' cleared first.
    ''' </summary>
    Private Sub rbLayout1AV_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbLayout1AV.CheckedChanged


        ' Runs only on becoming checked, so clearing 1AV from another handler does nothing here.
        If Me.rbLayout1AV.Checked Then
            Me.rbLayout1AH.Checked = False
            Me.rbLayout2AH.Checked = False
            Me.rbLayout2BH.Checked = False
            Me.rbLayout2CH.Checked = False
            Me.rbLayout2DH.Checked = False
            Me.rbLayout2EH.Checked = False
            Me.rbLayout2FH.Checked = False
            Me.rbLayout2AV.Checked = False

            Me.rbLayout3AH.Checked = False
            Me.rbLayout3BH.Checked = False
            Me.rbLayout3CH.Checked = False
            Me.rbLayout3DH.Checked = False
            Me.rbLayout3EH.Checked = False
            Me.rbLayout3FH.Checked = False
            Me.rbLayout3GH.Checked = False
            Me.rbLayout3HH.Checked = False
            Me.rbLayout3IH.Checked = False
            Me.rbLayout3JH.Checked = False
            Me.rbLayout3KH.Checked = False
            Me.rbLayout3LH.Checked = False

            Me.rbLayout3AV.Checked = False
            Me.rbLayout3BV.Checked = False
            Me.rbLayout3CV.Checked = False

            Me.rbLayout4AH.Checked = False
            Me.rbLayout4BH.Checked = False
            Me.rbLayout4AV.Checked = False
            Me.rbLayout4BV.Checked = False
        End If
    End Sub


    ''' <summary>
    ''' Mirror handler for 2AH: it clears both group 1 options and every other group 2, 3 and 4
    ''' option.
    ''' </summary>
    Private Sub rbLayout2AH_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbLayout2AH.CheckedChanged

        ' A no-op when 2AH is being unchecked, which keeps the other handlers' clearing calls from
        ' cascading.
        If Me.rbLayout2AH.Checked Then
            Me.rbLayout1AH.Checked = False
            Me.rbLayout1AV.Checked = False
            Me.rbLayout2BH.Checked = False
            Me.rbLayout2CH.Checked = False
            Me.rbLayout2DH.Checked = False
            Me.rbLayout2EH.Checked = False
            Me.rbLayout2FH.Checked = False
            Me.rbLayout2AV.Checked = False

            Me.rbLayout3AH.Checked = False
            Me.rbLayout3BH.Checked = False
            Me.rbLayout3CH.Checked = False
            Me.rbLayout3DH.Checked = False
            Me.rbLayout3EH.Checked = False
            Me.rbLayout3FH.Checked = False
            Me.rbLayout3GH.Checked = False
            Me.rbLayout3HH.Checked = False
            Me.rbLayout3IH.Checked = False
            Me.rbLayout3JH.Checked = False
            Me.rbLayout3KH.Checked = False
            Me.rbLayout3LH.Checked = False

            Me.rbLayout3AV.Checked = False
            Me.rbLayout3BV.Checked = False
            Me.rbLayout3CV.Checked = False

            Me.rbLayout4AH.Checked = False
            Me.rbLayout4BH.Checked = False
            Me.rbLayout4AV.Checked = False
            Me.rbLayout4BV.Checked = False
        End If
    End Sub


    ''' <summary>
    ''' Mirror handler for 2BH, with the same list minus 2BH itself. Whichever of these options was
    ''' checked most recently stays the only checked option among those listed.
    ''' </summary>
    Private Sub rbLayout2BH_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbLayout2BH.CheckedChanged

        ' As in the handlers above, this acts only when the option turns on.
        If Me.rbLayout2BH.Checked Then
            Me.rbLayout1AH.Checked = False
            Me.rbLayout1AV.Checked = False
            Me.rbLayout2AH.Checked = False
            Me.rbLayout2CH.Checked = False
            Me.rbLayout2DH.Checked = False
            Me.rbLayout2EH.Checked = False
            Me.rbLayout2FH.Checked = False
            Me.rbLayout2AV.Checked = False

            Me.rbLayout3AH.Checked = False
            Me.rbLayout3BH.Checked = False
            Me.rbLayout3CH.Checked = False
            Me.rbLayout3DH.Checked = False
            Me.rbLayout3EH.Checked = False
            Me.rbLayout3FH.Checked = False
            Me.rbLayout3GH.Checked = False
            Me.rbLayout3HH.Checked = False
            Me.rbLayout3IH.Checked = False
            Me.rbLayout3JH.Checked = False
            Me.rbLayout3KH.Checked = False
            Me.rbLayout3LH.Checked = False

            Me.rbLayout3AV.Checked = False
            Me.rbLayout3BV.Checked = False
            Me.rbLayout3CV.Checked = False

            Me.rbLayout4AH.Checked = False
            Me.rbLayout4BH.Checked = False
            Me.rbLayout4AV.Checked = False
            ' The last option in the list is cleared here; any option not named in this list would
            ' stay checked alongside 2BH.
            Me.rbLayout4BV.Checked = False
        End If
    End Sub

#End Region

End Class
