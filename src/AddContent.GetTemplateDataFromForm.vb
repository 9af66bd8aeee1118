' Moves the text typed into the form's ten item rows, three text boxes per row, into one of four
' sets of section fields, chosen by the letter in xPresentSection. Row n's first, second and third
' boxes become the product, description and price fields numbered n for that section. A non-empty
' xBGColor becomes that section's panel colour with a "#" prefix. The form's fields are the shared
' state: the text boxes are read and the section fields are written. xPresentSection and xBGColor
' must already hold the section letter and colour before GetTemplateDataFromForm runs.
Partial Public Class AddContent
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies the ten item rows and the colour from the form into the fields of the section named
    ''' by xPresentSection. The text is kept as typed (the writes are parameterized). Only the four fields
    ''' sets of that section change; the other three sections keep their values.
    ''' </summary>
    Private Sub GetTemplateDataFromForm()

        ' The four checks are separate If blocks, not ElseIf, but at most one can match because
        ' xPresentSection holds a single value. Any other value, Nothing or an empty string
        ' included, matches none of them and the method changes nothing.
        If xPresentSection = "A" Then
            ' The template colour is stored with a leading "#", e.g. "FFCC00" gives "#FFCC00". With no
            ' template colour the section keeps its colour.
            If Len(xBGColor) > 0 Then xPanelA_BGColor = "#" & xBGColor
            ' Section A uses the unsuffixed field names: row n's three text boxes go to xProductn,
            ' xDescn and xPricen. An empty box writes an empty string, so clearing a box clears
            ' the field rather than keeping its old value.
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
            ' With row 10 written, all thirty item fields of section A have been replaced from the
            ' form.
            xPrice10 = tbItem10Line3.Text.ToString


        End If

        ' Section B's fields put a 2_ before the row number, so row 1 lands in xProduct2_1 and row
        ' 10 in xPrice2_10.
        If xPresentSection = "B" Then
            ' Same colour rule as section A, but written to panel B's colour.
            If Len(xBGColor) > 0 Then xPanelB_BGColor = "#" & xBGColor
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
            ' After row 10 of section B the method still tests for C and D, though neither can
            ' match once B has.
            xPrice2_10 = tbItem10Line3.Text.ToString


        End If

        ' Section C uses the 3_ prefix. For example, with xPresentSection = "C" and "2.50" typed
        ' in tbItem4Line3, xPrice3_4 becomes "2.50".
        If xPresentSection = "C" Then
            If Len(xBGColor) > 0 Then xPanelC_BGColor = "#" & xBGColor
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

        End If

        ' Section D uses the 4_ prefix and is the last set checked. A colour such as "00AA33"
        ' becomes "#00AA33" in xPanelD_BGColor.
        If xPresentSection = "D" Then
            If Len(xBGColor) > 0 Then xPanelD_BGColor = "#" & xBGColor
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
            ' Row 10 is the last row read for any section, since tbItem10Line3 is the last text
            ' box this method uses.
            xPrice4_10 = tbItem10Line3.Text.ToString


        End If

    End Sub

End Class
