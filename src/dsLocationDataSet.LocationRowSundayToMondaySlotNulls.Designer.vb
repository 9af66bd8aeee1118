Option Strict Off
Option Explicit On

Partial Public Class dsLocationDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class LocationRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSu0400_0430Null()
            Me(Me.tableLocation.Su0400_0430Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSu0430_0500Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Su0430_0500Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSu0430_0500Null()
            Me(Me.tableLocation.Su0430_0500Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSu0500_0530Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Su0500_0530Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSu0500_0530Null()
            Me(Me.tableLocation.Su0500_0530Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSu0530_0600Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Su0530_0600Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSu0530_0600Null()
            Me(Me.tableLocation.Su0530_0600Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSu0600_0630Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Su0600_0630Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSu0600_0630Null()
            Me(Me.tableLocation.Su0600_0630Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSu0630_0700Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Su0630_0700Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSu0630_0700Null()
            Me(Me.tableLocation.Su0630_0700Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSu0700_0730Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Su0700_0730Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSu0700_0730Null()
            Me(Me.tableLocation.Su0700_0730Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSu0730_0800Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Su0730_0800Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSu0730_0800Null()
            Me(Me.tableLocation.Su0730_0800Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSu0800_0830Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Su0800_0830Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSu0800_0830Null()
            Me(Me.tableLocation.Su0800_0830Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSu0830_0900Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Su0830_0900Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSu0830_0900Null()
            Me(Me.tableLocation.Su0830_0900Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSu0900_0930Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Su0900_0930Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSu0900_0930Null()
            Me(Me.tableLocation.Su0900_0930Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSu0930_1000Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Su0930_1000Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSu0930_1000Null()
            Me(Me.tableLocation.Su0930_1000Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSu1000_1030Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Su1000_1030Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSu1000_1030Null()
            Me(Me.tableLocation.Su1000_1030Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSu1030_1100Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Su1030_1100Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSu1030_1100Null()
            Me(Me.tableLocation.Su1030_1100Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSu1100_1130Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Su1100_1130Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSu1100_1130Null()
            Me(Me.tableLocation.Su1100_1130Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSu1130_1200Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Su1130_1200Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSu1130_1200Null()
            Me(Me.tableLocation.Su1130_1200Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSu1200_1230Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Su1200_1230Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSu1200_1230Null()
            Me(Me.tableLocation.Su1200_1230Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSu1230_1300Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Su1230_1300Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSu1230_1300Null()
            Me(Me.tableLocation.Su1230_1300Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSu1300_1330Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Su1300_1330Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSu1300_1330Null()
            Me(Me.tableLocation.Su1300_1330Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSu1330_1400Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Su1330_1400Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSu1330_1400Null()
            Me(Me.tableLocation.Su1330_1400Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSu1400_1430Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Su1400_1430Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSu1400_1430Null()
            Me(Me.tableLocation.Su1400_1430Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSu1430_1500Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Su1430_1500Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSu1430_1500Null()
            Me(Me.tableLocation.Su1430_1500Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSu1500_1530Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Su1500_1530Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSu1500_1530Null()
            Me(Me.tableLocation.Su1500_1530Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSu1530_1600Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Su1530_1600Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSu1530_1600Null()
            Me(Me.tableLocation.Su1530_1600Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSu1600_1630Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Su1600_1630Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSu1600_1630Null()
            Me(Me.tableLocation.Su1600_1630Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSu1630_1700Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Su1630_1700Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSu1630_1700Null()
            Me(Me.tableLocation.Su1630_1700Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSu1700_1730Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Su1700_1730Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSu1700_1730Null()
            Me(Me.tableLocation.Su1700_1730Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSu1730_1800Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Su1730_1800Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSu1730_1800Null()
            Me(Me.tableLocation.Su1730_1800Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSu1800_1830Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Su1800_1830Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSu1800_1830Null()
            Me(Me.tableLocation.Su1800_1830Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSu1830_1900Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Su1830_1900Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSu1830_1900Null()
            Me(Me.tableLocation.Su1830_1900Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSu1900_1930Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Su1900_1930Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSu1900_1930Null()
            Me(Me.tableLocation.Su1900_1930Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSu1930_2000Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Su1930_2000Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSu1930_2000Null()
            Me(Me.tableLocation.Su1930_2000Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSu2000_2030Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Su2000_2030Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSu2000_2030Null()
            Me(Me.tableLocation.Su2000_2030Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSu2030_2100Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Su2030_2100Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSu2030_2100Null()
            Me(Me.tableLocation.Su2030_2100Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSu2100_2130Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Su2100_2130Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSu2100_2130Null()
            Me(Me.tableLocation.Su2100_2130Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSu2130_2200Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Su2130_2200Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSu2130_2200Null()
            Me(Me.tableLocation.Su2130_2200Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSu2200_2230Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Su2200_2230Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSu2200_2230Null()
            Me(Me.tableLocation.Su2200_2230Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSu2230_2300Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Su2230_2300Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSu2230_2300Null()
            Me(Me.tableLocation.Su2230_2300Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSu2300_2330Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Su2300_2330Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSu2300_2330Null()
            Me(Me.tableLocation.Su2300_2330Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSu2330_2400Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Su2330_2400Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSu2330_2400Null()
            Me(Me.tableLocation.Su2330_2400Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMo0000_0030Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Mo0000_0030Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMo0000_0030Null()
            Me(Me.tableLocation.Mo0000_0030Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMo0030_0100Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Mo0030_0100Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMo0030_0100Null()
            Me(Me.tableLocation.Mo0030_0100Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMo0100_0130Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Mo0100_0130Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMo0100_0130Null()
            Me(Me.tableLocation.Mo0100_0130Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMo0130_0200Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Mo0130_0200Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMo0130_0200Null()
            Me(Me.tableLocation.Mo0130_0200Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMo0200_0230Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Mo0200_0230Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMo0200_0230Null()
            Me(Me.tableLocation.Mo0200_0230Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMo0230_0300Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Mo0230_0300Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMo0230_0300Null()
            Me(Me.tableLocation.Mo0230_0300Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMo0300_0330Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Mo0300_0330Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMo0300_0330Null()
            Me(Me.tableLocation.Mo0300_0330Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMo0330_0400Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Mo0330_0400Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMo0330_0400Null()
            Me(Me.tableLocation.Mo0330_0400Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMo0400_0430Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Mo0400_0430Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMo0400_0430Null()
            Me(Me.tableLocation.Mo0400_0430Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMo0430_0500Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Mo0430_0500Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMo0430_0500Null()
            Me(Me.tableLocation.Mo0430_0500Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMo0500_0530Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Mo0500_0530Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMo0500_0530Null()
            Me(Me.tableLocation.Mo0500_0530Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMo0530_0600Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Mo0530_0600Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMo0530_0600Null()
            Me(Me.tableLocation.Mo0530_0600Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMo0600_0630Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Mo0600_0630Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMo0600_0630Null()
            Me(Me.tableLocation.Mo0600_0630Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMo0630_0700Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Mo0630_0700Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMo0630_0700Null()
            Me(Me.tableLocation.Mo0630_0700Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMo0700_0730Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Mo0700_0730Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMo0700_0730Null()
            Me(Me.tableLocation.Mo0700_0730Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMo0730_0800Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Mo0730_0800Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMo0730_0800Null()
            Me(Me.tableLocation.Mo0730_0800Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMo0800_0830Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Mo0800_0830Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMo0800_0830Null()
            Me(Me.tableLocation.Mo0800_0830Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMo0830_0900Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Mo0830_0900Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMo0830_0900Null()
            Me(Me.tableLocation.Mo0830_0900Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMo0900_0930Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Mo0900_0930Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMo0900_0930Null()
            Me(Me.tableLocation.Mo0900_0930Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMo0930_1000Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Mo0930_1000Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMo0930_1000Null()
            Me(Me.tableLocation.Mo0930_1000Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMo1000_1030Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Mo1000_1030Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMo1000_1030Null()
            Me(Me.tableLocation.Mo1000_1030Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMo1030_1100Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Mo1030_1100Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMo1030_1100Null()
            Me(Me.tableLocation.Mo1030_1100Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMo1100_1130Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Mo1100_1130Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMo1100_1130Null()
            Me(Me.tableLocation.Mo1100_1130Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMo1130_1200Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Mo1130_1200Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMo1130_1200Null()
            Me(Me.tableLocation.Mo1130_1200Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMo1200_1230Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Mo1200_1230Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMo1200_1230Null()
            Me(Me.tableLocation.Mo1200_1230Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMo1230_1300Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Mo1230_1300Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMo1230_1300Null()
            Me(Me.tableLocation.Mo1230_1300Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMo1300_1330Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Mo1300_1330Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMo1300_1330Null()
            Me(Me.tableLocation.Mo1300_1330Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMo1330_1400Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Mo1330_1400Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMo1330_1400Null()
            Me(Me.tableLocation.Mo1330_1400Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMo1400_1430Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Mo1400_1430Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMo1400_1430Null()
            Me(Me.tableLocation.Mo1400_1430Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMo1430_1500Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Mo1430_1500Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMo1430_1500Null()
            Me(Me.tableLocation.Mo1430_1500Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMo1500_1530Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Mo1500_1530Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMo1500_1530Null()
            Me(Me.tableLocation.Mo1500_1530Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMo1530_1600Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Mo1530_1600Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMo1530_1600Null()
            Me(Me.tableLocation.Mo1530_1600Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMo1600_1630Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Mo1600_1630Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMo1600_1630Null()
            Me(Me.tableLocation.Mo1600_1630Column) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
End Class
