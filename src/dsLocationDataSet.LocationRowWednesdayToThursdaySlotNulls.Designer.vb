Partial Public Class dsLocationDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class LocationRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWe0430_0500Null()
            Me(Me.tableLocation.We0430_0500Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWe0500_0530Null() As Boolean
            Return Me.IsNull(Me.tableLocation.We0500_0530Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWe0500_0530Null()
            Me(Me.tableLocation.We0500_0530Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWe0530_0600Null() As Boolean
            Return Me.IsNull(Me.tableLocation.We0530_0600Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWe0530_0600Null()
            Me(Me.tableLocation.We0530_0600Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWe0600_0630Null() As Boolean
            Return Me.IsNull(Me.tableLocation.We0600_0630Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWe0600_0630Null()
            Me(Me.tableLocation.We0600_0630Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWe0630_0700Null() As Boolean
            Return Me.IsNull(Me.tableLocation.We0630_0700Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWe0630_0700Null()
            Me(Me.tableLocation.We0630_0700Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWe0700_0730Null() As Boolean
            Return Me.IsNull(Me.tableLocation.We0700_0730Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWe0700_0730Null()
            Me(Me.tableLocation.We0700_0730Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWe0730_0800Null() As Boolean
            Return Me.IsNull(Me.tableLocation.We0730_0800Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWe0730_0800Null()
            Me(Me.tableLocation.We0730_0800Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWe0800_0830Null() As Boolean
            Return Me.IsNull(Me.tableLocation.We0800_0830Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWe0800_0830Null()
            Me(Me.tableLocation.We0800_0830Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWe0830_0900Null() As Boolean
            Return Me.IsNull(Me.tableLocation.We0830_0900Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWe0830_0900Null()
            Me(Me.tableLocation.We0830_0900Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWe0900_0930Null() As Boolean
            Return Me.IsNull(Me.tableLocation.We0900_0930Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWe0900_0930Null()
            Me(Me.tableLocation.We0900_0930Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWe0930_1000Null() As Boolean
            Return Me.IsNull(Me.tableLocation.We0930_1000Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWe0930_1000Null()
            Me(Me.tableLocation.We0930_1000Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWe1000_1030Null() As Boolean
            Return Me.IsNull(Me.tableLocation.We1000_1030Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWe1000_1030Null()
            Me(Me.tableLocation.We1000_1030Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWe1030_1100Null() As Boolean
            Return Me.IsNull(Me.tableLocation.We1030_1100Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWe1030_1100Null()
            Me(Me.tableLocation.We1030_1100Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWe1100_1130Null() As Boolean
            Return Me.IsNull(Me.tableLocation.We1100_1130Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWe1100_1130Null()
            Me(Me.tableLocation.We1100_1130Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWe1130_1200Null() As Boolean
            Return Me.IsNull(Me.tableLocation.We1130_1200Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWe1130_1200Null()
            Me(Me.tableLocation.We1130_1200Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWe1200_1230Null() As Boolean
            Return Me.IsNull(Me.tableLocation.We1200_1230Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWe1200_1230Null()
            Me(Me.tableLocation.We1200_1230Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWe1230_1300Null() As Boolean
            Return Me.IsNull(Me.tableLocation.We1230_1300Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWe1230_1300Null()
            Me(Me.tableLocation.We1230_1300Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWe1300_1330Null() As Boolean
            Return Me.IsNull(Me.tableLocation.We1300_1330Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWe1300_1330Null()
            Me(Me.tableLocation.We1300_1330Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWe1330_1400Null() As Boolean
            Return Me.IsNull(Me.tableLocation.We1330_1400Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWe1330_1400Null()
            Me(Me.tableLocation.We1330_1400Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWe1400_1430Null() As Boolean
            Return Me.IsNull(Me.tableLocation.We1400_1430Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWe1400_1430Null()
            Me(Me.tableLocation.We1400_1430Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWe1430_1500Null() As Boolean
            Return Me.IsNull(Me.tableLocation.We1430_1500Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWe1430_1500Null()
            Me(Me.tableLocation.We1430_1500Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWe1500_1530Null() As Boolean
            Return Me.IsNull(Me.tableLocation.We1500_1530Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWe1500_1530Null()
            Me(Me.tableLocation.We1500_1530Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWe1530_1600Null() As Boolean
            Return Me.IsNull(Me.tableLocation.We1530_1600Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWe1530_1600Null()
            Me(Me.tableLocation.We1530_1600Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWe1600_1630Null() As Boolean
            Return Me.IsNull(Me.tableLocation.We1600_1630Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWe1600_1630Null()
            Me(Me.tableLocation.We1600_1630Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWe1630_1700Null() As Boolean
            Return Me.IsNull(Me.tableLocation.We1630_1700Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWe1630_1700Null()
            Me(Me.tableLocation.We1630_1700Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWe1700_1730Null() As Boolean
            Return Me.IsNull(Me.tableLocation.We1700_1730Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWe1700_1730Null()
            Me(Me.tableLocation.We1700_1730Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWe1730_1800Null() As Boolean
            Return Me.IsNull(Me.tableLocation.We1730_1800Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWe1730_1800Null()
            Me(Me.tableLocation.We1730_1800Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWe1800_1830Null() As Boolean
            Return Me.IsNull(Me.tableLocation.We1800_1830Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWe1800_1830Null()
            Me(Me.tableLocation.We1800_1830Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWe1830_1900Null() As Boolean
            Return Me.IsNull(Me.tableLocation.We1830_1900Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWe1830_1900Null()
            Me(Me.tableLocation.We1830_1900Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWe1900_1930Null() As Boolean
            Return Me.IsNull(Me.tableLocation.We1900_1930Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWe1900_1930Null()
            Me(Me.tableLocation.We1900_1930Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWe1930_2000Null() As Boolean
            Return Me.IsNull(Me.tableLocation.We1930_2000Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWe1930_2000Null()
            Me(Me.tableLocation.We1930_2000Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWe2000_2030Null() As Boolean
            Return Me.IsNull(Me.tableLocation.We2000_2030Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWe2000_2030Null()
            Me(Me.tableLocation.We2000_2030Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWe2030_2100Null() As Boolean
            Return Me.IsNull(Me.tableLocation.We2030_2100Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWe2030_2100Null()
            Me(Me.tableLocation.We2030_2100Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWe2100_2130Null() As Boolean
            Return Me.IsNull(Me.tableLocation.We2100_2130Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWe2100_2130Null()
            Me(Me.tableLocation.We2100_2130Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWe2130_2200Null() As Boolean
            Return Me.IsNull(Me.tableLocation.We2130_2200Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWe2130_2200Null()
            Me(Me.tableLocation.We2130_2200Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWe2200_2230Null() As Boolean
            Return Me.IsNull(Me.tableLocation.We2200_2230Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWe2200_2230Null()
            Me(Me.tableLocation.We2200_2230Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWe2230_2300Null() As Boolean
            Return Me.IsNull(Me.tableLocation.We2230_2300Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWe2230_2300Null()
            Me(Me.tableLocation.We2230_2300Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWe2300_2330Null() As Boolean
            Return Me.IsNull(Me.tableLocation.We2300_2330Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWe2300_2330Null()
            Me(Me.tableLocation.We2300_2330Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWe2330_2400Null() As Boolean
            Return Me.IsNull(Me.tableLocation.We2330_2400Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWe2330_2400Null()
            Me(Me.tableLocation.We2330_2400Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTh0000_0030Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Th0000_0030Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTh0000_0030Null()
            Me(Me.tableLocation.Th0000_0030Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTh0030_0100Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Th0030_0100Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTh0030_0100Null()
            Me(Me.tableLocation.Th0030_0100Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTh0100_0130Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Th0100_0130Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTh0100_0130Null()
            Me(Me.tableLocation.Th0100_0130Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTh0130_0200Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Th0130_0200Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTh0130_0200Null()
            Me(Me.tableLocation.Th0130_0200Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTh0200_0230Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Th0200_0230Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTh0200_0230Null()
            Me(Me.tableLocation.Th0200_0230Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTh0230_0300Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Th0230_0300Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTh0230_0300Null()
            Me(Me.tableLocation.Th0230_0300Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTh0300_0330Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Th0300_0330Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTh0300_0330Null()
            Me(Me.tableLocation.Th0300_0330Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTh0330_0400Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Th0330_0400Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTh0330_0400Null()
            Me(Me.tableLocation.Th0330_0400Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTh0400_0430Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Th0400_0430Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTh0400_0430Null()
            Me(Me.tableLocation.Th0400_0430Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTh0430_0500Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Th0430_0500Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTh0430_0500Null()
            Me(Me.tableLocation.Th0430_0500Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTh0500_0530Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Th0500_0530Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTh0500_0530Null()
            Me(Me.tableLocation.Th0500_0530Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTh0530_0600Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Th0530_0600Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTh0530_0600Null()
            Me(Me.tableLocation.Th0530_0600Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTh0600_0630Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Th0600_0630Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTh0600_0630Null()
            Me(Me.tableLocation.Th0600_0630Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTh0630_0700Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Th0630_0700Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTh0630_0700Null()
            Me(Me.tableLocation.Th0630_0700Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTh0700_0730Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Th0700_0730Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTh0700_0730Null()
            Me(Me.tableLocation.Th0700_0730Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTh0730_0800Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Th0730_0800Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTh0730_0800Null()
            Me(Me.tableLocation.Th0730_0800Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTh0800_0830Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Th0800_0830Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTh0800_0830Null()
            Me(Me.tableLocation.Th0800_0830Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTh0830_0900Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Th0830_0900Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTh0830_0900Null()
            Me(Me.tableLocation.Th0830_0900Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTh0900_0930Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Th0900_0930Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTh0900_0930Null()
            Me(Me.tableLocation.Th0900_0930Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTh0930_1000Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Th0930_1000Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTh0930_1000Null()
            Me(Me.tableLocation.Th0930_1000Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTh1000_1030Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Th1000_1030Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTh1000_1030Null()
            Me(Me.tableLocation.Th1000_1030Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTh1030_1100Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Th1030_1100Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTh1030_1100Null()
            Me(Me.tableLocation.Th1030_1100Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTh1100_1130Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Th1100_1130Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTh1100_1130Null()
            Me(Me.tableLocation.Th1100_1130Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTh1130_1200Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Th1130_1200Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTh1130_1200Null()
            Me(Me.tableLocation.Th1130_1200Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTh1200_1230Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Th1200_1230Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTh1200_1230Null()
            Me(Me.tableLocation.Th1200_1230Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTh1230_1300Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Th1230_1300Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTh1230_1300Null()
            Me(Me.tableLocation.Th1230_1300Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTh1300_1330Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Th1300_1330Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTh1300_1330Null()
            Me(Me.tableLocation.Th1300_1330Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTh1330_1400Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Th1330_1400Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTh1330_1400Null()
            Me(Me.tableLocation.Th1330_1400Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTh1400_1430Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Th1400_1430Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTh1400_1430Null()
            Me(Me.tableLocation.Th1400_1430Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTh1430_1500Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Th1430_1500Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTh1430_1500Null()
            Me(Me.tableLocation.Th1430_1500Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTh1500_1530Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Th1500_1530Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTh1500_1530Null()
            Me(Me.tableLocation.Th1500_1530Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTh1530_1600Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Th1530_1600Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTh1530_1600Null()
            Me(Me.tableLocation.Th1530_1600Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTh1600_1630Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Th1600_1630Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTh1600_1630Null()
            Me(Me.tableLocation.Th1600_1630Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTh1630_1700Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Th1630_1700Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTh1630_1700Null()
            Me(Me.tableLocation.Th1630_1700Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTh1700_1730Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Th1700_1730Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTh1700_1730Null()
            Me(Me.tableLocation.Th1700_1730Column) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
End Class
