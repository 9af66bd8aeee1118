Partial Public Class dsLocationDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class LocationDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Sa0530_0600Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSa0530_0600
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Sa0600_0630Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSa0600_0630
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Sa0630_0700Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSa0630_0700
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Sa0700_0730Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSa0700_0730
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Sa0730_0800Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSa0730_0800
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Sa0800_0830Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSa0800_0830
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Sa0830_0900Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSa0830_0900
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Sa0900_0930Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSa0900_0930
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Sa0930_1000Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSa0930_1000
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Sa1000_1030Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSa1000_1030
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Sa1030_1100Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSa1030_1100
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Sa1100_1130Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSa1100_1130
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Sa1130_1200Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSa1130_1200
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Sa1200_1230Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSa1200_1230
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Sa1230_1300Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSa1230_1300
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Sa1300_1330Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSa1300_1330
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Sa1330_1400Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSa1330_1400
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Sa1400_1430Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSa1400_1430
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Sa1430_1500Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSa1430_1500
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Sa1500_1530Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSa1500_1530
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Sa1530_1600Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSa1530_1600
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Sa1600_1630Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSa1600_1630
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Sa1630_1700Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSa1630_1700
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Sa1700_1730Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSa1700_1730
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Sa1730_1800Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSa1730_1800
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Sa1800_1830Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSa1800_1830
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Sa1830_1900Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSa1830_1900
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Sa1900_1930Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSa1900_1930
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Sa1930_2000Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSa1930_2000
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Sa2000_2030Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSa2000_2030
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Sa2030_2100Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSa2030_2100
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Sa2100_2130Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSa2100_2130
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Sa2130_2200Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSa2130_2200
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Sa2200_2230Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSa2200_2230
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Sa2230_2300Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSa2230_2300
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Sa2300_2330Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSa2300_2330
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Sa2330_2400Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSa2330_2400
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Su0000_0030Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSu0000_0030
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Su0030_0100Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSu0030_0100
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Su0100_0130Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSu0100_0130
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Su0130_0200Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSu0130_0200
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Su0200_0230Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSu0200_0230
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Su0230_0300Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSu0230_0300
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Su0300_0330Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSu0300_0330
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Su0330_0400Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSu0330_0400
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Su0400_0430Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSu0400_0430
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Su0430_0500Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSu0430_0500
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Su0500_0530Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSu0500_0530
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Su0530_0600Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSu0530_0600
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Su0600_0630Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSu0600_0630
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Su0630_0700Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSu0630_0700
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Su0700_0730Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSu0700_0730
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Su0730_0800Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSu0730_0800
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Su0800_0830Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSu0800_0830
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Su0830_0900Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSu0830_0900
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Su0900_0930Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSu0900_0930
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Su0930_1000Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSu0930_1000
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Su1000_1030Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSu1000_1030
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Su1030_1100Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSu1030_1100
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Su1100_1130Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSu1100_1130
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Su1130_1200Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSu1130_1200
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Su1200_1230Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSu1200_1230
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Su1230_1300Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSu1230_1300
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Su1300_1330Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSu1300_1330
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Su1330_1400Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSu1330_1400
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Su1400_1430Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSu1400_1430
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Su1430_1500Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSu1430_1500
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Su1500_1530Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSu1500_1530
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Su1530_1600Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSu1530_1600
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Su1600_1630Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSu1600_1630
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Su1630_1700Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSu1630_1700
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Su1700_1730Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSu1700_1730
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Su1730_1800Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSu1730_1800
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Su1800_1830Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSu1800_1830
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Su1830_1900Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSu1830_1900
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Su1900_1930Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSu1900_1930
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Su1930_2000Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSu1930_2000
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Su2000_2030Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSu2000_2030
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Su2030_2100Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSu2030_2100
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Su2100_2130Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSu2100_2130
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Su2130_2200Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSu2130_2200
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Su2200_2230Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSu2200_2230
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Su2230_2300Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSu2230_2300
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Su2300_2330Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSu2300_2330
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Su2330_2400Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSu2330_2400
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Mo0000_0030Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMo0000_0030
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Mo0030_0100Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMo0030_0100
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Mo0100_0130Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMo0100_0130
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Mo0130_0200Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMo0130_0200
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Mo0200_0230Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMo0200_0230
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Mo0230_0300Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMo0230_0300
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Mo0300_0330Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMo0300_0330
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Mo0330_0400Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMo0330_0400
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Mo0400_0430Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMo0400_0430
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Mo0430_0500Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMo0430_0500
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Mo0500_0530Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMo0500_0530
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Mo0530_0600Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMo0530_0600
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Mo0600_0630Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMo0600_0630
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Mo0630_0700Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMo0630_0700
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Mo0700_0730Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMo0700_0730
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Mo0730_0800Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMo0730_0800
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Mo0800_0830Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMo0800_0830
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Mo0830_0900Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMo0830_0900
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Mo0900_0930Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMo0900_0930
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Mo0930_1000Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMo0930_1000
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Mo1000_1030Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMo1000_1030
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Mo1030_1100Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMo1030_1100
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Mo1100_1130Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMo1100_1130
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Mo1130_1200Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMo1130_1200
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Mo1200_1230Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMo1200_1230
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Mo1230_1300Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMo1230_1300
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Mo1300_1330Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMo1300_1330
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Mo1330_1400Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMo1330_1400
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Mo1400_1430Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMo1400_1430
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Mo1430_1500Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMo1430_1500
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Mo1500_1530Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMo1500_1530
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Mo1530_1600Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMo1530_1600
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Mo1600_1630Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMo1600_1630
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Mo1630_1700Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMo1630_1700
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Mo1700_1730Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMo1700_1730
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Mo1730_1800Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMo1730_1800
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Mo1800_1830Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMo1800_1830
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Mo1830_1900Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMo1830_1900
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Mo1900_1930Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMo1900_1930
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Mo1930_2000Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMo1930_2000
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Mo2000_2030Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMo2000_2030
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Mo2030_2100Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMo2030_2100
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Mo2100_2130Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMo2100_2130
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Mo2130_2200Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMo2130_2200
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Mo2200_2230Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMo2200_2230
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Mo2230_2300Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMo2230_2300
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Mo2300_2330Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMo2300_2330
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Mo2330_2400Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMo2330_2400
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Tu0000_0030Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTu0000_0030
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Tu0030_0100Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTu0030_0100
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Tu0100_0130Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTu0100_0130
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Tu0130_0200Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTu0130_0200
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Tu0200_0230Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTu0200_0230
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Tu0230_0300Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTu0230_0300
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Tu0300_0330Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTu0300_0330
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Tu0330_0400Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTu0330_0400
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Tu0400_0430Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTu0400_0430
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Tu0430_0500Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTu0430_0500
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Tu0500_0530Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTu0500_0530
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Tu0530_0600Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTu0530_0600
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Tu0600_0630Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTu0600_0630
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Tu0630_0700Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTu0630_0700
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Tu0700_0730Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTu0700_0730
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Tu0730_0800Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTu0730_0800
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Tu0800_0830Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTu0800_0830
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Tu0830_0900Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTu0830_0900
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Tu0900_0930Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTu0900_0930
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Tu0930_1000Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTu0930_1000
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Tu1000_1030Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTu1000_1030
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Tu1030_1100Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTu1030_1100
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Tu1100_1130Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTu1100_1130
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Tu1130_1200Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTu1130_1200
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Tu1200_1230Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTu1200_1230
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Tu1230_1300Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTu1230_1300
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Tu1300_1330Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTu1300_1330
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Tu1330_1400Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTu1330_1400
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Tu1400_1430Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTu1400_1430
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Tu1430_1500Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTu1430_1500
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Tu1500_1530Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTu1500_1530
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Tu1530_1600Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTu1530_1600
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Tu1600_1630Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTu1600_1630
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Tu1630_1700Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTu1630_1700
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Tu1700_1730Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTu1700_1730
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Tu1730_1800Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTu1730_1800
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Tu1800_1830Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTu1800_1830
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Tu1830_1900Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTu1830_1900
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Tu1900_1930Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTu1900_1930
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Tu1930_2000Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTu1930_2000
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Tu2000_2030Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTu2000_2030
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Tu2030_2100Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTu2030_2100
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Tu2100_2130Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTu2100_2130
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Tu2130_2200Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTu2130_2200
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Tu2200_2230Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTu2200_2230
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Tu2230_2300Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTu2230_2300
            End Get
        End Property
    End Class
    
End Class
