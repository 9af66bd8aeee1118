Option Strict Off
Option Explicit On

Partial Public Class dsLocationDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class LocationRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMo1630_1700Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Mo1630_1700Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMo1630_1700Null()
            Me(Me.tableLocation.Mo1630_1700Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMo1700_1730Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Mo1700_1730Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMo1700_1730Null()
            Me(Me.tableLocation.Mo1700_1730Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMo1730_1800Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Mo1730_1800Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMo1730_1800Null()
            Me(Me.tableLocation.Mo1730_1800Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMo1800_1830Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Mo1800_1830Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMo1800_1830Null()
            Me(Me.tableLocation.Mo1800_1830Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMo1830_1900Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Mo1830_1900Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMo1830_1900Null()
            Me(Me.tableLocation.Mo1830_1900Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMo1900_1930Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Mo1900_1930Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMo1900_1930Null()
            Me(Me.tableLocation.Mo1900_1930Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMo1930_2000Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Mo1930_2000Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMo1930_2000Null()
            Me(Me.tableLocation.Mo1930_2000Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMo2000_2030Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Mo2000_2030Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMo2000_2030Null()
            Me(Me.tableLocation.Mo2000_2030Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMo2030_2100Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Mo2030_2100Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMo2030_2100Null()
            Me(Me.tableLocation.Mo2030_2100Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMo2100_2130Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Mo2100_2130Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMo2100_2130Null()
            Me(Me.tableLocation.Mo2100_2130Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMo2130_2200Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Mo2130_2200Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMo2130_2200Null()
            Me(Me.tableLocation.Mo2130_2200Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMo2200_2230Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Mo2200_2230Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMo2200_2230Null()
            Me(Me.tableLocation.Mo2200_2230Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMo2230_2300Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Mo2230_2300Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMo2230_2300Null()
            Me(Me.tableLocation.Mo2230_2300Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMo2300_2330Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Mo2300_2330Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMo2300_2330Null()
            Me(Me.tableLocation.Mo2300_2330Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMo2330_2400Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Mo2330_2400Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMo2330_2400Null()
            Me(Me.tableLocation.Mo2330_2400Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTu0000_0030Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Tu0000_0030Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTu0000_0030Null()
            Me(Me.tableLocation.Tu0000_0030Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTu0030_0100Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Tu0030_0100Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTu0030_0100Null()
            Me(Me.tableLocation.Tu0030_0100Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTu0100_0130Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Tu0100_0130Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTu0100_0130Null()
            Me(Me.tableLocation.Tu0100_0130Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTu0130_0200Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Tu0130_0200Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTu0130_0200Null()
            Me(Me.tableLocation.Tu0130_0200Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTu0200_0230Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Tu0200_0230Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTu0200_0230Null()
            Me(Me.tableLocation.Tu0200_0230Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTu0230_0300Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Tu0230_0300Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTu0230_0300Null()
            Me(Me.tableLocation.Tu0230_0300Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTu0300_0330Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Tu0300_0330Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTu0300_0330Null()
            Me(Me.tableLocation.Tu0300_0330Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTu0330_0400Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Tu0330_0400Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTu0330_0400Null()
            Me(Me.tableLocation.Tu0330_0400Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTu0400_0430Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Tu0400_0430Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTu0400_0430Null()
            Me(Me.tableLocation.Tu0400_0430Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTu0430_0500Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Tu0430_0500Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTu0430_0500Null()
            Me(Me.tableLocation.Tu0430_0500Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTu0500_0530Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Tu0500_0530Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTu0500_0530Null()
            Me(Me.tableLocation.Tu0500_0530Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTu0530_0600Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Tu0530_0600Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTu0530_0600Null()
            Me(Me.tableLocation.Tu0530_0600Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTu0600_0630Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Tu0600_0630Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTu0600_0630Null()
            Me(Me.tableLocation.Tu0600_0630Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTu0630_0700Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Tu0630_0700Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTu0630_0700Null()
            Me(Me.tableLocation.Tu0630_0700Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTu0700_0730Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Tu0700_0730Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTu0700_0730Null()
            Me(Me.tableLocation.Tu0700_0730Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTu0730_0800Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Tu0730_0800Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTu0730_0800Null()
            Me(Me.tableLocation.Tu0730_0800Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTu0800_0830Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Tu0800_0830Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTu0800_0830Null()
            Me(Me.tableLocation.Tu0800_0830Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTu0830_0900Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Tu0830_0900Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTu0830_0900Null()
            Me(Me.tableLocation.Tu0830_0900Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTu0900_0930Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Tu0900_0930Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTu0900_0930Null()
            Me(Me.tableLocation.Tu0900_0930Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTu0930_1000Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Tu0930_1000Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTu0930_1000Null()
            Me(Me.tableLocation.Tu0930_1000Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTu1000_1030Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Tu1000_1030Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTu1000_1030Null()
            Me(Me.tableLocation.Tu1000_1030Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTu1030_1100Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Tu1030_1100Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTu1030_1100Null()
            Me(Me.tableLocation.Tu1030_1100Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTu1100_1130Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Tu1100_1130Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTu1100_1130Null()
            Me(Me.tableLocation.Tu1100_1130Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTu1130_1200Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Tu1130_1200Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTu1130_1200Null()
            Me(Me.tableLocation.Tu1130_1200Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTu1200_1230Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Tu1200_1230Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTu1200_1230Null()
            Me(Me.tableLocation.Tu1200_1230Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTu1230_1300Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Tu1230_1300Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTu1230_1300Null()
            Me(Me.tableLocation.Tu1230_1300Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTu1300_1330Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Tu1300_1330Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTu1300_1330Null()
            Me(Me.tableLocation.Tu1300_1330Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTu1330_1400Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Tu1330_1400Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTu1330_1400Null()
            Me(Me.tableLocation.Tu1330_1400Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTu1400_1430Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Tu1400_1430Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTu1400_1430Null()
            Me(Me.tableLocation.Tu1400_1430Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTu1430_1500Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Tu1430_1500Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTu1430_1500Null()
            Me(Me.tableLocation.Tu1430_1500Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTu1500_1530Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Tu1500_1530Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTu1500_1530Null()
            Me(Me.tableLocation.Tu1500_1530Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTu1530_1600Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Tu1530_1600Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTu1530_1600Null()
            Me(Me.tableLocation.Tu1530_1600Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTu1600_1630Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Tu1600_1630Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTu1600_1630Null()
            Me(Me.tableLocation.Tu1600_1630Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTu1630_1700Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Tu1630_1700Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTu1630_1700Null()
            Me(Me.tableLocation.Tu1630_1700Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTu1700_1730Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Tu1700_1730Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTu1700_1730Null()
            Me(Me.tableLocation.Tu1700_1730Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTu1730_1800Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Tu1730_1800Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTu1730_1800Null()
            Me(Me.tableLocation.Tu1730_1800Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTu1800_1830Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Tu1800_1830Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTu1800_1830Null()
            Me(Me.tableLocation.Tu1800_1830Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTu1830_1900Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Tu1830_1900Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTu1830_1900Null()
            Me(Me.tableLocation.Tu1830_1900Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTu1900_1930Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Tu1900_1930Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTu1900_1930Null()
            Me(Me.tableLocation.Tu1900_1930Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTu1930_2000Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Tu1930_2000Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTu1930_2000Null()
            Me(Me.tableLocation.Tu1930_2000Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTu2000_2030Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Tu2000_2030Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTu2000_2030Null()
            Me(Me.tableLocation.Tu2000_2030Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTu2030_2100Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Tu2030_2100Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTu2030_2100Null()
            Me(Me.tableLocation.Tu2030_2100Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTu2100_2130Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Tu2100_2130Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTu2100_2130Null()
            Me(Me.tableLocation.Tu2100_2130Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTu2130_2200Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Tu2130_2200Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTu2130_2200Null()
            Me(Me.tableLocation.Tu2130_2200Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTu2200_2230Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Tu2200_2230Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTu2200_2230Null()
            Me(Me.tableLocation.Tu2200_2230Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTu2230_2300Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Tu2230_2300Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTu2230_2300Null()
            Me(Me.tableLocation.Tu2230_2300Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTu2300_2330Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Tu2300_2330Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTu2300_2330Null()
            Me(Me.tableLocation.Tu2300_2330Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTu2330_2400Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Tu2330_2400Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTu2330_2400Null()
            Me(Me.tableLocation.Tu2330_2400Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWe0000_0030Null() As Boolean
            Return Me.IsNull(Me.tableLocation.We0000_0030Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWe0000_0030Null()
            Me(Me.tableLocation.We0000_0030Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWe0030_0100Null() As Boolean
            Return Me.IsNull(Me.tableLocation.We0030_0100Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWe0030_0100Null()
            Me(Me.tableLocation.We0030_0100Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWe0100_0130Null() As Boolean
            Return Me.IsNull(Me.tableLocation.We0100_0130Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWe0100_0130Null()
            Me(Me.tableLocation.We0100_0130Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWe0130_0200Null() As Boolean
            Return Me.IsNull(Me.tableLocation.We0130_0200Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWe0130_0200Null()
            Me(Me.tableLocation.We0130_0200Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWe0200_0230Null() As Boolean
            Return Me.IsNull(Me.tableLocation.We0200_0230Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWe0200_0230Null()
            Me(Me.tableLocation.We0200_0230Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWe0230_0300Null() As Boolean
            Return Me.IsNull(Me.tableLocation.We0230_0300Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWe0230_0300Null()
            Me(Me.tableLocation.We0230_0300Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWe0300_0330Null() As Boolean
            Return Me.IsNull(Me.tableLocation.We0300_0330Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWe0300_0330Null()
            Me(Me.tableLocation.We0300_0330Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWe0330_0400Null() As Boolean
            Return Me.IsNull(Me.tableLocation.We0330_0400Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWe0330_0400Null()
            Me(Me.tableLocation.We0330_0400Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWe0400_0430Null() As Boolean
            Return Me.IsNull(Me.tableLocation.We0400_0430Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWe0400_0430Null()
            Me(Me.tableLocation.We0400_0430Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWe0430_0500Null() As Boolean
            Return Me.IsNull(Me.tableLocation.We0430_0500Column)
        End Function
        
    End Class
    
End Class
