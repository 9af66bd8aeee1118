Partial Public Class dsLocationDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class LocationRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTh1730_1800Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Th1730_1800Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTh1730_1800Null()
            Me(Me.tableLocation.Th1730_1800Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTh1800_1830Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Th1800_1830Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTh1800_1830Null()
            Me(Me.tableLocation.Th1800_1830Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTh1830_1900Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Th1830_1900Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTh1830_1900Null()
            Me(Me.tableLocation.Th1830_1900Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTh1900_1930Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Th1900_1930Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTh1900_1930Null()
            Me(Me.tableLocation.Th1900_1930Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTh1930_2000Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Th1930_2000Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTh1930_2000Null()
            Me(Me.tableLocation.Th1930_2000Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTh2000_2030Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Th2000_2030Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTh2000_2030Null()
            Me(Me.tableLocation.Th2000_2030Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTh2030_2100Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Th2030_2100Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTh2030_2100Null()
            Me(Me.tableLocation.Th2030_2100Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTh2100_2130Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Th2100_2130Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTh2100_2130Null()
            Me(Me.tableLocation.Th2100_2130Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTh2130_2200Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Th2130_2200Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTh2130_2200Null()
            Me(Me.tableLocation.Th2130_2200Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTh2200_2230Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Th2200_2230Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTh2200_2230Null()
            Me(Me.tableLocation.Th2200_2230Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTh2230_2300Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Th2230_2300Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTh2230_2300Null()
            Me(Me.tableLocation.Th2230_2300Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTh2300_2330Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Th2300_2330Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTh2300_2330Null()
            Me(Me.tableLocation.Th2300_2330Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTh2330_2400Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Th2330_2400Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTh2330_2400Null()
            Me(Me.tableLocation.Th2330_2400Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFr0000_0030Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Fr0000_0030Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFr0000_0030Null()
            Me(Me.tableLocation.Fr0000_0030Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFr0030_0100Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Fr0030_0100Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFr0030_0100Null()
            Me(Me.tableLocation.Fr0030_0100Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFr0100_0130Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Fr0100_0130Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFr0100_0130Null()
            Me(Me.tableLocation.Fr0100_0130Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFr0130_0200Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Fr0130_0200Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFr0130_0200Null()
            Me(Me.tableLocation.Fr0130_0200Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFr0200_0230Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Fr0200_0230Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFr0200_0230Null()
            Me(Me.tableLocation.Fr0200_0230Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFr0230_0300Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Fr0230_0300Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFr0230_0300Null()
            Me(Me.tableLocation.Fr0230_0300Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFr0300_0330Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Fr0300_0330Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFr0300_0330Null()
            Me(Me.tableLocation.Fr0300_0330Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFr0330_0400Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Fr0330_0400Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFr0330_0400Null()
            Me(Me.tableLocation.Fr0330_0400Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFr0400_0430Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Fr0400_0430Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFr0400_0430Null()
            Me(Me.tableLocation.Fr0400_0430Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFr0430_0500Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Fr0430_0500Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFr0430_0500Null()
            Me(Me.tableLocation.Fr0430_0500Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFr0500_0530Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Fr0500_0530Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFr0500_0530Null()
            Me(Me.tableLocation.Fr0500_0530Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFr0530_0600Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Fr0530_0600Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFr0530_0600Null()
            Me(Me.tableLocation.Fr0530_0600Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFr0600_0630Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Fr0600_0630Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFr0600_0630Null()
            Me(Me.tableLocation.Fr0600_0630Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFr0630_0700Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Fr0630_0700Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFr0630_0700Null()
            Me(Me.tableLocation.Fr0630_0700Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFr0700_0730Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Fr0700_0730Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFr0700_0730Null()
            Me(Me.tableLocation.Fr0700_0730Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFr0730_0800Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Fr0730_0800Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFr0730_0800Null()
            Me(Me.tableLocation.Fr0730_0800Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFr0800_0830Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Fr0800_0830Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFr0800_0830Null()
            Me(Me.tableLocation.Fr0800_0830Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFr0830_0900Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Fr0830_0900Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFr0830_0900Null()
            Me(Me.tableLocation.Fr0830_0900Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFr0900_0930Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Fr0900_0930Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFr0900_0930Null()
            Me(Me.tableLocation.Fr0900_0930Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFr0930_1000Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Fr0930_1000Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFr0930_1000Null()
            Me(Me.tableLocation.Fr0930_1000Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFr1000_1030Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Fr1000_1030Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFr1000_1030Null()
            Me(Me.tableLocation.Fr1000_1030Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFr1030_1100Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Fr1030_1100Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFr1030_1100Null()
            Me(Me.tableLocation.Fr1030_1100Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFr1100_1130Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Fr1100_1130Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFr1100_1130Null()
            Me(Me.tableLocation.Fr1100_1130Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFr1130_1200Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Fr1130_1200Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFr1130_1200Null()
            Me(Me.tableLocation.Fr1130_1200Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFr1200_1230Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Fr1200_1230Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFr1200_1230Null()
            Me(Me.tableLocation.Fr1200_1230Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFr1230_1300Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Fr1230_1300Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFr1230_1300Null()
            Me(Me.tableLocation.Fr1230_1300Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFr1300_1330Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Fr1300_1330Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFr1300_1330Null()
            Me(Me.tableLocation.Fr1300_1330Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFr1330_1400Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Fr1330_1400Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFr1330_1400Null()
            Me(Me.tableLocation.Fr1330_1400Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFr1400_1430Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Fr1400_1430Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFr1400_1430Null()
            Me(Me.tableLocation.Fr1400_1430Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFr1430_1500Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Fr1430_1500Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFr1430_1500Null()
            Me(Me.tableLocation.Fr1430_1500Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFr1500_1530Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Fr1500_1530Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFr1500_1530Null()
            Me(Me.tableLocation.Fr1500_1530Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFr1530_1600Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Fr1530_1600Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFr1530_1600Null()
            Me(Me.tableLocation.Fr1530_1600Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFr1600_1630Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Fr1600_1630Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFr1600_1630Null()
            Me(Me.tableLocation.Fr1600_1630Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFr1630_1700Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Fr1630_1700Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFr1630_1700Null()
            Me(Me.tableLocation.Fr1630_1700Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFr1700_1730Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Fr1700_1730Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFr1700_1730Null()
            Me(Me.tableLocation.Fr1700_1730Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFr1730_1800Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Fr1730_1800Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFr1730_1800Null()
            Me(Me.tableLocation.Fr1730_1800Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFr1800_1830Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Fr1800_1830Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFr1800_1830Null()
            Me(Me.tableLocation.Fr1800_1830Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFr1830_1900Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Fr1830_1900Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFr1830_1900Null()
            Me(Me.tableLocation.Fr1830_1900Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFr1900_1930Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Fr1900_1930Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFr1900_1930Null()
            Me(Me.tableLocation.Fr1900_1930Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFr1930_2000Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Fr1930_2000Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFr1930_2000Null()
            Me(Me.tableLocation.Fr1930_2000Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFr2000_2030Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Fr2000_2030Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFr2000_2030Null()
            Me(Me.tableLocation.Fr2000_2030Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFr2030_2100Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Fr2030_2100Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFr2030_2100Null()
            Me(Me.tableLocation.Fr2030_2100Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFr2100_2130Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Fr2100_2130Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFr2100_2130Null()
            Me(Me.tableLocation.Fr2100_2130Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFr2130_2200Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Fr2130_2200Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFr2130_2200Null()
            Me(Me.tableLocation.Fr2130_2200Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFr2200_2230Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Fr2200_2230Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFr2200_2230Null()
            Me(Me.tableLocation.Fr2200_2230Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFr2230_2300Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Fr2230_2300Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFr2230_2300Null()
            Me(Me.tableLocation.Fr2230_2300Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFr2300_2330Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Fr2300_2330Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFr2300_2330Null()
            Me(Me.tableLocation.Fr2300_2330Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFr2330_2400Null() As Boolean
            Return Me.IsNull(Me.tableLocation.Fr2330_2400Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFr2330_2400Null()
            Me(Me.tableLocation.Fr2330_2400Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsExpiryDateNull() As Boolean
            Return Me.IsNull(Me.tableLocation.ExpiryDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetExpiryDateNull()
            Me(Me.tableLocation.ExpiryDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsisActiveNull() As Boolean
            Return Me.IsNull(Me.tableLocation.isActiveColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetisActiveNull()
            Me(Me.tableLocation.isActiveColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUpdateAvailableNull() As Boolean
            Return Me.IsNull(Me.tableLocation.UpdateAvailableColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUpdateAvailableNull()
            Me(Me.tableLocation.UpdateAvailableColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSyncFrequencyNull() As Boolean
            Return Me.IsNull(Me.tableLocation.SyncFrequencyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSyncFrequencyNull()
            Me(Me.tableLocation.SyncFrequencyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAccountTypeNull() As Boolean
            Return Me.IsNull(Me.tableLocation.AccountTypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAccountTypeNull()
            Me(Me.tableLocation.AccountTypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsShowFeedNull() As Boolean
            Return Me.IsNull(Me.tableLocation.ShowFeedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetShowFeedNull()
            Me(Me.tableLocation.ShowFeedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFeedBGColorNull() As Boolean
            Return Me.IsNull(Me.tableLocation.FeedBGColorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFeedBGColorNull()
            Me(Me.tableLocation.FeedBGColorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFeedTextColorNull() As Boolean
            Return Me.IsNull(Me.tableLocation.FeedTextColorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFeedTextColorNull()
            Me(Me.tableLocation.FeedTextColorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFeedSpeedNull() As Boolean
            Return Me.IsNull(Me.tableLocation.FeedSpeedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFeedSpeedNull()
            Me(Me.tableLocation.FeedSpeedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsInitialProcessNull() As Boolean
            Return Me.IsNull(Me.tableLocation.InitialProcessColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetInitialProcessNull()
            Me(Me.tableLocation.InitialProcessColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsShowBannerNull() As Boolean
            Return Me.IsNull(Me.tableLocation.ShowBannerColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetShowBannerNull()
            Me(Me.tableLocation.ShowBannerColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFreeDemoNull() As Boolean
            Return Me.IsNull(Me.tableLocation.FreeDemoColumn)
        End Function
        
    End Class
    
End Class
