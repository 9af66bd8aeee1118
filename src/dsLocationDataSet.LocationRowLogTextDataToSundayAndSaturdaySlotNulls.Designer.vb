Option Strict Off
Option Explicit On

Partial Public Class dsLocationDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class LocationRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMonitorStateNull()
            Me(Me.tableLocation.MonitorStateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLogTextDataNull() As Boolean
            Return Me.IsNull(Me.tableLocation.LogTextDataColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLogTextDataNull()
            Me(Me.tableLocation.LogTextDataColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDisplayedNull() As Boolean
            Return Me.IsNull(Me.tableLocation.DisplayedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDisplayedNull()
            Me(Me.tableLocation.DisplayedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRevenueNull() As Boolean
            Return Me.IsNull(Me.tableLocation.RevenueColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRevenueNull()
            Me(Me.tableLocation.RevenueColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDialupUsernameNull() As Boolean
            Return Me.IsNull(Me.tableLocation.DialupUsernameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDialupUsernameNull()
            Me(Me.tableLocation.DialupUsernameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDialupPasswordNull() As Boolean
            Return Me.IsNull(Me.tableLocation.DialupPasswordColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDialupPasswordNull()
            Me(Me.tableLocation.DialupPasswordColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDialupNumberNull() As Boolean
            Return Me.IsNull(Me.tableLocation.DialupNumberColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDialupNumberNull()
            Me(Me.tableLocation.DialupNumberColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLastStatusDateNull() As Boolean
            Return Me.IsNull(Me.tableLocation.LastStatusDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLastStatusDateNull()
            Me(Me.tableLocation.LastStatusDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLastStatusTimeNull() As Boolean
            Return Me.IsNull(Me.tableLocation.LastStatusTimeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLastStatusTimeNull()
            Me(Me.tableLocation.LastStatusTimeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMinutesLastActiveNull() As Boolean
            Return Me.IsNull(Me.tableLocation.MinutesLastActiveColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMinutesLastActiveNull()
            Me(Me.tableLocation.MinutesLastActiveColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMondayNull() As Boolean
            Return Me.IsNull(Me.tableLocation.MondayColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMondayNull()
            Me(Me.tableLocation.MondayColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTuesdayNull() As Boolean
            Return Me.IsNull(Me.tableLocation.TuesdayColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTuesdayNull()
            Me(Me.tableLocation.TuesdayColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWednesdayNull() As Boolean
            Return Me.IsNull(Me.tableLocation.WednesdayColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWednesdayNull()
            Me(Me.tableLocation.WednesdayColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsThursdayNull() As Boolean
            Return Me.IsNull(Me.tableLocation.ThursdayColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetThursdayNull()
            Me(Me.tableLocation.ThursdayColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFridayNull() As Boolean
            Return Me.IsNull(Me.tableLocation.FridayColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFridayNull()
            Me(Me.tableLocation.FridayColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSaturdayNull() As Boolean
            Return Me.IsNull(Me.tableLocation.SaturdayColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSaturdayNull()
            Me(Me.tableLocation.SaturdayColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSundayNull() As Boolean
            Return Me.IsNull(Me.tableLocation.SundayColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSundayNull()
            Me(Me.tableLocation.SundayColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSa0000_0030Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Sa0000_0030Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSa0000_0030Null()
            Me(Me.tableLocation.Sa0000_0030Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSa0030_0100Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Sa0030_0100Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSa0030_0100Null()
            Me(Me.tableLocation.Sa0030_0100Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSa0100_0130Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Sa0100_0130Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSa0100_0130Null()
            Me(Me.tableLocation.Sa0100_0130Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSa0130_0200Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Sa0130_0200Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSa0130_0200Null()
            Me(Me.tableLocation.Sa0130_0200Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSa0200_0230Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Sa0200_0230Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSa0200_0230Null()
            Me(Me.tableLocation.Sa0200_0230Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSa0230_0300Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Sa0230_0300Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSa0230_0300Null()
            Me(Me.tableLocation.Sa0230_0300Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSa0300_0330Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Sa0300_0330Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSa0300_0330Null()
            Me(Me.tableLocation.Sa0300_0330Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSa0330_0400Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Sa0330_0400Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSa0330_0400Null()
            Me(Me.tableLocation.Sa0330_0400Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSa0400_0430Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Sa0400_0430Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSa0400_0430Null()
            Me(Me.tableLocation.Sa0400_0430Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSa0430_0500Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Sa0430_0500Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSa0430_0500Null()
            Me(Me.tableLocation.Sa0430_0500Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSa0500_0530Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Sa0500_0530Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSa0500_0530Null()
            Me(Me.tableLocation.Sa0500_0530Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSa0530_0600Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Sa0530_0600Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSa0530_0600Null()
            Me(Me.tableLocation.Sa0530_0600Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSa0600_0630Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Sa0600_0630Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSa0600_0630Null()
            Me(Me.tableLocation.Sa0600_0630Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSa0630_0700Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Sa0630_0700Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSa0630_0700Null()
            Me(Me.tableLocation.Sa0630_0700Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSa0700_0730Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Sa0700_0730Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSa0700_0730Null()
            Me(Me.tableLocation.Sa0700_0730Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSa0730_0800Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Sa0730_0800Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSa0730_0800Null()
            Me(Me.tableLocation.Sa0730_0800Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSa0800_0830Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Sa0800_0830Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSa0800_0830Null()
            Me(Me.tableLocation.Sa0800_0830Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSa0830_0900Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Sa0830_0900Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSa0830_0900Null()
            Me(Me.tableLocation.Sa0830_0900Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSa0900_0930Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Sa0900_0930Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSa0900_0930Null()
            Me(Me.tableLocation.Sa0900_0930Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSa0930_1000Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Sa0930_1000Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSa0930_1000Null()
            Me(Me.tableLocation.Sa0930_1000Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSa1000_1030Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Sa1000_1030Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSa1000_1030Null()
            Me(Me.tableLocation.Sa1000_1030Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSa1030_1100Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Sa1030_1100Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSa1030_1100Null()
            Me(Me.tableLocation.Sa1030_1100Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSa1100_1130Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Sa1100_1130Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSa1100_1130Null()
            Me(Me.tableLocation.Sa1100_1130Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSa1130_1200Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Sa1130_1200Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSa1130_1200Null()
            Me(Me.tableLocation.Sa1130_1200Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSa1200_1230Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Sa1200_1230Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSa1200_1230Null()
            Me(Me.tableLocation.Sa1200_1230Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSa1230_1300Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Sa1230_1300Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSa1230_1300Null()
            Me(Me.tableLocation.Sa1230_1300Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSa1300_1330Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Sa1300_1330Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSa1300_1330Null()
            Me(Me.tableLocation.Sa1300_1330Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSa1330_1400Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Sa1330_1400Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSa1330_1400Null()
            Me(Me.tableLocation.Sa1330_1400Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSa1400_1430Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Sa1400_1430Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSa1400_1430Null()
            Me(Me.tableLocation.Sa1400_1430Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSa1430_1500Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Sa1430_1500Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSa1430_1500Null()
            Me(Me.tableLocation.Sa1430_1500Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSa1500_1530Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Sa1500_1530Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSa1500_1530Null()
            Me(Me.tableLocation.Sa1500_1530Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSa1530_1600Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Sa1530_1600Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSa1530_1600Null()
            Me(Me.tableLocation.Sa1530_1600Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSa1600_1630Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Sa1600_1630Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSa1600_1630Null()
            Me(Me.tableLocation.Sa1600_1630Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSa1630_1700Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Sa1630_1700Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSa1630_1700Null()
            Me(Me.tableLocation.Sa1630_1700Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSa1700_1730Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Sa1700_1730Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSa1700_1730Null()
            Me(Me.tableLocation.Sa1700_1730Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSa1730_1800Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Sa1730_1800Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSa1730_1800Null()
            Me(Me.tableLocation.Sa1730_1800Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSa1800_1830Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Sa1800_1830Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSa1800_1830Null()
            Me(Me.tableLocation.Sa1800_1830Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSa1830_1900Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Sa1830_1900Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSa1830_1900Null()
            Me(Me.tableLocation.Sa1830_1900Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSa1900_1930Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Sa1900_1930Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSa1900_1930Null()
            Me(Me.tableLocation.Sa1900_1930Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSa1930_2000Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Sa1930_2000Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSa1930_2000Null()
            Me(Me.tableLocation.Sa1930_2000Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSa2000_2030Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Sa2000_2030Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSa2000_2030Null()
            Me(Me.tableLocation.Sa2000_2030Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSa2030_2100Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Sa2030_2100Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSa2030_2100Null()
            Me(Me.tableLocation.Sa2030_2100Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSa2100_2130Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Sa2100_2130Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSa2100_2130Null()
            Me(Me.tableLocation.Sa2100_2130Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSa2130_2200Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Sa2130_2200Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSa2130_2200Null()
            Me(Me.tableLocation.Sa2130_2200Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSa2200_2230Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Sa2200_2230Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSa2200_2230Null()
            Me(Me.tableLocation.Sa2200_2230Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSa2230_2300Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Sa2230_2300Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSa2230_2300Null()
            Me(Me.tableLocation.Sa2230_2300Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSa2300_2330Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Sa2300_2330Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSa2300_2330Null()
            Me(Me.tableLocation.Sa2300_2330Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSa2330_2400Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Sa2330_2400Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSa2330_2400Null()
            Me(Me.tableLocation.Sa2330_2400Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSu0000_0030Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Su0000_0030Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSu0000_0030Null()
            Me(Me.tableLocation.Su0000_0030Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSu0030_0100Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Su0030_0100Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSu0030_0100Null()
            Me(Me.tableLocation.Su0030_0100Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSu0100_0130Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Su0100_0130Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSu0100_0130Null()
            Me(Me.tableLocation.Su0100_0130Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSu0130_0200Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Su0130_0200Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSu0130_0200Null()
            Me(Me.tableLocation.Su0130_0200Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSu0200_0230Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Su0200_0230Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSu0200_0230Null()
            Me(Me.tableLocation.Su0200_0230Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSu0230_0300Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Su0230_0300Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSu0230_0300Null()
            Me(Me.tableLocation.Su0230_0300Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSu0300_0330Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Su0300_0330Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSu0300_0330Null()
            Me(Me.tableLocation.Su0300_0330Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSu0330_0400Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Su0330_0400Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSu0330_0400Null()
            Me(Me.tableLocation.Su0330_0400Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSu0400_0430Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Su0400_0430Column)
        End Function
        
    End Class
    
End Class
