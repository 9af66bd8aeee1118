' Loads the most recent row of the HoroscopeData table into form-level fields, and drives two
' timers that animate a logo on the Display form. Four fetch routines, suffixed A to D, run the
' same query. Each copies the row's AddedOn value and twelve sign columns into its own set of
' suffixed fields, so each set is refreshed independently of the others. A missing row leaves a
' set's previous values in place, and a database error is reported through Main.UpdateStatusLog
' instead of being thrown to the caller. One timer swaps the image in pbDPText on each tick, and
' the other moves pbDPLogo and pbDPText between the top-left and top-right corners of the screen.
Imports Microsoft.Win32
Imports System.Management
Imports System.Data.SqlClient

Partial Public Class Display
    Inherits System.Windows.Forms.Form

    ' Variables used by public subs and functions

    ' Used for calculations

    ' Horoscope

    ' Horoscope

    ' Horoscope

    ' Horoscope

    ' Horoscope
    Private Sub GetHoroscope_A()

        ' Reads the newest HoroscopeData row into the _A fields. The connection is created on each
        ' call and not kept afterwards, so each call sees whichever row is newest at that moment.
        ' Every column gets its own IsDBNull check, so a NULL column becomes an empty string while
        ' the other columns still receive their values.
        Dim cn As SqlConnection

        ' The connection string comes from application settings and is read again on every call,
        ' so a changed setting takes effect on the next fetch.
        Dim sConnectionString As String = My.Settings.ixsaVexConnectionString

        Dim sSQLHoroscope As String

        Dim daHoroscope As SqlDataAdapter
        Dim dsHoroscope As DataSet
        Dim iTotalRecs As Integer

        ' Creating the SqlConnection does not open it. The adapter's Fill opens a closed
        ' connection itself and closes it again when the fill ends.
        cn = New SqlConnection(sConnectionString)

        Try

            ' Get the latest Horoscope data
            sSQLHoroscope = "SELECT TOP 1 * FROM HoroscopeData ORDER BY AddedOn DESC"
            ' TOP 1 with ORDER BY AddedOn DESC returns at most one row, the one with the latest
            ' AddedOn. If several rows share that value, the query does not fix which of them
            ' comes back.
            daHoroscope = New SqlDataAdapter(sSQLHoroscope, cn)
            dsHoroscope = New DataSet()
            ' Fill creates a table named "daHoroscope" in the dataset, and every lookup below uses
            ' that same name, so renaming it here means renaming it in each read.
            daHoroscope.Fill(dsHoroscope, "daHoroscope")
            ' Because of the TOP 1 limit, the count is 0 when the table is empty and 1 otherwise.
            iTotalRecs = dsHoroscope.Tables.Item("daHoroscope").Rows.Count

            ' If a Horoscope message was found, fill the variables
            If iTotalRecs <> 0 Then

                ' Each column is tested with IsDBNull first, so the field receives an empty string
                ' rather than a DBNull value.
                If IsDBNull(dsHoroscope.Tables.Item("daHoroscope").Rows(0)("AddedOn")) Then
                    xHoroscopeDate_A = ""
                Else
                    ' When no row is found, none of these assignments run. The _A fields then keep
                    ' what the previous successful call stored, or their initial values on the
                    ' first call.
                    xHoroscopeDate_A = dsHoroscope.Tables.Item("daHoroscope").Rows(0)("AddedOn")
                End If

                ' Sign columns are read by name in a fixed order. If a column is missing, control
                ' jumps to the Catch block after the earlier fields have already been updated,
                ' leaving the set partly new and partly old.
                If IsDBNull(dsHoroscope.Tables.Item("daHoroscope").Rows(0)("Aries")) Then
                    xAries_A = ""
                Else
                    xAries_A = dsHoroscope.Tables.Item("daHoroscope").Rows(0)("Aries")  ' horoscope text
                End If

                If IsDBNull(dsHoroscope.Tables.Item("daHoroscope").Rows(0)("Taurus")) Then
                    xTaurus_A = ""
                Else
                    xTaurus_A = dsHoroscope.Tables.Item("daHoroscope").Rows(0)("Taurus")  ' horoscope text
                End If

                If IsDBNull(dsHoroscope.Tables.Item("daHoroscope").Rows(0)("Gemini")) Then
                    xGemini_A = ""
                Else
                    xGemini_A = dsHoroscope.Tables.Item("daHoroscope").Rows(0)("Gemini")  ' horoscope text
                End If

                If IsDBNull(dsHoroscope.Tables.Item("daHoroscope").Rows(0)("Cancer")) Then
                    xCancer_A = ""
                Else
                    xCancer_A = dsHoroscope.Tables.Item("daHoroscope").Rows(0)("Cancer")  ' horoscope text
                End If

                If IsDBNull(dsHoroscope.Tables.Item("daHoroscope").Rows(0)("Leo")) Then
                    xLeo_A = ""
                Else
                    xLeo_A = dsHoroscope.Tables.Item("daHoroscope").Rows(0)("Leo")  ' horoscope text
                End If

                If IsDBNull(dsHoroscope.Tables.Item("daHoroscope").Rows(0)("Virgo")) Then
                    xVirgo_A = ""
                Else
                    xVirgo_A = dsHoroscope.Tables.Item("daHoroscope").Rows(0)("Virgo")  ' horoscope text
                End If

                If IsDBNull(dsHoroscope.Tables.Item("daHoroscope").Rows(0)("Libra")) Then
                    xLibra_A = ""
                Else
                    xLibra_A = dsHoroscope.Tables.Item("daHoroscope").Rows(0)("Libra")  ' horoscope text
                End If

                If IsDBNull(dsHoroscope.Tables.Item("daHoroscope").Rows(0)("Scorpio")) Then
                    xScorpio_A = ""
                Else
                    xScorpio_A = dsHoroscope.Tables.Item("daHoroscope").Rows(0)("Scorpio")  ' horoscope text
                End If

                If IsDBNull(dsHoroscope.Tables.Item("daHoroscope").Rows(0)("Sagittarius")) Then
                    xSagittarius_A = ""
                Else
                    xSagittarius_A = dsHoroscope.Tables.Item("daHoroscope").Rows(0)("Sagittarius")  ' horoscope text
                End If

                If IsDBNull(dsHoroscope.Tables.Item("daHoroscope").Rows(0)("Capricorn")) Then
                    xCapricorn_A = ""
                Else
                    xCapricorn_A = dsHoroscope.Tables.Item("daHoroscope").Rows(0)("Capricorn")  ' horoscope text
                End If

                If IsDBNull(dsHoroscope.Tables.Item("daHoroscope").Rows(0)("Aquarius")) Then
                    xAquarius_A = ""
                Else
                    xAquarius_A = dsHoroscope.Tables.Item("daHoroscope").Rows(0)("Aquarius")  ' horoscope text
                End If

                If IsDBNull(dsHoroscope.Tables.Item("daHoroscope").Rows(0)("Pisces")) Then
                    xPisces_A = ""
                Else
                    xPisces_A = dsHoroscope.Tables.Item("daHoroscope").Rows(0)("Pisces")  ' horoscope text
                End If

            End If

            ' Close the database connection
            cn.Close()

        Catch ex As Exception
            ' This close covers a failure while the connection is open. Closing an already closed
            ' connection does nothing, so it is harmless when Fill has already closed it.
            cn.Close()
            ' The message goes to the console and, below, to the status log. Neither step
            ' rethrows, so the caller continues with whatever field values were set before the
            ' error.
            System.Console.WriteLine(ex.Message)

            xFunctionName = "GetHoroscope_A"
            ' xFunctionName and xValue are not local to this routine. Every fetch routine reuses
            ' them as the log arguments, so afterwards they hold the last reported error.
            xValue = "Error: " & ex.Message

            ' UpdateStatusLog receives the routine name and the message with its "Error: " prefix.
            ' A routine copied from this one must change the name string, as each of the four
            ' does.
            Main.UpdateStatusLog(xFunctionName, xValue)

        End Try

    End Sub

    ' Horoscope
    Private Sub GetHoroscope_B()

        ' Same steps as GetHoroscope_A, but writing into the _B fields, so refreshing this set
        ' never alters the values held by the other three.
        Dim cn As SqlConnection

        Dim sConnectionString As String = My.Settings.ixsaVexConnectionString

        Dim sSQLHoroscope As String

        Dim daHoroscope As SqlDataAdapter
        Dim dsHoroscope As DataSet
        Dim iTotalRecs As Integer

        cn = New SqlConnection(sConnectionString)

        Try

            ' Get the latest Horoscope data
            sSQLHoroscope = "SELECT TOP 1 * FROM HoroscopeData ORDER BY AddedOn DESC"
            daHoroscope = New SqlDataAdapter(sSQLHoroscope, cn)
            dsHoroscope = New DataSet()
            ' Each routine builds its own adapter and DataSet, so the four can run in any order
            ' without sharing query results.
            daHoroscope.Fill(dsHoroscope, "daHoroscope")
            iTotalRecs = dsHoroscope.Tables.Item("daHoroscope").Rows.Count

            ' If a Horoscope message was found, fill the variables
            If iTotalRecs <> 0 Then

                ' The NULL-to-empty-string rule and the keep-old-values-on-no-row rule apply here
                ' exactly as in the _A routine.
                If IsDBNull(dsHoroscope.Tables.Item("daHoroscope").Rows(0)("AddedOn")) Then
                    xHoroscopeDate_B = ""
                Else
                    xHoroscopeDate_B = dsHoroscope.Tables.Item("daHoroscope").Rows(0)("AddedOn")
                End If

                If IsDBNull(dsHoroscope.Tables.Item("daHoroscope").Rows(0)("Aries")) Then
                    xAries_B = ""
                Else
                    xAries_B = dsHoroscope.Tables.Item("daHoroscope").Rows(0)("Aries")  ' horoscope text
                End If

                If IsDBNull(dsHoroscope.Tables.Item("daHoroscope").Rows(0)("Taurus")) Then
                    xTaurus_B = ""
                Else
                    xTaurus_B = dsHoroscope.Tables.Item("daHoroscope").Rows(0)("Taurus")  ' horoscope text
                End If

                If IsDBNull(dsHoroscope.Tables.Item("daHoroscope").Rows(0)("Gemini")) Then
                    xGemini_B = ""
                Else
                    xGemini_B = dsHoroscope.Tables.Item("daHoroscope").Rows(0)("Gemini")  ' horoscope text
                End If

                If IsDBNull(dsHoroscope.Tables.Item("daHoroscope").Rows(0)("Cancer")) Then
                    xCancer_B = ""
                Else
                    xCancer_B = dsHoroscope.Tables.Item("daHoroscope").Rows(0)("Cancer")  ' horoscope text
                End If

                If IsDBNull(dsHoroscope.Tables.Item("daHoroscope").Rows(0)("Leo")) Then
                    xLeo_B = ""
                Else
                    xLeo_B = dsHoroscope.Tables.Item("daHoroscope").Rows(0)("Leo")  ' horoscope text
                End If

                If IsDBNull(dsHoroscope.Tables.Item("daHoroscope").Rows(0)("Virgo")) Then
                    xVirgo_B = ""
                Else
                    xVirgo_B = dsHoroscope.Tables.Item("daHoroscope").Rows(0)("Virgo")  ' horoscope text
                End If

                If IsDBNull(dsHoroscope.Tables.Item("daHoroscope").Rows(0)("Libra")) Then
                    xLibra_B = ""
                Else
                    xLibra_B = dsHoroscope.Tables.Item("daHoroscope").Rows(0)("Libra")  ' horoscope text
                End If

                If IsDBNull(dsHoroscope.Tables.Item("daHoroscope").Rows(0)("Scorpio")) Then
                    xScorpio_B = ""
                Else
                    xScorpio_B = dsHoroscope.Tables.Item("daHoroscope").Rows(0)("Scorpio")  ' horoscope text
                End If

                If IsDBNull(dsHoroscope.Tables.Item("daHoroscope").Rows(0)("Sagittarius")) Then
                    xSagittarius_B = ""
                Else
                    xSagittarius_B = dsHoroscope.Tables.Item("daHoroscope").Rows(0)("Sagittarius")  ' horoscope text
                End If

                If IsDBNull(dsHoroscope.Tables.Item("daHoroscope").Rows(0)("Capricorn")) Then
                    xCapricorn_B = ""
                Else
                    xCapricorn_B = dsHoroscope.Tables.Item("daHoroscope").Rows(0)("Capricorn")  ' horoscope text
                End If

                If IsDBNull(dsHoroscope.Tables.Item("daHoroscope").Rows(0)("Aquarius")) Then
                    xAquarius_B = ""
                Else
                    xAquarius_B = dsHoroscope.Tables.Item("daHoroscope").Rows(0)("Aquarius")  ' horoscope text
                End If

                If IsDBNull(dsHoroscope.Tables.Item("daHoroscope").Rows(0)("Pisces")) Then
                    xPisces_B = ""
                Else
                    xPisces_B = dsHoroscope.Tables.Item("daHoroscope").Rows(0)("Pisces")  ' horoscope text
                End If

            End If

            ' Close the database connection
            cn.Close()

        Catch ex As Exception
            cn.Close()
            System.Console.WriteLine(ex.Message)

            ' The name written to the log tells which of the four field sets failed to refresh.
            xFunctionName = "GetHoroscope_B"
            xValue = "Error: " & ex.Message

            Main.UpdateStatusLog(xFunctionName, xValue)

        End Try

    End Sub

    ' Horoscope
    Private Sub GetHoroscope_C()

        ' Same query and column mapping as the other three routines, filling the _C fields.
        Dim cn As SqlConnection

        Dim sConnectionString As String = My.Settings.ixsaVexConnectionString

        Dim sSQLHoroscope As String

        Dim daHoroscope As SqlDataAdapter
        Dim dsHoroscope As DataSet
        Dim iTotalRecs As Integer

        cn = New SqlConnection(sConnectionString)

        Try

            ' Get the latest Horoscope data
            sSQLHoroscope = "SELECT TOP 1 * FROM HoroscopeData ORDER BY AddedOn DESC"
            daHoroscope = New SqlDataAdapter(sSQLHoroscope, cn)
            dsHoroscope = New DataSet()
            daHoroscope.Fill(dsHoroscope, "daHoroscope")
            iTotalRecs = dsHoroscope.Tables.Item("daHoroscope").Rows.Count

            ' If a Horoscope message was found, fill the variables
            If iTotalRecs <> 0 Then

                ' A fetch that finds no row leaves the _C values untouched, so they can be older
                ' than the _A, _B or _D sets if those were refreshed later.
                If IsDBNull(dsHoroscope.Tables.Item("daHoroscope").Rows(0)("AddedOn")) Then
                    xHoroscopeDate_C = ""
                Else
                    xHoroscopeDate_C = dsHoroscope.Tables.Item("daHoroscope").Rows(0)("AddedOn")
                End If

                If IsDBNull(dsHoroscope.Tables.Item("daHoroscope").Rows(0)("Aries")) Then
                    xAries_C = ""
                Else
                    xAries_C = dsHoroscope.Tables.Item("daHoroscope").Rows(0)("Aries")  ' horoscope text
                End If

                If IsDBNull(dsHoroscope.Tables.Item("daHoroscope").Rows(0)("Taurus")) Then
                    xTaurus_C = ""
                Else
                    xTaurus_C = dsHoroscope.Tables.Item("daHoroscope").Rows(0)("Taurus")  ' horoscope text
                End If

                If IsDBNull(dsHoroscope.Tables.Item("daHoroscope").Rows(0)("Gemini")) Then
                    xGemini_C = ""
                Else
                    xGemini_C = dsHoroscope.Tables.Item("daHoroscope").Rows(0)("Gemini")  ' horoscope text
                End If

                If IsDBNull(dsHoroscope.Tables.Item("daHoroscope").Rows(0)("Cancer")) Then
                    xCancer_C = ""
                Else
                    xCancer_C = dsHoroscope.Tables.Item("daHoroscope").Rows(0)("Cancer")  ' horoscope text
                End If

                If IsDBNull(dsHoroscope.Tables.Item("daHoroscope").Rows(0)("Leo")) Then
                    xLeo_C = ""
                Else
                    xLeo_C = dsHoroscope.Tables.Item("daHoroscope").Rows(0)("Leo")  ' horoscope text
                End If

                If IsDBNull(dsHoroscope.Tables.Item("daHoroscope").Rows(0)("Virgo")) Then
                    xVirgo_C = ""
                Else
                    xVirgo_C = dsHoroscope.Tables.Item("daHoroscope").Rows(0)("Virgo")  ' horoscope text
                End If

                If IsDBNull(dsHoroscope.Tables.Item("daHoroscope").Rows(0)("Libra")) Then
                    xLibra_C = ""
                Else
                    xLibra_C = dsHoroscope.Tables.Item("daHoroscope").Rows(0)("Libra")  ' horoscope text
                End If

                If IsDBNull(dsHoroscope.Tables.Item("daHoroscope").Rows(0)("Scorpio")) Then
                    xScorpio_C = ""
                Else
                    xScorpio_C = dsHoroscope.Tables.Item("daHoroscope").Rows(0)("Scorpio")  ' horoscope text
                End If

                If IsDBNull(dsHoroscope.Tables.Item("daHoroscope").Rows(0)("Sagittarius")) Then
                    xSagittarius_C = ""
                Else
                    xSagittarius_C = dsHoroscope.Tables.Item("daHoroscope").Rows(0)("Sagittarius")  ' horoscope text
                End If

                If IsDBNull(dsHoroscope.Tables.Item("daHoroscope").Rows(0)("Capricorn")) Then
                    xCapricorn_C = ""
                Else
                    xCapricorn_C = dsHoroscope.Tables.Item("daHoroscope").Rows(0)("Capricorn")  ' horoscope text
                End If

                If IsDBNull(dsHoroscope.Tables.Item("daHoroscope").Rows(0)("Aquarius")) Then
                    xAquarius_C = ""
                Else
                    xAquarius_C = dsHoroscope.Tables.Item("daHoroscope").Rows(0)("Aquarius")  ' horoscope text
                End If

                If IsDBNull(dsHoroscope.Tables.Item("daHoroscope").Rows(0)("Pisces")) Then
                    xPisces_C = ""
                Else
                    xPisces_C = dsHoroscope.Tables.Item("daHoroscope").Rows(0)("Pisces")  ' horoscope text
                End If

            End If

            ' Close the database connection
            cn.Close()

        Catch ex As Exception
            ' After an error the _C fields keep any values assigned before the failure, and the
            ' error is logged under "GetHoroscope_C".
            cn.Close()
            System.Console.WriteLine(ex.Message)

            xFunctionName = "GetHoroscope_C"
            xValue = "Error: " & ex.Message

            Main.UpdateStatusLog(xFunctionName, xValue)

        End Try

    End Sub

    ' Horoscope
    Private Sub GetHoroscope_D()

        ' Fourth copy of the same routine, filling the _D fields from the newest row.
        Dim cn As SqlConnection

        Dim sConnectionString As String = My.Settings.ixsaVexConnectionString

        Dim sSQLHoroscope As String

        Dim daHoroscope As SqlDataAdapter
        Dim dsHoroscope As DataSet
        Dim iTotalRecs As Integer

        cn = New SqlConnection(sConnectionString)

        Try

            ' Get the latest Horoscope data
            sSQLHoroscope = "SELECT TOP 1 * FROM HoroscopeData ORDER BY AddedOn DESC"
            daHoroscope = New SqlDataAdapter(sSQLHoroscope, cn)
            dsHoroscope = New DataSet()
            ' The table name given to Fill must match the name used in every read below, as in the
            ' other three routines.
            daHoroscope.Fill(dsHoroscope, "daHoroscope")
            iTotalRecs = dsHoroscope.Tables.Item("daHoroscope").Rows.Count

            ' If a Horoscope message was found, fill the variables
            If iTotalRecs <> 0 Then

                ' Column names must match HoroscopeData exactly. A renamed column sends this
                ' routine to the Catch block at that column's read.
                If IsDBNull(dsHoroscope.Tables.Item("daHoroscope").Rows(0)("AddedOn")) Then
                    xHoroscopeDate_D = ""
                Else
                    xHoroscopeDate_D = dsHoroscope.Tables.Item("daHoroscope").Rows(0)("AddedOn")
                End If

                If IsDBNull(dsHoroscope.Tables.Item("daHoroscope").Rows(0)("Aries")) Then
                    xAries_D = ""
                Else
                    xAries_D = dsHoroscope.Tables.Item("daHoroscope").Rows(0)("Aries")  ' horoscope text
                End If

                If IsDBNull(dsHoroscope.Tables.Item("daHoroscope").Rows(0)("Taurus")) Then
                    xTaurus_D = ""
                Else
                    xTaurus_D = dsHoroscope.Tables.Item("daHoroscope").Rows(0)("Taurus")  ' horoscope text
                End If

                If IsDBNull(dsHoroscope.Tables.Item("daHoroscope").Rows(0)("Gemini")) Then
                    xGemini_D = ""
                Else
                    xGemini_D = dsHoroscope.Tables.Item("daHoroscope").Rows(0)("Gemini")  ' horoscope text
                End If

                If IsDBNull(dsHoroscope.Tables.Item("daHoroscope").Rows(0)("Cancer")) Then
                    xCancer_D = ""
                Else
                    xCancer_D = dsHoroscope.Tables.Item("daHoroscope").Rows(0)("Cancer")  ' horoscope text
                End If

                If IsDBNull(dsHoroscope.Tables.Item("daHoroscope").Rows(0)("Leo")) Then
                    xLeo_D = ""
                Else
                    xLeo_D = dsHoroscope.Tables.Item("daHoroscope").Rows(0)("Leo")  ' horoscope text
                End If

                If IsDBNull(dsHoroscope.Tables.Item("daHoroscope").Rows(0)("Virgo")) Then
                    xVirgo_D = ""
                Else
                    xVirgo_D = dsHoroscope.Tables.Item("daHoroscope").Rows(0)("Virgo")  ' horoscope text
                End If

                If IsDBNull(dsHoroscope.Tables.Item("daHoroscope").Rows(0)("Libra")) Then
                    xLibra_D = ""
                Else
                    xLibra_D = dsHoroscope.Tables.Item("daHoroscope").Rows(0)("Libra")  ' horoscope text
                End If

                If IsDBNull(dsHoroscope.Tables.Item("daHoroscope").Rows(0)("Scorpio")) Then
                    xScorpio_D = ""
                Else
                    xScorpio_D = dsHoroscope.Tables.Item("daHoroscope").Rows(0)("Scorpio")  ' horoscope text
                End If

                If IsDBNull(dsHoroscope.Tables.Item("daHoroscope").Rows(0)("Sagittarius")) Then
                    xSagittarius_D = ""
                Else
                    xSagittarius_D = dsHoroscope.Tables.Item("daHoroscope").Rows(0)("Sagittarius")  ' horoscope text
                End If

                If IsDBNull(dsHoroscope.Tables.Item("daHoroscope").Rows(0)("Capricorn")) Then
                    xCapricorn_D = ""
                Else
                    xCapricorn_D = dsHoroscope.Tables.Item("daHoroscope").Rows(0)("Capricorn")  ' horoscope text
                End If

                If IsDBNull(dsHoroscope.Tables.Item("daHoroscope").Rows(0)("Aquarius")) Then
                    xAquarius_D = ""
                Else
                    xAquarius_D = dsHoroscope.Tables.Item("daHoroscope").Rows(0)("Aquarius")  ' horoscope text
                End If

                If IsDBNull(dsHoroscope.Tables.Item("daHoroscope").Rows(0)("Pisces")) Then
                    xPisces_D = ""
                Else
                    xPisces_D = dsHoroscope.Tables.Item("daHoroscope").Rows(0)("Pisces")  ' horoscope text
                End If

            End If

            ' Close the database connection
            cn.Close()

        Catch ex As Exception
            cn.Close()
            System.Console.WriteLine(ex.Message)

            xFunctionName = "GetHoroscope_D"
            xValue = "Error: " & ex.Message

            ' The error is logged with the same "Error: " prefix as the other three, under the
            ' name "GetHoroscope_D".
            Main.UpdateStatusLog(xFunctionName, xValue)

        End Try

    End Sub

    ' ixsaVex Pro logo
    Private Sub DPLogoTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DPLogoTimer.Tick
        ' Flash the ixsaVex Pro Text
        If xDPTextisA = True Then
            ' The image is chosen from the flag's value before the flag is flipped below. With
            ' xDPTextisA True, this tick shows text B and sets the flag False, so the next tick
            ' shows text A and sets it True again.
            pbDPText.Image = My.Resources.ixsaVex_PRO_Text_B
        Else
            pbDPText.Image = My.Resources.ixsaVex_PRO_Text_A
        End If

        ' Flipping the flag after the image swap makes the two images alternate, one per tick, so
        ' the DPLogoTimer interval sets the flash rate.
        If xDPTextisA = True Then
            xDPTextisA = False
        Else
            xDPTextisA = True
        End If

    End Sub

    ' ixsaVex Pro logo
    Private Sub DPLogoPositionTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DPLogoPositionTimer.Tick
        ' Switch to the other top corner and move the ixsaVex Pro logo
        If xDPLogoPosition = "TL" Then
            ' Only the exact value "TL" moves to "TR". "TR" and any other value, including an
            ' unset one, become "TL", so every tick lands in one of the two corners.
            xDPLogoPosition = "TR"
        Else
            xDPLogoPosition = "TL"
        End If

        ' Set the locations for the selected corner
        If xDPLogoPosition = "TL" Then
            ' The top-left corner places the logo 25 pixels from the left and top edges.
            xpbDPLogoLocX = 25
            xpbDPLogoLocY = 25
            xpbDPLogoLocY = 25
            xpbDPTextLocX = 25
            ' The text sits under the logo at 25 plus 105 percent of xpbDPLogoHeight, leaving a
            ' small gap. With a height of 200 that is 25 + 210 = 235, and CInt rounds any
            ' fractional result to a whole pixel.
            xpbDPTextLocY = CInt(25 + (xpbDPLogoHeight * 1.05))
        Else ' "TR"
            ' The top-right corner keeps a 25-pixel margin from the right edge by subtracting the
            ' logo width. With xScreenWidth 1920 and pbDPLogo.Width 300, X is 1920 - 25 - 300 =
            ' 1595.
            xpbDPLogoLocX = xScreenWidth - 25 - pbDPLogo.Width
            xpbDPLogoLocY = 25
            xpbDPLogoLocY = 25
            ' The text X also uses pbDPLogo.Width, not pbDPText.Width, so the text's left edge
            ' lines up with the logo's left edge in both corners.
            xpbDPTextLocX = xScreenWidth - 25 - pbDPLogo.Width
            xpbDPTextLocY = CInt(25 + (xpbDPLogoHeight * 1.05))
        End If

        ' Both locations are computed into the xpb fields first and then applied together, so the
        ' logo and its text move on the same tick.
        pbDPLogo.Location = New Point(xpbDPLogoLocX, xpbDPLogoLocY)
        pbDPText.Location = New Point(xpbDPTextLocX, xpbDPTextLocY)

    End Sub

End Class
