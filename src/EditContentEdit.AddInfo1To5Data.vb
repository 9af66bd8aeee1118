' Saves one editing row of the form into per-section fields and then fills the next row from those
' fields, one method per row pair from rows 1→2 up to rows 5→6. Each method checks
' xPresentSection, and only "A", "B", "C" or "D" have any effect; any other value leaves both the
' fields and the text boxes unchanged. Each section has its own set of fields: A uses unsuffixed
' names (xProductk, xDesck, xPricek, xPageTitle), while B, C and D add 2_, 3_ or 4_ before the
' slot number and use xPageTitle2 to xPageTitle4 for the title. Row k's three item boxes map to
' slot k of the section's set, so AddInfoNData writes slot N and reads slot N+1, while the page
' title is a single field shared by every row of a section.
Partial Public Class EditContentEdit
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Stores row 1 in slot 1 of the current section and shows slot 2 in row 2; for section A, slot
    ''' 1 is xProduct1, xDesc1 and xPrice1, and slot 2 is xProduct2, xDesc2 and xPrice2.
    ''' </summary>
    Private Sub AddInfo1Data()
        ' Each block tests the section on its own rather than with ElseIf; this works because the
        ' four literals differ, so at most one assignment in each group of four runs.
        If xPresentSection = "A" Then
            xPageTitle = tbPageTitle1.Text
        End If
        If xPresentSection = "B" Then
            xPageTitle2 = tbPageTitle1.Text
        End If
        If xPresentSection = "C" Then
            xPageTitle3 = tbPageTitle1.Text
        End If
        If xPresentSection = "D" Then
            xPageTitle4 = tbPageTitle1.Text
        End If
        ' These lines run after the title has been saved, so row 2's title box gets the text just
        ' read from row 1. With section "B" and tbPageTitle1 holding "Menu", xPageTitle2 becomes
        ' "Menu" and then tbPageTitle2 shows "Menu", replacing whatever it held. If these loads
        ' ran before the save, row 2 would show the previously stored title instead.
        If xPresentSection = "A" Then
            tbPageTitle2.Text = xPageTitle
        End If
        If xPresentSection = "B" Then
            tbPageTitle2.Text = xPageTitle2
        End If
        If xPresentSection = "C" Then
            tbPageTitle2.Text = xPageTitle3
        End If
        If xPresentSection = "D" Then
            tbPageTitle2.Text = xPageTitle4
        End If
        If xPresentSection = "A" Then
            xProduct1 = tbItem1Line1.Text
        End If
        If xPresentSection = "B" Then
            xProduct2_1 = tbItem1Line1.Text
        End If
        If xPresentSection = "C" Then
            xProduct3_1 = tbItem1Line1.Text
        End If
        If xPresentSection = "D" Then
            xProduct4_1 = tbItem1Line1.Text
        End If
        ' Row 2 is filled from slot 2, a different field from the one just written, so these loads
        ' do not depend on the saves above them; the boxes show whatever was last stored in slot
        ' 2, which may be empty if nothing has been saved there yet.
        If xPresentSection = "A" Then
            tbItem2Line1.Text = xProduct2
        End If
        If xPresentSection = "B" Then
            tbItem2Line1.Text = xProduct2_2
        End If
        If xPresentSection = "C" Then
            tbItem2Line1.Text = xProduct3_2
        End If
        If xPresentSection = "D" Then
            tbItem2Line1.Text = xProduct4_2
        End If
        If xPresentSection = "A" Then
            xDesc1 = tbItem1Line2.Text
        End If
        If xPresentSection = "B" Then
            xDesc2_1 = tbItem1Line2.Text
        End If
        If xPresentSection = "C" Then
            xDesc3_1 = tbItem1Line2.Text
        End If
        If xPresentSection = "D" Then
            xDesc4_1 = tbItem1Line2.Text
        End If
        If xPresentSection = "A" Then
            tbItem2Line2.Text = xDesc2
        End If
        If xPresentSection = "B" Then
            tbItem2Line2.Text = xDesc2_2
        End If
        If xPresentSection = "C" Then
            tbItem2Line2.Text = xDesc3_2
        End If
        If xPresentSection = "D" Then
            tbItem2Line2.Text = xDesc4_2
        End If
        If xPresentSection = "A" Then
            xPrice1 = tbItem1Line3.Text
        End If
        If xPresentSection = "B" Then
            xPrice2_1 = tbItem1Line3.Text
        End If
        If xPresentSection = "C" Then
            xPrice3_1 = tbItem1Line3.Text
        End If
        If xPresentSection = "D" Then
            xPrice4_1 = tbItem1Line3.Text
        End If
        If xPresentSection = "A" Then
            tbItem2Line3.Text = xPrice2
        End If
        If xPresentSection = "B" Then
            tbItem2Line3.Text = xPrice2_2
        End If
        If xPresentSection = "C" Then
            tbItem2Line3.Text = xPrice3_2
        End If
        If xPresentSection = "D" Then
            tbItem2Line3.Text = xPrice4_2
        End If
    End Sub
    ''' <summary>
    ''' Applies the same mapping shifted by one row: saves row 2 into slot 2 and loads slot 3 into
    ''' row 3. The slot 2 fields written here are the ones AddInfo1Data reads into row 2, so the two
    ''' methods pass data to each other only through these fields.
    ''' </summary>
    Private Sub AddInfo2Data()
        If xPresentSection = "A" Then
            xPageTitle = tbPageTitle2.Text
        End If
        If xPresentSection = "B" Then
            xPageTitle2 = tbPageTitle2.Text
        End If
        If xPresentSection = "C" Then
            xPageTitle3 = tbPageTitle2.Text
        End If
        If xPresentSection = "D" Then
            xPageTitle4 = tbPageTitle2.Text
        End If
        ' The title typed in row 2 is stored and copied on to row 3, so a title changed in any row
        ' overwrites the section's single title field and appears in the next row.
        If xPresentSection = "A" Then
            tbPageTitle3.Text = xPageTitle
        End If
        If xPresentSection = "B" Then
            tbPageTitle3.Text = xPageTitle2
        End If
        If xPresentSection = "C" Then
            tbPageTitle3.Text = xPageTitle3
        End If
        If xPresentSection = "D" Then
            tbPageTitle3.Text = xPageTitle4
        End If
        ' Row 2's first item line is written into slot 2, the same field AddInfo1Data loaded into
        ' tbItem2Line1, so an edit made in that box is what gets kept.
        If xPresentSection = "A" Then
            xProduct2 = tbItem2Line1.Text
        End If
        If xPresentSection = "B" Then
            xProduct2_2 = tbItem2Line1.Text
        End If
        If xPresentSection = "C" Then
            xProduct3_2 = tbItem2Line1.Text
        End If
        If xPresentSection = "D" Then
            xProduct4_2 = tbItem2Line1.Text
        End If
        ' Section A's slot 3 is xProduct3, while section C's slot 3 is xProduct3_3; the bare and
        ' suffixed names are easy to confuse when adding or changing a block.
        If xPresentSection = "A" Then
            tbItem3Line1.Text = xProduct3
        End If
        If xPresentSection = "B" Then
            tbItem3Line1.Text = xProduct2_3
        End If
        If xPresentSection = "C" Then
            tbItem3Line1.Text = xProduct3_3
        End If
        If xPresentSection = "D" Then
            tbItem3Line1.Text = xProduct4_3
        End If
        If xPresentSection = "A" Then
            xDesc2 = tbItem2Line2.Text
        End If
        If xPresentSection = "B" Then
            xDesc2_2 = tbItem2Line2.Text
        End If
        If xPresentSection = "C" Then
            xDesc3_2 = tbItem2Line2.Text
        End If
        If xPresentSection = "D" Then
            xDesc4_2 = tbItem2Line2.Text
        End If
        If xPresentSection = "A" Then
            tbItem3Line2.Text = xDesc3
        End If
        If xPresentSection = "B" Then
            tbItem3Line2.Text = xDesc2_3
        End If
        If xPresentSection = "C" Then
            tbItem3Line2.Text = xDesc3_3
        End If
        If xPresentSection = "D" Then
            tbItem3Line2.Text = xDesc4_3
        End If
        If xPresentSection = "A" Then
            xPrice2 = tbItem2Line3.Text
        End If
        If xPresentSection = "B" Then
            xPrice2_2 = tbItem2Line3.Text
        End If
        If xPresentSection = "C" Then
            xPrice3_2 = tbItem2Line3.Text
        End If
        If xPresentSection = "D" Then
            xPrice4_2 = tbItem2Line3.Text
        End If
        If xPresentSection = "A" Then
            tbItem3Line3.Text = xPrice3
        End If
        If xPresentSection = "B" Then
            tbItem3Line3.Text = xPrice2_3
        End If
        If xPresentSection = "C" Then
            tbItem3Line3.Text = xPrice3_3
        End If
        If xPresentSection = "D" Then
            tbItem3Line3.Text = xPrice4_3
        End If
    End Sub
    ''' <summary>
    ''' Saves row 3 into slot 3 and shows slot 4 in row 4, with the same section checks and
    ''' save-before-load order for the title.
    ''' </summary>
    Private Sub AddInfo3Data()
        If xPresentSection = "A" Then
            xPageTitle = tbPageTitle3.Text
        End If
        If xPresentSection = "B" Then
            xPageTitle2 = tbPageTitle3.Text
        End If
        If xPresentSection = "C" Then
            xPageTitle3 = tbPageTitle3.Text
        End If
        If xPresentSection = "D" Then
            xPageTitle4 = tbPageTitle3.Text
        End If
        ' Row 4's title box gets the title just saved from row 3, not a separate per-row title.
        If xPresentSection = "A" Then
            tbPageTitle4.Text = xPageTitle
        End If
        If xPresentSection = "B" Then
            tbPageTitle4.Text = xPageTitle2
        End If
        If xPresentSection = "C" Then
            tbPageTitle4.Text = xPageTitle3
        End If
        If xPresentSection = "D" Then
            tbPageTitle4.Text = xPageTitle4
        End If
        ' Slot 3 fields written here are the ones AddInfo2Data loaded into row 3.
        If xPresentSection = "A" Then
            xProduct3 = tbItem3Line1.Text
        End If
        If xPresentSection = "B" Then
            xProduct2_3 = tbItem3Line1.Text
        End If
        If xPresentSection = "C" Then
            xProduct3_3 = tbItem3Line1.Text
        End If
        If xPresentSection = "D" Then
            xProduct4_3 = tbItem3Line1.Text
        End If
        ' Slot 4 is loaded into row 4; for section A this is xProduct4, for section D xProduct4_4.
        If xPresentSection = "A" Then
            tbItem4Line1.Text = xProduct4
        End If
        If xPresentSection = "B" Then
            tbItem4Line1.Text = xProduct2_4
        End If
        If xPresentSection = "C" Then
            tbItem4Line1.Text = xProduct3_4
        End If
        If xPresentSection = "D" Then
            tbItem4Line1.Text = xProduct4_4
        End If
        If xPresentSection = "A" Then
            xDesc3 = tbItem3Line2.Text
        End If
        If xPresentSection = "B" Then
            xDesc2_3 = tbItem3Line2.Text
        End If
        If xPresentSection = "C" Then
            xDesc3_3 = tbItem3Line2.Text
        End If
        If xPresentSection = "D" Then
            xDesc4_3 = tbItem3Line2.Text
        End If
        If xPresentSection = "A" Then
            tbItem4Line2.Text = xDesc4
        End If
        If xPresentSection = "B" Then
            tbItem4Line2.Text = xDesc2_4
        End If
        If xPresentSection = "C" Then
            tbItem4Line2.Text = xDesc3_4
        End If
        If xPresentSection = "D" Then
            tbItem4Line2.Text = xDesc4_4
        End If
        If xPresentSection = "A" Then
            xPrice3 = tbItem3Line3.Text
        End If
        If xPresentSection = "B" Then
            xPrice2_3 = tbItem3Line3.Text
        End If
        If xPresentSection = "C" Then
            xPrice3_3 = tbItem3Line3.Text
        End If
        If xPresentSection = "D" Then
            xPrice4_3 = tbItem3Line3.Text
        End If
        If xPresentSection = "A" Then
            tbItem4Line3.Text = xPrice4
        End If
        If xPresentSection = "B" Then
            tbItem4Line3.Text = xPrice2_4
        End If
        If xPresentSection = "C" Then
            tbItem4Line3.Text = xPrice3_4
        End If
        If xPresentSection = "D" Then
            tbItem4Line3.Text = xPrice4_4
        End If
    End Sub
    ''' <summary>
    ''' Saves row 4 into slot 4 and shows slot 5 in row 5.
    ''' </summary>
    Private Sub AddInfo4Data()
        If xPresentSection = "A" Then
            xPageTitle = tbPageTitle4.Text
        End If
        If xPresentSection = "B" Then
            xPageTitle2 = tbPageTitle4.Text
        End If
        If xPresentSection = "C" Then
            xPageTitle3 = tbPageTitle4.Text
        End If
        If xPresentSection = "D" Then
            xPageTitle4 = tbPageTitle4.Text
        End If
        ' As in the other methods, the title is saved first and then copied into row 5, so row 5
        ' shows row 4's title text.
        If xPresentSection = "A" Then
            tbPageTitle5.Text = xPageTitle
        End If
        If xPresentSection = "B" Then
            tbPageTitle5.Text = xPageTitle2
        End If
        If xPresentSection = "C" Then
            tbPageTitle5.Text = xPageTitle3
        End If
        If xPresentSection = "D" Then
            tbPageTitle5.Text = xPageTitle4
        End If
        If xPresentSection = "A" Then
            xProduct4 = tbItem4Line1.Text
        End If
        If xPresentSection = "B" Then
            xProduct2_4 = tbItem4Line1.Text
        End If
        If xPresentSection = "C" Then
            xProduct3_4 = tbItem4Line1.Text
        End If
        If xPresentSection = "D" Then
            xProduct4_4 = tbItem4Line1.Text
        End If
        ' Slot 5 values come from fields that only AddInfo5Data writes within these methods, so
        ' row 5 shows what was saved the last time that method ran for this section.
        If xPresentSection = "A" Then
            tbItem5Line1.Text = xProduct5
        End If
        If xPresentSection = "B" Then
            tbItem5Line1.Text = xProduct2_5
        End If
        If xPresentSection = "C" Then
            tbItem5Line1.Text = xProduct3_5
        End If
        If xPresentSection = "D" Then
            tbItem5Line1.Text = xProduct4_5
        End If
        If xPresentSection = "A" Then
            xDesc4 = tbItem4Line2.Text
        End If
        If xPresentSection = "B" Then
            xDesc2_4 = tbItem4Line2.Text
        End If
        If xPresentSection = "C" Then
            xDesc3_4 = tbItem4Line2.Text
        End If
        If xPresentSection = "D" Then
            xDesc4_4 = tbItem4Line2.Text
        End If
        If xPresentSection = "A" Then
            tbItem5Line2.Text = xDesc5
        End If
        If xPresentSection = "B" Then
            tbItem5Line2.Text = xDesc2_5
        End If
        If xPresentSection = "C" Then
            tbItem5Line2.Text = xDesc3_5
        End If
        If xPresentSection = "D" Then
            tbItem5Line2.Text = xDesc4_5
        End If
        ' For section B, row 4's price text goes into xPrice2_4, which AddInfo3Data reads back
        ' into tbItem4Line3.
        If xPresentSection = "A" Then
            xPrice4 = tbItem4Line3.Text
        End If
        If xPresentSection = "B" Then
            xPrice2_4 = tbItem4Line3.Text
        End If
        If xPresentSection = "C" Then
            xPrice3_4 = tbItem4Line3.Text
        End If
        If xPresentSection = "D" Then
            xPrice4_4 = tbItem4Line3.Text
        End If
        If xPresentSection = "A" Then
            tbItem5Line3.Text = xPrice5
        End If
        If xPresentSection = "B" Then
            tbItem5Line3.Text = xPrice2_5
        End If
        If xPresentSection = "C" Then
            tbItem5Line3.Text = xPrice3_5
        End If
        If xPresentSection = "D" Then
            tbItem5Line3.Text = xPrice4_5
        End If
    End Sub
    ''' <summary>
    ''' Saves row 5 into slot 5 and loads slot 6 into row 6, the last pair handled by these methods;
    ''' none of them saves row 6's own boxes.
    ''' </summary>
    Private Sub AddInfo5Data()
        If xPresentSection = "A" Then
            xPageTitle = tbPageTitle5.Text
        End If
        If xPresentSection = "B" Then
            xPageTitle2 = tbPageTitle5.Text
        End If
        If xPresentSection = "C" Then
            xPageTitle3 = tbPageTitle5.Text
        End If
        If xPresentSection = "D" Then
            xPageTitle4 = tbPageTitle5.Text
        End If
        ' tbPageTitle6 gets the title saved from row 5, so the title shown in row 6 matches the
        ' section's stored title.
        If xPresentSection = "A" Then
            tbPageTitle6.Text = xPageTitle
        End If
        If xPresentSection = "B" Then
            tbPageTitle6.Text = xPageTitle2
        End If
        If xPresentSection = "C" Then
            tbPageTitle6.Text = xPageTitle3
        End If
        If xPresentSection = "D" Then
            tbPageTitle6.Text = xPageTitle4
        End If
        If xPresentSection = "A" Then
            xProduct5 = tbItem5Line1.Text
        End If
        If xPresentSection = "B" Then
            xProduct2_5 = tbItem5Line1.Text
        End If
        If xPresentSection = "C" Then
            xProduct3_5 = tbItem5Line1.Text
        End If
        If xPresentSection = "D" Then
            xProduct4_5 = tbItem5Line1.Text
        End If
        ' Slot 6 is read only here within these methods and never written by them, so row 6 shows
        ' whatever slot 6 already held.
        If xPresentSection = "A" Then
            tbItem6Line1.Text = xProduct6
        End If
        If xPresentSection = "B" Then
            tbItem6Line1.Text = xProduct2_6
        End If
        If xPresentSection = "C" Then
            tbItem6Line1.Text = xProduct3_6
        End If
        If xPresentSection = "D" Then
            tbItem6Line1.Text = xProduct4_6
        End If
        ' Row 5's second item line is stored in slot 5 of the section, for example xDesc3_5 for
        ' section C.
        If xPresentSection = "A" Then
            xDesc5 = tbItem5Line2.Text
        End If
        If xPresentSection = "B" Then
            xDesc2_5 = tbItem5Line2.Text
        End If
        If xPresentSection = "C" Then
            xDesc3_5 = tbItem5Line2.Text
        End If
        If xPresentSection = "D" Then
            xDesc4_5 = tbItem5Line2.Text
        End If
        If xPresentSection = "A" Then
            tbItem6Line2.Text = xDesc6
        End If
        If xPresentSection = "B" Then
            tbItem6Line2.Text = xDesc2_6
        End If
        If xPresentSection = "C" Then
            tbItem6Line2.Text = xDesc3_6
        End If
        If xPresentSection = "D" Then
            tbItem6Line2.Text = xDesc4_6
        End If
        If xPresentSection = "A" Then
            xPrice5 = tbItem5Line3.Text
        End If
        If xPresentSection = "B" Then
            xPrice2_5 = tbItem5Line3.Text
        End If
        If xPresentSection = "C" Then
            xPrice3_5 = tbItem5Line3.Text
        End If
        If xPresentSection = "D" Then
            xPrice4_5 = tbItem5Line3.Text
        End If
        ' For section D, row 6's price box is filled from xPrice4_6, the sixth slot of the D set.
        If xPresentSection = "A" Then
            tbItem6Line3.Text = xPrice6
        End If
        If xPresentSection = "B" Then
            tbItem6Line3.Text = xPrice2_6
        End If
        If xPresentSection = "C" Then
            tbItem6Line3.Text = xPrice3_6
        End If
        If xPresentSection = "D" Then
            tbItem6Line3.Text = xPrice4_6
        End If
    End Sub
End Class
