Partial Public Class AddContent
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies the ten item rows and the colour from the form into the fields of the section named
    ''' by xPresentSection, then doubles single quotes in that section's text. Only the four fields
    ''' sets of that section change; the other three sections keep their values.
    ''' </summary>
    Private Sub GetTemplateDataFromForm()

        ' Each section has its own If rather than an ElseIf chain. Since xPresentSection holds one
        ' value, at most one block runs. Any value other than "A" to "D" leaves every field
        ' unchanged.
        If xPresentSection = "A" Then
            ' The colour is stored with a leading "#". For example, if xBGColor.ToString gives
            ' "FFCC00", the stored value is "#FFCC00".
            xPanelA_BGColor = "#" & xBGColor.ToString
            ' All four sections read the same thirty text boxes. Row n fills item n of the current
            ' section: Line1 is the product, Line2 the description and Line3 the price. An empty
            ' box is stored as an empty string, and the price is kept as text with no number
            ' check.
            xProduct1 = tbItem1Line1.Text.ToString
            xDesc1 = tbItem1Line2.Text.ToString
            xPrice1 = tbItem1Line3.Text.ToString
            xProduct2 = tbItem2Line1.Text.ToString
            xDesc2 = tbItem2Line2.Text.ToString
            xPrice2 = tbItem2Line3.Text.ToString
            xProduct3 = tbItem3Line1.Text.ToString
            xDesc3 = tbItem3Line2.Text.ToString
            xPrice3 = tbItem3Line3.Text.ToString
            xProduct4 = tbItem4Line1.Text.ToString
            xDesc4 = tbItem4Line2.Text.ToString
            xPrice4 = tbItem4Line3.Text.ToString
            xProduct5 = tbItem5Line1.Text.ToString
            xDesc5 = tbItem5Line2.Text.ToString
            xPrice5 = tbItem5Line3.Text.ToString
            xProduct6 = tbItem6Line1.Text.ToString
            xDesc6 = tbItem6Line2.Text.ToString
            xPrice6 = tbItem6Line3.Text.ToString
            xProduct7 = tbItem7Line1.Text.ToString
            xDesc7 = tbItem7Line2.Text.ToString
            xPrice7 = tbItem7Line3.Text.ToString
            xProduct8 = tbItem8Line1.Text.ToString
            xDesc8 = tbItem8Line2.Text.ToString
            xPrice8 = tbItem8Line3.Text.ToString
            xProduct9 = tbItem9Line1.Text.ToString
            xDesc9 = tbItem9Line2.Text.ToString
            xPrice9 = tbItem9Line3.Text.ToString
            xProduct10 = tbItem10Line1.Text.ToString
            xDesc10 = tbItem10Line2.Text.ToString
            xPrice10 = tbItem10Line3.Text.ToString

            ' Quote doubling must come after the reads above. Running it first would let the raw
            ' box text overwrite the doubled values. For example, the text Joe's becomes Joe''s,
            ' and text with no quote is unchanged. The page title is not read from the form here,
            ' so it is doubled from whatever value it already holds.
            xPageTitle = Replace(xPageTitle, "'", "''")
            xProduct1 = Replace(xProduct1, "'", "''")
            xDesc1 = Replace(xDesc1, "'", "''")
            xPrice1 = Replace(xPrice1, "'", "''")
            xProduct2 = Replace(xProduct2, "'", "''")
            xDesc2 = Replace(xDesc2, "'", "''")
            xPrice2 = Replace(xPrice2, "'", "''")
            xProduct3 = Replace(xProduct3, "'", "''")
            xDesc3 = Replace(xDesc3, "'", "''")
            xPrice3 = Replace(xPrice3, "'", "''")
            xProduct4 = Replace(xProduct4, "'", "''")
            xDesc4 = Replace(xDesc4, "'", "''")
            xPrice4 = Replace(xPrice4, "'", "''")
            xProduct5 = Replace(xProduct5, "'", "''")
            xDesc5 = Replace(xDesc5, "'", "''")
            xPrice5 = Replace(xPrice5, "'", "''")
            xProduct6 = Replace(xProduct6, "'", "''")
            xDesc6 = Replace(xDesc6, "'", "''")
            xPrice6 = Replace(xPrice6, "'", "''")
            xProduct7 = Replace(xProduct7, "'", "''")
            xDesc7 = Replace(xDesc7, "'", "''")
            xPrice7 = Replace(xPrice7, "'", "''")
            xProduct8 = Replace(xProduct8, "'", "''")
            xDesc8 = Replace(xDesc8, "'", "''")
            xPrice8 = Replace(xPrice8, "'", "''")
            xProduct9 = Replace(xProduct9, "'", "''")
            xDesc9 = Replace(xDesc9, "'", "''")
            xPrice9 = Replace(xPrice9, "'", "''")
            xProduct10 = Replace(xProduct10, "'", "''")
            xDesc10 = Replace(xDesc10, "'", "''")
            xPrice10 = Replace(xPrice10, "'", "''")

        End If

        ' Section B uses the same rows as A, but its fields have a 2_ prefix. For example, row 3
        ' fills xProduct2_3, xDesc2_3 and xPrice2_3.
        If xPresentSection = "B" Then
            xPanelB_BGColor = "#" & xBGColor.ToString
            xProduct2_1 = tbItem1Line1.Text.ToString
            xDesc2_1 = tbItem1Line2.Text.ToString
            xPrice2_1 = tbItem1Line3.Text.ToString
            xProduct2_2 = tbItem2Line1.Text.ToString
            xDesc2_2 = tbItem2Line2.Text.ToString
            xPrice2_2 = tbItem2Line3.Text.ToString
            xProduct2_3 = tbItem3Line1.Text.ToString
            xDesc2_3 = tbItem3Line2.Text.ToString
            xPrice2_3 = tbItem3Line3.Text.ToString
            xProduct2_4 = tbItem4Line1.Text.ToString
            xDesc2_4 = tbItem4Line2.Text.ToString
            xPrice2_4 = tbItem4Line3.Text.ToString
            xProduct2_5 = tbItem5Line1.Text.ToString
            xDesc2_5 = tbItem5Line2.Text.ToString
            xPrice2_5 = tbItem5Line3.Text.ToString
            xProduct2_6 = tbItem6Line1.Text.ToString
            xDesc2_6 = tbItem6Line2.Text.ToString
            xPrice2_6 = tbItem6Line3.Text.ToString
            xProduct2_7 = tbItem7Line1.Text.ToString
            xDesc2_7 = tbItem7Line2.Text.ToString
            xPrice2_7 = tbItem7Line3.Text.ToString
            xProduct2_8 = tbItem8Line1.Text.ToString
            xDesc2_8 = tbItem8Line2.Text.ToString
            xPrice2_8 = tbItem8Line3.Text.ToString
            xProduct2_9 = tbItem9Line1.Text.ToString
            xDesc2_9 = tbItem9Line2.Text.ToString
            xPrice2_9 = tbItem9Line3.Text.ToString
            xProduct2_10 = tbItem10Line1.Text.ToString
            xDesc2_10 = tbItem10Line2.Text.ToString
            xPrice2_10 = tbItem10Line3.Text.ToString

            ' As in section A, this runs after the reads. It covers the page title of this section
            ' and all thirty item fields.
            xPageTitle2 = Replace(xPageTitle2, "'", "''")
            xProduct2_1 = Replace(xProduct2_1, "'", "''")
            xDesc2_1 = Replace(xDesc2_1, "'", "''")
            xPrice2_1 = Replace(xPrice2_1, "'", "''")
            xProduct2_2 = Replace(xProduct2_2, "'", "''")
            xDesc2_2 = Replace(xDesc2_2, "'", "''")
            xPrice2_2 = Replace(xPrice2_2, "'", "''")
            xProduct2_3 = Replace(xProduct2_3, "'", "''")
            xDesc2_3 = Replace(xDesc2_3, "'", "''")
            xPrice2_3 = Replace(xPrice2_3, "'", "''")
            xProduct2_4 = Replace(xProduct2_4, "'", "''")
            xDesc2_4 = Replace(xDesc2_4, "'", "''")
            xPrice2_4 = Replace(xPrice2_4, "'", "''")
            xProduct2_5 = Replace(xProduct2_5, "'", "''")
            xDesc2_5 = Replace(xDesc2_5, "'", "''")
            xPrice2_5 = Replace(xPrice2_5, "'", "''")
            xProduct2_6 = Replace(xProduct2_6, "'", "''")
            xDesc2_6 = Replace(xDesc2_6, "'", "''")
            xPrice2_6 = Replace(xPrice2_6, "'", "''")
            xProduct2_7 = Replace(xProduct2_7, "'", "''")
            xDesc2_7 = Replace(xDesc2_7, "'", "''")
            xPrice2_7 = Replace(xPrice2_7, "'", "''")
            xProduct2_8 = Replace(xProduct2_8, "'", "''")
            xDesc2_8 = Replace(xDesc2_8, "'", "''")
            xPrice2_8 = Replace(xPrice2_8, "'", "''")
            xProduct2_9 = Replace(xProduct2_9, "'", "''")
            xDesc2_9 = Replace(xDesc2_9, "'", "''")
            xPrice2_9 = Replace(xPrice2_9, "'", "''")
            xProduct2_10 = Replace(xProduct2_10, "'", "''")
            xDesc2_10 = Replace(xDesc2_10, "'", "''")
            xPrice2_10 = Replace(xPrice2_10, "'", "''")

        End If

        ' Section C follows the same pattern with a 3_ prefix. For example, row 10 fills
        ' xProduct3_10, xDesc3_10 and xPrice3_10.
        If xPresentSection = "C" Then
            xPanelC_BGColor = "#" & xBGColor.ToString
            xProduct3_1 = tbItem1Line1.Text.ToString
            xDesc3_1 = tbItem1Line2.Text.ToString
            xPrice3_1 = tbItem1Line3.Text.ToString
            xProduct3_2 = tbItem2Line1.Text.ToString
            xDesc3_2 = tbItem2Line2.Text.ToString
            xPrice3_2 = tbItem2Line3.Text.ToString
            xProduct3_3 = tbItem3Line1.Text.ToString
            xDesc3_3 = tbItem3Line2.Text.ToString
            xPrice3_3 = tbItem3Line3.Text.ToString
            xProduct3_4 = tbItem4Line1.Text.ToString
            xDesc3_4 = tbItem4Line2.Text.ToString
            xPrice3_4 = tbItem4Line3.Text.ToString
            xProduct3_5 = tbItem5Line1.Text.ToString
            xDesc3_5 = tbItem5Line2.Text.ToString
            xPrice3_5 = tbItem5Line3.Text.ToString
            xProduct3_6 = tbItem6Line1.Text.ToString
            xDesc3_6 = tbItem6Line2.Text.ToString
            xPrice3_6 = tbItem6Line3.Text.ToString
            xProduct3_7 = tbItem7Line1.Text.ToString
            xDesc3_7 = tbItem7Line2.Text.ToString
            xPrice3_7 = tbItem7Line3.Text.ToString
            xProduct3_8 = tbItem8Line1.Text.ToString
            xDesc3_8 = tbItem8Line2.Text.ToString
            xPrice3_8 = tbItem8Line3.Text.ToString
            xProduct3_9 = tbItem9Line1.Text.ToString
            xDesc3_9 = tbItem9Line2.Text.ToString
            xPrice3_9 = tbItem9Line3.Text.ToString
            xProduct3_10 = tbItem10Line1.Text.ToString
            xDesc3_10 = tbItem10Line2.Text.ToString
            xPrice3_10 = tbItem10Line3.Text.ToString
            ' Doubling starts straight after the last read, so every value of section C is read
            ' before any is altered.
            xPageTitle3 = Replace(xPageTitle3, "'", "''")
            xProduct3_1 = Replace(xProduct3_1, "'", "''")
            xDesc3_1 = Replace(xDesc3_1, "'", "''")
            xPrice3_1 = Replace(xPrice3_1, "'", "''")
            xProduct3_2 = Replace(xProduct3_2, "'", "''")
            xDesc3_2 = Replace(xDesc3_2, "'", "''")
            xPrice3_2 = Replace(xPrice3_2, "'", "''")
            xProduct3_3 = Replace(xProduct3_3, "'", "''")
            xDesc3_3 = Replace(xDesc3_3, "'", "''")
            xPrice3_3 = Replace(xPrice3_3, "'", "''")
            xProduct3_4 = Replace(xProduct3_4, "'", "''")
            xDesc3_4 = Replace(xDesc3_4, "'", "''")
            xPrice3_4 = Replace(xPrice3_4, "'", "''")
            xProduct3_5 = Replace(xProduct3_5, "'", "''")
            xDesc3_5 = Replace(xDesc3_5, "'", "''")
            xPrice3_5 = Replace(xPrice3_5, "'", "''")
            xProduct3_6 = Replace(xProduct3_6, "'", "''")
            xDesc3_6 = Replace(xDesc3_6, "'", "''")
            xPrice3_6 = Replace(xPrice3_6, "'", "''")
            xProduct3_7 = Replace(xProduct3_7, "'", "''")
            xDesc3_7 = Replace(xDesc3_7, "'", "''")
            xPrice3_7 = Replace(xPrice3_7, "'", "''")
            xProduct3_8 = Replace(xProduct3_8, "'", "''")
            xDesc3_8 = Replace(xDesc3_8, "'", "''")
            xPrice3_8 = Replace(xPrice3_8, "'", "''")
            xProduct3_9 = Replace(xProduct3_9, "'", "''")
            xDesc3_9 = Replace(xDesc3_9, "'", "''")
            xPrice3_9 = Replace(xPrice3_9, "'", "''")
            xProduct3_10 = Replace(xProduct3_10, "'", "''")
            xDesc3_10 = Replace(xDesc3_10, "'", "''")
            xPrice3_10 = Replace(xPrice3_10, "'", "''")

        End If

        ' Section D follows the same pattern with a 4_ prefix. The three values of each row always
        ' go to the fields with the same item number.
        If xPresentSection = "D" Then
            xPanelD_BGColor = "#" & xBGColor.ToString
            xProduct4_1 = tbItem1Line1.Text.ToString
            xDesc4_1 = tbItem1Line2.Text.ToString
            xPrice4_1 = tbItem1Line3.Text.ToString
            xProduct4_2 = tbItem2Line1.Text.ToString
            xDesc4_2 = tbItem2Line2.Text.ToString
            xPrice4_2 = tbItem2Line3.Text.ToString
            xProduct4_3 = tbItem3Line1.Text.ToString
            xDesc4_3 = tbItem3Line2.Text.ToString
            xPrice4_3 = tbItem3Line3.Text.ToString
            xProduct4_4 = tbItem4Line1.Text.ToString
            xDesc4_4 = tbItem4Line2.Text.ToString
            xPrice4_4 = tbItem4Line3.Text.ToString
            xProduct4_5 = tbItem5Line1.Text.ToString
            xDesc4_5 = tbItem5Line2.Text.ToString
            xPrice4_5 = tbItem5Line3.Text.ToString
            xProduct4_6 = tbItem6Line1.Text.ToString
            xDesc4_6 = tbItem6Line2.Text.ToString
            xPrice4_6 = tbItem6Line3.Text.ToString
            xProduct4_7 = tbItem7Line1.Text.ToString
            xDesc4_7 = tbItem7Line2.Text.ToString
            xPrice4_7 = tbItem7Line3.Text.ToString
            xProduct4_8 = tbItem8Line1.Text.ToString
            xDesc4_8 = tbItem8Line2.Text.ToString
            xPrice4_8 = tbItem8Line3.Text.ToString
            xProduct4_9 = tbItem9Line1.Text.ToString
            xDesc4_9 = tbItem9Line2.Text.ToString
            xPrice4_9 = tbItem9Line3.Text.ToString
            xProduct4_10 = tbItem10Line1.Text.ToString
            xDesc4_10 = tbItem10Line2.Text.ToString
            xPrice4_10 = tbItem10Line3.Text.ToString

            ' If a row is added to the form, it needs both a read line and a doubling line here,
            ' and in the other three sections too. Otherwise one section would store text with
            ' single quotes that are not doubled.
            xPageTitle4 = Replace(xPageTitle4, "'", "''")
            xProduct4_1 = Replace(xProduct4_1, "'", "''")
            xDesc4_1 = Replace(xDesc4_1, "'", "''")
            xPrice4_1 = Replace(xPrice4_1, "'", "''")
            xProduct4_2 = Replace(xProduct4_2, "'", "''")
            xDesc4_2 = Replace(xDesc4_2, "'", "''")
            xPrice4_2 = Replace(xPrice4_2, "'", "''")
            xProduct4_3 = Replace(xProduct4_3, "'", "''")
            xDesc4_3 = Replace(xDesc4_3, "'", "''")
            xPrice4_3 = Replace(xPrice4_3, "'", "''")
            xProduct4_4 = Replace(xProduct4_4, "'", "''")
            xDesc4_4 = Replace(xDesc4_4, "'", "''")
            xPrice4_4 = Replace(xPrice4_4, "'", "''")
            xProduct4_5 = Replace(xProduct4_5, "'", "''")
            xDesc4_5 = Replace(xDesc4_5, "'", "''")
            xPrice4_5 = Replace(xPrice4_5, "'", "''")
            xProduct4_6 = Replace(xProduct4_6, "'", "''")
            xDesc4_6 = Replace(xDesc4_6, "'", "''")
            xPrice4_6 = Replace(xPrice4_6, "'", "''")
            xProduct4_7 = Replace(xProduct4_7, "'", "''")
            xDesc4_7 = Replace(xDesc4_7, "'", "''")
            xPrice4_7 = Replace(xPrice4_7, "'", "''")
            xProduct4_8 = Replace(xProduct4_8, "'", "''")
            xDesc4_8 = Replace(xDesc4_8, "'", "''")
            xPrice4_8 = Replace(xPrice4_8, "'", "''")
            xProduct4_9 = Replace(xProduct4_9, "'", "''")
            xDesc4_9 = Replace(xDesc4_9, "'", "''")
            xPrice4_9 = Replace(xPrice4_9, "'", "''")
            xProduct4_10 = Replace(xProduct4_10, "'", "''")
            xDesc4_10 = Replace(xDesc4_10, "'", "''")
            xPrice4_10 = Replace(xPrice4_10, "'", "''")

        End If

    End Sub

End Class
