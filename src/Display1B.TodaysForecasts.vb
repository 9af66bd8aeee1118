' Reads current conditions and the first forecast day's highs and lows from the WeatherData table
' for four ZIP codes, one method per code, and copies them into form fields whose names end in _A,
' _B, _C or _D. GetTodaysForecasts_A pairs xWeatherZipCode1 with the _A fields, and B, C and D
' pair the same way with codes 2, 3 and 4. Each method builds its own connection from the same
' settings value, runs one parameterized SELECT into a fresh DataSet and reads only the first row
' returned. None of the four calls another or touches another's fields, so they can run in any
' order, but the matching ZIP field must be set before the call. Failures are reported through the
' shared xFunctionName and xValue fields passed to Main.UpdateStatusLog.
Partial Public Class Display1B
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Fills the eleven _A fields from the WeatherData row whose Zip equals xWeatherZipCode1. A
	''' NULL column becomes an empty string, but when no row matches nothing is assigned, so every
	''' _A field keeps whatever it held before, which may be data for an earlier ZIP.
	''' </summary>
	Private Sub GetTodaysForecasts_A()
		Dim ConnectionString As String
		ConnectionString = My.Settings.ixsaVexConnectionString
		' The connection is constructed outside the Try, so an exception raised here, such as one
		' for a malformed connection string, is not caught by this method and goes to the caller
		' rather than to the status log.
		Dim myConnection As New SqlClient.SqlConnection(ConnectionString)
		Try
			'GET TODAY'S DATA
			Dim dataAdapter As SqlClient.SqlDataAdapter
			Dim dataSet As DataSet
			Dim SqlString As String
			'FIRST GET ALL TODAY'S DATA
			SqlString = "SELECT TempF, TempC, Wx, Icon, RelativeHumidity, WindSpeedMPH, WindDirectionEng, ForecastHiF1, ForecastHiC1, ForecastLoF1, ForecastLoC1 FROM WeatherData WHERE Zip = @Zip"
			dataAdapter = New SqlClient.SqlDataAdapter(SqlString, myConnection)
			' If turns a Nothing ZIP into an empty string so the parameter always has a value; the
			' query then matches only rows whose Zip is exactly empty, and rows with a NULL Zip
			' never match because SQL equality with NULL is not true.
			dataAdapter.SelectCommand.Parameters.AddWithValue("@Zip", If(xWeatherZipCode1, ""))
			dataSet = New DataSet
			' Fill opens the closed connection itself, runs the query and closes it again, loading
			' the rows into a table named daForecasts that every lookup below finds by that exact
			' name.
			dataAdapter.Fill(dataSet, "daForecasts")
			Dim xRecsFound As Integer = dataSet.Tables("daForecasts").Rows.Count
			' Only row 0 is read. If two rows share the ZIP, Rows.Count is 2 and the second is
			' ignored; with no ORDER BY in the query, which row comes first is up to the server.
			' With zero rows the whole block is skipped.
			If xRecsFound <> 0 Then
				'=========================================================================================
				'DATA FIELDS TO SAVE
				'=========================================================================================
				If IsDBNull(dataSet.Tables("daForecasts").Rows(0)("TempF")) Then
					xTempF_A = ""
				Else
					' The row returns the value as Object, and it is assigned as is, converted
					' implicitly if the field's type requires it.
					xTempF_A = dataSet.Tables("daForecasts").Rows(0)("TempF")
				End If
				'=========================================================================================
				If IsDBNull(dataSet.Tables("daForecasts").Rows(0)("TempC")) Then
					xTempC_A = ""
				Else
					xTempC_A = dataSet.Tables("daForecasts").Rows(0)("TempC")
				End If
				'=========================================================================================
				If IsDBNull(dataSet.Tables("daForecasts").Rows(0)("Wx")) Then
					xWx_A = ""
				Else
					xWx_A = dataSet.Tables("daForecasts").Rows(0)("Wx")
				End If
				'=========================================================================================
				If IsDBNull(dataSet.Tables("daForecasts").Rows(0)("Icon")) Then
					xIcon_A = ""
				Else
					xIcon_A = dataSet.Tables("daForecasts").Rows(0)("Icon")
				End If
				'=========================================================================================
				If IsDBNull(dataSet.Tables("daForecasts").Rows(0)("RelativeHumidity")) Then
					xRelativeHumidity_A = ""
				Else
					xRelativeHumidity_A = dataSet.Tables("daForecasts").Rows(0)("RelativeHumidity")
				End If
				'=========================================================================================
				If IsDBNull(dataSet.Tables("daForecasts").Rows(0)("WindSpeedMPH")) Then
					xWindSpeedMPH_A = ""
				Else
					xWindSpeedMPH_A = dataSet.Tables("daForecasts").Rows(0)("WindSpeedMPH")
				End If
				'=========================================================================================
				If IsDBNull(dataSet.Tables("daForecasts").Rows(0)("WindDirectionEng")) Then
					xWindDirectionEng_A = ""
				Else
					xWindDirectionEng_A = dataSet.Tables("daForecasts").Rows(0)("WindDirectionEng")
				End If
				'=========================================================================================
				If IsDBNull(dataSet.Tables("daForecasts").Rows(0)("ForecastHiF1")) Then
					xForecastHiF1_A = ""
				Else
					xForecastHiF1_A = dataSet.Tables("daForecasts").Rows(0)("ForecastHiF1")
				End If
				'=========================================================================================
				If IsDBNull(dataSet.Tables("daForecasts").Rows(0)("ForecastHiC1")) Then
					xForecastHiC1_A = ""
				Else
					xForecastHiC1_A = dataSet.Tables("daForecasts").Rows(0)("ForecastHiC1")
				End If
				'=========================================================================================
				If IsDBNull(dataSet.Tables("daForecasts").Rows(0)("ForecastLoF1")) Then
					xForecastLoF1_A = ""
				Else
					xForecastLoF1_A = dataSet.Tables("daForecasts").Rows(0)("ForecastLoF1")
				End If
				'=========================================================================================
				If IsDBNull(dataSet.Tables("daForecasts").Rows(0)("ForecastLoC1")) Then
					xForecastLoC1_A = ""
				Else
					xForecastLoC1_A = dataSet.Tables("daForecasts").Rows(0)("ForecastLoC1")
				End If
			End If
			' Close has no effect if Fill already closed the connection, so calling it here and
			' again in the Catch does no harm.
			myConnection.Close()
		Catch ex As Exception
			' Reached when any step throws; by then the _A fields assigned before the failure hold
			' new values while the later ones still hold old ones, since nothing is rolled back.
			myConnection.Close()
			Console.WriteLine(ex.Message)
			' xFunctionName and xValue are shared fields that the other three methods also
			' overwrite in their Catch blocks, so they describe only the most recent error.
			xFunctionName = "GetTodaysForecasts_A"
			xValue = "Error: " & ex.Message
			' The method name is a hand-typed string and has to be changed along with the method
			' if it is renamed, or log entries will point to the wrong place.
			Main.UpdateStatusLog(xFunctionName, xValue)
		End Try
	End Sub

	''' <summary>
	''' Same steps as GetTodaysForecasts_A, but reads xWeatherZipCode2 and writes only the _B
	''' fields; changing the query or column handling here without changing the other three leaves
	''' the four field sets filled differently.
	''' </summary>
	Private Sub GetTodaysForecasts_B()
		Dim ConnectionString As String
		ConnectionString = My.Settings.ixsaVexConnectionString
		Dim myConnection As New SqlClient.SqlConnection(ConnectionString)
		Try
			'GET TODAY'S DATA
			Dim dataAdapter As SqlClient.SqlDataAdapter
			Dim dataSet As DataSet
			Dim SqlString As String
			'FIRST GET ALL TODAY'S DATA
			SqlString = "SELECT TempF, TempC, Wx, Icon, RelativeHumidity, WindSpeedMPH, WindDirectionEng, ForecastHiF1, ForecastHiC1, ForecastLoF1, ForecastLoC1 FROM WeatherData WHERE Zip = @Zip"
			dataAdapter = New SqlClient.SqlDataAdapter(SqlString, myConnection)
			' The second ZIP field is the only link between this method and its location; the _B
			' suffix and the 2 must stay paired.
			dataAdapter.SelectCommand.Parameters.AddWithValue("@Zip", If(xWeatherZipCode2, ""))
			dataSet = New DataSet
			dataAdapter.Fill(dataSet, "daForecasts")
			Dim xRecsFound As Integer = dataSet.Tables("daForecasts").Rows.Count
			' When the second ZIP has no row, the _B fields are left untouched, whereas a matching
			' row with a NULL column does clear that field to an empty string.
			If xRecsFound <> 0 Then
				'=========================================================================================
				'DATA FIELDS TO SAVE
				'=========================================================================================
				If IsDBNull(dataSet.Tables("daForecasts").Rows(0)("TempF")) Then
					xTempF_B = ""
				Else
					xTempF_B = dataSet.Tables("daForecasts").Rows(0)("TempF")
				End If
				'=========================================================================================
				If IsDBNull(dataSet.Tables("daForecasts").Rows(0)("TempC")) Then
					xTempC_B = ""
				Else
					xTempC_B = dataSet.Tables("daForecasts").Rows(0)("TempC")
				End If
				'=========================================================================================
				If IsDBNull(dataSet.Tables("daForecasts").Rows(0)("Wx")) Then
					xWx_B = ""
				Else
					xWx_B = dataSet.Tables("daForecasts").Rows(0)("Wx")
				End If
				'=========================================================================================
				If IsDBNull(dataSet.Tables("daForecasts").Rows(0)("Icon")) Then
					xIcon_B = ""
				Else
					xIcon_B = dataSet.Tables("daForecasts").Rows(0)("Icon")
				End If
				'=========================================================================================
				If IsDBNull(dataSet.Tables("daForecasts").Rows(0)("RelativeHumidity")) Then
					xRelativeHumidity_B = ""
				Else
					xRelativeHumidity_B = dataSet.Tables("daForecasts").Rows(0)("RelativeHumidity")
				End If
				'=========================================================================================
				If IsDBNull(dataSet.Tables("daForecasts").Rows(0)("WindSpeedMPH")) Then
					xWindSpeedMPH_B = ""
				Else
					xWindSpeedMPH_B = dataSet.Tables("daForecasts").Rows(0)("WindSpeedMPH")
				End If
				'=========================================================================================
				If IsDBNull(dataSet.Tables("daForecasts").Rows(0)("WindDirectionEng")) Then
					xWindDirectionEng_B = ""
				Else
					xWindDirectionEng_B = dataSet.Tables("daForecasts").Rows(0)("WindDirectionEng")
				End If
				'=========================================================================================
				If IsDBNull(dataSet.Tables("daForecasts").Rows(0)("ForecastHiF1")) Then
					xForecastHiF1_B = ""
				Else
					xForecastHiF1_B = dataSet.Tables("daForecasts").Rows(0)("ForecastHiF1")
				End If
				'=========================================================================================
				If IsDBNull(dataSet.Tables("daForecasts").Rows(0)("ForecastHiC1")) Then
					xForecastHiC1_B = ""
				Else
					xForecastHiC1_B = dataSet.Tables("daForecasts").Rows(0)("ForecastHiC1")
				End If
				'=========================================================================================
				If IsDBNull(dataSet.Tables("daForecasts").Rows(0)("ForecastLoF1")) Then
					xForecastLoF1_B = ""
				Else
					xForecastLoF1_B = dataSet.Tables("daForecasts").Rows(0)("ForecastLoF1")
				End If
				'=========================================================================================
				If IsDBNull(dataSet.Tables("daForecasts").Rows(0)("ForecastLoC1")) Then
					xForecastLoC1_B = ""
				Else
					xForecastLoC1_B = dataSet.Tables("daForecasts").Rows(0)("ForecastLoC1")
				End If
			End If
			' Closing here ends the success path; the connection object is not reused by any later
			' call.
			myConnection.Close()
		Catch ex As Exception
			myConnection.Close()
			Console.WriteLine(ex.Message)
			' This name lets log entries from the _B set be told apart from those of the other
			' three.
			xFunctionName = "GetTodaysForecasts_B"
			xValue = "Error: " & ex.Message
			Main.UpdateStatusLog(xFunctionName, xValue)
		End Try
	End Sub

	''' <summary>
	''' Fills the _C fields from the row for xWeatherZipCode3, with its own connection and DataSet,
	''' so the only state it shares with the other methods is the settings value and the
	''' error-reporting fields.
	''' </summary>
	Private Sub GetTodaysForecasts_C()
		Dim ConnectionString As String
		ConnectionString = My.Settings.ixsaVexConnectionString
		Dim myConnection As New SqlClient.SqlConnection(ConnectionString)
		Try
			'GET TODAY'S DATA
			Dim dataAdapter As SqlClient.SqlDataAdapter
			Dim dataSet As DataSet
			Dim SqlString As String
			'FIRST GET ALL TODAY'S DATA
			SqlString = "SELECT TempF, TempC, Wx, Icon, RelativeHumidity, WindSpeedMPH, WindDirectionEng, ForecastHiF1, ForecastHiC1, ForecastLoF1, ForecastLoC1 FROM WeatherData WHERE Zip = @Zip"
			dataAdapter = New SqlClient.SqlDataAdapter(SqlString, myConnection)
			' If the third ZIP field is Nothing, the parameter becomes an empty string and
			' normally no row matches, leaving every _C field unchanged.
			dataAdapter.SelectCommand.Parameters.AddWithValue("@Zip", If(xWeatherZipCode3, ""))
			dataSet = New DataSet
			dataAdapter.Fill(dataSet, "daForecasts")
			Dim xRecsFound As Integer = dataSet.Tables("daForecasts").Rows.Count
			' xRecsFound serves only as a zero or nonzero test; any count above one is treated the
			' same as one.
			If xRecsFound <> 0 Then
				'=========================================================================================
				'DATA FIELDS TO SAVE
				'=========================================================================================
				If IsDBNull(dataSet.Tables("daForecasts").Rows(0)("TempF")) Then
					xTempF_C = ""
				Else
					xTempF_C = dataSet.Tables("daForecasts").Rows(0)("TempF")
				End If
				'=========================================================================================
				If IsDBNull(dataSet.Tables("daForecasts").Rows(0)("TempC")) Then
					xTempC_C = ""
				Else
					xTempC_C = dataSet.Tables("daForecasts").Rows(0)("TempC")
				End If
				'=========================================================================================
				If IsDBNull(dataSet.Tables("daForecasts").Rows(0)("Wx")) Then
					xWx_C = ""
				Else
					xWx_C = dataSet.Tables("daForecasts").Rows(0)("Wx")
				End If
				'=========================================================================================
				If IsDBNull(dataSet.Tables("daForecasts").Rows(0)("Icon")) Then
					xIcon_C = ""
				Else
					xIcon_C = dataSet.Tables("daForecasts").Rows(0)("Icon")
				End If
				'=========================================================================================
				If IsDBNull(dataSet.Tables("daForecasts").Rows(0)("RelativeHumidity")) Then
					xRelativeHumidity_C = ""
				Else
					' For example, a NULL RelativeHumidity gives xRelativeHumidity_C an empty
					' string, while a stored value is copied across.
					xRelativeHumidity_C = dataSet.Tables("daForecasts").Rows(0)("RelativeHumidity")
				End If
				'=========================================================================================
				If IsDBNull(dataSet.Tables("daForecasts").Rows(0)("WindSpeedMPH")) Then
					xWindSpeedMPH_C = ""
				Else
					xWindSpeedMPH_C = dataSet.Tables("daForecasts").Rows(0)("WindSpeedMPH")
				End If
				'=========================================================================================
				If IsDBNull(dataSet.Tables("daForecasts").Rows(0)("WindDirectionEng")) Then
					xWindDirectionEng_C = ""
				Else
					xWindDirectionEng_C = dataSet.Tables("daForecasts").Rows(0)("WindDirectionEng")
				End If
				'=========================================================================================
				If IsDBNull(dataSet.Tables("daForecasts").Rows(0)("ForecastHiF1")) Then
					xForecastHiF1_C = ""
				Else
					xForecastHiF1_C = dataSet.Tables("daForecasts").Rows(0)("ForecastHiF1")
				End If
				'=========================================================================================
				If IsDBNull(dataSet.Tables("daForecasts").Rows(0)("ForecastHiC1")) Then
					xForecastHiC1_C = ""
				Else
					xForecastHiC1_C = dataSet.Tables("daForecasts").Rows(0)("ForecastHiC1")
				End If
				'=========================================================================================
				If IsDBNull(dataSet.Tables("daForecasts").Rows(0)("ForecastLoF1")) Then
					xForecastLoF1_C = ""
				Else
					xForecastLoF1_C = dataSet.Tables("daForecasts").Rows(0)("ForecastLoF1")
				End If
				'=========================================================================================
				If IsDBNull(dataSet.Tables("daForecasts").Rows(0)("ForecastLoC1")) Then
					xForecastLoC1_C = ""
				Else
					xForecastLoC1_C = dataSet.Tables("daForecasts").Rows(0)("ForecastLoC1")
				End If
			End If
			myConnection.Close()
		Catch ex As Exception
			' The Catch takes every Exception type, so a failure never reaches the caller; it only
			' appears on the console and in the status log.
			myConnection.Close()
			Console.WriteLine(ex.Message)
			xFunctionName = "GetTodaysForecasts_C"
			xValue = "Error: " & ex.Message
			Main.UpdateStatusLog(xFunctionName, xValue)
		End Try
	End Sub

	''' <summary>
	''' Fills the _D fields from the row for xWeatherZipCode4 in the same way; of the four methods,
	''' only the ZIP field, the field suffix and the logged name differ.
	''' </summary>
	Private Sub GetTodaysForecasts_D()
		Dim ConnectionString As String
		ConnectionString = My.Settings.ixsaVexConnectionString
		Dim myConnection As New SqlClient.SqlConnection(ConnectionString)
		Try
			'GET TODAY'S DATA
			Dim dataAdapter As SqlClient.SqlDataAdapter
			Dim dataSet As DataSet
			Dim SqlString As String
			'FIRST GET ALL TODAY'S DATA
			SqlString = "SELECT TempF, TempC, Wx, Icon, RelativeHumidity, WindSpeedMPH, WindDirectionEng, ForecastHiF1, ForecastHiC1, ForecastLoF1, ForecastLoC1 FROM WeatherData WHERE Zip = @Zip"
			dataAdapter = New SqlClient.SqlDataAdapter(SqlString, myConnection)
			' The fourth ZIP field supplies the parameter, with Nothing treated as an empty string
			' as in the other three methods.
			dataAdapter.SelectCommand.Parameters.AddWithValue("@Zip", If(xWeatherZipCode4, ""))
			dataSet = New DataSet
			dataAdapter.Fill(dataSet, "daForecasts")
			Dim xRecsFound As Integer = dataSet.Tables("daForecasts").Rows.Count
			' A count of zero skips every assignment, so the _D fields keep their previous
			' contents.
			If xRecsFound <> 0 Then
				'=========================================================================================
				'DATA FIELDS TO SAVE
				'=========================================================================================
				If IsDBNull(dataSet.Tables("daForecasts").Rows(0)("TempF")) Then
					xTempF_D = ""
				Else
					xTempF_D = dataSet.Tables("daForecasts").Rows(0)("TempF")
				End If
				'=========================================================================================
				If IsDBNull(dataSet.Tables("daForecasts").Rows(0)("TempC")) Then
					xTempC_D = ""
				Else
					xTempC_D = dataSet.Tables("daForecasts").Rows(0)("TempC")
				End If
				'=========================================================================================
				If IsDBNull(dataSet.Tables("daForecasts").Rows(0)("Wx")) Then
					xWx_D = ""
				Else
					xWx_D = dataSet.Tables("daForecasts").Rows(0)("Wx")
				End If
				'=========================================================================================
				If IsDBNull(dataSet.Tables("daForecasts").Rows(0)("Icon")) Then
					xIcon_D = ""
				Else
					xIcon_D = dataSet.Tables("daForecasts").Rows(0)("Icon")
				End If
				'=========================================================================================
				If IsDBNull(dataSet.Tables("daForecasts").Rows(0)("RelativeHumidity")) Then
					xRelativeHumidity_D = ""
				Else
					xRelativeHumidity_D = dataSet.Tables("daForecasts").Rows(0)("RelativeHumidity")
				End If
				'=========================================================================================
				If IsDBNull(dataSet.Tables("daForecasts").Rows(0)("WindSpeedMPH")) Then
					xWindSpeedMPH_D = ""
				Else
					xWindSpeedMPH_D = dataSet.Tables("daForecasts").Rows(0)("WindSpeedMPH")
				End If
				'=========================================================================================
				If IsDBNull(dataSet.Tables("daForecasts").Rows(0)("WindDirectionEng")) Then
					xWindDirectionEng_D = ""
				Else
					xWindDirectionEng_D = dataSet.Tables("daForecasts").Rows(0)("WindDirectionEng")
				End If
				'=========================================================================================
				If IsDBNull(dataSet.Tables("daForecasts").Rows(0)("ForecastHiF1")) Then
					xForecastHiF1_D = ""
				Else
					xForecastHiF1_D = dataSet.Tables("daForecasts").Rows(0)("ForecastHiF1")
				End If
				'=========================================================================================
				If IsDBNull(dataSet.Tables("daForecasts").Rows(0)("ForecastHiC1")) Then
					xForecastHiC1_D = ""
				Else
					xForecastHiC1_D = dataSet.Tables("daForecasts").Rows(0)("ForecastHiC1")
				End If
				'=========================================================================================
				If IsDBNull(dataSet.Tables("daForecasts").Rows(0)("ForecastLoF1")) Then
					xForecastLoF1_D = ""
				Else
					xForecastLoF1_D = dataSet.Tables("daForecasts").Rows(0)("ForecastLoF1")
				End If
				'=========================================================================================
				If IsDBNull(dataSet.Tables("daForecasts").Rows(0)("ForecastLoC1")) Then
					xForecastLoC1_D = ""
				Else
					' Last of the eleven columns; once this runs without error, all _D fields come
					' from the same database row.
					xForecastLoC1_D = dataSet.Tables("daForecasts").Rows(0)("ForecastLoC1")
				End If
			End If
			myConnection.Close()
		Catch ex As Exception
			myConnection.Close()
			Console.WriteLine(ex.Message)
			xFunctionName = "GetTodaysForecasts_D"
			xValue = "Error: " & ex.Message
			' After logging, the method returns normally, so the call itself gives no sign that
			' the _D fields were not refreshed.
			Main.UpdateStatusLog(xFunctionName, xValue)
		End Try
	End Sub

End Class
