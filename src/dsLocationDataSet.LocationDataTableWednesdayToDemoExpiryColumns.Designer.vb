Option Strict Off
Option Explicit On

Partial Public Class dsLocationDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class LocationDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Tu2300_2330Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTu2300_2330
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Tu2330_2400Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTu2330_2400
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property We0000_0030Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnWe0000_0030
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property We0030_0100Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnWe0030_0100
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property We0100_0130Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnWe0100_0130
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property We0130_0200Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnWe0130_0200
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property We0200_0230Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnWe0200_0230
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property We0230_0300Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnWe0230_0300
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property We0300_0330Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnWe0300_0330
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property We0330_0400Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnWe0330_0400
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property We0400_0430Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnWe0400_0430
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property We0430_0500Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnWe0430_0500
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property We0500_0530Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnWe0500_0530
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property We0530_0600Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnWe0530_0600
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property We0600_0630Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnWe0600_0630
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property We0630_0700Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnWe0630_0700
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property We0700_0730Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnWe0700_0730
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property We0730_0800Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnWe0730_0800
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property We0800_0830Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnWe0800_0830
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property We0830_0900Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnWe0830_0900
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property We0900_0930Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnWe0900_0930
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property We0930_1000Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnWe0930_1000
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property We1000_1030Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnWe1000_1030
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property We1030_1100Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnWe1030_1100
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property We1100_1130Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnWe1100_1130
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property We1130_1200Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnWe1130_1200
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property We1200_1230Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnWe1200_1230
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property We1230_1300Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnWe1230_1300
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property We1300_1330Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnWe1300_1330
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property We1330_1400Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnWe1330_1400
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property We1400_1430Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnWe1400_1430
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property We1430_1500Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnWe1430_1500
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property We1500_1530Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnWe1500_1530
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property We1530_1600Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnWe1530_1600
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property We1600_1630Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnWe1600_1630
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property We1630_1700Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnWe1630_1700
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property We1700_1730Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnWe1700_1730
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property We1730_1800Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnWe1730_1800
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property We1800_1830Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnWe1800_1830
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property We1830_1900Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnWe1830_1900
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property We1900_1930Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnWe1900_1930
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property We1930_2000Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnWe1930_2000
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property We2000_2030Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnWe2000_2030
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property We2030_2100Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnWe2030_2100
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property We2100_2130Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnWe2100_2130
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property We2130_2200Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnWe2130_2200
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property We2200_2230Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnWe2200_2230
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property We2230_2300Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnWe2230_2300
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property We2300_2330Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnWe2300_2330
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property We2330_2400Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnWe2330_2400
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Th0000_0030Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTh0000_0030
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Th0030_0100Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTh0030_0100
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Th0100_0130Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTh0100_0130
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Th0130_0200Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTh0130_0200
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Th0200_0230Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTh0200_0230
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Th0230_0300Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTh0230_0300
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Th0300_0330Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTh0300_0330
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Th0330_0400Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTh0330_0400
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Th0400_0430Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTh0400_0430
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Th0430_0500Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTh0430_0500
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Th0500_0530Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTh0500_0530
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Th0530_0600Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTh0530_0600
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Th0600_0630Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTh0600_0630
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Th0630_0700Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTh0630_0700
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Th0700_0730Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTh0700_0730
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Th0730_0800Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTh0730_0800
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Th0800_0830Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTh0800_0830
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Th0830_0900Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTh0830_0900
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Th0900_0930Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTh0900_0930
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Th0930_1000Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTh0930_1000
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Th1000_1030Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTh1000_1030
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Th1030_1100Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTh1030_1100
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Th1100_1130Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTh1100_1130
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Th1130_1200Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTh1130_1200
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Th1200_1230Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTh1200_1230
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Th1230_1300Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTh1230_1300
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Th1300_1330Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTh1300_1330
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Th1330_1400Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTh1330_1400
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Th1400_1430Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTh1400_1430
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Th1430_1500Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTh1430_1500
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Th1500_1530Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTh1500_1530
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Th1530_1600Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTh1530_1600
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Th1600_1630Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTh1600_1630
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Th1630_1700Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTh1630_1700
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Th1700_1730Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTh1700_1730
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Th1730_1800Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTh1730_1800
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Th1800_1830Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTh1800_1830
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Th1830_1900Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTh1830_1900
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Th1900_1930Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTh1900_1930
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Th1930_2000Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTh1930_2000
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Th2000_2030Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTh2000_2030
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Th2030_2100Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTh2030_2100
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Th2100_2130Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTh2100_2130
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Th2130_2200Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTh2130_2200
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Th2200_2230Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTh2200_2230
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Th2230_2300Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTh2230_2300
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Th2300_2330Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTh2300_2330
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Th2330_2400Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTh2330_2400
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Fr0000_0030Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFr0000_0030
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Fr0030_0100Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFr0030_0100
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Fr0100_0130Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFr0100_0130
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Fr0130_0200Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFr0130_0200
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Fr0200_0230Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFr0200_0230
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Fr0230_0300Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFr0230_0300
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Fr0300_0330Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFr0300_0330
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Fr0330_0400Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFr0330_0400
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Fr0400_0430Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFr0400_0430
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Fr0430_0500Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFr0430_0500
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Fr0500_0530Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFr0500_0530
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Fr0530_0600Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFr0530_0600
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Fr0600_0630Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFr0600_0630
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Fr0630_0700Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFr0630_0700
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Fr0700_0730Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFr0700_0730
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Fr0730_0800Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFr0730_0800
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Fr0800_0830Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFr0800_0830
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Fr0830_0900Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFr0830_0900
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Fr0900_0930Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFr0900_0930
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Fr0930_1000Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFr0930_1000
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Fr1000_1030Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFr1000_1030
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Fr1030_1100Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFr1030_1100
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Fr1100_1130Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFr1100_1130
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Fr1130_1200Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFr1130_1200
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Fr1200_1230Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFr1200_1230
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Fr1230_1300Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFr1230_1300
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Fr1300_1330Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFr1300_1330
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Fr1330_1400Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFr1330_1400
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Fr1400_1430Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFr1400_1430
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Fr1430_1500Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFr1430_1500
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Fr1500_1530Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFr1500_1530
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Fr1530_1600Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFr1530_1600
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Fr1600_1630Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFr1600_1630
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Fr1630_1700Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFr1630_1700
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Fr1700_1730Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFr1700_1730
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Fr1730_1800Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFr1730_1800
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Fr1800_1830Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFr1800_1830
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Fr1830_1900Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFr1830_1900
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Fr1900_1930Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFr1900_1930
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Fr1930_2000Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFr1930_2000
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Fr2000_2030Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFr2000_2030
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Fr2030_2100Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFr2030_2100
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Fr2100_2130Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFr2100_2130
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Fr2130_2200Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFr2130_2200
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Fr2200_2230Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFr2200_2230
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Fr2230_2300Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFr2230_2300
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Fr2300_2330Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFr2300_2330
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Fr2330_2400Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFr2330_2400
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ExpiryDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExpiryDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property isActiveColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnisActive
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UpdateAvailableColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUpdateAvailable
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SyncFrequencyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSyncFrequency
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AccountTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAccountType
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ShowFeedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShowFeed
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FeedBGColorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFeedBGColor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FeedTextColorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFeedTextColor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FeedSpeedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFeedSpeed
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property InitialProcessColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInitialProcess
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ShowBannerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShowBanner
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FreeDemoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFreeDemo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DemoDaysUsedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDemoDaysUsed
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DemoExpiryColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDemoExpiry
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As LocationRow
            Get
                Return CType(Me.Rows(index),LocationRow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddLocationRow(ByVal row As LocationRow)
            Me.Rows.Add(row)
        End Sub
        
    End Class
    
End Class
