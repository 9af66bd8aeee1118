' Saves what the user typed on item pages six to ten of the add-content form and fills the
' following page before it is shown. Each item page has a page-title box and three item lines,
' which the code stores as product, description and price. The shared field xPresentSection picks
' one of four sets of variables: "A" writes the unsuffixed names, while "B", "C" and "D" write the
' ones with 2_, 3_ and 4_. Pages six to nine also fill the next page's boxes from that same set,
' so moving forward carries the title along and shows any item already stored for the next page,
' while page ten only saves. A section value other than these four letters changes nothing.
Partial Public Class AddContent
    Inherits System.Windows.Forms.Form

    'delclare insert output variables


    'declare output variables page 2

    'declare output variables page 3

    'declare output variables page 4

    Private Sub AddInfo6Data()
        ' Saves page six into the current section and loads page seven, reading the page-six boxes
        ' and writing the page-seven boxes in one call. The title is stored first so that the copy
        ' into the page-seven title just below picks up what was typed on page six.
        If xPresentSection = "A" Then
            xPageTitle = tbPageTitle6.Text
        End If
        If xPresentSection = "B" Then
            xPageTitle2 = tbPageTitle6.Text
        End If
        If xPresentSection = "C" Then
            xPageTitle3 = tbPageTitle6.Text
        End If
        If xPresentSection = "D" Then
            xPageTitle4 = tbPageTitle6.Text
        End If


        ' Carries the title forward by copying the variable just overwritten into page seven, so
        ' for section "B" tbPageTitle7 ends up holding tbPageTitle6's text. Every item page of one
        ' section therefore shares one title variable.
        If xPresentSection = "A" Then tbPageTitle7.Text = xPageTitle
        If xPresentSection = "B" Then tbPageTitle7.Text = xPageTitle2
        If xPresentSection = "C" Then tbPageTitle7.Text = xPageTitle3
        If xPresentSection = "D" Then tbPageTitle7.Text = xPageTitle4
        ' Each field follows the same save-then-load pattern. Item six's box goes into its section
        ' variable, then item seven's box is refilled from the stored item-seven variable, so text
        ' saved earlier by AddInfo7Data shows again when the user comes back to page seven.
        If xPresentSection = "A" Then xProduct6 = tbItem6Line1.Text
        If xPresentSection = "B" Then xProduct2_6 = tbItem6Line1.Text
        If xPresentSection = "C" Then xProduct3_6 = tbItem6Line1.Text
        If xPresentSection = "D" Then xProduct4_6 = tbItem6Line1.Text
        If xPresentSection = "A" Then tbItem7Line1.Text = xProduct7
        If xPresentSection = "B" Then tbItem7Line1.Text = xProduct2_7
        If xPresentSection = "C" Then tbItem7Line1.Text = xProduct3_7
        If xPresentSection = "D" Then tbItem7Line1.Text = xProduct4_7
        If xPresentSection = "A" Then xDesc6 = tbItem6Line2.Text
        If xPresentSection = "B" Then xDesc2_6 = tbItem6Line2.Text
        If xPresentSection = "C" Then xDesc3_6 = tbItem6Line2.Text
        If xPresentSection = "D" Then xDesc4_6 = tbItem6Line2.Text
        If xPresentSection = "A" Then tbItem7Line2.Text = xDesc7
        If xPresentSection = "B" Then tbItem7Line2.Text = xDesc2_7
        If xPresentSection = "C" Then tbItem7Line2.Text = xDesc3_7
        If xPresentSection = "D" Then tbItem7Line2.Text = xDesc4_7
        If xPresentSection = "A" Then xPrice6 = tbItem6Line3.Text
        If xPresentSection = "B" Then xPrice2_6 = tbItem6Line3.Text
        If xPresentSection = "C" Then xPrice3_6 = tbItem6Line3.Text
        If xPresentSection = "D" Then xPrice4_6 = tbItem6Line3.Text
        If xPresentSection = "A" Then tbItem7Line3.Text = xPrice7
        If xPresentSection = "B" Then tbItem7Line3.Text = xPrice2_7
        If xPresentSection = "C" Then tbItem7Line3.Text = xPrice3_7
        If xPresentSection = "D" Then tbItem7Line3.Text = xPrice4_7
    End Sub

    ''' <summary>
    ''' Does the same step as AddInfo6Data one page later: it saves page seven into the section's
    ''' variables and fills page eight.
    ''' </summary>
    Private Sub AddInfo7Data()
        If xPresentSection = "A" Then
            xPageTitle = tbPageTitle7.Text
        End If
        If xPresentSection = "B" Then
            xPageTitle2 = tbPageTitle7.Text
        End If
        If xPresentSection = "C" Then
            xPageTitle3 = tbPageTitle7.Text
        End If
        If xPresentSection = "D" Then
            xPageTitle4 = tbPageTitle7.Text
        End If
        ' The title typed on page seven, now stored, becomes page eight's title.
        If xPresentSection = "A" Then tbPageTitle8.Text = xPageTitle
        If xPresentSection = "B" Then tbPageTitle8.Text = xPageTitle2
        If xPresentSection = "C" Then tbPageTitle8.Text = xPageTitle3
        If xPresentSection = "D" Then tbPageTitle8.Text = xPageTitle4
        ' Item seven is saved before page eight's boxes are loaded. The two steps use different
        ' variables (the 7 set and the 8 set), so their order does not change the result.
        If xPresentSection = "A" Then xProduct7 = tbItem7Line1.Text
        If xPresentSection = "B" Then xProduct2_7 = tbItem7Line1.Text
        If xPresentSection = "C" Then xProduct3_7 = tbItem7Line1.Text
        If xPresentSection = "D" Then xProduct4_7 = tbItem7Line1.Text
        If xPresentSection = "A" Then tbItem8Line1.Text = xProduct8
        If xPresentSection = "B" Then tbItem8Line1.Text = xProduct2_8
        If xPresentSection = "C" Then tbItem8Line1.Text = xProduct3_8
        If xPresentSection = "D" Then tbItem8Line1.Text = xProduct4_8
        If xPresentSection = "A" Then xDesc7 = tbItem7Line2.Text
        If xPresentSection = "B" Then xDesc2_7 = tbItem7Line2.Text
        If xPresentSection = "C" Then xDesc3_7 = tbItem7Line2.Text
        If xPresentSection = "D" Then xDesc4_7 = tbItem7Line2.Text
        If xPresentSection = "A" Then tbItem8Line2.Text = xDesc8
        If xPresentSection = "B" Then tbItem8Line2.Text = xDesc2_8
        If xPresentSection = "C" Then tbItem8Line2.Text = xDesc3_8
        If xPresentSection = "D" Then tbItem8Line2.Text = xDesc4_8
        If xPresentSection = "A" Then xPrice7 = tbItem7Line3.Text
        If xPresentSection = "B" Then xPrice2_7 = tbItem7Line3.Text
        If xPresentSection = "C" Then xPrice3_7 = tbItem7Line3.Text
        If xPresentSection = "D" Then xPrice4_7 = tbItem7Line3.Text
        If xPresentSection = "A" Then tbItem8Line3.Text = xPrice8
        If xPresentSection = "B" Then tbItem8Line3.Text = xPrice2_8
        If xPresentSection = "C" Then tbItem8Line3.Text = xPrice3_8
        If xPresentSection = "D" Then tbItem8Line3.Text = xPrice4_8

    End Sub
    ''' <summary>
    ''' Does the same step from page eight to page nine.
    ''' </summary>
    Private Sub AddInfo8Data()
        If xPresentSection = "A" Then
            xPageTitle = tbPageTitle8.Text
        End If
        If xPresentSection = "B" Then
            xPageTitle2 = tbPageTitle8.Text
        End If
        If xPresentSection = "C" Then
            xPageTitle3 = tbPageTitle8.Text
        End If
        If xPresentSection = "D" Then
            xPageTitle4 = tbPageTitle8.Text
        End If
        If xPresentSection = "A" Then tbPageTitle9.Text = xPageTitle
        If xPresentSection = "B" Then tbPageTitle9.Text = xPageTitle2
        If xPresentSection = "C" Then tbPageTitle9.Text = xPageTitle3
        If xPresentSection = "D" Then tbPageTitle9.Text = xPageTitle4
        ' For example, with xPresentSection = "C", item eight's first line goes to xProduct3_8 and
        ' tbItem9Line1 is filled from xProduct3_9. The A, B and D variables stay untouched.
        If xPresentSection = "A" Then xProduct8 = tbItem8Line1.Text
        If xPresentSection = "B" Then xProduct2_8 = tbItem8Line1.Text
        If xPresentSection = "C" Then xProduct3_8 = tbItem8Line1.Text
        If xPresentSection = "D" Then xProduct4_8 = tbItem8Line1.Text
        If xPresentSection = "A" Then tbItem9Line1.Text = xProduct9
        If xPresentSection = "B" Then tbItem9Line1.Text = xProduct2_9
        If xPresentSection = "C" Then tbItem9Line1.Text = xProduct3_9
        If xPresentSection = "D" Then tbItem9Line1.Text = xProduct4_9
        If xPresentSection = "A" Then xDesc8 = tbItem8Line2.Text
        If xPresentSection = "B" Then xDesc2_8 = tbItem8Line2.Text
        If xPresentSection = "C" Then xDesc3_8 = tbItem8Line2.Text
        If xPresentSection = "D" Then xDesc4_8 = tbItem8Line2.Text
        If xPresentSection = "A" Then tbItem9Line2.Text = xDesc9
        If xPresentSection = "B" Then tbItem9Line2.Text = xDesc2_9
        If xPresentSection = "C" Then tbItem9Line2.Text = xDesc3_9
        If xPresentSection = "D" Then tbItem9Line2.Text = xDesc4_9
        If xPresentSection = "A" Then xPrice8 = tbItem8Line3.Text
        If xPresentSection = "B" Then xPrice2_8 = tbItem8Line3.Text
        If xPresentSection = "C" Then xPrice3_8 = tbItem8Line3.Text
        If xPresentSection = "D" Then xPrice4_8 = tbItem8Line3.Text
        If xPresentSection = "A" Then tbItem9Line3.Text = xPrice9
        If xPresentSection = "B" Then tbItem9Line3.Text = xPrice2_9
        If xPresentSection = "C" Then tbItem9Line3.Text = xPrice3_9
        If xPresentSection = "D" Then tbItem9Line3.Text = xPrice4_9
    End Sub
    ''' <summary>
    ''' Does the same step from page nine to page ten, the last page that is filled ahead.
    ''' </summary>
    Private Sub AddInfo9Data()
        If xPresentSection = "A" Then
            xPageTitle = tbPageTitle9.Text
        End If
        If xPresentSection = "B" Then
            xPageTitle2 = tbPageTitle9.Text
        End If
        If xPresentSection = "C" Then
            xPageTitle3 = tbPageTitle9.Text
        End If
        If xPresentSection = "D" Then
            xPageTitle4 = tbPageTitle9.Text
        End If
        If xPresentSection = "A" Then tbPageTitle10.Text = xPageTitle
        If xPresentSection = "B" Then tbPageTitle10.Text = xPageTitle2
        If xPresentSection = "C" Then tbPageTitle10.Text = xPageTitle3
        If xPresentSection = "D" Then tbPageTitle10.Text = xPageTitle4
        If xPresentSection = "A" Then xProduct9 = tbItem9Line1.Text
        If xPresentSection = "B" Then xProduct2_9 = tbItem9Line1.Text
        If xPresentSection = "C" Then xProduct3_9 = tbItem9Line1.Text
        If xPresentSection = "D" Then xProduct4_9 = tbItem9Line1.Text
        ' Page ten's boxes are filled from the 10 variables. In this code only AddInfo10Data
        ' writes those variables, so they show whatever page ten last saved for the section.
        If xPresentSection = "A" Then tbItem10Line1.Text = xProduct10
        If xPresentSection = "B" Then tbItem10Line1.Text = xProduct2_10
        If xPresentSection = "C" Then tbItem10Line1.Text = xProduct3_10
        If xPresentSection = "D" Then tbItem10Line1.Text = xProduct4_10
        If xPresentSection = "A" Then xDesc9 = tbItem9Line2.Text
        If xPresentSection = "B" Then xDesc2_9 = tbItem9Line2.Text
        If xPresentSection = "C" Then xDesc3_9 = tbItem9Line2.Text
        If xPresentSection = "D" Then xDesc4_9 = tbItem9Line2.Text
        If xPresentSection = "A" Then tbItem10Line2.Text = xDesc10
        If xPresentSection = "B" Then tbItem10Line2.Text = xDesc2_10
        If xPresentSection = "C" Then tbItem10Line2.Text = xDesc3_10
        If xPresentSection = "D" Then tbItem10Line2.Text = xDesc4_10
        If xPresentSection = "A" Then xPrice9 = tbItem9Line3.Text
        If xPresentSection = "B" Then xPrice2_9 = tbItem9Line3.Text
        If xPresentSection = "C" Then xPrice3_9 = tbItem9Line3.Text
        If xPresentSection = "D" Then xPrice4_9 = tbItem9Line3.Text
        If xPresentSection = "A" Then tbItem10Line3.Text = xPrice10
        If xPresentSection = "B" Then tbItem10Line3.Text = xPrice2_10
        If xPresentSection = "C" Then tbItem10Line3.Text = xPrice3_10
        If xPresentSection = "D" Then tbItem10Line3.Text = xPrice4_10
    End Sub
    ''' <summary>
    ''' Saves the final page only. There is no page eleven, so nothing is loaded ahead. The title
    ''' still goes into the shared section title variable, so whichever page is saved last sets the
    ''' section's title.
    ''' </summary>
    Private Sub AddInfo10Data()
        If xPresentSection = "A" Then
            xPageTitle = tbPageTitle10.Text
        End If
        If xPresentSection = "B" Then
            xPageTitle2 = tbPageTitle10.Text
        End If
        If xPresentSection = "C" Then
            xPageTitle3 = tbPageTitle10.Text
        End If
        If xPresentSection = "D" Then
            xPageTitle4 = tbPageTitle10.Text
        End If
        ' Product, description and price are stored in the section's 10 variables, and the "D"
        ' branch writes the 4_10 set. Unlike the earlier methods, no box is written here, so the
        ' form's displayed text stays as the user left it.
        If xPresentSection = "A" Then xProduct10 = tbItem10Line1.Text
        If xPresentSection = "B" Then xProduct2_10 = tbItem10Line1.Text
        If xPresentSection = "C" Then xProduct3_10 = tbItem10Line1.Text
        If xPresentSection = "D" Then xProduct4_10 = tbItem10Line1.Text
        If xPresentSection = "A" Then xDesc10 = tbItem10Line2.Text
        If xPresentSection = "B" Then xDesc2_10 = tbItem10Line2.Text
        If xPresentSection = "C" Then xDesc3_10 = tbItem10Line2.Text
        If xPresentSection = "D" Then xDesc4_10 = tbItem10Line2.Text
        If xPresentSection = "A" Then xPrice10 = tbItem10Line3.Text
        If xPresentSection = "B" Then xPrice2_10 = tbItem10Line3.Text
        If xPresentSection = "C" Then xPrice3_10 = tbItem10Line3.Text
        If xPresentSection = "D" Then xPrice4_10 = tbItem10Line3.Text
    End Sub
End Class
