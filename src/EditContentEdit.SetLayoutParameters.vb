Partial Class EditContentEdit
    Inherits System.Windows.Forms.Form


#Region "functions and subs"
    ''' <summary>
    ''' Applies the layout code in xLayout to the preview picture and the section buttons, and sets
    ''' xNumberOfPanels. Each code has its own If rather than an ElseIf chain, and all the codes
    ''' differ, so at most one block runs. A Nothing or unlisted code matches no block and raises no
    ''' error. The picture, the buttons, xNumberOfPanels and xPresentSection then keep what they
    ''' held before, which is 0 and Nothing for the two fields until some code has matched.
    ''' </summary>
    Private Sub SetLayoutParameters()

        ' Every test below reads this copy, so all of them see the value xLayout held on entry.
        xLayoutStyle = xLayout
        ' Every block follows one pattern. The leading digit of the code equals the
        ' xNumberOfPanels it sets and the number of buttons it leaves visible. A trailing H gives
        ' the wide 125x70 preview and a trailing V the tall 70x125 one. A new code must keep all
        ' three in step.
        If xLayoutStyle = "1AH" Then
            ' The image comes from the resource named Layout plus the code, so adding a new code
            ' means adding a resource with that name as well as a block here.
            Me.pbShowSelectedLayout.Image = My.Resources.Layout1AH
            ' Changing Size keeps the control's top-left corner where it was. The preview
            ' therefore reaches its centred spot only when the Location line below runs, so both
            ' lines are needed whenever the orientation can change.
            Me.pbShowSelectedLayout.Size = New Size(125, 70)
            ' The wide preview at (116, 185) and the tall one at (143, 158) share a centre near
            ' (178, 220). For the wide one, 116 + 125/2 = 178.5 and 185 + 70/2 = 220. For the tall
            ' one, 143 + 70/2 = 178 and 158 + 125/2 = 220.5. Moving one placement without the
            ' other makes the preview jump when the orientation changes.
            Me.pbShowSelectedLayout.Location = New Point(116, 185)
            ' A is the only button that no block hides, so checking it here means every match
            ' leaves a visible button checked. If A was already checked, setting it again does not
            ' raise CheckedChanged.
            Me.rbSetupSectionA.Checked = True
            ' A single button sits at y = 211, level with the midpoint of the two-button stack
            ' below.
            Me.rbSetupSectionA.Location = New Point(316, 211)
            ' Buttons beyond the panel count are hidden in every block rather than left as they
            ' were. This way, picking a smaller layout after a larger one removes the extra
            ' choices.
            Me.rbSetupSectionB.Visible = False
            ' Only their visibility changes here. B, C and D keep whatever positions the last
            ' multi-panel layout gave them, and any later block that shows them assigns new
            ' positions first.
            Me.rbSetupSectionC.Visible = False
            ' D is hidden here even though only the four-panel blocks ever show it. This line
            ' matters when the previous call matched 4AH, 4BH, 4AV or 4BV.
            Me.rbSetupSectionD.Visible = False
            xNumberOfPanels = 1
            ' Only the one-panel layouts set xPresentSection here; the two-, three- and four-panel
            ' blocks leave it unchanged.
            xPresentSection = "A"
        End If

        ' 1AV differs from 1AH only in the image, the tall 70x125 size and the (143, 158)
        ' placement. The single button stays at (316, 211), and xPresentSection is again set to
        ' "A".
        If xLayoutStyle = "1AV" Then
            Me.pbShowSelectedLayout.Image = My.Resources.Layout1AV
            Me.pbShowSelectedLayout.Size = New Size(70, 125)
            Me.pbShowSelectedLayout.Location = New Point(143, 158)
            Me.rbSetupSectionA.Checked = True
            Me.rbSetupSectionA.Location = New Point(316, 211)
            Me.rbSetupSectionB.Visible = False
            Me.rbSetupSectionC.Visible = False
            Me.rbSetupSectionD.Visible = False
            xNumberOfPanels = 1
            xPresentSection = "A"
        End If

        ' The two-panel codes are 2AH to 2FH for the wide preview and 2AV for the tall one. All
        ' seven set the same button positions and the count 2, and only the image and preview
        ' shape change.
        If xLayoutStyle = "2AH" Then
            Me.pbShowSelectedLayout.Image = My.Resources.Layout2AH
            Me.pbShowSelectedLayout.Size = New Size(125, 70)
            Me.pbShowSelectedLayout.Location = New Point(116, 185)
            ' Checking A comes before any button moves and before xNumberOfPanels changes. If this
            ' line raises CheckedChanged, the handler runs at once and sees the previous layout's
            ' button positions and panel count.
            Me.rbSetupSectionA.Checked = True
            ' Two buttons sit 58 pixels apart, at 182 and 240, so their midpoint is 211, the
            ' one-panel position.
            Me.rbSetupSectionA.Location = New Point(316, 182)
            ' B's position is set in every block that shows it, because the layouts give it
            ' different spots (240, 212 or 183) and a hidden button keeps whichever one it last
            ' had.
            Me.rbSetupSectionB.Location = New Point(316, 240)
            ' This is needed because the one-panel codes hide B. Without it, going from 1AH to 2AH
            ' would leave only A visible while xNumberOfPanels becomes 2.
            Me.rbSetupSectionB.Visible = True
            ' C is hidden and left at its last position. A later three- or four-panel block moves
            ' it before showing it.
            Me.rbSetupSectionC.Visible = False
            Me.rbSetupSectionD.Visible = False
            ' The count is written last in the block, so lines earlier in the block, and any
            ' handler they trigger, still see the value from the previous layout.
            xNumberOfPanels = 2
        End If

        ' 2BH repeats 2AH line for line apart from the resource image. A change to the two-panel
        ' button spacing therefore has to be made in all seven two-panel blocks together.
        If xLayoutStyle = "2BH" Then
            Me.pbShowSelectedLayout.Image = My.Resources.Layout2BH
            Me.pbShowSelectedLayout.Size = New Size(125, 70)
            Me.pbShowSelectedLayout.Location = New Point(116, 185)
            Me.rbSetupSectionA.Checked = True
            Me.rbSetupSectionA.Location = New Point(316, 182)
            Me.rbSetupSectionB.Location = New Point(316, 240)
            Me.rbSetupSectionB.Visible = True
            Me.rbSetupSectionC.Visible = False
            Me.rbSetupSectionD.Visible = False
            xNumberOfPanels = 2
        End If


        If xLayoutStyle = "2CH" Then
            Me.pbShowSelectedLayout.Image = My.Resources.Layout2CH
            Me.pbShowSelectedLayout.Size = New Size(125, 70)
            Me.pbShowSelectedLayout.Location = New Point(116, 185)
            Me.rbSetupSectionA.Checked = True
            Me.rbSetupSectionA.Location = New Point(316, 182)
            Me.rbSetupSectionB.Location = New Point(316, 240)
            Me.rbSetupSectionB.Visible = True
            Me.rbSetupSectionC.Visible = False
            Me.rbSetupSectionD.Visible = False
            xNumberOfPanels = 2
        End If

        If xLayoutStyle = "2DH" Then
            Me.pbShowSelectedLayout.Image = My.Resources.Layout2DH
            Me.pbShowSelectedLayout.Size = New Size(125, 70)
            Me.pbShowSelectedLayout.Location = New Point(116, 185)
            Me.rbSetupSectionA.Checked = True
            Me.rbSetupSectionA.Location = New Point(316, 182)
            Me.rbSetupSectionB.Location = New Point(316, 240)
            Me.rbSetupSectionB.Visible = True
            Me.rbSetupSectionC.Visible = False
            Me.rbSetupSectionD.Visible = False
            xNumberOfPanels = 2
        End If

        If xLayoutStyle = "2EH" Then
            Me.pbShowSelectedLayout.Image = My.Resources.Layout2EH
            Me.pbShowSelectedLayout.Size = New Size(125, 70)
            Me.pbShowSelectedLayout.Location = New Point(116, 185)
            Me.rbSetupSectionA.Checked = True
            Me.rbSetupSectionA.Location = New Point(316, 182)
            Me.rbSetupSectionB.Location = New Point(316, 240)
            Me.rbSetupSectionB.Visible = True
            Me.rbSetupSectionC.Visible = False
            Me.rbSetupSectionD.Visible = False
            xNumberOfPanels = 2
        End If

        ' 2FH is the last wide two-panel code listed. A code such as 2GH matches no block and
        ' leaves the preview, buttons and count as they were.
        If xLayoutStyle = "2FH" Then
            Me.pbShowSelectedLayout.Image = My.Resources.Layout2FH
            Me.pbShowSelectedLayout.Size = New Size(125, 70)
            Me.pbShowSelectedLayout.Location = New Point(116, 185)
            Me.rbSetupSectionA.Checked = True
            Me.rbSetupSectionA.Location = New Point(316, 182)
            Me.rbSetupSectionB.Location = New Point(316, 240)
            Me.rbSetupSectionB.Visible = True
            Me.rbSetupSectionC.Visible = False
            Me.rbSetupSectionD.Visible = False
            xNumberOfPanels = 2
        End If

        ' 2AV keeps the two-panel buttons at 182 and 240 and changes only the preview to the tall
        ' 70x125 image at (143, 158). The orientation letter never affects the buttons.
        If xLayoutStyle = "2AV" Then
            Me.pbShowSelectedLayout.Image = My.Resources.Layout2AV
            Me.pbShowSelectedLayout.Size = New Size(70, 125)
            Me.pbShowSelectedLayout.Location = New Point(143, 158)
            Me.rbSetupSectionA.Checked = True
            Me.rbSetupSectionA.Location = New Point(316, 182)
            Me.rbSetupSectionB.Location = New Point(316, 240)
            Me.rbSetupSectionB.Visible = True
            Me.rbSetupSectionC.Visible = False
            Me.rbSetupSectionD.Visible = False
            xNumberOfPanels = 2
        End If

        ' The wide three-panel codes run from 3AH to 3LH, twelve in all, and are followed by 3AV,
        ' 3BV and 3CV. All fifteen share the button positions below and the count 3.
        If xLayoutStyle = "3AH" Then
            Me.pbShowSelectedLayout.Image = My.Resources.Layout3AH
            Me.pbShowSelectedLayout.Size = New Size(125, 70)
            Me.pbShowSelectedLayout.Location = New Point(116, 185)
            Me.rbSetupSectionA.Checked = True
            ' Three buttons at 154, 212 and 270 keep the 58-pixel step, with the middle one at
            ' 212.
            Me.rbSetupSectionA.Location = New Point(316, 154)
            ' The middle button B sits at 212, one pixel below the single-button position of 211.
            ' A one-panel and a three-panel layout therefore do not line up exactly on their
            ' middle button.
            Me.rbSetupSectionB.Location = New Point(316, 212)
            Me.rbSetupSectionC.Location = New Point(316, 270)
            ' B and C are shown only after all three positions are assigned. Because hidden
            ' buttons keep old positions, this order means neither is made visible before it has
            ' been moved.
            Me.rbSetupSectionB.Visible = True
            Me.rbSetupSectionC.Visible = True
            ' D is given a position only in the four-panel blocks. In the other blocks it keeps
            ' its last position while hidden.
            Me.rbSetupSectionD.Visible = False
            ' A matched three-panel code sets 3 whatever the previous count was, so going from a
            ' four-panel code to a three-panel one lowers the count as well as hiding D.
            xNumberOfPanels = 3
        End If

        ' 3BH copies 3AH exactly apart from the image. The shared three-button placement appears
        ' in fifteen blocks and must be edited in all of them together.
        If xLayoutStyle = "3BH" Then
            Me.pbShowSelectedLayout.Image = My.Resources.Layout3BH
            Me.pbShowSelectedLayout.Size = New Size(125, 70)
            Me.pbShowSelectedLayout.Location = New Point(116, 185)
            Me.rbSetupSectionA.Checked = True
            Me.rbSetupSectionA.Location = New Point(316, 154)
            Me.rbSetupSectionB.Location = New Point(316, 212)
            Me.rbSetupSectionC.Location = New Point(316, 270)
            Me.rbSetupSectionB.Visible = True
            Me.rbSetupSectionC.Visible = True
            Me.rbSetupSectionD.Visible = False
            xNumberOfPanels = 3
        End If


        If xLayoutStyle = "3CH" Then
            Me.pbShowSelectedLayout.Image = My.Resources.Layout3CH
            Me.pbShowSelectedLayout.Size = New Size(125, 70)
            Me.pbShowSelectedLayout.Location = New Point(116, 185)
            Me.rbSetupSectionA.Checked = True
            Me.rbSetupSectionA.Location = New Point(316, 154)
            Me.rbSetupSectionB.Location = New Point(316, 212)
            Me.rbSetupSectionC.Location = New Point(316, 270)
            Me.rbSetupSectionB.Visible = True
            Me.rbSetupSectionC.Visible = True
            Me.rbSetupSectionD.Visible = False
            xNumberOfPanels = 3
        End If

        If xLayoutStyle = "3DH" Then
            Me.pbShowSelectedLayout.Image = My.Resources.Layout3DH
            Me.pbShowSelectedLayout.Size = New Size(125, 70)
            Me.pbShowSelectedLayout.Location = New Point(116, 185)
            Me.rbSetupSectionA.Checked = True
            Me.rbSetupSectionA.Location = New Point(316, 154)
            Me.rbSetupSectionB.Location = New Point(316, 212)
            Me.rbSetupSectionC.Location = New Point(316, 270)
            Me.rbSetupSectionB.Visible = True
            Me.rbSetupSectionC.Visible = True
            Me.rbSetupSectionD.Visible = False
            xNumberOfPanels = 3
        End If


        If xLayoutStyle = "3EH" Then
            Me.pbShowSelectedLayout.Image = My.Resources.Layout3EH
            Me.pbShowSelectedLayout.Size = New Size(125, 70)
            Me.pbShowSelectedLayout.Location = New Point(116, 185)
            Me.rbSetupSectionA.Checked = True
            Me.rbSetupSectionA.Location = New Point(316, 154)
            Me.rbSetupSectionB.Location = New Point(316, 212)
            Me.rbSetupSectionC.Location = New Point(316, 270)
            Me.rbSetupSectionB.Visible = True
            Me.rbSetupSectionC.Visible = True
            Me.rbSetupSectionD.Visible = False
            xNumberOfPanels = 3
        End If

        If xLayoutStyle = "3FH" Then
            Me.pbShowSelectedLayout.Image = My.Resources.Layout3FH
            Me.pbShowSelectedLayout.Size = New Size(125, 70)
            Me.pbShowSelectedLayout.Location = New Point(116, 185)
            Me.rbSetupSectionA.Checked = True
            Me.rbSetupSectionA.Location = New Point(316, 154)
            Me.rbSetupSectionB.Location = New Point(316, 212)
            Me.rbSetupSectionC.Location = New Point(316, 270)
            Me.rbSetupSectionB.Visible = True
            Me.rbSetupSectionC.Visible = True
            Me.rbSetupSectionD.Visible = False
            xNumberOfPanels = 3
        End If

        ' Like the other wide three-panel codes, 3GH uses the 125x70 preview at (116, 185). Only
        ' the resource image sets it apart.
        If xLayoutStyle = "3GH" Then
            Me.pbShowSelectedLayout.Image = My.Resources.Layout3GH
            Me.pbShowSelectedLayout.Size = New Size(125, 70)
            Me.pbShowSelectedLayout.Location = New Point(116, 185)
            Me.rbSetupSectionA.Checked = True
            Me.rbSetupSectionA.Location = New Point(316, 154)
            Me.rbSetupSectionB.Location = New Point(316, 212)
            Me.rbSetupSectionC.Location = New Point(316, 270)
            Me.rbSetupSectionB.Visible = True
            Me.rbSetupSectionC.Visible = True
            Me.rbSetupSectionD.Visible = False
            xNumberOfPanels = 3
        End If

        If xLayoutStyle = "3HH" Then
            Me.pbShowSelectedLayout.Image = My.Resources.Layout3HH
            Me.pbShowSelectedLayout.Size = New Size(125, 70)
            Me.pbShowSelectedLayout.Location = New Point(116, 185)
            Me.rbSetupSectionA.Checked = True
            Me.rbSetupSectionA.Location = New Point(316, 154)
            Me.rbSetupSectionB.Location = New Point(316, 212)
            Me.rbSetupSectionC.Location = New Point(316, 270)
            Me.rbSetupSectionB.Visible = True
            Me.rbSetupSectionC.Visible = True
            Me.rbSetupSectionD.Visible = False
            xNumberOfPanels = 3
        End If


        If xLayoutStyle = "3IH" Then
            Me.pbShowSelectedLayout.Image = My.Resources.Layout3IH
            Me.pbShowSelectedLayout.Size = New Size(125, 70)
            Me.pbShowSelectedLayout.Location = New Point(116, 185)
            Me.rbSetupSectionA.Checked = True
            Me.rbSetupSectionA.Location = New Point(316, 154)
            Me.rbSetupSectionB.Location = New Point(316, 212)
            Me.rbSetupSectionC.Location = New Point(316, 270)
            Me.rbSetupSectionB.Visible = True
            Me.rbSetupSectionC.Visible = True
            Me.rbSetupSectionD.Visible = False
            xNumberOfPanels = 3
        End If

        If xLayoutStyle = "3JH" Then
            Me.pbShowSelectedLayout.Image = My.Resources.Layout3JH
            Me.pbShowSelectedLayout.Size = New Size(125, 70)
            Me.pbShowSelectedLayout.Location = New Point(116, 185)
            Me.rbSetupSectionA.Checked = True
            Me.rbSetupSectionA.Location = New Point(316, 154)
            Me.rbSetupSectionB.Location = New Point(316, 212)
            Me.rbSetupSectionC.Location = New Point(316, 270)
            Me.rbSetupSectionB.Visible = True
            Me.rbSetupSectionC.Visible = True
            Me.rbSetupSectionD.Visible = False
            xNumberOfPanels = 3
        End If


        If xLayoutStyle = "3KH" Then
            Me.pbShowSelectedLayout.Image = My.Resources.Layout3KH
            Me.pbShowSelectedLayout.Size = New Size(125, 70)
            Me.pbShowSelectedLayout.Location = New Point(116, 185)
            Me.rbSetupSectionA.Checked = True
            Me.rbSetupSectionA.Location = New Point(316, 154)
            Me.rbSetupSectionB.Location = New Point(316, 212)
            Me.rbSetupSectionC.Location = New Point(316, 270)
            Me.rbSetupSectionB.Visible = True
            Me.rbSetupSectionC.Visible = True
            Me.rbSetupSectionD.Visible = False
            xNumberOfPanels = 3
        End If

        ' 3LH is the last wide three-panel code. Any later letter, such as 3MH, matches no block.
        If xLayoutStyle = "3LH" Then
            Me.pbShowSelectedLayout.Image = My.Resources.Layout3LH
            Me.pbShowSelectedLayout.Size = New Size(125, 70)
            Me.pbShowSelectedLayout.Location = New Point(116, 185)
            Me.rbSetupSectionA.Checked = True
            Me.rbSetupSectionA.Location = New Point(316, 154)
            Me.rbSetupSectionB.Location = New Point(316, 212)
            Me.rbSetupSectionC.Location = New Point(316, 270)
            Me.rbSetupSectionB.Visible = True
            Me.rbSetupSectionC.Visible = True
            Me.rbSetupSectionD.Visible = False
            xNumberOfPanels = 3
        End If

        ' 3AV, 3BV and 3CV are the tall three-panel codes. They keep the button column at 154, 212
        ' and 270 and change only the preview to 70x125 at (143, 158).
        If xLayoutStyle = "3AV" Then
            Me.pbShowSelectedLayout.Image = My.Resources.Layout3AV
            Me.pbShowSelectedLayout.Size = New Size(70, 125)
            Me.pbShowSelectedLayout.Location = New Point(143, 158)
            Me.rbSetupSectionA.Checked = True
            Me.rbSetupSectionA.Location = New Point(316, 154)
            Me.rbSetupSectionB.Location = New Point(316, 212)
            Me.rbSetupSectionC.Location = New Point(316, 270)
            Me.rbSetupSectionB.Visible = True
            Me.rbSetupSectionC.Visible = True
            Me.rbSetupSectionD.Visible = False
            xNumberOfPanels = 3
        End If

        If xLayoutStyle = "3BV" Then
            Me.pbShowSelectedLayout.Image = My.Resources.Layout3BV
            Me.pbShowSelectedLayout.Size = New Size(70, 125)
            Me.pbShowSelectedLayout.Location = New Point(143, 158)
            Me.rbSetupSectionA.Checked = True
            Me.rbSetupSectionA.Location = New Point(316, 154)
            Me.rbSetupSectionB.Location = New Point(316, 212)
            Me.rbSetupSectionC.Location = New Point(316, 270)
            Me.rbSetupSectionB.Visible = True
            Me.rbSetupSectionC.Visible = True
            Me.rbSetupSectionD.Visible = False
            xNumberOfPanels = 3
        End If

        If xLayoutStyle = "3CV" Then
            Me.pbShowSelectedLayout.Image = My.Resources.Layout3CV
            Me.pbShowSelectedLayout.Size = New Size(70, 125)
            Me.pbShowSelectedLayout.Location = New Point(143, 158)
            Me.rbSetupSectionA.Checked = True
            Me.rbSetupSectionA.Location = New Point(316, 154)
            Me.rbSetupSectionB.Location = New Point(316, 212)
            Me.rbSetupSectionC.Location = New Point(316, 270)
            Me.rbSetupSectionB.Visible = True
            Me.rbSetupSectionC.Visible = True
            Me.rbSetupSectionD.Visible = False
            xNumberOfPanels = 3
        End If

        ' The four-panel codes are 4AH, 4BH, 4AV and 4BV. They are the only blocks in which no
        ' section button is hidden.
        If xLayoutStyle = "4AH" Then
            Me.pbShowSelectedLayout.Image = My.Resources.Layout4AH
            Me.pbShowSelectedLayout.Size = New Size(125, 70)
            Me.pbShowSelectedLayout.Location = New Point(116, 185)
            Me.rbSetupSectionA.Checked = True
            ' Four buttons at 125, 183, 241 and 299 keep the 58-pixel step, centred on 212.
            Me.rbSetupSectionA.Location = New Point(316, 125)
            Me.rbSetupSectionB.Location = New Point(316, 183)
            Me.rbSetupSectionC.Location = New Point(316, 241)
            ' Only the four-panel blocks place D and make it visible.
            Me.rbSetupSectionD.Location = New Point(316, 299)
            ' Visible is set after all four positions, so D, which only these blocks move, is
            ' already at 299 when it is shown, wherever the earlier layouts had left it.
            Me.rbSetupSectionB.Visible = True
            Me.rbSetupSectionC.Visible = True
            Me.rbSetupSectionD.Visible = True
            ' With 4, xNumberOfPanels reaches its largest value. Each matched block sets a value
            ' from 1 to 4 that equals the number of visible buttons, counting from A.
            xNumberOfPanels = 4
        End If

        ' 4BH matches 4AH in every line except the resource image.
        If xLayoutStyle = "4BH" Then
            Me.pbShowSelectedLayout.Image = My.Resources.Layout4BH
            Me.pbShowSelectedLayout.Size = New Size(125, 70)
            Me.pbShowSelectedLayout.Location = New Point(116, 185)
            Me.rbSetupSectionA.Checked = True
            Me.rbSetupSectionA.Location = New Point(316, 125)
            Me.rbSetupSectionB.Location = New Point(316, 183)
            Me.rbSetupSectionC.Location = New Point(316, 241)
            Me.rbSetupSectionD.Location = New Point(316, 299)
            Me.rbSetupSectionB.Visible = True
            Me.rbSetupSectionC.Visible = True
            Me.rbSetupSectionD.Visible = True
            xNumberOfPanels = 4
        End If

        ' 4AV and 4BV keep the four-button column at 125, 183, 241 and 299 and switch only the
        ' preview to the tall 70x125 placement.
        If xLayoutStyle = "4AV" Then
            Me.pbShowSelectedLayout.Image = My.Resources.Layout4AV
            Me.pbShowSelectedLayout.Size = New Size(70, 125)
            Me.pbShowSelectedLayout.Location = New Point(143, 158)
            Me.rbSetupSectionA.Checked = True
            Me.rbSetupSectionA.Location = New Point(316, 125)
            Me.rbSetupSectionB.Location = New Point(316, 183)
            Me.rbSetupSectionC.Location = New Point(316, 241)
            Me.rbSetupSectionD.Location = New Point(316, 299)
            Me.rbSetupSectionB.Visible = True
            Me.rbSetupSectionC.Visible = True
            Me.rbSetupSectionD.Visible = True
            xNumberOfPanels = 4
        End If

        ' 4BV is the last code tested. Since no block changes xLayoutStyle, the order of the tests
        ' does not affect which block runs.
        If xLayoutStyle = "4BV" Then
            Me.pbShowSelectedLayout.Image = My.Resources.Layout4BV
            Me.pbShowSelectedLayout.Size = New Size(70, 125)
            Me.pbShowSelectedLayout.Location = New Point(143, 158)
            Me.rbSetupSectionA.Checked = True
            Me.rbSetupSectionA.Location = New Point(316, 125)
            Me.rbSetupSectionB.Location = New Point(316, 183)
            Me.rbSetupSectionC.Location = New Point(316, 241)
            Me.rbSetupSectionD.Location = New Point(316, 299)
            Me.rbSetupSectionB.Visible = True
            Me.rbSetupSectionC.Visible = True
            Me.rbSetupSectionD.Visible = True
            xNumberOfPanels = 4
        End If

        ' This writes the working copy back. No line of this method assigns xLayoutStyle after the
        ' first one, so on return xLayout holds the code the tests used, whether or not a block
        ' matched. If a CheckedChanged handler raised by checking A changed xLayout during the
        ' call, this line restores that code.
        xLayout = xLayoutStyle
    End Sub


#End Region
End Class
