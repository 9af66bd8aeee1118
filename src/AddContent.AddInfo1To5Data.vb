' Carries the entries of a multi-screen data-entry form forward one screen at a time, keeping a
' separate set of values for each of the sections "A" to "D" chosen by xPresentSection. Each
' AddInfoNData method first copies the page title and the three lines of item N from screen N's
' textboxes into that section's class-level variables. It then fills screen N+1's page title and
' item N+1 lines from the same section's variables. The page title therefore travels through every
' screen, while item N+1 shows whatever that section last stored for it, so stepping forward again
' brings back earlier entries. xPresentSection must hold the intended letter before any of these
' methods is called, since it alone picks which set of variables is read and written.
Partial Public Class AddContent
    Inherits System.Windows.Forms.Form

#Region "data transfers to next section"
    ''' <summary>
    ''' Saves screen 1 for the current section and prepares screen 2. If xPresentSection is none of
    ''' "A" to "D", no condition matches, so neither the variables nor the screen-2 textboxes
    ''' change.
    ''' </summary>
    Private Sub AddInfo1Data()

        'storage variables for data
        If xPresentSection = "A" Then xPageTitle = tbPageTitle1.Text
        ' Section letters map to variable suffixes: "A" uses the unsuffixed name, and "B" to "D"
        ' use the digits 2 to 4, so for "C" the title goes to xPageTitle3.
        If xPresentSection = "B" Then xPageTitle2 = tbPageTitle1.Text
        If xPresentSection = "C" Then xPageTitle3 = tbPageTitle1.Text
        If xPresentSection = "D" Then xPageTitle4 = tbPageTitle1.Text

        'transfers to next section (add info2)
        If xPresentSection = "A" Then tbPageTitle2.Text = xPageTitle
        ' Reads back the title just stored above, so the store block must run first; swapping the
        ' two blocks would copy the previously stored title instead of what is typed on screen 1.
        If xPresentSection = "B" Then tbPageTitle2.Text = xPageTitle2
        If xPresentSection = "C" Then tbPageTitle2.Text = xPageTitle3
        If xPresentSection = "D" Then tbPageTitle2.Text = xPageTitle4

        'storage variables for data
        If xPresentSection = "A" Then xProduct1 = tbItem1Line1.Text
        ' For item variables the first digit is the section and the part after the underscore is
        ' the item number: section "B" item 1 is xProduct2_1, while section "A" item 1 is plain
        ' xProduct1.
        If xPresentSection = "B" Then xProduct2_1 = tbItem1Line1.Text
        If xPresentSection = "C" Then xProduct3_1 = tbItem1Line1.Text
        If xPresentSection = "D" Then xProduct4_1 = tbItem1Line1.Text

        'transfers to next section (add info2)
        If xPresentSection = "A" Then tbItem2Line1.Text = xProduct2
        ' Item 2 is loaded from storage, not from screen 1, so it shows what was saved on an
        ' earlier pass through screen 2 for this section, or whatever the variable holds if
        ' nothing was saved yet.
        If xPresentSection = "B" Then tbItem2Line1.Text = xProduct2_2
        If xPresentSection = "C" Then tbItem2Line1.Text = xProduct3_2
        If xPresentSection = "D" Then tbItem2Line1.Text = xProduct4_2

        'storage variables for data
        If xPresentSection = "A" Then xDesc1 = tbItem1Line2.Text
        ' tbItem1Line2 feeds the xDesc variables and tbItem1Line3 the xPrice variables, using the
        ' same section-to-suffix mapping as the product line.
        If xPresentSection = "B" Then xDesc2_1 = tbItem1Line2.Text
        If xPresentSection = "C" Then xDesc3_1 = tbItem1Line2.Text
        If xPresentSection = "D" Then xDesc4_1 = tbItem1Line2.Text

        'transfers to next section (add info2)
        If xPresentSection = "A" Then tbItem2Line2.Text = xDesc2
        If xPresentSection = "B" Then tbItem2Line2.Text = xDesc2_2
        If xPresentSection = "C" Then tbItem2Line2.Text = xDesc3_2
        If xPresentSection = "D" Then tbItem2Line2.Text = xDesc4_2

        'storage variables for data
        If xPresentSection = "A" Then xPrice1 = tbItem1Line3.Text
        ' The price text is copied as it stands, with no check or conversion at this point.
        If xPresentSection = "B" Then xPrice2_1 = tbItem1Line3.Text
        If xPresentSection = "C" Then xPrice3_1 = tbItem1Line3.Text
        If xPresentSection = "D" Then xPrice4_1 = tbItem1Line3.Text

        'transfers to next section (add info2)
        If xPresentSection = "A" Then tbItem2Line3.Text = xPrice2
        If xPresentSection = "B" Then tbItem2Line3.Text = xPrice2_2
        If xPresentSection = "C" Then tbItem2Line3.Text = xPrice3_2
        If xPresentSection = "D" Then tbItem2Line3.Text = xPrice4_2

    End Sub
    ''' <summary>
    ''' Same pattern shifted by one screen: screen 2's title and item 2 are saved, then screen 3's
    ''' title and item 3 are filled for the current section.
    ''' </summary>
    Private Sub AddInfo2Data()

        'storage variables for data
        If xPresentSection = "A" Then xPageTitle = tbPageTitle2.Text
        ' The title saved here overwrites the one saved from screen 1, so an edit made on screen 2
        ' is what carries into the later screens.
        If xPresentSection = "B" Then xPageTitle2 = tbPageTitle2.Text
        If xPresentSection = "C" Then xPageTitle3 = tbPageTitle2.Text
        If xPresentSection = "D" Then xPageTitle4 = tbPageTitle2.Text

        'transfers to next section (add info3)
        If xPresentSection = "A" Then tbPageTitle3.Text = xPageTitle
        If xPresentSection = "B" Then tbPageTitle3.Text = xPageTitle2
        If xPresentSection = "C" Then tbPageTitle3.Text = xPageTitle3
        If xPresentSection = "D" Then tbPageTitle3.Text = xPageTitle4

        'storage variables for data
        If xPresentSection = "A" Then xProduct2 = tbItem2Line1.Text
        If xPresentSection = "B" Then xProduct2_2 = tbItem2Line1.Text
        If xPresentSection = "C" Then xProduct3_2 = tbItem2Line1.Text
        If xPresentSection = "D" Then xProduct4_2 = tbItem2Line1.Text

        'transfers to next section (add info3)
        If xPresentSection = "A" Then tbItem3Line1.Text = xProduct3
        ' Worked example: with xPresentSection = "B", tbItem2Line1 was just saved to xProduct2_2,
        ' and tbItem3Line1 is now loaded from xProduct2_3.
        If xPresentSection = "B" Then tbItem3Line1.Text = xProduct2_3
        If xPresentSection = "C" Then tbItem3Line1.Text = xProduct3_3
        If xPresentSection = "D" Then tbItem3Line1.Text = xProduct4_3

        'storage variables for data
        If xPresentSection = "A" Then xDesc2 = tbItem2Line2.Text
        If xPresentSection = "B" Then xDesc2_2 = tbItem2Line2.Text
        If xPresentSection = "C" Then xDesc3_2 = tbItem2Line2.Text
        If xPresentSection = "D" Then xDesc4_2 = tbItem2Line2.Text

        'transfers to next section (add info3)
        If xPresentSection = "A" Then tbItem3Line2.Text = xDesc3
        If xPresentSection = "B" Then tbItem3Line2.Text = xDesc2_3
        If xPresentSection = "C" Then tbItem3Line2.Text = xDesc3_3
        If xPresentSection = "D" Then tbItem3Line2.Text = xDesc4_3

        'storage variables for data
        If xPresentSection = "A" Then xPrice2 = tbItem2Line3.Text
        If xPresentSection = "B" Then xPrice2_2 = tbItem2Line3.Text
        If xPresentSection = "C" Then xPrice3_2 = tbItem2Line3.Text
        If xPresentSection = "D" Then xPrice4_2 = tbItem2Line3.Text

        'transfers to next section (add info3)
        If xPresentSection = "A" Then tbItem3Line3.Text = xPrice3
        If xPresentSection = "B" Then tbItem3Line3.Text = xPrice2_3
        If xPresentSection = "C" Then tbItem3Line3.Text = xPrice3_3
        If xPresentSection = "D" Then tbItem3Line3.Text = xPrice4_3

    End Sub
    ''' <summary>
    ''' Saves screen 3 for the current section and fills screen 4's title and item 4 from that
    ''' section's variables.
    ''' </summary>
    Private Sub AddInfo3Data()

        'storage variables for data
        If xPresentSection = "A" Then xPageTitle = tbPageTitle3.Text
        If xPresentSection = "B" Then xPageTitle2 = tbPageTitle3.Text
        If xPresentSection = "C" Then xPageTitle3 = tbPageTitle3.Text
        If xPresentSection = "D" Then xPageTitle4 = tbPageTitle3.Text

        'transfers to next section (add info4)
        If xPresentSection = "A" Then tbPageTitle4.Text = xPageTitle
        If xPresentSection = "B" Then tbPageTitle4.Text = xPageTitle2
        If xPresentSection = "C" Then tbPageTitle4.Text = xPageTitle3
        If xPresentSection = "D" Then tbPageTitle4.Text = xPageTitle4

        'storage variables for data
        If xPresentSection = "A" Then xProduct3 = tbItem3Line1.Text
        ' The item store and load touch different variables (item 3 versus item 4), so their order
        ' within an item group does not matter; only the title relies on store-before-load.
        If xPresentSection = "B" Then xProduct2_3 = tbItem3Line1.Text
        If xPresentSection = "C" Then xProduct3_3 = tbItem3Line1.Text
        If xPresentSection = "D" Then xProduct4_3 = tbItem3Line1.Text

        'transfers to next section (add info4)
        If xPresentSection = "A" Then tbItem4Line1.Text = xProduct4
        If xPresentSection = "B" Then tbItem4Line1.Text = xProduct2_4
        If xPresentSection = "C" Then tbItem4Line1.Text = xProduct3_4
        If xPresentSection = "D" Then tbItem4Line1.Text = xProduct4_4

        'storage variables for data
        If xPresentSection = "A" Then xDesc3 = tbItem3Line2.Text
        If xPresentSection = "B" Then xDesc2_3 = tbItem3Line2.Text
        If xPresentSection = "C" Then xDesc3_3 = tbItem3Line2.Text
        If xPresentSection = "D" Then xDesc4_3 = tbItem3Line2.Text

        'transfers to next section (add info4)
        If xPresentSection = "A" Then tbItem4Line2.Text = xDesc4
        If xPresentSection = "B" Then tbItem4Line2.Text = xDesc2_4
        If xPresentSection = "C" Then tbItem4Line2.Text = xDesc3_4
        If xPresentSection = "D" Then tbItem4Line2.Text = xDesc4_4

        'storage variables for data
        If xPresentSection = "A" Then xPrice3 = tbItem3Line3.Text
        If xPresentSection = "B" Then xPrice2_3 = tbItem3Line3.Text
        If xPresentSection = "C" Then xPrice3_3 = tbItem3Line3.Text
        If xPresentSection = "D" Then xPrice4_3 = tbItem3Line3.Text

        'transfers to next section (add info4)
        If xPresentSection = "A" Then tbItem4Line3.Text = xPrice4
        If xPresentSection = "B" Then tbItem4Line3.Text = xPrice2_4
        If xPresentSection = "C" Then tbItem4Line3.Text = xPrice3_4
        If xPresentSection = "D" Then tbItem4Line3.Text = xPrice4_4

    End Sub
    ''' <summary>
    ''' Saves screen 4 for the current section and fills screen 5's title and item 5 from that
    ''' section's variables.
    ''' </summary>
    Private Sub AddInfo4Data()

        'storage variables for data
        If xPresentSection = "A" Then xPageTitle = tbPageTitle4.Text
        If xPresentSection = "B" Then xPageTitle2 = tbPageTitle4.Text
        If xPresentSection = "C" Then xPageTitle3 = tbPageTitle4.Text
        If xPresentSection = "D" Then xPageTitle4 = tbPageTitle4.Text

        'transfers to next section (add info5)
        If xPresentSection = "A" Then tbPageTitle5.Text = xPageTitle
        If xPresentSection = "B" Then tbPageTitle5.Text = xPageTitle2
        If xPresentSection = "C" Then tbPageTitle5.Text = xPageTitle3
        If xPresentSection = "D" Then tbPageTitle5.Text = xPageTitle4

        'storage variables for data
        If xPresentSection = "A" Then xProduct4 = tbItem4Line1.Text
        If xPresentSection = "B" Then xProduct2_4 = tbItem4Line1.Text
        If xPresentSection = "C" Then xProduct3_4 = tbItem4Line1.Text
        If xPresentSection = "D" Then xProduct4_4 = tbItem4Line1.Text

        'transfers to next section (add info5)
        If xPresentSection = "A" Then tbItem5Line1.Text = xProduct5
        ' Worked example: with xPresentSection = "D", tbItem4Line1 was saved to xProduct4_4 above,
        ' and tbItem5Line1 is loaded from xProduct4_5.
        If xPresentSection = "B" Then tbItem5Line1.Text = xProduct2_5
        If xPresentSection = "C" Then tbItem5Line1.Text = xProduct3_5
        If xPresentSection = "D" Then tbItem5Line1.Text = xProduct4_5

        'storage variables for data
        If xPresentSection = "A" Then xDesc4 = tbItem4Line2.Text
        If xPresentSection = "B" Then xDesc2_4 = tbItem4Line2.Text
        If xPresentSection = "C" Then xDesc3_4 = tbItem4Line2.Text
        If xPresentSection = "D" Then xDesc4_4 = tbItem4Line2.Text

        'transfers to next section (add info5)
        If xPresentSection = "A" Then tbItem5Line2.Text = xDesc5
        If xPresentSection = "B" Then tbItem5Line2.Text = xDesc2_5
        If xPresentSection = "C" Then tbItem5Line2.Text = xDesc3_5
        If xPresentSection = "D" Then tbItem5Line2.Text = xDesc4_5

        'storage variables for data
        If xPresentSection = "A" Then xPrice4 = tbItem4Line3.Text
        If xPresentSection = "B" Then xPrice2_4 = tbItem4Line3.Text
        If xPresentSection = "C" Then xPrice3_4 = tbItem4Line3.Text
        If xPresentSection = "D" Then xPrice4_4 = tbItem4Line3.Text

        'transfers to next section (add info5)
        If xPresentSection = "A" Then tbItem5Line3.Text = xPrice5
        If xPresentSection = "B" Then tbItem5Line3.Text = xPrice2_5
        If xPresentSection = "C" Then tbItem5Line3.Text = xPrice3_5
        If xPresentSection = "D" Then tbItem5Line3.Text = xPrice4_5

    End Sub
    ''' <summary>
    ''' Last method in this group: saves screen 5 and fills screen 6, reading the item-6 variables
    ''' of the current section (xProduct6 for "A", xProduct2_6 to xProduct4_6 for "B" to "D").
    ''' </summary>
    Private Sub AddInfo5Data()

        'storage variables for data
        If xPresentSection = "A" Then xPageTitle = tbPageTitle5.Text
        If xPresentSection = "B" Then xPageTitle2 = tbPageTitle5.Text
        If xPresentSection = "C" Then xPageTitle3 = tbPageTitle5.Text
        If xPresentSection = "D" Then xPageTitle4 = tbPageTitle5.Text

        'transfers to next section (add info6)
        If xPresentSection = "A" Then tbPageTitle6.Text = xPageTitle
        If xPresentSection = "B" Then tbPageTitle6.Text = xPageTitle2
        If xPresentSection = "C" Then tbPageTitle6.Text = xPageTitle3
        If xPresentSection = "D" Then tbPageTitle6.Text = xPageTitle4

        'storage variables for data
        If xPresentSection = "A" Then xProduct5 = tbItem5Line1.Text
        ' Item 5 values saved here are the ones AddInfo4Data loads back into screen 5 on a later
        ' pass for the same section.
        If xPresentSection = "B" Then xProduct2_5 = tbItem5Line1.Text
        If xPresentSection = "C" Then xProduct3_5 = tbItem5Line1.Text
        If xPresentSection = "D" Then xProduct4_5 = tbItem5Line1.Text

        'transfers to next section (add info6)
        If xPresentSection = "A" Then tbItem6Line1.Text = xProduct6
        If xPresentSection = "B" Then tbItem6Line1.Text = xProduct2_6
        If xPresentSection = "C" Then tbItem6Line1.Text = xProduct3_6
        If xPresentSection = "D" Then tbItem6Line1.Text = xProduct4_6

        'storage variables for data
        If xPresentSection = "A" Then xDesc5 = tbItem5Line2.Text
        If xPresentSection = "B" Then xDesc2_5 = tbItem5Line2.Text
        If xPresentSection = "C" Then xDesc3_5 = tbItem5Line2.Text
        If xPresentSection = "D" Then xDesc4_5 = tbItem5Line2.Text

        'transfers to next section (add info6)
        If xPresentSection = "A" Then tbItem6Line2.Text = xDesc6
        If xPresentSection = "B" Then tbItem6Line2.Text = xDesc2_6
        If xPresentSection = "C" Then tbItem6Line2.Text = xDesc3_6
        If xPresentSection = "D" Then tbItem6Line2.Text = xDesc4_6

        'storage variables for data
        If xPresentSection = "A" Then xPrice5 = tbItem5Line3.Text
        If xPresentSection = "B" Then xPrice2_5 = tbItem5Line3.Text
        If xPresentSection = "C" Then xPrice3_5 = tbItem5Line3.Text
        If xPresentSection = "D" Then xPrice4_5 = tbItem5Line3.Text


        'transfers to next section (add info6)
        If xPresentSection = "A" Then tbItem6Line3.Text = xPrice6
        ' xPresentSection is tested afresh on every line, but none of these lines changes it, so
        ' every group in one call reads and writes the same section's variables.
        If xPresentSection = "B" Then tbItem6Line3.Text = xPrice2_6
        If xPresentSection = "C" Then tbItem6Line3.Text = xPrice3_6
        If xPresentSection = "D" Then tbItem6Line3.Text = xPrice4_6


    End Sub
#End Region
End Class
